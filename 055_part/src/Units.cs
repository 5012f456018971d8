using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class Units : BusinessObject
{
    /// <summary>
    /// Table name used in both query texts below and registered as this type's tag name in the
    /// static constructor.
    /// </summary>
    public static string _TAG_NAME = "tcmcs001";

    /// <summary>
    /// Assembly-qualified type name used as the key for every registration call in the static
    /// constructor and by the default constructor and initializeClass.
    /// </summary>
    private static string _TYPE_NAME = Type.GetType("Units").AssemblyQualifiedName;
    private static string TAG_conversionFactor = "conv";
    private static string TAG_roundingFactor = "crnd";
    private static string TAG_unit = "cuni";
    private static string TAG_description = "dsca";
    private static string TAG_physicalQuantity = "tccu";

    /// <summary>
    /// Member slot indices 0 to 4: each getter, setter and has-method passes one of these, and the
    /// static constructor binds the matching tag to the same index, so a slot and its tag must
    /// change together.
    /// </summary>
    private static int m_conversionFactor = 0;
    private static int m_roundingFactor = 1;
    private static int m_unit = 2;
    private static int m_description = 3;
    private static int m_physicalQuantity = 4;

    /// <summary>
    /// Must equal the number of member slots above, since it is passed to initializeTypeInfo as the
    /// member count.
    /// </summary>
    private static int s_memberCount = 5;
    private static int s_vectorCount = 0;
    private static int s_typeCount = 0;

    /// <summary>
    /// Empty because s_typeCount is 0, so this type declares no dependent types.
    /// </summary>
    private static System.Type[] s_typeElements = new System.Type[s_typeCount];

    /// <summary>
    /// The first constructor starts a new object keyed by _TYPE_NAME; the second wraps an existing
    /// BusinessObject, as show and UnitsIterator.nextElement do with query results.
    /// </summary>
    public Units() : base(_TYPE_NAME) { }
    public Units(BusinessObject bo) : base(bo) { }
    /// <summary>
    /// Each getter names the TypeCode it expects and casts the returned object to the matching C#
    /// type, so the TypeCode and the cast must agree.
    /// </summary>
    public double getConversionFactor() { return (double)getPrimalMember(System.TypeCode.Double, m_conversionFactor, null, true); }
    public bool hasConversionFactor() { return hasMember(m_conversionFactor); }
    /// <summary>
    /// Setters also pass the tag, linking the value to its column name as registered in the static
    /// constructor.
    /// </summary>
    public void setConversionFactor(double p_conversionFactor) { setPrimalMember(System.TypeCode.Double, m_conversionFactor, p_conversionFactor, TAG_conversionFactor, true); }
    public double getRoundingFactor() { return (double)getPrimalMember(System.TypeCode.Double, m_roundingFactor, null, true); }
    public bool hasRoundingFactor() { return hasMember(m_roundingFactor); }
    public void setRoundingFactor(double p_roundingFactor) { setPrimalMember(System.TypeCode.Double, m_roundingFactor, p_roundingFactor, TAG_roundingFactor, true); }
    public string getUnit() { return (string)getPrimalMember(System.TypeCode.String, m_unit, null, true); }
    public bool hasUnit() { return hasMember(m_unit); }
    public void setUnit(string p_unit) { setPrimalMember(System.TypeCode.String, m_unit, p_unit, TAG_unit, true); }
    public string getDescription() { return (string)getPrimalMember(System.TypeCode.String, m_description, null, true); }
    public bool hasDescription() { return hasMember(m_description); }
    public void setDescription(string p_description) { setPrimalMember(System.TypeCode.String, m_description, p_description, TAG_description, true); }
    /// <summary>
    /// The physical quantity is stored as a single byte.
    /// </summary>
    public byte getPhysicalQuantity() { return (byte)getPrimalMember(System.TypeCode.Byte, m_physicalQuantity, null, true); }
    public bool hasPhysicalQuantity() { return hasMember(m_physicalQuantity); }
    public void setPhysicalQuantity(byte p_physicalQuantity) { setPrimalMember(System.TypeCode.Byte, m_physicalQuantity, p_physicalQuantity, TAG_physicalQuantity, true); }
    /// <summary>
    /// Referencing this static method makes sure the static constructor has run, which
    /// UnitsManager.getBusinessObjectTypes relies on.
    /// </summary>
    public static Type initializeClass() { return Type.GetType(_TYPE_NAME); }
    /// <summary>
    /// Registers names, dependencies and type info before any tag, then maps each of the five tags
    /// to its slot index.
    /// </summary>
    static Units()
    {
        setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "Units" });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
        registerTagName(_TYPE_NAME, TAG_conversionFactor, m_conversionFactor, -1, -1);
        registerTagName(_TYPE_NAME, TAG_roundingFactor, m_roundingFactor, -1, -1);
        registerTagName(_TYPE_NAME, TAG_unit, m_unit, -1, -1);
        registerTagName(_TYPE_NAME, TAG_description, m_description, -1, -1);
        registerTagName(_TYPE_NAME, TAG_physicalQuantity, m_physicalQuantity, -1, -1);
    }
}


