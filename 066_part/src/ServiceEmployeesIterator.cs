/*
 * Wraps a base iterator so that each element it yields comes back as a ServiceEmployees object,
 * while the fetch size and end check pass straight through.
 */
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;


[ClassInterface( ClassInterfaceType.AutoDual )]
public class ServiceEmployeesIterator {
   private Iterator m_impl;
   public ServiceEmployeesIterator(Iterator pImpl) {
      m_impl = pImpl;
   }
   public bool hasMoreElements() {
      return m_impl.hasMoreElements();
   }
   public ServiceEmployees nextElement() {
      return new ServiceEmployees((BusinessObject)(m_impl.nextElement()));
   }
   public void setFetchSize(int iSize) {
      m_impl.setFetchSize(iSize);
   }
}
