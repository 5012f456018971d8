/*
 * Maps rows of tag "tcibd003" onto a typed object. A static constructor registers six tagged
 * members with BusinessObject, and each member gets get, has and set methods that pass a fixed
 * member index and TypeCode to the base class. ConversionFactorsIterator wraps a generic Iterator
 * and turns every element it yields into a ConversionFactors. Registration runs once, when the
 * type is first used, and initializeClass lets other code make sure it has run before it relies on
 * the type.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConversionFactors : BusinessObject
{
    // Attributes
    public static string _TAG_NAME;
    /// <summary>
    /// Assembly-qualified name of this class, used as the key for every registration call and by
    /// the default constructor.
    /// </summary>
    private static string _TYPE_NAME;
    private static string TAG_Item;
    private static string TAG_ItemGroup;
    private static string TAG_BaseUnit;
    private static string TAG_Unit;
    private static string TAG_ConversionFactor;
    private static string TAG_Raise10ToThePower;
    /// <summary>
    /// Member indexes are the slots the base class stores each value in, running 0 to 5, so they
    /// must stay distinct and below s_memberCount.
    /// </summary>
    private static int m_Item;
    private static int m_ItemGroup;
    private static int m_BaseUnit;
    private static int m_Unit;
    private static int m_ConversionFactor;
    private static int m_Raise10ToThePower;
    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    /// <summary>
    /// Empty because s_typeCount is 0: the type has no nested object types, so setDependencies
    /// receives no entries.
    /// </summary>
    private static Type[] s_typeElements;

    static ConversionFactors()
    {
        _TAG_NAME = "tcibd003";
        // Lookup by simple name only works while the class sits in the global namespace of this
        // assembly; otherwise GetType yields null and reading AssemblyQualifiedName throws,
        // failing the whole type initializer.
        _TYPE_NAME = Type.GetType("ConversionFactors").AssemblyQualifiedName;

        TAG_Item = "item";
        TAG_ItemGroup = "citg";
        TAG_BaseUnit = "basu";
        TAG_Unit = "unit";
        TAG_ConversionFactor = "conv";
        TAG_Raise10ToThePower = "rpow";

        m_Item = 0;
        m_ItemGroup = 1;
        m_BaseUnit = 2;
        m_Unit = 3;
        m_ConversionFactor = 4;
        m_Raise10ToThePower = 5;
        s_memberCount = 6;
        s_vectorCount = 0;
        s_typeCount = 0;
        s_typeElements = new Type[s_typeCount];

        BusinessObject.setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "ConversionFactors" });
        BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        // Declares six members and no vectors; the tags are registered afterward, pairing each
        // short tag with the index its accessors use, e.g. "conv" with 4.
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Item, m_Item, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ItemGroup, m_ItemGroup, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_BaseUnit, m_BaseUnit, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Unit, m_Unit, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ConversionFactor, m_ConversionFactor, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Raise10ToThePower, m_Raise10ToThePower, -1, -1);
    }

    public ConversionFactors() : base(_TYPE_NAME) { }
    /// <summary>
    /// Wraps an object already produced elsewhere, such as one yielded by the iterator or returned
    /// by the manager's Show.
    /// </summary>
    public ConversionFactors(BusinessObject bo) : base(bo) { }

    /// <summary>
    /// The boxed result is cast to the type matching the registered TypeCode, so the cast here must
    /// agree with the TypeCode the setter passes.
    /// </summary>
    public string getItem() { return (string)getPrimalMember(TypeCode.String, m_Item, null, true); }
    public bool hasItem() { return hasMember(m_Item); }
    public void setItem(string p_Item) { setPrimalMember(TypeCode.String, m_Item, p_Item, TAG_Item, true); }

    public string getItemGroup() { return (string)getPrimalMember(TypeCode.String, m_ItemGroup, null, true); }
    public bool hasItemGroup() { return hasMember(m_ItemGroup); }
    public void setItemGroup(string p_ItemGroup) { setPrimalMember(TypeCode.String, m_ItemGroup, p_ItemGroup, TAG_ItemGroup, true); }

    public string getBaseUnit() { return (string)getPrimalMember(TypeCode.String, m_BaseUnit, null, true); }
    public bool hasBaseUnit() { return hasMember(m_BaseUnit); }
    public void setBaseUnit(string p_BaseUnit) { setPrimalMember(TypeCode.String, m_BaseUnit, p_BaseUnit, TAG_BaseUnit, true); }

    public string getUnit() { return (string)getPrimalMember(TypeCode.String, m_Unit, null, true); }
    public bool hasUnit() { return hasMember(m_Unit); }
    public void setUnit(string p_Unit) { setPrimalMember(TypeCode.String, m_Unit, p_Unit, TAG_Unit, true); }

    public double getConversionFactor() { return (double)getPrimalMember(TypeCode.Double, m_ConversionFactor, null, true); }
    public bool hasConversionFactor() { return hasMember(m_ConversionFactor); }
    public void setConversionFactor(double p_ConversionFactor) { setPrimalMember(TypeCode.Double, m_ConversionFactor, p_ConversionFactor, TAG_ConversionFactor, true); }

    /// <summary>
    /// Stored as Int16 to match setRaise10ToThePower, so the cast is to short rather than int.
    /// </summary>
    public short getRaise10ToThePower() { return (short)getPrimalMember(TypeCode.Int16, m_Raise10ToThePower, null, true); }
    public bool hasRaise10ToThePower() { return hasMember(m_Raise10ToThePower); }
    public void setRaise10ToThePower(short p_Raise10ToThePower) { setPrimalMember(TypeCode.Int16, m_Raise10ToThePower, p_Raise10ToThePower, TAG_Raise10ToThePower, true); }

    public static Type initializeClass()
    {
        // Reading _TYPE_NAME runs the static constructor first if it has not run yet, which is
        // what makes this call complete registration.
        return Type.GetType(_TYPE_NAME);
    }
}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConversionFactorsIterator
{
    private Iterator m_impl;
    /// <summary>
    /// Holds the generic iterator; every method below forwards to it.
    /// </summary>
    public ConversionFactorsIterator(Iterator pImpl) { m_impl = pImpl; }

    public bool hasMoreElements()
    {
       return m_impl.hasMoreElements();
    }

    public ConversionFactors nextElement()
    {
       // Each call advances the wrapped iterator by one and wraps the element it returns.
       return new ConversionFactors(m_impl.nextElement());
    }

    public void setFetchSize(int iSize)
    {
       // Passed straight through; how rows are fetched is left to the wrapped iterator.
       m_impl.setFetchSize(iSize);
    }
}
