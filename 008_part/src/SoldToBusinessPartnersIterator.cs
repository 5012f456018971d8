/*
 * Turns the base layer's Iterator into a typed cursor: hasMoreElements and setFetchSize pass
 * straight through, and nextElement wraps each raw element in a new SoldToBusinessPartners.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface( ClassInterfaceType.AutoDual )]
public class SoldToBusinessPartnersIterator
{
  private Iterator       m_impl;
  public SoldToBusinessPartnersIterator( Iterator pImpl )
  {
    m_impl = pImpl;
  }

  public bool                        hasMoreElements()
  {
    return m_impl.hasMoreElements();
  }

  public SoldToBusinessPartners      nextElement()
  {
    return new SoldToBusinessPartners(m_impl.nextElement());
  }

  public void                        setFetchSize( int iSize )
  {
    m_impl.setFetchSize(iSize);
  }
}
