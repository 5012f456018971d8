/*
 * Wraps a generic Iterator so each fetched BusinessObject comes back as a
 * LaborRequirementsByReferenceActivity; the end test and fetch size pass straight through.
 */
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class LaborRequirementsByReferenceActivityIterator {
  private Iterator m_impl;

  public LaborRequirementsByReferenceActivityIterator(Iterator pImpl) { m_impl = pImpl; }
  public bool hasMoreElements() { return m_impl.hasMoreElements(); }
  public LaborRequirementsByReferenceActivity nextElement() { return new LaborRequirementsByReferenceActivity(m_impl.nextElement()); }
  public void setFetchSize(int iSize) { m_impl.setFetchSize(iSize); }
}
