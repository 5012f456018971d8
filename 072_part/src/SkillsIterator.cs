/*
 * Adapts a generic Iterator to Skills by forwarding every call and wrapping each element from
 * nextElement in a new Skills through its copy constructor.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class SkillsIterator
{
	private Iterator m_impl;

	#region Constructors
	public SkillsIterator(Iterator pImpl)
	{
		m_impl = pImpl;
	}
	#endregion

	#region Operations
	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}

	public Skills nextElement()
	{
		return new Skills(m_impl.nextElement());
	}

	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}
	#endregion
}
