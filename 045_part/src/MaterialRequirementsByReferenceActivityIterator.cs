/*
 * Wraps a base iterator so each fetched element comes back typed as
 * MaterialRequirementsByReferenceActivity, forwarding every call unchanged.
 */
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class MaterialRequirementsByReferenceActivityIterator
{ 
	private OpenWorld.Adapter.Boi.Iterator m_impl;
	public MaterialRequirementsByReferenceActivityIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
	{
		m_impl = pImpl;
	}
	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}
	public MaterialRequirementsByReferenceActivity nextElement()
	{
		// Each call builds a new wrapper.
		return new MaterialRequirementsByReferenceActivity(m_impl.nextElement());
	}
	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}
}
