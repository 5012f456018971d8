/*
 * Forward-only iterator over query results that wraps each raw adapter element in a ServiceCenters
 * so callers get typed accessors.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceCentersIterator
{
    private OpenWorld.Adapter.Boi.Iterator m_impl;

    public ServiceCentersIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
    {
        this.m_impl = pImpl;
    }


    public bool hasMoreElements()
    {
        return this.m_impl.hasMoreElements();
    }

    public ServiceCenters nextElement()
    {
        // Each call builds a new wrapper around the next element.
        return new ServiceCenters(this.m_impl.nextElement());
    }

    public void setFetchSize(int iSize)
    {
        this.m_impl.setFetchSize(iSize);
    }
}
