/*
 * Wraps an adapter Iterator so that each element comes back as a ServiceCenters object;
 * hasMoreElements and setFetchSize pass straight through.
 */
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceCentersIterator
{
	Iterator m_impl;

	public ServiceCentersIterator( Iterator pImpl)
	{
		m_impl = pImpl;
	}

	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}

	public ServiceCenters nextElement()
	{
		return new ServiceCenters( m_impl.nextElement());
    }

	public void setFetchSize( int iSize)
	{
		m_impl.setFetchSize( iSize);
	}
}
