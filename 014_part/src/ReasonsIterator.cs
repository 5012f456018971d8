using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// Iterator class for /Reasons/.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ReasonsIterator
{
    private Iterator m_impl;

    /// <summary>
    /// Constructor for /ReasonsIterator/.
    /// </summary>
    /// <param name="pImpl">
    /// Iterator owning our contens.
    /// </param>
    /// <returns>New object of type ReasonsIterator/</returns>
    public ReasonsIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }

    /// <summary>
    /// Checks if there are more instances of /TYPE_NAME/.
    /// </summary>
    /// <returns>True if more elements are available; false if no more.</returns>
    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    /// <summary>
    /// Retrieves next instance of "Reasons".
    /// </summary>
    /// <returns>
    /// Next instance of "Reasons/.
    /// </returns>
    public Reasons nextElement()
    {
        return new Reasons(m_impl.nextElement());
    }

    /// <summary>
    /// Sets number of objects to pre-fetch.
    /// </summary>
    /// <param name="iSize">
    /// Number of instance to pre-fetch.
    /// </param>
    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }
};
