/*
 * Wraps a generic Iterator so that each element it returns comes back as a DistanceZones object.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDispatch)]
public class DistanceZonesIterator
 {
  private Iterator m_impl;

  public DistanceZonesIterator(Iterator pImpl)
   {
     m_impl = pImpl;
   }

  public bool hasMoreElements()
   {
     return m_impl.hasMoreElements();
   }

  public DistanceZones nextElement()
   {
     // A new wrapper is made around each raw element on every call.
     return new DistanceZones(m_impl.nextElement());
   }

  public void setFetchSize(int iSize)
   {
     m_impl.setFetchSize(iSize);
   }
}
