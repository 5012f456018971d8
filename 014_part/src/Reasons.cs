using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class Reasons: BusinessObject
{
    /// <summary>
    /// Pass the value of this constant to getBusinessObject
    ///    and getBusinessObjectType to obtain a complete instance
    ///    of this business object type.
    /// </summary>
    public static string _TAG_NAME = "tcmcs005";
    private static string _TYPE_NAME = typeof(Reasons).AssemblyQualifiedName;

    private static string TAG_Reason = "cdis";
    private static string TAG_Description = "dsca";
    private static string TAG_ReasonType = "rstp";
    private static int    m_Reason = 0;
    private static int    m_Description = 1;
    private static int    m_ReasonType = 2;

    private static int    s_memberCount = 3;
    private static int    s_vectorCount = 0;
    private static int    s_typeCount = 0;
    private static Type[] s_typeElements = new Type[s_typeCount];

    /// <summary>
    /// Initializes the type info for business object type Reasons.
    /// </summary>
    static Reasons()
    {
        String[] namesList = {_TAG_NAME, "Reasons" };
        BusinessObject.setNames(/*For business object type Reasons*/typeof(Reasons), namesList);
        BusinessObject.setDependencies(typeof(Reasons), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, /*has intrinsic*/true);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Reason, m_Reason, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ReasonType, m_ReasonType, -1, -1);
    }

    /// <summary>
    /// Cover constructor for business object type /Reasons/.
    /// </summary>
    /// <returns>A new object of type /Reasons/</returns>
    public Reasons() : base(/*of type */_TYPE_NAME) { }

    /// <summary>
    /// Cover constructor for business object type /Reasons/.
    /// </summary>
    /// <param name="bo">
    /// The base business object for the new business object.
    /// </param>
    /// <returns>A new object of type /Reasons/</returns>
    public Reasons(/*based on:*/BusinessObject bo) : base(bo) {}

    /// <summary>
    /// Get member /Reason/. (Type: tcmcs.domn.cdis)
    /// </summary>
    /// <return>Value of /Reason/. (Type: tcmcs.domn.cdis)</return>
    public string getReason() { return (string) getPrimalMember(TypeCode.String, m_Reason, null, true); }

    /// <summary>
    /// Check if member /Reason/ is assigned.
    /// </summary>
    /// <return>true if /Reason/ exists; false ohterwise</return>
    public bool hasReason() { return hasMember(m_Reason); }

    /// <summary>
    /// Set member /Reason/. (Type: tcmcs.domn.cdis)
    /// </summary>
    /// <param name="p_Reason">
    /// The new value of /Reason/. (Type: tcmcs.domn.cdis).
    /// </param>
    public void setReason(string p_Reason) { setPrimalMember(TypeCode.String, m_Reason, p_Reason, TAG_Reason, true); }

    /// <summary>
    /// Get member /Description/. (Type: tcmcs.domn.dsca)
    /// </summary>
    /// <return>Value of /Description/. (Type: tcmcs.domn.dsca)</return>
    public string getDescription() { return (string) getPrimalMember(TypeCode.String, m_Description, null, true); }

    /// <summary>
    /// Check if member /Description/ is assigned.
    /// </summary>
    /// <return>true if /Description/ exists; false ohterwise</return>
    public bool hasDescription() { return hasMember(m_Description); }

    /// <summary>
    /// Set member /Description/. (Type: tcmcs.domn.dsca)
    /// </summary>
    /// <param name="p_Description">
    /// The new value of /Description/. (Type: tcmcs.domn.dsca).
    /// </param>
    public void setDescription(string p_Description) { setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true); }

    /// <summary>
    /// Get member /ReasonType/. (Type: tcmcs.domn.rstp)
    /// </summary>
    /// <return>Value of /ReasonType/. (Type: tcmcs.domn.rstp)</return>
    public byte getReasonType() { return (byte) getPrimalMember(TypeCode.Byte, m_ReasonType, null, true); }

    /// <summary>
    /// Check if member /ReasonType/ is assigned.
    /// </summary>
    /// <return>true if /ReasonType/ exists; false ohterwise</return>
    public bool hasReasonType() { return hasMember(m_ReasonType); }

    /// <summary>
    /// Set member /ReasonType/. (Type: tcmcs.domn.rstp)
    /// </summary>
    /// <param name="p_ReasonType">
    /// The new value of /ReasonType/. (Type: tcmcs.domn.rstp).
    /// </param>
    public void setReasonType(byte p_ReasonType) { setPrimalMember(TypeCode.Byte, m_ReasonType, p_ReasonType, TAG_ReasonType, true); }

    /// <summary>
    /// Accessor to force static constructor invocation.
    /// </summary>
    /// <returns>The type info for this business object.</returns>
    static public Type initializeClass() { return typeof(Reasons); }

}
