/*
 * Typed wrapper over the adapter's generic BusinessObject for one record type. Each field lives in
 * a numbered member slot of the base object, and every getter, has-check and setter forwards that
 * slot index, a TypeCode and, for setters, the field's tag to the base class. The static
 * constructor assigns every tag string and slot index, then registers the type, its names, its
 * member count and each tag-to-slot pair with BusinessObject. The runtime runs it before any
 * instance is built or any accessor runs. ServiceCentersIterator builds instances through the
 * wrapping constructor, and ServiceCentersManager calls initializeClass to force that
 * registration.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual exposes the public methods to COM as a dual interface, so renaming, removing or
/// reordering the get/has/set methods changes what COM clients see.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceCenters : OpenWorld.Adapter.Boi.BusinessObject
{
    /// <summary>
    /// Record tag, set to "tsmdm100" in the static constructor; the same name is the main table in
    /// ServiceCentersManager's select, and it is passed to setNames and initializeTypeInfo.
    /// </summary>
    public static string _TAG_NAME;
    /// <summary>
    /// Assembly-qualified name of this class, computed once in the static constructor and used as
    /// the key for every registration call and by the default constructor.
    /// </summary>
    private static string _TYPE_NAME;
    /// <summary>
    /// Each TAG_ string is the external name of one member; it is passed on every set call and
    /// registered against the matching slot index in the static constructor. The tags for
    /// Description, Address and CalendarCode equal the column aliases in ServiceCentersManager's
    /// select, which is how those joined columns map onto these members.
    /// </summary>
    private static string TAG_ServiceCentersCode;
    private static string TAG_Description;
    private static string TAG_Address;
    private static string TAG_CalendarCode;
    private static string TAG_ServiceCenterType;
    private static string TAG_MainServiceCenter;
    private static string TAG_Warehouse;
    private static string TAG_LaborRate;
    private static string TAG_FieldOfSupport;
    private static string TAG_NumberGroupContractQuotations;
    private static string TAG_SalesRepresentative;
    private static string TAG_ContractQuotationSeriesQuotations;
    private static string TAG_NumberGroupContracts;
    private static string TAG_ContractSeriesNumber;
    private static string TAG_NumberGroupServiceOrderQuotations;
    private static string TAG_ServiceOrderQuotationSeriesNumber;
    private static string TAG_NumberGroupServiceOrders;
    private static string TAG_ServiceOrderSeriesNumber;
    private static string TAG_NumberGroupCalls;
    private static string TAG_CallSeriesNumber;
    private static string TAG_NumberGroupFieldChangeOrder;
    private static string TAG_FieldChangeOrderSeriesNumber;
    private static string TAG_TaxCode;
    private static string TAG_HostName;
    /// <summary>
    /// Each m_ field is a slot index into the base object's member storage, assigned 0 through 23
    /// in declaration order; the get, has and set methods of one field must all use the same index.
    /// </summary>
    private static int m_ServiceCentersCode;
    private static int m_Description;
    private static int m_Address;
    private static int m_CalendarCode;
    private static int m_ServiceCenterType;
    private static int m_MainServiceCenter;
    private static int m_Warehouse;
    private static int m_LaborRate;
    private static int m_FieldOfSupport;
    private static int m_NumberGroupContractQuotations;
    private static int m_SalesRepresentative;
    private static int m_ContractQuotationSeriesQuotations;
    private static int m_NumberGroupContracts;
    private static int m_ContractSeriesNumber;
    private static int m_NumberGroupServiceOrderQuotations;
    private static int m_ServiceOrderQuotationSeriesNumber;
    private static int m_NumberGroupServiceOrders;
    private static int m_ServiceOrderSeriesNumber;
    private static int m_NumberGroupCalls;
    private static int m_CallSeriesNumber;
    private static int m_NumberGroupFieldChangeOrder;
    private static int m_FieldChangeOrderSeriesNumber;
    private static int m_TaxCode;
    private static int m_HostName;
    /// <summary>
    /// Number of member slots registered with initializeTypeInfo; it is 24 because the indices run
    /// from 0 to 23, so adding a member needs a new index of 24 and a count of 25.
    /// </summary>
    private static int s_memberCount;
    /// <summary>
    /// Zero, and passed to initializeTypeInfo next to the member count.
    /// </summary>
    private static int s_vectorCount;
    /// <summary>
    /// Sizes s_typeElements; at zero the array of dependent types handed to setDependencies and
    /// initializeTypeInfo is empty.
    /// </summary>
    private static int s_typeCount;
    private static System.Type[] s_typeElements;
    /// <summary>
    /// Creates a new object of the registered type by handing _TYPE_NAME to the base constructor;
    /// the static constructor has already filled that field.
    /// </summary>
    public ServiceCenters()
        : base(ServiceCenters._TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps an object the adapter already produced; ServiceCentersIterator.nextElement uses this
    /// to give each fetched row the typed accessors.
    /// </summary>
    public ServiceCenters(BusinessObject bo)
        : base(bo)
    {
    }

    /// <summary>
    /// Reads slot 0 as a string; the cast keeps a null result as null, so callers of string getters
    /// must handle null.
    /// </summary>
    public String getServiceCentersCode()
    {
        return (String)getPrimalMember(TypeCode.String, m_ServiceCentersCode, null, true);
    }

    /// <summary>
    /// Asks hasMember about slot 0; every has-method checks the same slot its getter reads.
    /// </summary>
    public bool hasServiceCentersCode()
    {
        return hasMember(m_ServiceCentersCode);
    }

    /// <summary>
    /// Writes slot 0 and passes TAG_ServiceCentersCode, the same tag registered for index 0 in the
    /// static constructor; keep index and tag paired when editing a setter.
    /// </summary>
    public void setServiceCentersCode(String p_ServiceCentersCode)
    {
        setPrimalMember(TypeCode.String, m_ServiceCentersCode, p_ServiceCentersCode, ServiceCenters.TAG_ServiceCentersCode, true);
    }

    public String getDescription()
    {
        // Slot 1, whose tag "deptdescription" is a column alias in the manager's join rather than
        // a field of the main table.
        return (String)getPrimalMember(TypeCode.String, m_Description, null, true);
    }

    public bool hasDescription()
    {
        return hasMember(m_Description);
    }

    public void setDescription(String p_Description)
    {
        setPrimalMember(TypeCode.String, m_Description, p_Description, ServiceCenters.TAG_Description, true);
    }

    public String getAddress()
    {
        // Slot 2, filled through the alias "deptaddress" in the manager's select.
        return (String)getPrimalMember(TypeCode.String, m_Address, null, true);
    }

    public bool hasAddress()
    {
        return hasMember(m_Address);
    }

    public void setAddress(String p_Address)
    {
        setPrimalMember(TypeCode.String, m_Address, p_Address, ServiceCenters.TAG_Address, true);
    }

    public String getCalendarCode()
    {
        // Slot 3, filled through the alias "calendarcode" in the manager's select.
        return (String)getPrimalMember(TypeCode.String, m_CalendarCode, null, true);
    }

    public bool hasCalendarCode()
    {
        return hasMember(m_CalendarCode);
    }

    public void setCalendarCode(String p_CalendarCode)
    {
        setPrimalMember(TypeCode.String, m_CalendarCode, p_CalendarCode, ServiceCenters.TAG_CalendarCode, true);
    }

    /// <summary>
    /// Unlike the string getters, this casts the returned object to byte, which unboxes it: a null
    /// result throws NullReferenceException instead of giving 0, so a missing value is best checked
    /// with hasServiceCenterType first.
    /// </summary>
    public byte getServiceCenterType()
    {
        return (byte)getPrimalMember(TypeCode.Byte, m_ServiceCenterType, null, true);
    }

    public bool hasServiceCenterType()
    {
        return hasMember(m_ServiceCenterType);
    }

    public void setServiceCenterType(byte p_ServiceCenterType)
    {
        // The byte is boxed into the object parameter with TypeCode.Byte, so the stored value
        // keeps the type the byte getter unboxes.
        setPrimalMember(TypeCode.Byte, m_ServiceCenterType, p_ServiceCenterType, ServiceCenters.TAG_ServiceCenterType, true);
    }

    public String getMainServiceCenter()
    {
        // Slot 5 is typed as a string, the same as the record's own code in slot 0.
        return (String)getPrimalMember(TypeCode.String, m_MainServiceCenter, null, true);
    }

    public bool hasMainServiceCenter()
    {
        return hasMember(m_MainServiceCenter);
    }

    public void setMainServiceCenter(String p_MainServiceCenter)
    {
        setPrimalMember(TypeCode.String, m_MainServiceCenter, p_MainServiceCenter, ServiceCenters.TAG_MainServiceCenter, true);
    }

    public String getWarehouse()
    {
        // Slot 6, registered under the tag "cwar".
        return (String)getPrimalMember(TypeCode.String, m_Warehouse, null, true);
    }

    public bool hasWarehouse()
    {
        return hasMember(m_Warehouse);
    }

    public void setWarehouse(String p_Warehouse)
    {
        setPrimalMember(TypeCode.String, m_Warehouse, p_Warehouse, ServiceCenters.TAG_Warehouse, true);
    }

    public String getLaborRate()
    {
        // Slot 7 is stored and returned as a string with TypeCode.String, not as a number, so any
        // numeric handling is the caller's job.
        return (String)getPrimalMember(TypeCode.String, m_LaborRate, null, true);
    }

    public bool hasLaborRate()
    {
        return hasMember(m_LaborRate);
    }

    public void setLaborRate(String p_LaborRate)
    {
        setPrimalMember(TypeCode.String, m_LaborRate, p_LaborRate, ServiceCenters.TAG_LaborRate, true);
    }

    public byte getFieldOfSupport()
    {
        // Slot 8 is the second byte member; the same unboxing rule as getServiceCenterType
        // applies, so a null result throws rather than reading as 0.
        return (byte)getPrimalMember(TypeCode.Byte, m_FieldOfSupport, null, true);
    }

    public bool hasFieldOfSupport()
    {
        return hasMember(m_FieldOfSupport);
    }

    public void setFieldOfSupport(byte p_FieldOfSupport)
    {
        setPrimalMember(TypeCode.Byte, m_FieldOfSupport, p_FieldOfSupport, ServiceCenters.TAG_FieldOfSupport, true);
    }

    public String getNumberGroupContractQuotations()
    {
        // Slots 9 and 11 through 21 form pairs, one tag starting "gr" and one starting "sn", each
        // pair sharing one document kind in its name; every one is a separate string slot with its
        // own tag.
        return (String)getPrimalMember(TypeCode.String, m_NumberGroupContractQuotations, null, true);
    }

    public bool hasNumberGroupContractQuotations()
    {
        return hasMember(m_NumberGroupContractQuotations);
    }

    public void setNumberGroupContractQuotations(String p_NumberGroupContractQuotations)
    {
        setPrimalMember(TypeCode.String, m_NumberGroupContractQuotations, p_NumberGroupContractQuotations, ServiceCenters.TAG_NumberGroupContractQuotations, true);
    }

    public String getSalesRepresentative()
    {
        // Slot 10 sits between the first number-group slot (9) and its series slot (11), so the
        // index order does not follow the pairing.
        return (String)getPrimalMember(TypeCode.String, m_SalesRepresentative, null, true);
    }

    public bool hasSalesRepresentative()
    {
        return hasMember(m_SalesRepresentative);
    }

    public void setSalesRepresentative(String p_SalesRepresentative)
    {
        setPrimalMember(TypeCode.String, m_SalesRepresentative, p_SalesRepresentative, ServiceCenters.TAG_SalesRepresentative, true);
    }

    public String getContractQuotationSeriesQuotations()
    {
        return (String)getPrimalMember(TypeCode.String, m_ContractQuotationSeriesQuotations, null, true);
    }

    public bool hasContractQuotationSeriesQuotations()
    {
        return hasMember(m_ContractQuotationSeriesQuotations);
    }

    public void setContractQuotationSeriesQuotations(String p_ContractQuotationSeriesQuotations)
    {
        // Slot 11, registered under "sncq", pairs by name with the number group in slot 9.
        setPrimalMember(TypeCode.String, m_ContractQuotationSeriesQuotations, p_ContractQuotationSeriesQuotations, ServiceCenters.TAG_ContractQuotationSeriesQuotations, true);
    }

    public String getNumberGroupContracts()
    {
        return (String)getPrimalMember(TypeCode.String, m_NumberGroupContracts, null, true);
    }

    public bool hasNumberGroupContracts()
    {
        return hasMember(m_NumberGroupContracts);
    }

    public void setNumberGroupContracts(String p_NumberGroupContracts)
    {
        // Slot 12, tag "grsc", starts the contract pair that ends at slot 13.
        setPrimalMember(TypeCode.String, m_NumberGroupContracts, p_NumberGroupContracts, ServiceCenters.TAG_NumberGroupContracts, true);
    }

    public String getContractSeriesNumber()
    {
        return (String)getPrimalMember(TypeCode.String, m_ContractSeriesNumber, null, true);
    }

    public bool hasContractSeriesNumber()
    {
        return hasMember(m_ContractSeriesNumber);
    }

    public void setContractSeriesNumber(String p_ContractSeriesNumber)
    {
        setPrimalMember(TypeCode.String, m_ContractSeriesNumber, p_ContractSeriesNumber, ServiceCenters.TAG_ContractSeriesNumber, true);
    }

    public String getNumberGroupServiceOrderQuotations()
    {
        return (String)getPrimalMember(TypeCode.String, m_NumberGroupServiceOrderQuotations, null, true);
    }

    public bool hasNumberGroupServiceOrderQuotations()
    {
        return hasMember(m_NumberGroupServiceOrderQuotations);
    }

    public void setNumberGroupServiceOrderQuotations(String p_NumberGroupServiceOrderQuotations)
    {
        // Slot 14, tag "grsq"; its series partner is slot 15.
        setPrimalMember(TypeCode.String, m_NumberGroupServiceOrderQuotations, p_NumberGroupServiceOrderQuotations, ServiceCenters.TAG_NumberGroupServiceOrderQuotations, true);
    }

    public String getServiceOrderQuotationSeriesNumber()
    {
        return (String)getPrimalMember(TypeCode.String, m_ServiceOrderQuotationSeriesNumber, null, true);
    }

    public bool hasServiceOrderQuotationSeriesNumber()
    {
        return hasMember(m_ServiceOrderQuotationSeriesNumber);
    }

    public void setServiceOrderQuotationSeriesNumber(String p_ServiceOrderQuotationSeriesNumber)
    {
        setPrimalMember(TypeCode.String, m_ServiceOrderQuotationSeriesNumber, p_ServiceOrderQuotationSeriesNumber, ServiceCenters.TAG_ServiceOrderQuotationSeriesNumber, true);
    }

    public String getNumberGroupServiceOrders()
    {
        return (String)getPrimalMember(TypeCode.String, m_NumberGroupServiceOrders, null, true);
    }

    public bool hasNumberGroupServiceOrders()
    {
        return hasMember(m_NumberGroupServiceOrders);
    }

    public void setNumberGroupServiceOrders(String p_NumberGroupServiceOrders)
    {
        // Slot 16, tag "grso"; its series partner is slot 17.
        setPrimalMember(TypeCode.String, m_NumberGroupServiceOrders, p_NumberGroupServiceOrders, ServiceCenters.TAG_NumberGroupServiceOrders, true);
    }

    public String getServiceOrderSeriesNumber()
    {
        return (String)getPrimalMember(TypeCode.String, m_ServiceOrderSeriesNumber, null, true);
    }

    public bool hasServiceOrderSeriesNumber()
    {
        return hasMember(m_ServiceOrderSeriesNumber);
    }

    public void setServiceOrderSeriesNumber(String p_ServiceOrderSeriesNumber)
    {
        setPrimalMember(TypeCode.String, m_ServiceOrderSeriesNumber, p_ServiceOrderSeriesNumber, ServiceCenters.TAG_ServiceOrderSeriesNumber, true);
    }

    public String getNumberGroupCalls()
    {
        return (String)getPrimalMember(TypeCode.String, m_NumberGroupCalls, null, true);
    }

    public bool hasNumberGroupCalls()
    {
        return hasMember(m_NumberGroupCalls);
    }

    public void setNumberGroupCalls(String p_NumberGroupCalls)
    {
        // Slot 18, tag "grca"; its series partner is slot 19.
        setPrimalMember(TypeCode.String, m_NumberGroupCalls, p_NumberGroupCalls, ServiceCenters.TAG_NumberGroupCalls, true);
    }

    public String getCallSeriesNumber()
    {
        return (String)getPrimalMember(TypeCode.String, m_CallSeriesNumber, null, true);
    }

    public bool hasCallSeriesNumber()
    {
        return hasMember(m_CallSeriesNumber);
    }

    public void setCallSeriesNumber(String p_CallSeriesNumber)
    {
        setPrimalMember(TypeCode.String, m_CallSeriesNumber, p_CallSeriesNumber, ServiceCenters.TAG_CallSeriesNumber, true);
    }

    public String getNumberGroupFieldChangeOrder()
    {
        return (String)getPrimalMember(TypeCode.String, m_NumberGroupFieldChangeOrder, null, true);
    }

    public bool hasNumberGroupFieldChangeOrder()
    {
        return hasMember(m_NumberGroupFieldChangeOrder);
    }

    public void setNumberGroupFieldChangeOrder(String p_NumberGroupFieldChangeOrder)
    {
        // Slot 20, tag "grfc"; its series partner is slot 21, the last of the paired slots.
        setPrimalMember(TypeCode.String, m_NumberGroupFieldChangeOrder, p_NumberGroupFieldChangeOrder, ServiceCenters.TAG_NumberGroupFieldChangeOrder, true);
    }

    public String getFieldChangeOrderSeriesNumber()
    {
        return (String)getPrimalMember(TypeCode.String, m_FieldChangeOrderSeriesNumber, null, true);
    }

    public bool hasFieldChangeOrderSeriesNumber()
    {
        return hasMember(m_FieldChangeOrderSeriesNumber);
    }

    public void setFieldChangeOrderSeriesNumber(String p_FieldChangeOrderSeriesNumber)
    {
        setPrimalMember(TypeCode.String, m_FieldChangeOrderSeriesNumber, p_FieldChangeOrderSeriesNumber, ServiceCenters.TAG_FieldChangeOrderSeriesNumber, true);
    }

    public String getTaxCode()
    {
        // Slot 22, registered under the tag "cvat".
        return (String)getPrimalMember(TypeCode.String, m_TaxCode, null, true);
    }

    public bool hasTaxCode()
    {
        return hasMember(m_TaxCode);
    }

    public void setTaxCode(String p_TaxCode)
    {
        setPrimalMember(TypeCode.String, m_TaxCode, p_TaxCode, ServiceCenters.TAG_TaxCode, true);
    }

    public String getHostName()
    {
        // Slot 23 is the highest index, which is why s_memberCount is 24.
        return (String)getPrimalMember(TypeCode.String, m_HostName, null, true);
    }

    public bool hasHostName()
    {
        return hasMember(m_HostName);
    }

    public void setHostName(String p_HostName)
    {
        setPrimalMember(TypeCode.String, m_HostName, p_HostName, ServiceCenters.TAG_HostName, true);
    }

    /// <summary>
    /// Reading the static field _TYPE_NAME makes the runtime run the static constructor first, so
    /// calling this ensures the type is registered with BusinessObject; the returned Type is the
    /// one resolved from the assembly-qualified name.
    /// </summary>
    public static Type initializeClass()
    {
        return Type.GetType(_TYPE_NAME);
    }

    /// <summary>
    /// Runs once per AppDomain before the first use of the class; the tag and index fields must be
    /// assigned before the register calls below read them.
    /// </summary>
    static ServiceCenters()
    {
        ServiceCenters._TAG_NAME = "tsmdm100";
        // Type.GetType with a plain name finds this class only because it has no namespace; if it
        // moves into one, this lookup returns null and reading AssemblyQualifiedName throws, which
        // makes the whole type unusable.
        ServiceCenters._TYPE_NAME = Type.GetType("ServiceCenters").AssemblyQualifiedName;
        // Tag strings, one per member, in the same order as the slot indices assigned below.
        ServiceCenters.TAG_ServiceCentersCode = "cwoc";
        ServiceCenters.TAG_Description = "deptdescription";
        ServiceCenters.TAG_Address = "deptaddress";
        ServiceCenters.TAG_CalendarCode = "calendarcode";
        ServiceCenters.TAG_ServiceCenterType = "wctp";
        ServiceCenters.TAG_MainServiceCenter = "cmwc";
        ServiceCenters.TAG_Warehouse = "cwar";
        ServiceCenters.TAG_LaborRate = "clrt";
        ServiceCenters.TAG_FieldOfSupport = "srtp";
        ServiceCenters.TAG_NumberGroupContractQuotations = "grcq";
        ServiceCenters.TAG_SalesRepresentative = "srep";
        ServiceCenters.TAG_ContractQuotationSeriesQuotations = "sncq";
        ServiceCenters.TAG_NumberGroupContracts = "grsc";
        ServiceCenters.TAG_ContractSeriesNumber = "snsc";
        ServiceCenters.TAG_NumberGroupServiceOrderQuotations = "grsq";
        ServiceCenters.TAG_ServiceOrderQuotationSeriesNumber = "snsq";
        ServiceCenters.TAG_NumberGroupServiceOrders = "grso";
        ServiceCenters.TAG_ServiceOrderSeriesNumber = "snso";
        ServiceCenters.TAG_NumberGroupCalls = "grca";
        ServiceCenters.TAG_CallSeriesNumber = "snca";
        ServiceCenters.TAG_NumberGroupFieldChangeOrder = "grfc";
        ServiceCenters.TAG_FieldChangeOrderSeriesNumber = "snfc";
        ServiceCenters.TAG_TaxCode = "cvat";
        ServiceCenters.TAG_HostName = "host";
        // Slot indices 0 to 23, one per member with no gaps or repeats; the get, has and set
        // methods and the registrations all rely on these exact values.
        ServiceCenters.m_ServiceCentersCode = 0;
        ServiceCenters.m_Description = 1;
        ServiceCenters.m_Address = 2;
        ServiceCenters.m_CalendarCode = 3;
        ServiceCenters.m_ServiceCenterType = 4;
        ServiceCenters.m_MainServiceCenter = 5;
        ServiceCenters.m_Warehouse = 6;
        ServiceCenters.m_LaborRate = 7;
        ServiceCenters.m_FieldOfSupport = 8;
        ServiceCenters.m_NumberGroupContractQuotations = 9;
        ServiceCenters.m_SalesRepresentative = 10;
        ServiceCenters.m_ContractQuotationSeriesQuotations = 11;
        ServiceCenters.m_NumberGroupContracts = 12;
        ServiceCenters.m_ContractSeriesNumber = 13;
        ServiceCenters.m_NumberGroupServiceOrderQuotations = 14;
        ServiceCenters.m_ServiceOrderQuotationSeriesNumber = 15;
        ServiceCenters.m_NumberGroupServiceOrders = 16;
        ServiceCenters.m_ServiceOrderSeriesNumber = 17;
        ServiceCenters.m_NumberGroupCalls = 18;
        ServiceCenters.m_CallSeriesNumber = 19;
        ServiceCenters.m_NumberGroupFieldChangeOrder = 20;
        ServiceCenters.m_FieldChangeOrderSeriesNumber = 21;
        ServiceCenters.m_TaxCode = 22;
        ServiceCenters.m_HostName = 23;
        // Must equal the highest index plus one: 23 + 1 = 24.
        ServiceCenters.s_memberCount = 24;
        ServiceCenters.s_vectorCount = 0;
        ServiceCenters.s_typeCount = 0;
        // With s_typeCount at 0 this makes an empty array, so no dependent types are declared.
        ServiceCenters.s_typeElements = new Type[ServiceCenters.s_typeCount];
        // Resolves this class again from the qualified name so setNames receives the Type object
        // itself.
        Type type = Type.GetType(ServiceCenters._TYPE_NAME);
        // Registers two names for the type: the record tag "tsmdm100" and the class name
        // "ServiceCenters".
        BusinessObject.setNames(type, new string[2]
		{
			ServiceCenters._TAG_NAME,
			"ServiceCenters"
		});
        // Passes the empty dependency array for this type.
        BusinessObject.setDependencies(Type.GetType(ServiceCenters._TYPE_NAME), ServiceCenters.s_typeElements);
        // Registers the type with its tag, 24 member slots and zero vectors; this has to come
        // before the registerTagName calls that refer to slots of this type.
        BusinessObject.initializeTypeInfo(ServiceCenters._TYPE_NAME, ServiceCenters._TAG_NAME, ServiceCenters.s_memberCount, ServiceCenters.s_vectorCount, ServiceCenters.s_typeElements, true);
        // Each call binds one tag to its slot index for this type, passing -1 for the last two
        // arguments on every member.
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_ServiceCentersCode, ServiceCenters.m_ServiceCentersCode, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_Description, ServiceCenters.m_Description, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_Address, ServiceCenters.m_Address, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_CalendarCode, ServiceCenters.m_CalendarCode, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_ServiceCenterType, ServiceCenters.m_ServiceCenterType, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_MainServiceCenter, ServiceCenters.m_MainServiceCenter, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_Warehouse, ServiceCenters.m_Warehouse, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_LaborRate, ServiceCenters.m_LaborRate, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_FieldOfSupport, ServiceCenters.m_FieldOfSupport, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_NumberGroupContractQuotations, ServiceCenters.m_NumberGroupContractQuotations, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_SalesRepresentative, ServiceCenters.m_SalesRepresentative, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_ContractQuotationSeriesQuotations, ServiceCenters.m_ContractQuotationSeriesQuotations, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_NumberGroupContracts, ServiceCenters.m_NumberGroupContracts, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_ContractSeriesNumber, ServiceCenters.m_ContractSeriesNumber, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_NumberGroupServiceOrderQuotations, ServiceCenters.m_NumberGroupServiceOrderQuotations, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_ServiceOrderQuotationSeriesNumber, ServiceCenters.m_ServiceOrderQuotationSeriesNumber, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_NumberGroupServiceOrders, ServiceCenters.m_NumberGroupServiceOrders, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_ServiceOrderSeriesNumber, ServiceCenters.m_ServiceOrderSeriesNumber, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_NumberGroupCalls, ServiceCenters.m_NumberGroupCalls, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_CallSeriesNumber, ServiceCenters.m_CallSeriesNumber, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_NumberGroupFieldChangeOrder, ServiceCenters.m_NumberGroupFieldChangeOrder, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_FieldChangeOrderSeriesNumber, ServiceCenters.m_FieldChangeOrderSeriesNumber, -1, -1);
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_TaxCode, ServiceCenters.m_TaxCode, -1, -1);
        // Last binding, slot 23; a new member needs its own call here besides its tag, index and a
        // higher s_memberCount.
        BusinessObject.registerTagName(ServiceCenters._TYPE_NAME, ServiceCenters.TAG_HostName, ServiceCenters.m_HostName, -1, -1);
    }
}
