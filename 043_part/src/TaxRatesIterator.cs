/*
 * Wraps a library iterator so that each element comes back as a TaxRates.
 */
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class TaxRatesIterator
{
 OpenWorld.Adapter.Boi.Iterator m_impl;

 public TaxRatesIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
 {
  m_impl = pImpl;
 }


 public bool hasMoreElements()
 {
  return m_impl.hasMoreElements();
 }

 public TaxRates nextElement()
 {
  // Each call builds a new TaxRates around the next raw element.
  return new TaxRates(m_impl.nextElement());
 }

 public void setFetchSize(int iSize)
 {
  m_impl.setFetchSize(iSize);
 }
}