[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class UnitsIterator
{
    private Iterator m_impl;
    public UnitsIterator(Iterator pImpl) { m_impl = pImpl; }
    public bool hasMoreElements() { return m_impl.hasMoreElements(); }
    /// <summary>
    /// Call only after hasMoreElements returns true; each raw element is wrapped in a new Units.
    /// </summary>
    public Units nextElement() { return new Units(m_impl.nextElement()); }
    /// <summary>
    /// Passed straight to the wrapped iterator.
    /// </summary>
    public void setFetchSize(int iSize) { m_impl.setFetchSize(iSize); }
}


[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class UnitsManager : BusinessObjectManager
{
    /// <summary>
    /// The single type this manager returns, handed out by getBusinessObjectTypes.
    /// </summary>
    private static System.Type[] s_businessObjectTypes = new System.Type[] {
        Type.GetType("Units") };
    /// <summary>
    /// Query specs built once in the static constructor and shared by every manager instance.
    /// </summary>
    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_show;
    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list;

    public UnitsManager() { }
    public Units show(string p_unit)
    {
        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_show,
            new string[] { p_unit });
        // Returns null when no row matches the given unit.
        return bo != null ? new Units(bo) : (Units)null;
    }
    /// <summary>
    /// Hands the show query and its argument to addBaanSqlQuery and returns nothing.
    /// </summary>
    public void addShow(string p_unit) { addBaanSqlQuery(s_bsq_show,
        new string[] { p_unit}); }
    /// <summary>
    /// Arguments fill fromUnit and toUnit in that order, so list("a", "z") yields an iterator over
    /// the rows whose _index1 lies between "a" and "z".
    /// </summary>
    public UnitsIterator list(string p_fromUnit, string p_toUnit)
    {
        return new UnitsIterator(baanSqlQueryIterator(s_bsq_list,
            new string[] { p_fromUnit, p_toUnit }));
    }
    public void addList(string p_fromUnit, string p_toUnit) { addBaanSqlQuery(s_bsq_list,
        new string[] { p_fromUnit, p_toUnit }); }
    /// <summary>
    /// Forces Units registration before the type list is used.
    /// </summary>
    protected override Type[] getBusinessObjectTypes() { Units.initializeClass();
        return s_businessObjectTypes; }

    static UnitsManager()
    {
        // The :unit placeholder is bound by the parameter named "unit" in setParameters, typed as
        // a string against column tcmcs001.cuni.
        s_bsq_show = new BusinessObjectManager.BaanSqlQuerySpec(
            "select tcmcs001.* from tcmcs001 where " +
            "tcmcs001.cuni = :unit", "show", null, 
            Type.GetType("Units"));
        s_bsq_show.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
            new BusinessObjectManager.BaanSqlQueryParameterSpec("unit", "string", "tcmcs001.cuni")});

        // Range query on _index1; both bound parameters are typed against column cuni.
        s_bsq_list = new BusinessObjectManager.BaanSqlQuerySpec(
            "select tcmcs001.* from tcmcs001 where " +
            "tcmcs001._index1 inrange {:fromUnit} and {:toUnit}", "list", null, 
            Type.GetType("Units"));
        s_bsq_list.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
            new BusinessObjectManager.BaanSqlQueryParameterSpec("fromUnit", "string", "tcmcs001.cuni"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("toUnit", "string", "tcmcs001.cuni")});
    }
}
