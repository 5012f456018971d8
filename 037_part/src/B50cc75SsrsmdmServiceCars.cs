/*
 * ServiceCars is a business object whose four string members sit in fixed slots 0 to 3 of the base
 * class and are read and written by slot index, with a tag naming each one's database column. Its
 * static constructor registers names, dependencies, type info and the tag-to-slot map with the
 * base class before any instance or static member is used. ServiceCarsManager holds two query
 * specs, List and Show, and binds their named parameters once in its own static constructor. Query
 * results come back either as a single ServiceCars or as a ServiceCarsIterator that wraps each raw
 * element on demand.
 */
using System;

/// <summary>Class ServiceCars. </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceCars : OpenWorld.Adapter.Boi.BusinessObject
{
	#region FIELDS
    
    /// <summary>
    /// Public and not readonly; it is the table tag passed both as names[0] and to
    /// initializeTypeInfo, so changing it changes the registration.
    /// </summary>
    public static string _TAG_NAME = "tsmdm145";

    /// <summary>
    /// The assembly-qualified name lets Type.GetType find this type from any assembly; the base
    /// constructor and every registration call use it as the key.
    /// </summary>
    private static string _TYPE_NAME = typeof(ServiceCars).AssemblyQualifiedName;

    // TAGS of the database fields.

    static string TAG_ServiceCar = "ccar";  /* member: m_ServiceCar, db: tsmdm145.ccar */
    static string TAG_ServiceCarDescription = "desc";  /* member: m_ServiceCarDescription, db: tsmdm145.desc */
    static string TAG_Warehouse = "cwar";  /* member: m_Warehouse, db: tsmdm145.cwar */
    /// <summary>
    /// This tag matches the alias in "tcmcs003.dsca:tcmcs003dsca" in both queries, which is how the
    /// joined description column reaches slot 3.
    /// </summary>
    static string TAG_WarehouseDescription = "tcmcs003dsca";  /* member: m_WarehouseDescription, db: tcmcs003.dsca */

    // Member / vector identifiers.

    static int m_ServiceCar = 0;  /* db: tsmdm145.ccar, type: string */
    static int m_ServiceCarDescription = 1;  /* db: tsmdm145.desc, type: string */
    static int m_Warehouse = 2;  /* db: tsmdm145.cwar, type: string */
    static int m_WarehouseDescription = 3;  /* db: tcmcs003.dsca, type: string */
    /// <summary>
    /// Must equal the number of slots 0 to 3. A new member needs a new index, a larger count and
    /// its own registerTagName call.
    /// </summary>
    static int s_memberCount = 4;

    // Vector identifiers.

    static int s_vectorCount = 0;

    // Referenced types.

    static int s_typeCount = 0;
	/// <summary>
	/// Static field initializers run in textual order, so s_typeCount is already 0 here and the
	/// array is empty; the same empty array goes to setDependencies and initializeTypeInfo.
	/// </summary>
	static System.Type[] s_typeElements = new System.Type[s_typeCount];
    #endregion

    #region CONSTRUCTORS

	/// <summary>
	/// The language runs the static constructor before this one, so a new object is built against a
	/// type whose slots and tags are already registered.
	/// </summary>
	public ServiceCars() : base(_TYPE_NAME)
	{
	}

	/// <summary>
	/// Wraps an object the base layer already holds, as nextElement and Show do with query results.
	/// </summary>
	public ServiceCars(OpenWorld.Adapter.Boi.BusinessObject bo) : base(bo)
	{
	}
    #endregion

    #region METHODS: Interface of member and vector manipulators.
    /// <summary>Method getServiceCar. </summary>
    /// <remarks>Database : tsmdm145, field: ccar</remarks>
    public string getServiceCar()
    {
        // Reads slot 0 as a String type code and casts the result. The other getters differ only
        // in their slot index.
        return (string)getPrimalMember(TypeCode.String, m_ServiceCar, null, true);
    }

    /// <summary>Method hasServiceCar. </summary>
    public bool hasServiceCar()
    {
        return hasMember(m_ServiceCar);
    }

    /// <summary>Method setServiceCar. </summary>
    /// <remarks>Database : tsmdm145, field: ccar</remarks>
    public void setServiceCar(string p_ServiceCar)
    {
        // Besides the slot, the setter passes the tag so the base class can tie the value to its
        // column.
        setPrimalMember(TypeCode.String, m_ServiceCar, p_ServiceCar, TAG_ServiceCar, true);
    }

    /// <summary>Method getServiceCarDescription. </summary>
    /// <remarks>Database : tsmdm145, field: desc</remarks>
    public string getServiceCarDescription()
    {
        return (string)getPrimalMember(TypeCode.String, m_ServiceCarDescription, null, true);
    }

    /// <summary>Method hasServiceCarDescription. </summary>
    public bool hasServiceCarDescription()
    {
        return hasMember(m_ServiceCarDescription);
    }

    /// <summary>Method setServiceCarDescription. </summary>
    /// <remarks>Database : tsmdm145, field: desc</remarks>
    public void setServiceCarDescription(string p_ServiceCarDescription)
    {
        setPrimalMember(TypeCode.String, m_ServiceCarDescription, p_ServiceCarDescription, TAG_ServiceCarDescription, true);
    }

    /// <summary>Method getWarehouse. </summary>
    /// <remarks>Database : tsmdm145, field: cwar</remarks>
    public string getWarehouse()
    {
        return (string)getPrimalMember(TypeCode.String, m_Warehouse, null, true);
    }

    /// <summary>Method hasWarehouse. </summary>
    public bool hasWarehouse()
    {
        return hasMember(m_Warehouse);
    }

    /// <summary>Method setWarehouse. </summary>
    /// <remarks>Database : tsmdm145, field: cwar</remarks>
    public void setWarehouse(string p_Warehouse)
    {
        setPrimalMember(TypeCode.String, m_Warehouse, p_Warehouse, TAG_Warehouse, true);
    }

    /// <summary>Method getWarehouseDescription. </summary>
    /// <remarks>Database : tcmcs003, field: dsca</remarks>
    public string getWarehouseDescription()
    {
        return (string)getPrimalMember(TypeCode.String, m_WarehouseDescription, null, true);
    }

    /// <summary>Method hasWarehouseDescription. </summary>
    public bool hasWarehouseDescription()
    {
        return hasMember(m_WarehouseDescription);
    }

    /// <summary>Method setWarehouseDescription. </summary>
    /// <remarks>Database : tcmcs003, field: dsca</remarks>
    public void setWarehouseDescription(string p_WarehouseDescription)
    {
        setPrimalMember(TypeCode.String, m_WarehouseDescription, p_WarehouseDescription, TAG_WarehouseDescription, true);
    }
    #endregion

    #region METHODS: Static initialization & registration.
    /// <summary>Method initializeClass. </summary>
    public static Type initializeClass()
    {
       // As a static member, calling this forces the static constructor to run first, so the
       // returned type is already registered.
       return Type.GetType(_TYPE_NAME);
    }

    /// <remarks>static initializer.</remarks>
    static ServiceCars()
    {
        Type thisType = Type.GetType(_TYPE_NAME);

        // Register names.

        string[] names = new string[2];
        // The table tag comes first and the instance name second in the array handed to setNames.
        names[0] = _TAG_NAME;
        names[1] = "ServiceCars"; // instanceName
        OpenWorld.Adapter.Boi.BusinessObject.setNames(thisType, names);


        // Register dependencies.

        OpenWorld.Adapter.Boi.BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);


        // Register type.

        OpenWorld.Adapter.Boi.BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

        // Register tags.

        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceCar, m_ServiceCar, -1, -1);
        // Each call maps a column tag to its slot. The -1 arguments are passed alike for all four
        // members.
        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceCarDescription, m_ServiceCarDescription, -1, -1);
        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_Warehouse, m_Warehouse, -1, -1);
        OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_WarehouseDescription, m_WarehouseDescription, -1, -1);
    }
    #endregion
}

