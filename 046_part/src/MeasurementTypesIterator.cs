/*
 * Wraps a query iterator so that each element it yields comes back as a MeasurementTypes object,
 * and passes the more-elements check and the fetch size through unchanged.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class MeasurementTypesIterator
{
    private Iterator m_impl;

    // Constructor for accepting Iterator:
    public MeasurementTypesIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }

    public System.Boolean hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    public MeasurementTypes nextElement()
    {
            // Creates a new wrapper around the next element on each call.
            return new MeasurementTypes(m_impl.nextElement());
    }

    public void setFetchSize(System.Int32 iSize)
    {
        m_impl.setFetchSize(iSize);
    }
}
