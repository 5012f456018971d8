/*
 * Wraps an adapter Iterator so every element from nextElement comes back as a MatrixDefinitions,
 * while hasMoreElements and setFetchSize pass straight through to the wrapped iterator.
 */
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

	[ClassInterfaceAttribute( ClassInterfaceType.AutoDual)]
	public  class MatrixDefinitionsIterator
	{
		public MatrixDefinitionsIterator(Iterator pImpl)
		{
			m_impl = pImpl;
		}

		public bool	hasMoreElements()
		{
			return m_impl.hasMoreElements();
		}

		public MatrixDefinitions	nextElement()
		{
			return new MatrixDefinitions(m_impl.nextElement());
		}

   		public void setFetchSize(int iSize)
		{
			m_impl.setFetchSize(iSize);
		}

        // BOKeys
		private      Iterator		m_impl;





	} // end public  class MatrixDefinitionsIterator
