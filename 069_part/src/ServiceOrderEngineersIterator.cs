	/*
	 * Wraps a library Iterator so that each next element comes back as a ServiceOrderEngineers
	 * built around the underlying business object. Existence checks and fetch size are passed
	 * straight through.
	 */
	using OpenWorld.Adapter.Boi;
	
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
	public class ServiceOrderEngineersIterator
	{
		private OpenWorld.Adapter.Boi.Iterator m_impl;
		
		public ServiceOrderEngineersIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
		{
			m_impl = pImpl;
		}
		
		public bool hasMoreElements()
		{
			return m_impl.hasMoreElements();
		}
		public ServiceOrderEngineers nextElement()
		{
			return new ServiceOrderEngineers(m_impl.nextElement());
		}
		public void  setFetchSize(int iSize)
		{
			m_impl.setFetchSize(iSize);
		}
	}
