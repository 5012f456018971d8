/*
 * Adapts an untyped Iterator so that nextElement wraps each raw business object in a new
 * CreditRatings; end checks and fetch size pass straight through.
 */
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(
 System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CreditRatingsIterator
{
	//
	// Methods section.
	//
	public CreditRatingsIterator( Iterator pImpl ) { m_impl = pImpl; }
	public bool hasMoreElements() {
		return m_impl.hasMoreElements();
	}
	public CreditRatings nextElement() {
		return new CreditRatings( m_impl.nextElement() );
	}
	public void setFetchSize( int iSize ) {
		m_impl.setFetchSize( iSize );
	}

	//
	// Private variables.
	//
	private Iterator m_impl;
}
