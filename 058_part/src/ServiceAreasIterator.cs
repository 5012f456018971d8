/*
 * Adapts a generic Iterator to yield ServiceAreas, forwarding the more-elements check and the
 * fetch size, and wrapping each fetched object.
 */
using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceAreasIterator
{
    private Iterator m_impl;

    public ServiceAreasIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }

    public Boolean hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    public ServiceAreas nextElement()
    {
        // Every call builds a fresh wrapper around the next element.
        return new ServiceAreas(m_impl.nextElement())
            ;
    }

    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }
}
