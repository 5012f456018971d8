/*
 * Defines a four-field record (labor rate, description, sales rate, currency) whose values live in
 * the BusinessObject base, addressed by slot index, and an iterator that wraps base results as
 * these records. The static constructor registers the type's names, its empty dependency list and
 * member count, then pairs each short tag with its slot. Each getter, setter and has-check passes
 * only that slot index, plus a TypeCode and tag where needed, to the base methods.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;


/// <summary>
/// LaborRates (tsmdm010)
/// </summary>
[ClassInterface (ClassInterfaceType.AutoDual)]
public class LaborRates : BusinessObject
{
    public static string _TAG_NAME = "tsmdm010";
    /// <summary>
    /// Assembly-qualified, so Type.GetType can resolve it outside this assembly; field initializers
    /// run before the static constructor, which relies on this value.
    /// </summary>
    private static string _TYPE_NAME = typeof(LaborRates).AssemblyQualifiedName;

    /// <summary>
    /// Initialize the Class
    /// </summary>
    /// <returns> Initialized Class Type or null</returns>
    public static Type initializeClass()
    {
        // Calling any static method runs the static constructor first, so this also forces the tag
        // registration; Type.GetType yields null if the name cannot be resolved.
        return Type.GetType(_TYPE_NAME);
    }

    private static string TAG_LaborRate;
    private static string TAG_Description;
    private static string TAG_SalesRate;
    private static string TAG_Currency;
    /// <summary>
    /// Slot indices 0 to 3; s_memberCount must stay equal to the number of slots.
    /// </summary>
    private static int m_LaborRate = 0;
    private static int m_Description = 1;
    private static int m_SalesRate = 2;
    private static int m_Currency = 3;
    private static int s_memberCount = 4;
    private static int s_vectorCount = 0;
    private static int s_typeCount = 0;

    /// <summary>
    /// Length 0, because there are no nested types.
    /// </summary>
    private static Type[] s_typeElements = new Type[s_typeCount];

    static LaborRates()
    {
        TAG_LaborRate = "clrt";
        TAG_Description = "desc";
        TAG_SalesRate = "wrns";
        TAG_Currency = "ccur";
        setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "LaborRates" });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements);
        // Each tag is paired with its slot, so a tag and index must stay aligned if slots are
        // reordered.
        registerTagName(_TYPE_NAME, TAG_LaborRate, m_LaborRate);
        registerTagName(_TYPE_NAME, TAG_Description, m_Description);
        registerTagName(_TYPE_NAME, TAG_SalesRate, m_SalesRate);
        registerTagName(_TYPE_NAME, TAG_Currency, m_Currency);
    }

    public LaborRates() : base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps an existing base object; the iterator and the manager's Show build records this way.
    /// </summary>
    public LaborRates(BusinessObject bo) : base(bo)
    {
    }

    public System.String getLaborRate()
    {
        return (System.String)getPrimalMember(TypeCode.String, m_LaborRate);
    }

    public bool hasLaborRate()
    {
        return hasMember(m_LaborRate);
    }

    public void setLaborRate(System.String p_LaborRate)
    {
        setPrimalMember(TypeCode.String, m_LaborRate, p_LaborRate, TAG_LaborRate);
    }

    public System.String getDescription()
    {
        return (System.String)getPrimalMember(TypeCode.String, m_Description);
    }

    public bool hasDescription()
    {
        return hasMember(m_Description);
    }

    public void setDescription(System.String p_Description)
    {
        setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description);
    }

    public System.Double getSalesRate()
    {
        // Unboxing cast: if the base returned null here it would throw NullReferenceException,
        // unlike the string getters, so hasSalesRate can be checked first.
        return (System.Double)getPrimalMember(TypeCode.Double, m_SalesRate);
    }

    public bool hasSalesRate()
    {
        return hasMember(m_SalesRate);
    }

    public void setSalesRate(System.Double p_SalesRate)
    {
        // Setters pass the tag as well as the slot index.
        setPrimalMember(TypeCode.Double, m_SalesRate, p_SalesRate, TAG_SalesRate);
    }

    public System.String getCurrency()
    {
        return (System.String)getPrimalMember(TypeCode.String, m_Currency);
    }

    public bool hasCurrency()
    {
        return hasMember(m_Currency);
    }

    public void setCurrency(System.String p_Currency)
    {
        setPrimalMember(TypeCode.String, m_Currency, p_Currency, TAG_Currency);
    }
}

/// <summary>
/// Iterator
/// </summary>
[ClassInterface (ClassInterfaceType.AutoDual)]
public class LaborRatesIterator
{
    private Iterator m_impl;

    public LaborRatesIterator(Iterator pImpl)
    {
        this.m_impl = pImpl;
    }

    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    public LaborRates nextElement()
    {
        // Each call wraps the next base element in a new LaborRates.
        return new LaborRates(m_impl.nextElement());
    }

    public void setFetchSize(int iSize)
    {
        // Passed straight to the wrapped iterator.
        m_impl.setFetchSize(iSize);
    }

}