/// <summary>Class ServiceCarsIterator. </summary>
/// <remarks>List iterator.</remarks>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceCarsIterator 
{
	#region CONSTRUCTORS
	
    /// <summary>
    /// Holds the base iterator and adds only typing; it keeps no state of its own.
    /// </summary>
    public ServiceCarsIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
    {
        this.m_impl = pImpl;
    }
	#endregion
    
    #region METHODS

	/// <summary>Method hasMoreElements. </summary>
    public bool hasMoreElements()
    {
    	return this.m_impl.hasMoreElements();
    }

    /// <summary>Method nextElement. </summary>
    public ServiceCars nextElement()
    {
    	// Every call makes a new ServiceCars around the next raw element, so two calls never
    	// return the same wrapper.
    	return new ServiceCars(this.m_impl.nextElement());
    }

    /// <summary>Method setFetchSize. </summary>
    public void setFetchSize(int iSize)
    {
    	// Forwarded unchanged to the base iterator.
    	m_impl.setFetchSize(iSize);
    }
    #endregion

    #region FIELDS
    private OpenWorld.Adapter.Boi.Iterator m_impl;
    #endregion
}

/// <summary>Class ServiceCarsManager. </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceCarsManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
    /// <summary>
    /// The one type this manager reports, returned by getBusinessObjectTypes.
    /// </summary>
    static private Type[] s_businessObjectTypes = { typeof(ServiceCars), };

    /// <summary>
    /// Selects cars whose _index1 falls in the range from FromServiceCar to ToServiceCar and joins
    /// each car's warehouse to tcmcs003 for its description. Unlike Show, it ends with "unref
    /// clear".
    /// </summary>
    static private OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_List = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tsmdm145.ccar,tsmdm145.desc,tsmdm145.cwar,tcmcs003.dsca:tcmcs003dsca from tsmdm145,tcmcs003 where tsmdm145._index1 inrange {:FromServiceCar} and {:ToServiceCar} and tsmdm145.cwar refers to tcmcs003 unref clear", "List", null, typeof(ServiceCars));

    /// <summary>
    /// Selects the single car whose ccar equals ThisServiceCar, joined to tcmcs003 the same way.
    /// </summary>
    static private OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tsmdm145.ccar,tsmdm145.desc,tsmdm145.cwar,tcmcs003.dsca:tcmcs003dsca from tsmdm145,tcmcs003 where tsmdm145.ccar = :ThisServiceCar and tsmdm145.cwar refers to tcmcs003", "Show", null, typeof(ServiceCars));


    #region CONSTRUCTORS
    static ServiceCarsManager()
    {
        // Names must match the query placeholders and their order must match the argument arrays
        // built in List and addList: From first, To second. Both are typed as string on
        // tsmdm145.ccar.
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] __parameterSpecs = { new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceCar", "string", "tsmdm145.ccar"), new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceCar", "string", "tsmdm145.ccar") };
        s_bsq_List.setParameters(__parameterSpecs);

        // Show and addShow take one argument, bound to ThisServiceCar.
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] __parameterSpecs1 = { new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ThisServiceCar", "string", "tsmdm145.ccar") };
        s_bsq_Show.setParameters(__parameterSpecs1);
    }

    public ServiceCarsManager()
    {
    }
    #endregion

    #region METHODS: Query methods.
	
	/// <summary>Method List. </summary>
    public ServiceCarsIterator List(string p_FromServiceCar, string p_ToServiceCar)
    {
        // Argument positions follow the parameter specs, so swapping the two strings swaps the
        // range bounds.
        string[] __arguments = { p_FromServiceCar, p_ToServiceCar };
        return new ServiceCarsIterator(baanSqlQueryIterator(s_bsq_List, __arguments));
    }
    
	/// <summary>Method addList. </summary>
    public void addList(string p_FromServiceCar, string p_ToServiceCar)
    {
        string[] __arguments = { p_FromServiceCar, p_ToServiceCar };
        // Passes the same spec and arguments to addBaanSqlQuery instead of returning an iterator.
        addBaanSqlQuery(s_bsq_List, __arguments);
    }

	/// <summary>Method Show. </summary>
    public ServiceCars Show(string p_ThisServiceCar)
    {
        string[] __arguments = { p_ThisServiceCar };
        OpenWorld.Adapter.Boi.BusinessObject __businessObject = baanSqlQueryBusinessObject(s_bsq_Show, __arguments);
        // When the query yields no object, null is returned instead of a wrapper, so callers must
        // check before use.
        return(__businessObject != null ? new ServiceCars(__businessObject) : null);
    }
    
	/// <summary>Method addShow. </summary>
    public void addShow(string p_ThisServiceCar)
    {
        string[] __arguments = { p_ThisServiceCar };
        // Passes the Show spec to addBaanSqlQuery and returns nothing.
        addBaanSqlQuery(s_bsq_Show, __arguments);
    }
    #endregion

    #region METHODS
	/// <summary>Method getBusinessObjectTypes. </summary>
    protected override System.Type[] getBusinessObjectTypes()
    {
    	// The call is made only for its side effect of running ServiceCars' static registration
    	// before its type is handed out.
    	ServiceCars.initializeClass();
    	return s_businessObjectTypes;
    }
    #endregion
}
