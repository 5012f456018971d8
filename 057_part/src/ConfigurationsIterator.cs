/*
 * Wraps an Iterator so callers walk Configurations objects: hasMoreElements and setFetchSize pass
 * straight through, and nextElement wraps each returned element in a new Configurations.
 */
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ConfigurationsIterator
{
	public ConfigurationsIterator(Iterator pImpl)
	{
		m_impl=pImpl;
	}

	public bool hasMoreElements()
	{
	  return m_impl.hasMoreElements();
	}

	public Configurations nextElement()
	{
	  return new Configurations(m_impl.nextElement());
	}
	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}

	private Iterator m_impl;
}
