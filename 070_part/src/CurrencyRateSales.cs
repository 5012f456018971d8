/*
 * Exposes three double-valued fields of a business object, each through a get/has/set triple that
 * addresses a fixed slot in the BusinessObject base storage. The static constructor runs before
 * any instance exists. It resolves the assembly-qualified type name, records the tag name "rats"
 * and registers tags "e0" to "e2" against slots 0 to 2, so the accessors and tag-based lookup
 * refer to the same slots.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class CurrencyRateSales : BusinessObject
{
    public static string _TAG_NAME;
    private static string _TYPE_NAME;
    private static string TAG_CurrencyRateSales_0;
    private static string TAG_CurrencyRateSales_1;
    private static string TAG_CurrencyRateSales_2;
    private static int m_CurrencyRateSales_0;
    private static int m_CurrencyRateSales_1;
    private static int m_CurrencyRateSales_2;
    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;

    /// <summary>
    /// Relies on _TYPE_NAME, which the static constructor has already set by the time any instance
    /// is built.
    /// </summary>
    public CurrencyRateSales() : base(_TYPE_NAME)
    {
    }

    public CurrencyRateSales(BusinessObject bo) : base(bo)
    {
    }

    public double getCurrencyRateSales_0()
    {
        // Reads slot 0 as TypeCode.Double and unboxes the result, so the base must hand back a
        // boxed double or the cast throws.
        return (double)getPrimalMember(TypeCode.Double, m_CurrencyRateSales_0, null, true);
    }

    public bool hasCurrencyRateSales_0()
    {
        return hasMember(m_CurrencyRateSales_0);
    }

    public void setCurrencyRateSales_0(double p_CurrencyRateSales_0)
    {
        // Passes slot 0 with tag "e0", the same pair registered in the static constructor.
        setPrimalMember(TypeCode.Double, m_CurrencyRateSales_0, p_CurrencyRateSales_0, TAG_CurrencyRateSales_0, true);
    }

    public double getCurrencyRateSales_1()
    {
        return (double)getPrimalMember(TypeCode.Double, m_CurrencyRateSales_1, null, true);
    }

    public bool hasCurrencyRateSales_1()
    {
        return hasMember(m_CurrencyRateSales_1);
    }

    public void setCurrencyRateSales_1(double p_CurrencyRateSales_1)
    {
        setPrimalMember(TypeCode.Double, m_CurrencyRateSales_1, p_CurrencyRateSales_1, TAG_CurrencyRateSales_1, true);
    }

    public double getCurrencyRateSales_2()
    {
        return (double)getPrimalMember(TypeCode.Double, m_CurrencyRateSales_2, null, true);
    }

    public bool hasCurrencyRateSales_2()
    {
        return hasMember(m_CurrencyRateSales_2);
    }

    public void setCurrencyRateSales_2(double p_CurrencyRateSales_2)
    {
        setPrimalMember(TypeCode.Double, m_CurrencyRateSales_2, p_CurrencyRateSales_2, TAG_CurrencyRateSales_2, true);
    }

    public static Type initializeClass()
    {
        return Type.GetType(_TYPE_NAME);
    }

    static CurrencyRateSales()
    {
        _TAG_NAME = "rats";
        // Finds the class by its bare name, which works because it is declared without a
        // namespace.
        _TYPE_NAME = Type.GetType("CurrencyRateSales").AssemblyQualifiedName;
        TAG_CurrencyRateSales_0 = "e0";
        TAG_CurrencyRateSales_1 = "e1";
        TAG_CurrencyRateSales_2 = "e2";
        m_CurrencyRateSales_0 = 0;
        m_CurrencyRateSales_1 = 1;
        m_CurrencyRateSales_2 = 2;
        s_memberCount = 3;
        s_vectorCount = 0;
        s_typeCount = 0;
        // No referenced types, so the dependency list given to the base is empty.
        s_typeElements = new Type[s_typeCount];
        setNames(Type.GetType(_TYPE_NAME), new string[]
        {
            _TAG_NAME, "CurrencyRateSales"
        });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        // Each tag-to-slot binding must match the indices above and the member count of 3.
        registerTagName(_TYPE_NAME, TAG_CurrencyRateSales_0, m_CurrencyRateSales_0, -1, -1);
        registerTagName(_TYPE_NAME, TAG_CurrencyRateSales_1, m_CurrencyRateSales_1, -1, -1);
        registerTagName(_TYPE_NAME, TAG_CurrencyRateSales_2, m_CurrencyRateSales_2, -1, -1);
    }
}
