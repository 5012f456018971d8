/*
 * Wraps an adapter Iterator so callers get typed results. Each nextElement call builds a new
 * AvailabilityType around the next underlying object, and the other methods forward unchanged.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class AvailabilityTypeIterator
{
	private Iterator m_impl = null;

	public AvailabilityTypeIterator(Iterator pImpl)
	{
		m_impl = pImpl;
	}

	public Boolean hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}

	public AvailabilityType nextElement()
	{
		return new AvailabilityType(m_impl.nextElement());
	}

	public void setFetchSize(Int32 iSize)
	{
		m_impl.setFetchSize (iSize);
	}
}
