using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class PrioritiesIterator {

	private OpenWorld.Adapter.Boi.Iterator m_impl;

	/**
	 * Creates a new Priorities iterator.
	 */
	public PrioritiesIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
	{
		m_impl = pImpl;
	}

	/**
	 * Check if another Priorities object is available for the iterator.
	 */
	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}

	/**
	 * Get the next Priorities object from the iterator.
	 */
	public Priorities nextElement()
	{
		return new Priorities(m_impl.nextElement());
	}

	/**
	 * Enhance fetch size for proposed iterator.
	 * @param iSize New size of local cache.
	 */
	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}
}
