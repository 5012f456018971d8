/*
 * Adapts a base Iterator so callers receive ObjectGroups instead of raw base objects;
 * hasMoreElements and setFetchSize pass straight through.
 */
using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ObjectGroupsIterator
{
  private Iterator m_impl;

  public ObjectGroupsIterator( Iterator pImpl )
  {
    m_impl = pImpl;
  }

  public System.Boolean hasMoreElements()
  {
    return m_impl.hasMoreElements();
  }

  public ObjectGroups nextElement()
  {
    // Each call wraps a new object around the next element.
    return new ObjectGroups (m_impl.nextElement());
  }

  public void setFetchSize( int iSize )
  {
    m_impl.setFetchSize( iSize );
  }
} // ObjectGroupsIterator
