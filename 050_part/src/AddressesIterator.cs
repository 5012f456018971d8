/*
 * Wraps an adapter Iterator so that each element it yields comes back as a new Addresses object;
 * the other calls pass straight through.
 */
using OpenWorld.Adapter.Boi;
[System.Runtime.InteropServices.ClassInterfaceAttribute(
    System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class AddressesIterator {
    public AddressesIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }

    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    public Addresses nextElement()
    {
        return new Addresses(m_impl.nextElement());
    }

    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }

    private Iterator m_impl;
}
