/*
 * Maps one service-center record onto the adapter's generic BusinessObject storage and exposes 24
 * fields through typed get, has and set methods. Each field is a pair of a tag string and a slot
 * index. Getters and has methods pass the slot index to the base. Setters also pass the tag and a
 * TypeCode. The static constructor fills every tag and index, then registers the type's names, its
 * member count and each tag-to-slot pair with BusinessObject. Instances are either created empty
 * from the registered type name or wrapped around a BusinessObject returned by a query, as
 * ServiceCentersManager does.
 */
using OpenWorld.Adapter.Boi;
using System;
using System.Runtime.InteropServices;

/// <summary>
/// AutoDual makes COM generate a dual class interface from the public members, so adding, removing
/// or reordering public methods changes the interface that COM clients bind to.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceCenters : BusinessObject
{
	/// <summary>
	/// Tag name of the whole record, equal to the main table in the manager's queries; it is handed
	/// to setNames and initializeTypeInfo in the static constructor.
	/// </summary>
	public static String _TAG_NAME;
	
	
	/// <summary>
	/// Assembly-qualified name of this class, filled in by the static constructor. The
	/// parameterless constructor passes it to the base, and every registration call keys on it, so
	/// it must be set before either of them runs.
	/// </summary>
	private static String _TYPE_NAME;	
	
	/// <summary>
	/// Each TAG_ field holds the column or alias name under which its field travels. The field's
	/// setter passes it to setPrimalMember, and the static constructor registers it against the
	/// field's slot index.
	/// </summary>
	private static String TAG_LaborRate;

	/// <summary>
	/// This value equals the alias tsmdm010desc that the manager's queries give to the joined
	/// description column, so the two strings must be changed together.
	/// </summary>
	private static String TAG_LaborRateDescription;

	private static String TAG_MainServiceCenter;

	private static String TAG_TaxCode;

	private static String TAG_Warehouse;

	/// <summary>
	/// Equals the alias tcmcs003dsca given to the warehouse description joined in the manager's
	/// queries.
	/// </summary>
	private static String TAG_WarehouseDescription;

	private static String TAG_ServiceCenter;

	/// <summary>
	/// Equals the alias tcmcs065dsca given to the service center description joined in the
	/// manager's queries.
	/// </summary>
	private static String TAG_ServiceCenterDescription;

	private static String TAG_NumberGroupCalls;

	private static String TAG_NumberGroupContractQuotations;

	private static String TAG_NumberGroupFCO;

	private static String TAG_NumberGroupContracts;

	private static String TAG_NumberGroupServiceOrders;

	private static String TAG_NumberGroupServiceOrderQuotations;

	private static String TAG_HostName;

	private static String TAG_CallSeriesNumber;

	private static String TAG_ContractQuotationSeriesNumber;

	private static String TAG_FCOSeriesNumber;

	private static String TAG_ContractSeriesNumber;

	private static String TAG_ServiceOrderSeriesNumber;

	private static String TAG_ServiceOrderQuotationSeriesNumber;

	private static String TAG_SalesRepresentative;

	private static String TAG_FieldOfSupport;

	private static String TAG_ServiceCenterType;


	/// <summary>
	/// Each m_ field is the slot index of one member in the base object's storage. The static
	/// constructor numbers them 0 through 23 in declaration order, and every index must be distinct
	/// and below s_memberCount.
	/// </summary>
	private static int m_LaborRate;

	private static int m_LaborRateDescription;

	private static int m_MainServiceCenter;

	private static int m_TaxCode;

	private static int m_Warehouse;

	private static int m_WarehouseDescription;

	private static int m_ServiceCenter;

	private static int m_ServiceCenterDescription;

	private static int m_NumberGroupCalls;

	private static int m_NumberGroupContractQuotations;

	private static int m_NumberGroupFCO;

	private static int m_NumberGroupContracts;

	private static int m_NumberGroupServiceOrders;

	private static int m_NumberGroupServiceOrderQuotations;

	private static int m_HostName;

	private static int m_CallSeriesNumber;

	private static int m_ContractQuotationSeriesNumber;

	private static int m_FCOSeriesNumber;

	private static int m_ContractSeriesNumber;

	private static int m_ServiceOrderSeriesNumber;

	private static int m_ServiceOrderQuotationSeriesNumber;

	private static int m_SalesRepresentative;

	private static int m_FieldOfSupport;

	private static int m_ServiceCenterType;


	/// <summary>
	/// Number of member slots registered for this type. It is one more than the highest m_ index,
	/// so 24 for indices 0 to 23, and it must grow whenever a field is added.
	/// </summary>
	private static int s_memberCount;

	/// <summary>
	/// Passed to initializeTypeInfo as 0; every accessor in this class handles a single String or
	/// byte value.
	/// </summary>
	private static int s_vectorCount;

	private static int s_typeCount;

	/// <summary>
	/// Dependency types for nested objects. It is empty because s_typeCount is 0, and the same
	/// empty array goes to both setDependencies and initializeTypeInfo.
	/// </summary>
	private static Type[] s_typeElements;


	/// <summary>
	/// Creates an empty record by handing the registered type name to the base. The static
	/// constructor has already run at this point, so _TYPE_NAME is set.
	/// </summary>
	public ServiceCenters(): base(_TYPE_NAME)
	{


	}

	/// <summary>
	/// Wraps an existing BusinessObject, such as one returned by a manager query, so its slots can
	/// be read through the typed accessors below.
	/// </summary>
	public ServiceCenters( OpenWorld.Adapter.Boi.BusinessObject bo): base(bo)
	{
	}

	/// <summary>
	/// Reads slot m_LaborRate with String as the expected type code and casts the result. Every
	/// String getter below has this shape, each with its own index.
	/// </summary>
	public String getLaborRate()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_LaborRate, null, true);
	}

	/// <summary>
	/// Asks the base whether slot m_LaborRate is present, which lets callers tell a missing value
	/// from one that was set. Each has method below does the same for its own slot.
	/// </summary>
	public bool hasLaborRate()
	{
		return hasMember(m_LaborRate);
	}

	/// <summary>
	/// Writes the value into slot m_LaborRate under tag TAG_LaborRate. Every setter must pass the
	/// same index and tag that the static constructor registers together.
	/// </summary>
	public void setLaborRate( String p_LaborRate)
	{
		setPrimalMember(System.TypeCode.String, m_LaborRate, p_LaborRate, TAG_LaborRate, true);
	}

	/// <summary>
	/// The value comes from the labor-rate table that the manager's queries join through
	/// tsmdm100.clrt, not from the record's own columns.
	/// </summary>
	public String getLaborRateDescription()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_LaborRateDescription, null, true);
	}

	public bool hasLaborRateDescription()
	{
		return hasMember(m_LaborRateDescription);
	}

	public void setLaborRateDescription( String p_LaborRateDescription)
	{
		setPrimalMember(System.TypeCode.String, m_LaborRateDescription, p_LaborRateDescription, TAG_LaborRateDescription, true);
	}

	public String getMainServiceCenter()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_MainServiceCenter, null, true);
	}

	public bool hasMainServiceCenter()
	{
		return hasMember(m_MainServiceCenter);
	}

	public void setMainServiceCenter( String p_MainServiceCenter)
	{
		setPrimalMember(System.TypeCode.String, m_MainServiceCenter, p_MainServiceCenter, TAG_MainServiceCenter, true);
	}

	public String getTaxCode()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_TaxCode, null, true);
	}

	public bool hasTaxCode()
	{
		return hasMember(m_TaxCode);
	}

	public void setTaxCode( String p_TaxCode)
	{
		setPrimalMember(System.TypeCode.String, m_TaxCode, p_TaxCode, TAG_TaxCode, true);
	}

	public String getWarehouse()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_Warehouse, null, true);
	}

	public bool hasWarehouse()
	{
		return hasMember(m_Warehouse);
	}

	public void setWarehouse( String p_Warehouse)
	{
		setPrimalMember(System.TypeCode.String, m_Warehouse, p_Warehouse, TAG_Warehouse, true);
	}

	/// <summary>
	/// Filled from the warehouse table joined through tsmdm100.cwar in the manager's queries.
	/// </summary>
	public String getWarehouseDescription()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_WarehouseDescription, null, true);
	}

	public bool hasWarehouseDescription()
	{
		return hasMember(m_WarehouseDescription);
	}

	public void setWarehouseDescription( String p_WarehouseDescription)
	{
		setPrimalMember(System.TypeCode.String, m_WarehouseDescription, p_WarehouseDescription, TAG_WarehouseDescription, true);
	}

	/// <summary>
	/// The manager's Show query selects a record by equality on this column, and both List
	/// parameters take their type from it.
	/// </summary>
	public String getServiceCenter()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_ServiceCenter, null, true);
	}

	public bool hasServiceCenter()
	{
		return hasMember(m_ServiceCenter);
	}

	public void setServiceCenter( String p_ServiceCenter)
	{
		setPrimalMember(System.TypeCode.String, m_ServiceCenter, p_ServiceCenter, TAG_ServiceCenter, true);
	}

	/// <summary>
	/// Filled from the table joined through tsmdm100.cwoc in the manager's queries.
	/// </summary>
	public String getServiceCenterDescription()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_ServiceCenterDescription, null, true);
	}

	public bool hasServiceCenterDescription()
	{
		return hasMember(m_ServiceCenterDescription);
	}

	public void setServiceCenterDescription( String p_ServiceCenterDescription)
	{
		setPrimalMember(System.TypeCode.String, m_ServiceCenterDescription, p_ServiceCenterDescription, TAG_ServiceCenterDescription, true);
	}

	public String getNumberGroupCalls()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_NumberGroupCalls, null, true);
	}

	public bool hasNumberGroupCalls()
	{
		return hasMember(m_NumberGroupCalls);
	}

	public void setNumberGroupCalls( String p_NumberGroupCalls)
	{
		setPrimalMember(System.TypeCode.String, m_NumberGroupCalls, p_NumberGroupCalls, TAG_NumberGroupCalls, true);
	}

	public String getNumberGroupContractQuotations()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_NumberGroupContractQuotations, null, true);
	}

	public bool hasNumberGroupContractQuotations()
	{
		return hasMember(m_NumberGroupContractQuotations);
	}

	public void setNumberGroupContractQuotations( String p_NumberGroupContractQuotations)
	{
		setPrimalMember(System.TypeCode.String, m_NumberGroupContractQuotations, p_NumberGroupContractQuotations, TAG_NumberGroupContractQuotations, true);
	}

	public String getNumberGroupFCO()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_NumberGroupFCO, null, true);
	}

	public bool hasNumberGroupFCO()
	{
		return hasMember(m_NumberGroupFCO);
	}

	public void setNumberGroupFCO( String p_NumberGroupFCO)
	{
		setPrimalMember(System.TypeCode.String, m_NumberGroupFCO, p_NumberGroupFCO, TAG_NumberGroupFCO, true);
	}

	public String getNumberGroupContracts()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_NumberGroupContracts, null, true);
	}

	public bool hasNumberGroupContracts()
	{
		return hasMember(m_NumberGroupContracts);
	}

	public void setNumberGroupContracts( String p_NumberGroupContracts)
	{
		setPrimalMember(System.TypeCode.String, m_NumberGroupContracts, p_NumberGroupContracts, TAG_NumberGroupContracts, true);
	}

	public String getNumberGroupServiceOrders()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_NumberGroupServiceOrders, null, true);
	}

	public bool hasNumberGroupServiceOrders()
	{
		return hasMember(m_NumberGroupServiceOrders);
	}

	public void setNumberGroupServiceOrders( String p_NumberGroupServiceOrders)
	{
		setPrimalMember(System.TypeCode.String, m_NumberGroupServiceOrders, p_NumberGroupServiceOrders, TAG_NumberGroupServiceOrders, true);
	}

	public String getNumberGroupServiceOrderQuotations()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_NumberGroupServiceOrderQuotations, null, true);
	}

	public bool hasNumberGroupServiceOrderQuotations()
	{
		return hasMember(m_NumberGroupServiceOrderQuotations);
	}

	public void setNumberGroupServiceOrderQuotations( String p_NumberGroupServiceOrderQuotations)
	{
		setPrimalMember(System.TypeCode.String, m_NumberGroupServiceOrderQuotations, p_NumberGroupServiceOrderQuotations, TAG_NumberGroupServiceOrderQuotations, true);
	}

	public String getHostName()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_HostName, null, true);
	}

	public bool hasHostName()
	{
		return hasMember(m_HostName);
	}

	public void setHostName( String p_HostName)
	{
		setPrimalMember(System.TypeCode.String, m_HostName, p_HostName, TAG_HostName, true);
	}

	public String getCallSeriesNumber()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_CallSeriesNumber, null, true);
	}

	public bool hasCallSeriesNumber()
	{
		return hasMember(m_CallSeriesNumber);
	}

	public void setCallSeriesNumber( String p_CallSeriesNumber)
	{
		setPrimalMember(System.TypeCode.String, m_CallSeriesNumber, p_CallSeriesNumber, TAG_CallSeriesNumber, true);
	}

	public String getContractQuotationSeriesNumber()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_ContractQuotationSeriesNumber, null, true);
	}

	public bool hasContractQuotationSeriesNumber()
	{
		return hasMember(m_ContractQuotationSeriesNumber);
	}

	public void setContractQuotationSeriesNumber( String p_ContractQuotationSeriesNumber)
	{
		setPrimalMember(System.TypeCode.String, m_ContractQuotationSeriesNumber, p_ContractQuotationSeriesNumber, TAG_ContractQuotationSeriesNumber, true);
	}

	public String getFCOSeriesNumber()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_FCOSeriesNumber, null, true);
	}

	public bool hasFCOSeriesNumber()
	{
		return hasMember(m_FCOSeriesNumber);
	}

	public void setFCOSeriesNumber( String p_FCOSeriesNumber)
	{
		setPrimalMember(System.TypeCode.String, m_FCOSeriesNumber, p_FCOSeriesNumber, TAG_FCOSeriesNumber, true);
	}

	public String getContractSeriesNumber()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_ContractSeriesNumber, null, true);
	}

	public bool hasContractSeriesNumber()
	{
		return hasMember(m_ContractSeriesNumber);
	}

	public void setContractSeriesNumber( String p_ContractSeriesNumber)
	{
		setPrimalMember(System.TypeCode.String, m_ContractSeriesNumber, p_ContractSeriesNumber, TAG_ContractSeriesNumber, true);
	}

	public String getServiceOrderSeriesNumber()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_ServiceOrderSeriesNumber, null, true);
	}

	public bool hasServiceOrderSeriesNumber()
	{
		return hasMember(m_ServiceOrderSeriesNumber);
	}

	public void setServiceOrderSeriesNumber( String p_ServiceOrderSeriesNumber)
	{
		setPrimalMember(System.TypeCode.String, m_ServiceOrderSeriesNumber, p_ServiceOrderSeriesNumber, TAG_ServiceOrderSeriesNumber, true);
	}

	public String getServiceOrderQuotationSeriesNumber()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_ServiceOrderQuotationSeriesNumber, null, true);
	}

	public bool hasServiceOrderQuotationSeriesNumber()
	{
		return hasMember(m_ServiceOrderQuotationSeriesNumber);
	}

	public void setServiceOrderQuotationSeriesNumber( String p_ServiceOrderQuotationSeriesNumber)
	{
		setPrimalMember(System.TypeCode.String, m_ServiceOrderQuotationSeriesNumber, p_ServiceOrderQuotationSeriesNumber, TAG_ServiceOrderQuotationSeriesNumber, true);
	}

	public String getSalesRepresentative()
	{
		return (String)getPrimalMember(System.TypeCode.String, m_SalesRepresentative, null, true);
	}

	public bool hasSalesRepresentative()
	{
		return hasMember(m_SalesRepresentative);
	}

	public void setSalesRepresentative( String p_SalesRepresentative)
	{
		setPrimalMember(System.TypeCode.String, m_SalesRepresentative, p_SalesRepresentative, TAG_SalesRepresentative, true);
	}

	/// <summary>
	/// Read with TypeCode.Byte, and the cast unboxes, so the base must return a boxed byte. A boxed
	/// value of any other type would throw InvalidCastException.
	/// </summary>
	public byte getFieldOfSupport()
	{
		return (byte)getPrimalMember(System.TypeCode.Byte, m_FieldOfSupport, null, true);
	}

	public bool hasFieldOfSupport()
	{
		return hasMember(m_FieldOfSupport);
	}

	/// <summary>
	/// The byte is boxed into setPrimalMember's value argument together with TypeCode.Byte, the
	/// same type code that getFieldOfSupport reads with.
	/// </summary>
	public void setFieldOfSupport( byte p_FieldOfSupport)
	{
		setPrimalMember(System.TypeCode.Byte, m_FieldOfSupport, p_FieldOfSupport, TAG_FieldOfSupport, true);
	}

	/// <summary>
	/// Same byte handling as getFieldOfSupport, applied to slot 23, the last index.
	/// </summary>
	public byte getServiceCenterType()
	{
		return (byte)getPrimalMember(System.TypeCode.Byte, m_ServiceCenterType, null, true);
	}

	public bool hasServiceCenterType()
	{
		return hasMember(m_ServiceCenterType);
	}

	public void setServiceCenterType( byte p_ServiceCenterType)
	{
		setPrimalMember(System.TypeCode.Byte, m_ServiceCenterType, p_ServiceCenterType, TAG_ServiceCenterType, true);
	}


	/// <summary>
	/// Calling any static member runs the static constructor first, so this call forces all
	/// registrations with BusinessObject. ServiceCentersManager calls it before handing out its
	/// type list.
	/// </summary>
	public static Type initializeClass()
	{
		return Type.GetType(_TYPE_NAME);
	}

	/// <summary>
	/// Runs once, before the type is first used. It sets names and indices first, then makes the
	/// type-level registration calls, then registers each tag, using the values set earlier.
	/// </summary>
	static ServiceCenters()
	{


		_TAG_NAME = "tsmdm100";

		// Looks the class up by its bare name, which resolves only while the class stays in the
		// global namespace of this assembly. A null lookup makes reading AssemblyQualifiedName
		// throw, and the type then fails to initialize.
		_TYPE_NAME = Type.GetType("ServiceCenters").AssemblyQualifiedName;



		// The order of these assignments has no effect; only the pairing of each tag with its
		// index in the registerTagName calls matters.
		TAG_LaborRate = "clrt";

		TAG_LaborRateDescription = "tsmdm010desc";

		TAG_MainServiceCenter = "cmwc";

		TAG_TaxCode = "cvat";

		TAG_Warehouse = "cwar";

		TAG_WarehouseDescription = "tcmcs003dsca";

		TAG_ServiceCenter = "cwoc";

		TAG_ServiceCenterDescription = "tcmcs065dsca";

		TAG_NumberGroupCalls = "grca";

		TAG_NumberGroupContractQuotations = "grcq";

		TAG_NumberGroupFCO = "grfc";

		TAG_NumberGroupContracts = "grsc";

		TAG_NumberGroupServiceOrders = "grso";

		TAG_NumberGroupServiceOrderQuotations = "grsq";

		TAG_HostName = "host";

		TAG_CallSeriesNumber = "snca";

		TAG_ContractQuotationSeriesNumber = "sncq";

		TAG_FCOSeriesNumber = "snfc";

		TAG_ContractSeriesNumber = "snsc";

		TAG_ServiceOrderSeriesNumber = "snso";

		TAG_ServiceOrderQuotationSeriesNumber = "snsq";

		TAG_SalesRepresentative = "srep";

		TAG_FieldOfSupport = "srtp";

		TAG_ServiceCenterType = "wctp";


		// Slot indices in declaration order. A newly added field would take index 24 and raise
		// s_memberCount to 25.
		m_LaborRate = 0;

		m_LaborRateDescription = 1;

		m_MainServiceCenter = 2;

		m_TaxCode = 3;

		m_Warehouse = 4;

		m_WarehouseDescription = 5;

		m_ServiceCenter = 6;

		m_ServiceCenterDescription = 7;

		m_NumberGroupCalls = 8;

		m_NumberGroupContractQuotations = 9;

		m_NumberGroupFCO = 10;

		m_NumberGroupContracts = 11;

		m_NumberGroupServiceOrders = 12;

		m_NumberGroupServiceOrderQuotations = 13;

		m_HostName = 14;

		m_CallSeriesNumber = 15;

		m_ContractQuotationSeriesNumber = 16;

		m_FCOSeriesNumber = 17;

		m_ContractSeriesNumber = 18;

		m_ServiceOrderSeriesNumber = 19;

		m_ServiceOrderQuotationSeriesNumber = 20;

		m_SalesRepresentative = 21;

        m_FieldOfSupport = 22;

		m_ServiceCenterType = 23;


		// Must equal the number of distinct slot indices assigned above.
		s_memberCount = 24;

		s_vectorCount = 0;

		s_typeCount = 0;

		// A zero-length array, because s_typeCount is 0.
		s_typeElements = new Type[s_typeCount];


		// Registers two names for the type: the record tag name and the class name string.
		BusinessObject.setNames(Type.GetType(_TYPE_NAME), new String[]{_TAG_NAME, "ServiceCenters"});

		BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);

		// Passes the tag name, 24 members, zero vectors and no dependency types. It comes before
		// the registerTagName calls, which key on the same _TYPE_NAME.
		BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true); 

		// Links each tag to its slot index, with one call for each of the 24 fields. The two
		// trailing -1 arguments are the same in every call.
		BusinessObject.registerTagName(_TYPE_NAME, TAG_LaborRate, m_LaborRate, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_LaborRateDescription, m_LaborRateDescription, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_MainServiceCenter, m_MainServiceCenter, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_TaxCode, m_TaxCode, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_Warehouse, m_Warehouse, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_WarehouseDescription, m_WarehouseDescription, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceCenter, m_ServiceCenter, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceCenterDescription, m_ServiceCenterDescription, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_NumberGroupCalls, m_NumberGroupCalls, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_NumberGroupContractQuotations, m_NumberGroupContractQuotations, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_NumberGroupFCO, m_NumberGroupFCO, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_NumberGroupContracts, m_NumberGroupContracts, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_NumberGroupServiceOrders, m_NumberGroupServiceOrders, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_NumberGroupServiceOrderQuotations, m_NumberGroupServiceOrderQuotations, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_HostName, m_HostName, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_CallSeriesNumber, m_CallSeriesNumber, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_ContractQuotationSeriesNumber, m_ContractQuotationSeriesNumber, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_FCOSeriesNumber, m_FCOSeriesNumber, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_ContractSeriesNumber, m_ContractSeriesNumber, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceOrderSeriesNumber, m_ServiceOrderSeriesNumber, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceOrderQuotationSeriesNumber, m_ServiceOrderQuotationSeriesNumber, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_SalesRepresentative, m_SalesRepresentative, -1, -1);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_FieldOfSupport, m_FieldOfSupport, -1, -1);

		// The last registration, for slot 23. A new field needs its own call here as well as its
		// tag, its index and its accessors.
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceCenterType, m_ServiceCenterType, -1, -1);



	}
}
