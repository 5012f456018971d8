/*
 * Wraps a base Iterator so that callers get typed DiscountSchedules records; each call is passed
 * straight to m_impl, except that nextElement wraps its result.
 */
using System;
using System.Xml.XPath;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

  [ClassInterface(ClassInterfaceType.AutoDual)]
  public class DiscountSchedulesIterator
  {
    Iterator m_impl;

    public DiscountSchedulesIterator(
    Iterator    pImpl
  )
    {
        m_impl = pImpl;
    }

    public System.Boolean hasMoreElements()
    {
        return m_impl.hasMoreElements();
  }

    public DiscountSchedules nextElement()
  {
        // Each element gets a new wrapper through the copy constructor.
        return new DiscountSchedules(
    m_impl.nextElement()
    );
  }

    public void setFetchSize(System.Int32 iSize)
  {
        m_impl.setFetchSize(iSize);
  }
  }
