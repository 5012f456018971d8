/*
 * Adapts an adapter Iterator for COM clients: it forwards the calls and wraps each element it
 * yields in a new Companies object.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class CompaniesIterator {
  private Iterator m_impl;

  public CompaniesIterator(Iterator pImpl) {
    m_impl = pImpl;
  }

  public bool hasMoreElements() { return m_impl.hasMoreElements(); }

  public Companies nextElement() { return new Companies(m_impl.nextElement()); }

  public void setFetchSize(int iSize) { m_impl.setFetchSize(iSize); }
}
