/*
 * Exposes three integer fields of a business object through get/has/set triples, each bound to a
 * fixed slot index in the BusinessObject base storage. The static constructor registers the tag
 * name "ratf" and maps tags "e0", "e1" and "e2" to slots 0, 1 and 2 before any accessor can run.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class RateFactor : BusinessObject
{
    public static string _TAG_NAME;
    private static string _TYPE_NAME;
    private static string TAG_RateFactor_0;
    private static string TAG_RateFactor_1;
    private static string TAG_RateFactor_2;
    private static int m_RateFactor_0;
    private static int m_RateFactor_1;
    private static int m_RateFactor_2;
    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;

    /// <summary>
    /// _TYPE_NAME is already set here because the static constructor runs before the first instance
    /// is created.
    /// </summary>
    public RateFactor() : base(_TYPE_NAME)
    {
    }

    public RateFactor(BusinessObject bo) : base(bo)
    {
    }

    public int getRateFactor_0()
    {
        // Reads slot 0 as TypeCode.Int32 and unboxes to int, so the stored value must be a boxed
        // int.
        return (int)getPrimalMember(TypeCode.Int32, m_RateFactor_0, null, true);
    }

    public bool hasRateFactor_0()
    {
        return hasMember(m_RateFactor_0);
    }

    public void setRateFactor_0(int p_RateFactor_0)
    {
        // Slot 0 and tag "e0" here must stay paired as they are in registerTagName below.
        setPrimalMember(TypeCode.Int32, m_RateFactor_0, p_RateFactor_0, TAG_RateFactor_0, true);
    }

    public int getRateFactor_1()
    {
        return (int)getPrimalMember(TypeCode.Int32, m_RateFactor_1, null, true);
    }

    public bool hasRateFactor_1()
    {
        return hasMember(m_RateFactor_1);
    }

    public void setRateFactor_1(int p_RateFactor_1)
    {
        setPrimalMember(TypeCode.Int32, m_RateFactor_1, p_RateFactor_1, TAG_RateFactor_1, true);
    }

    public int getRateFactor_2()
    {
        return (int)getPrimalMember(TypeCode.Int32, m_RateFactor_2, null, true);
    }

    public bool hasRateFactor_2()
    {
        return hasMember(m_RateFactor_2);
    }

    public void setRateFactor_2(int p_RateFactor_2)
    {
        setPrimalMember(TypeCode.Int32, m_RateFactor_2, p_RateFactor_2, TAG_RateFactor_2, true);
    }

    public static Type initializeClass()
    {
        return Type.GetType(_TYPE_NAME);
    }

    static RateFactor()
    {
        _TAG_NAME = "ratf";
        // Stores the assembly-qualified name, which every later Type.GetType(_TYPE_NAME) call
        // needs.
        _TYPE_NAME = Type.GetType("RateFactor").AssemblyQualifiedName;
        TAG_RateFactor_0 = "e0";
        TAG_RateFactor_1 = "e1";
        TAG_RateFactor_2 = "e2";
        m_RateFactor_0 = 0;
        m_RateFactor_1 = 1;
        m_RateFactor_2 = 2;
        s_memberCount = 3;
        s_vectorCount = 0;
        s_typeCount = 0;
        // An empty array, because s_typeCount is 0 and no other types are referenced.
        s_typeElements = new Type[s_typeCount];
        setNames(Type.GetType(_TYPE_NAME), new string[]
        {
            _TAG_NAME, "RateFactor"
        });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        // Binds each tag to its slot, keeping the three registrations consistent with
        // s_memberCount of 3.
        registerTagName(_TYPE_NAME, TAG_RateFactor_0, m_RateFactor_0, -1, -1);
        registerTagName(_TYPE_NAME, TAG_RateFactor_1, m_RateFactor_1, -1, -1);
        registerTagName(_TYPE_NAME, TAG_RateFactor_2, m_RateFactor_2, -1, -1);
    }
}
