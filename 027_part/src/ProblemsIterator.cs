using OpenWorld.Adapter.Boi;

// Implementation of class ProblemsIterator
// (iterator class for business object Problems)
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ProblemsIterator {

  private Iterator m_impl;

  // The constructor may not be called.
  public ProblemsIterator( Iterator pImpl ) {
    m_impl = pImpl;
  }

  public bool hasMoreElements() {
    return m_impl.hasMoreElements(); 
  }

  public Problems nextElement() {
    return new Problems( m_impl.nextElement() ); 
  }

  public void setFetchSize( int iSize ) {
    m_impl.setFetchSize( iSize ); 
  }

} // class ProblemsIterator
