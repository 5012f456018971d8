/*
 * Wraps a generic business object as a typed record for the tcmcs002 tag, with four fields:
 * currency, description, short description and rounding factor. Each field has a fixed slot index
 * and a short tag, and every accessor passes that index and a type code to the base class helpers.
 * The static constructor registers the type name, the member count and the mapping from each tag
 * to its index, and the runtime runs it once, before the class is first used. initializeClass
 * exists so that other code can force that registration to happen.
 */
using System;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual exposes the public members to COM clients through a dual interface.
/// </summary>
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class Currencies : BusinessObject
{
    // Class variables --------------------------------------------------------
    public static String _TAG_NAME = "tcmcs002";
    /// <summary>
    /// This assembly-qualified name is the key for every base registration call and for the default
    /// constructor, and Type.GetType resolves it back to this class.
    /// </summary>
    private static String _TYPE_NAME = typeof(Currencies).AssemblyQualifiedName;
    private static String TAG_Currency = "ccur";
    private static String TAG_Description = "dsca";
    private static String TAG_ShortDescription = "dscb";
    private static String TAG_RoundingFactor = "crnd";
    
    /// <summary>
    /// Slot indices run from 0 to 3. A new field needs a new index, a tag, an increase of
    /// s_memberCount and its own registerTagName call.
    /// </summary>
    private static int m_Currency = 0;
    private static int m_Description = 1;
    private static int m_ShortDescription = 2;
    private static int m_RoundingFactor = 3;
    
    private static int s_memberCount = 4;
    /// <summary>
    /// With no vectors and no dependent types, s_typeElements is an empty array.
    /// </summary>
    private static int s_vectorCount = 0;
    private static int s_typeCount = 0;
    private static Type[] s_typeElements = new Type[s_typeCount];
    
    // Constructors ----------------------------------------------------------
    public Currencies() : base(_TYPE_NAME)
    {
    }
    //-------------------------------------------------------------------------
    public Currencies(BusinessObject bo) : base(bo)
    {
    }
    
    // Member accessors ------------------------------------------------------
    public String getCurrency()
    {
        // The getter, setter and has-method of one field all use the same index. The getter also
        // passes the same type code as its setter, so the cast matches what was stored.
        return (String) getPrimalMember(System.TypeCode.String, m_Currency, null, true);
    }
    //-------------------------------------------------------------------------
    public bool hasCurrency()
    {
        return hasMember(m_Currency);
    }
    //-------------------------------------------------------------------------
    public void setCurrency(String p_Currency)
    {
        // The setter also passes the tag that the static constructor registered for this index.
        setPrimalMember(System.TypeCode.String, m_Currency, p_Currency, TAG_Currency, true);
    }
    //-------------------------------------------------------------------------
    public String getDescription()
    {
        return (String) getPrimalMember(System.TypeCode.String, m_Description, null, true);
    }
    //-------------------------------------------------------------------------
    public bool hasDescription()
    {
        return hasMember(m_Description);
    }
    //-------------------------------------------------------------------------
    public void setDescription(String p_Description)
    {
        setPrimalMember(System.TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }
    //-------------------------------------------------------------------------
    public String getShortDescription()
    {
        return (String) getPrimalMember(System.TypeCode.String, m_ShortDescription, null, true);
    }
    //-------------------------------------------------------------------------
    public bool hasShortDescription()
    {
        return hasMember(m_ShortDescription);
    }
    //-------------------------------------------------------------------------
    public void setShortDescription(String p_ShortDescription)
    {
        setPrimalMember(System.TypeCode.String, m_ShortDescription, p_ShortDescription, TAG_ShortDescription, true);
    }
    //-------------------------------------------------------------------------
    public Double getRoundingFactor()
    {
        // The cast unboxes to Double, so this getter returns a value type, unlike the string
        // getters.
        return (Double) getPrimalMember(System.TypeCode.Double, m_RoundingFactor, null, true);
    }
    //-------------------------------------------------------------------------
    public bool hasRoundingFactor()
    {
        return hasMember(m_RoundingFactor);
    }
    //-------------------------------------------------------------------------
    public void setRoundingFactor(Double p_RoundingFactor)
    {
        setPrimalMember(System.TypeCode.Double, m_RoundingFactor, p_RoundingFactor, TAG_RoundingFactor, true);
    }
    

    // Class methods
    // -----------------------------------------------------------------
    static Currencies()
    {
        // Static field initializers run before this body, so _TYPE_NAME and s_typeElements are
        // already set here.
        Type myType = Type.GetType(_TYPE_NAME);
        // Pairs the table tag with a readable class name.
        setNames(myType, new String[] { Currencies._TAG_NAME, "Currencies" });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        // Each call links one tag to its slot index, so a tag and its m_ constant must stay in
        // step.
        registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ShortDescription, m_ShortDescription, -1, -1);
        registerTagName(_TYPE_NAME, TAG_RoundingFactor, m_RoundingFactor, -1, -1);
    }
    //-------------------------------------------------------------------------
    public static Type initializeClass()
    {
        // Calling any static member, including this one, makes the runtime run the static
        // constructor first.
        return Type.GetType(_TYPE_NAME);
    }
}
