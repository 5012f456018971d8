using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CurrenciesIterator
{
    // Contained objects
    private Iterator m_impl;

    // Constructor
    public CurrenciesIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }

    // Wrapper for method hasMoreElements
    public Boolean hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    // Wrapper for method nextElement
    public Currencies nextElement()
    {
        return new Currencies(m_impl.nextElement());
    }

    // Wrapper for method setFetchSize
    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }
}
