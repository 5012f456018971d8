/*
 * Gives callers typed PaymentModes records by wrapping each base Iterator result in a new
 * PaymentModes; has-more checks and fetch size pass straight through.
 */
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class PaymentModesIterator
{
    private Iterator m_impl;

    public PaymentModesIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }

    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    public PaymentModes nextElement()
    {
        return new PaymentModes(m_impl.nextElement());
    }

    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }
}
