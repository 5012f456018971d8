/*
 * Wraps a generic Iterator so that each element it yields comes back as a ServerRuns.
 * hasMoreElements, setFetchSize and nextElement pass straight through to the wrapped instance.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/*******************************/
/*-----------------------------*/
/******* ServerRunsIterator *********/
/*-----------------------------*/
/*******************************/

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServerRunsIterator
{
	private Iterator m_impl;

	public ServerRunsIterator(Iterator pImpl)
	{
		m_impl = pImpl;
	}
	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}

	public ServerRuns nextElement()
	{
		return new ServerRuns(m_impl.nextElement());
	}
	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}
}
