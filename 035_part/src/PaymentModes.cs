/*
 * Represents one record of the tsmdm035 table as a BusinessObject with four members, each reached
 * by a fixed index and a tag. The static constructor registers the type name, member count and
 * each tag-to-index pairing once, before any instance is used. The typed getters, setters and
 * has-checks then pass those same indexes and type codes to the base class.
 */
using OpenWorld.Adapter.Boi;
using System;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class PaymentModes : BusinessObject
{
    public static string _TAG_NAME = "tsmdm035";
    /// <summary>
    /// A bare type name is resolved only in the calling assembly and the core library, so this
    /// class must keep this name outside any namespace, or GetType returns null and the static
    /// setup throws.
    /// </summary>
    private static string _TYPE_NAME = Type.GetType("PaymentModes").AssemblyQualifiedName;
    private static string TAG_PaymentMode = "mpay";
    private static string TAG_Description = "desc";
    private static string TAG_PaymentType = "pmty";
    private static string TAG_Allowed = "alyn";
    /// <summary>
    /// Member indexes 0 to 3, matching s_memberCount of 4; each index is paired with its tag at
    /// registration and with its type code in the accessors, so a change must be made in all of
    /// these places.
    /// </summary>
    private static int m_PaymentMode = 0;
    private static int m_Description = 1;
    private static int m_PaymentType = 2;
    private static int m_Allowed = 3;
    private static int s_memberCount = 4;
    private static int s_vectorCount = 0;
    private static int s_typeCount = 0;
    /// <summary>
    /// With s_typeCount at 0 this is an empty array, used both as dependencies and as type
    /// elements.
    /// </summary>
    private static Type[] s_typeElements = new Type[s_typeCount];

    public PaymentModes() : base(_TYPE_NAME)
    {
    }

    public PaymentModes(BusinessObject bo) : base(bo)
    {
    }

    public string getPaymentMode()
    {
        return (string)getPrimalMember(TypeCode.String, m_PaymentMode, null, true);
    }

    public bool hasPaymentMode()
    {
        return hasMember(m_PaymentMode);
    }

    public void setPaymentMode(string p_PaymentMode)
    {
        setPrimalMember(TypeCode.String, m_PaymentMode, p_PaymentMode, TAG_PaymentMode, true);
    }

    public string getDescription()
    {
        return (string)getPrimalMember(TypeCode.String, m_Description, null, true);
    }

    public bool hasDescription()
    {
        return hasMember(m_Description);
    }

    public void setDescription(string p_Description)
    {
        setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }

    public byte getPaymentType()
    {
        // The unboxing cast needs a boxed byte; any other returned object, null included, throws.
        return (byte)getPrimalMember(TypeCode.Byte, m_PaymentType, null, true);
    }

    public bool hasPaymentType()
    {
        return hasMember(m_PaymentType);
    }

    public void setPaymentType(byte p_PaymentType)
    {
        setPrimalMember(TypeCode.Byte, m_PaymentType, p_PaymentType, TAG_PaymentType, true);
    }

    public byte getAllowed()
    {
        return (byte)getPrimalMember(TypeCode.Byte, m_Allowed, null, true);
    }

    public bool hasAllowed()
    {
        return hasMember(m_Allowed);
    }

    public void setAllowed(byte p_Allowed)
    {
        setPrimalMember(TypeCode.Byte, m_Allowed, p_Allowed, TAG_Allowed, true);
    }

    public static Type initializeClass()
    {
        return Type.GetType(_TYPE_NAME);
    }

    /// <summary>
    /// Runs once, before the first instance or static member is used, and after the field
    /// initializers above, so _TYPE_NAME and the indexes are already set.
    /// </summary>
    static PaymentModes()
    {
        setNames(Type.GetType(_TYPE_NAME), new string[] {_TAG_NAME, "PaymentModes"});
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        registerTagName(_TYPE_NAME, TAG_PaymentMode, m_PaymentMode, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PaymentType, m_PaymentType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Allowed, m_Allowed, -1, -1);
    }
}
