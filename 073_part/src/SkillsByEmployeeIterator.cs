/*
 * Wraps a generic iterator so callers receive typed SkillsByEmployee objects: nextElement builds
 * one around each element, while hasMoreElements and setFetchSize pass straight through.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class SkillsByEmployeeIterator
{
    private Iterator m_impl;

    public SkillsByEmployeeIterator( Iterator pImpl )
    {
        m_impl = pImpl;
    }

    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    public SkillsByEmployee nextElement()
    {
        return new SkillsByEmployee(m_impl.nextElement());
    }

    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }
}
