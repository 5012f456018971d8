/*
 * Adapts a generic Iterator so that each element it yields comes back wrapped as a ServiceAreas
 * record, while hasMoreElements and setFetchSize pass straight through.
 */
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceAreasIterator {
    private Iterator m_impl;
  
  public ServiceAreasIterator(Iterator pImpl) {
        this.m_impl = pImpl;
    }
  
  public bool hasMoreElements() {
        return this.m_impl.hasMoreElements();
    }
  
  public ServiceAreas nextElement() {
        return new ServiceAreas(this.m_impl.nextElement());
    }
  
  public void setFetchSize(int iSize) {
        this.m_impl.setFetchSize(iSize);
    }
}
