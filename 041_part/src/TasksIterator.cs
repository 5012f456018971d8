using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class TasksIterator {

    private OpenWorld.Adapter.Boi.Iterator m_impl;

    public TasksIterator(OpenWorld.Adapter.Boi.Iterator pImpl) {
        m_impl = pImpl;
    }
                
          
    /** 
     * Return true if the iteration has more elements.
     */                
    public bool hasMoreElements() {
        return (m_impl.hasMoreElements());
    }
                
          
    /** 
     * Return the next element in the iteration.
     */                
    public Tasks nextElement() {
        return new Tasks(m_impl.nextElement());
    }
                
          
    /** 
     * Sets the fetch size.
     * @param iSize Fetch rows.
     */                
    public void setFetchSize(int iSize) {
        m_impl.setFetchSize(iSize);
    }
}
