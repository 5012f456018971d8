/*
 * Wraps a base iterator so each element it yields comes back as a PriorityTimeScale, while end
 * detection and fetch size pass straight through.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class PriorityTimeScaleIterator {
   private Iterator m_impl;
   public PriorityTimeScaleIterator(Iterator pImpl) {
      m_impl = pImpl;
   }
   public bool hasMoreElements() {
      return m_impl.hasMoreElements();
   }
   public PriorityTimeScale nextElement() {
      return new PriorityTimeScale(m_impl.nextElement());
   }
   public void setFetchSize(int iSize) {
      m_impl.setFetchSize(iSize);
   }
}
