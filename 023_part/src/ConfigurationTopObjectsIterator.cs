/*
 * Adapts an Iterator so callers get ConfigurationTopObjects. nextElement wraps each underlying
 * element in a new instance, while hasMoreElements and setFetchSize pass straight through.
 */
using OpenWorld.Adapter.Boi;

 [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ConfigurationTopObjectsIterator
{
	Iterator m_impl;
	public ConfigurationTopObjectsIterator(Iterator pImpl){ m_impl = pImpl; }
	public bool hasMoreElements() { return m_impl.hasMoreElements(); } 
	public ConfigurationTopObjects nextElement() { return new ConfigurationTopObjects(m_impl.nextElement()); }
	public void setFetchSize(int iSize) { m_impl.setFetchSize(iSize); }
}
