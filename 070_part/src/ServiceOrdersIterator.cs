/*
 * Wraps an OpenWorld Boi iterator for COM callers: hasMoreElements and setFetchSize pass straight
 * through, and each element from nextElement comes back wrapped in a new ServiceOrders.
 */
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceOrdersIterator
{
    private OpenWorld.Adapter.Boi.Iterator m_impl;
    
    public ServiceOrdersIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
    {
        m_impl = pImpl;
    }
    
    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }
    
    public ServiceOrders nextElement()
    {
        return new ServiceOrders(m_impl.nextElement());
    }
    
    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }
}
