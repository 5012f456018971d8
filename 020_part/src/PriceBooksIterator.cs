/*
 * Wraps a framework Iterator: hasMoreElements and setFetchSize pass straight through, and each
 * nextElement result is wrapped in a new PriceBooks.
 */
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ ClassInterface(ClassInterfaceType.AutoDual) ]
public class PriceBooksIterator
{
   private Iterator    m_impl;
   public PriceBooksIterator(Iterator pImpl) 
   { 
      m_impl = pImpl;
   } 

   public bool hasMoreElements()
   {
      return m_impl.hasMoreElements();
   }

   public PriceBooks nextElement()
   {
      return new PriceBooks(m_impl.nextElement());
   }

   public void setFetchSize(int iSize)
   {
      m_impl.setFetchSize(iSize);
   }
};
