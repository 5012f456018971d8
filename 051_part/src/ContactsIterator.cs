/*
 * Wraps a library Iterator, forwarding hasMoreElements and setFetchSize and turning each element
 * that nextElement returns into a Contacts object.
 */
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ContactsIterator {
  private Iterator m_impl;

  public ContactsIterator(Iterator pImpl) {
    m_impl = pImpl;
  }

  public bool hasMoreElements() {
    return m_impl.hasMoreElements();
  }

  public Contacts nextElement() {
    return new Contacts(m_impl.nextElement());
  }

  public void setFetchSize(int iSize) {
    m_impl.setFetchSize(iSize);
  }
}
