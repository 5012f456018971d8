/// <summary>
/// Wraps one service-kit record as a business object whose five string fields sit in numbered slots
/// of the base object, each paired with a short tag. The static constructor registers the type, its
/// slot count and each slot's tag with the base class, and `initializeClass` lets callers force
/// that registration to run first. `ServiceKitsIterator` turns the base iterator's items into
/// `ServiceKits` wrappers. `ServiceKitsManager` holds two query specs, a key range and a single
/// key, both joined to a second table for the warehouse description. It returns their rows as an
/// iterator or as one object.
/// </summary>
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceKits: OpenWorld.Adapter.Boi.BusinessObject {
    /// <summary>
    /// Also the name of the main table that both manager queries select from.
    /// </summary>
    public static string _TAG_NAME;
    private static string _TYPE_NAME;
    private static string TAG_ServiceKit;
    private static string TAG_Description;
    private static string TAG_ServiceKitType;
    private static string TAG_Warehouse;
    private static string TAG_WarehouseDescription;
    /// <summary>
    /// Slot indexes run 0 to 4, one per field, and `s_memberCount` is set to 5 to match. A new
    /// field needs its own index, tag, accessors, `registerTagName` call and a larger count.
    /// </summary>
    private static int m_ServiceKit;
    private static int m_Description;
    private static int m_ServiceKitType;
    private static int m_Warehouse;
    private static int m_WarehouseDescription;
    private static int s_memberCount;
    /// <summary>
    /// Both counts are zero, so `s_typeElements` is an empty array, which is what `setDependencies`
    /// and `initializeTypeInfo` receive.
    /// </summary>
    private static int s_vectorCount;
    private static int s_typeCount;
    private static System.Type[] s_typeElements;
    /// <summary>
    /// The default constructor names the type by its assembly-qualified name. The other one wraps
    /// an object already fetched, as `nextElement` and `Show` do.
    /// </summary>
    public ServiceKits(): base(_TYPE_NAME) {}
    public ServiceKits(OpenWorld.Adapter.Boi.BusinessObject bo): base(bo) {}
    /// <summary>
    /// Reads slot 0 with the String type code, so the cast to string matches the code requested.
    /// </summary>
    public string getServiceKit() {
        return (string)getPrimalMember(System.TypeCode.String, m_ServiceKit, null, true);
    }
    public System.Boolean hasServiceKit() {
        return hasMember(m_ServiceKit);
    }
    /// <summary>
    /// Writes with the same slot and tag pair that the static constructor registers for this field.
    /// </summary>
    public void setServiceKit(string p_ServiceKit) {
        setPrimalMember(System.TypeCode.String, m_ServiceKit, p_ServiceKit, TAG_ServiceKit, true);
    }
    public string getDescription() {
        return (string)getPrimalMember(System.TypeCode.String, m_Description, null, true);
    }
    public System.Boolean hasDescription() {
        return hasMember(m_Description);
    }
    public void setDescription(string p_Description) {
        setPrimalMember(System.TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }
    public string getServiceKitType() {
        return (string)getPrimalMember(System.TypeCode.String, m_ServiceKitType, null, true);
    }
    public System.Boolean hasServiceKitType() {
        return hasMember(m_ServiceKitType);
    }
    public void setServiceKitType(string p_ServiceKitType) {
        setPrimalMember(System.TypeCode.String, m_ServiceKitType, p_ServiceKitType, TAG_ServiceKitType, true);
    }
    public string getWarehouse() {
        return (string)getPrimalMember(System.TypeCode.String, m_Warehouse, null, true);
    }
    public System.Boolean hasWarehouse() {
        return hasMember(m_Warehouse);
    }
    public void setWarehouse(string p_Warehouse) {
        setPrimalMember(System.TypeCode.String, m_Warehouse, p_Warehouse, TAG_Warehouse, true);
    }
    /// <summary>
    /// The tag `tcmcs003dsca` equals the alias the manager queries give the joined description
    /// column. That is how the joined value lines up with this field.
    /// </summary>
    public string getWarehouseDescription() {
        return (string)getPrimalMember(System.TypeCode.String, m_WarehouseDescription, null, true);
    }
    public System.Boolean hasWarehouseDescription() {
        return hasMember(m_WarehouseDescription);
    }
    public void setWarehouseDescription(string p_WarehouseDescription) {
        setPrimalMember(System.TypeCode.String, m_WarehouseDescription, p_WarehouseDescription, TAG_WarehouseDescription, true);
    }
    /// <summary>
    /// Any call to this static method runs the static constructor first, so every registration has
    /// happened before the type is returned.
    /// </summary>
    public static System.Type initializeClass() {
        return System.Type.GetType(_TYPE_NAME);
    }
    static ServiceKits() {
        _TAG_NAME = "tsmdm110";
        // Resolves the class by its bare name, which works here because the class has no
        // namespace. Later lookups use the assembly-qualified name this produces.
        _TYPE_NAME = System.Type.GetType("ServiceKits").AssemblyQualifiedName;
        TAG_ServiceKit = "cskt";
        TAG_Description = "desc";
        TAG_ServiceKitType = "ckgr";
        TAG_Warehouse = "cwar";
        TAG_WarehouseDescription = "tcmcs003dsca";
        m_ServiceKit = 0;
        m_Description = 1;
        m_ServiceKitType = 2;
        m_Warehouse = 3;
        m_WarehouseDescription = 4;
        s_memberCount = 5;
        s_vectorCount = 0;
        s_typeCount = 0;
        s_typeElements = new System.Type[s_typeCount];
        // Registers the tag and class names, the empty dependency list and the slot count before
        // the per-field tags.
        OpenWorld.Adapter.Boi.BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new string[] {_TAG_NAME, "ServiceKits"});
        OpenWorld.Adapter.Boi.BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        OpenWorld.Adapter.Boi.BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceKit, m_ServiceKit, -1, -1);
        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceKitType, m_ServiceKitType, -1, -1);
        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_Warehouse, m_Warehouse, -1, -1);
        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_WarehouseDescription, m_WarehouseDescription, -1, -1);
    }
}

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceKitsIterator {
    /// <summary>
    /// The underlying iterator. Every call is forwarded to it.
    /// </summary>
    OpenWorld.Adapter.Boi.Iterator m_impl;
    public ServiceKitsIterator(OpenWorld.Adapter.Boi.Iterator pImpl) {
        m_impl = pImpl;
    }
    public bool hasMoreElements() {
        return m_impl.hasMoreElements();
    }
    /// <summary>
    /// Each call wraps the next base item in a new `ServiceKits`.
    /// </summary>
    public ServiceKits nextElement() {
        return new ServiceKits((OpenWorld.Adapter.Boi.BusinessObject)m_impl.nextElement());
    }
    public void setFetchSize(int iSize) {
        m_impl.setFetchSize(iSize);
    }
}

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceKitsManager: OpenWorld.Adapter.Boi.BusinessObjectManager {
    private static System.Type[] s_businessObjectTypes;
    /// <summary>
    /// Built once in the static constructor and shared by every manager instance.
    /// </summary>
    static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_List;
    static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show;
    public ServiceKitsManager() {
    }
    /// <summary>
    /// The arguments are bound in the order `setParameters` declares them. For example, `List("A",
    /// "C")` sets `FromServiceKit` to "A" and `ToServiceKit` to "C" for the `inrange` test on
    /// `_index1`.
    /// </summary>
    public ServiceKitsIterator List(string p_FromServiceKit, string p_ToServiceKit) {
        return new ServiceKitsIterator(baanSqlQueryIterator(s_bsq_List, new string[] {p_FromServiceKit, p_ToServiceKit}));
    }
    /// <summary>
    /// Passes the same spec and arguments to `addBaanSqlQuery` instead of returning an iterator.
    /// </summary>
    public void addList(string p_FromServiceKit, string p_ToServiceKit) {
        addBaanSqlQuery(s_bsq_List, new string[] {p_FromServiceKit, p_ToServiceKit});
    }
    public ServiceKits Show(string p_ThisServiceKit) {
        OpenWorld.Adapter.Boi.BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, new string[] {p_ThisServiceKit});
        // Casting to object makes this a plain reference test, so no overloaded `==` runs. When no
        // row comes back, the result is null rather than an empty wrapper.
        return (object)bo == null ? null : new ServiceKits(bo);
    }
    public void addShow(string p_ThisServiceKit) {
        addBaanSqlQuery(s_bsq_Show, new string[] {p_ThisServiceKit});
    }
    protected override System.Type[] getBusinessObjectTypes() {
        // Called so the `ServiceKits` registration is complete before the base class uses the
        // returned types.
        ServiceKits.initializeClass();
        return s_businessObjectTypes;
    }
    static ServiceKitsManager() {
        s_businessObjectTypes = new System.Type[] {System.Type.GetType("ServiceKits")};
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryLayoutSpec layoutSpecOf_bsq_List = null;
        // Selects every column of the kit table plus the warehouse description from `tcmcs003`,
        // aliased to `tcmcs003dsca`. The join follows the kit's `cwar` reference. No layout spec
        // is given.
        s_bsq_List = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tsmdm110.*,tcmcs003.dsca:tcmcs003dsca from tsmdm110,tcmcs003 where tsmdm110._index1 inrange {:FromServiceKit} and {:ToServiceKit} and tsmdm110.cwar refers to tcmcs003",
        "List",
        layoutSpecOf_bsq_List,
        System.Type.GetType("ServiceKits"));
        // Each parameter's name matches a placeholder in the query text and binds as a string
        // against `tsmdm110.cskt`.
        s_bsq_List.setParameters(new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] {
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceKit", "string", "tsmdm110.cskt")
        ,new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceKit", "string", "tsmdm110.cskt")});
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryLayoutSpec layoutSpecOf_bsq_Show = null;
        // Same select and join as `List`, but matches one exact kit code through
        // `:ThisServiceKit`.
        s_bsq_Show = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tsmdm110.*,tcmcs003.dsca:tcmcs003dsca from tsmdm110,tcmcs003 where tsmdm110.cskt = :ThisServiceKit and tsmdm110.cwar refers to tcmcs003",
        "Show",
        layoutSpecOf_bsq_Show,
        System.Type.GetType("ServiceKits"));
        s_bsq_Show.setParameters(new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] {
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ThisServiceKit", "string", "tsmdm110.cskt")});

    }
}
