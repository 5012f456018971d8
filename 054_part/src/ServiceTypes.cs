using System;
using OpenWorld.Adapter.Boi;

/**
 * ServiceTypes
 * Note: This source is generated.
 * <manual-intervention-status>generated</manual-intervention-status>
 * @see BaanBoi_v2002_11_29.DevAttrDef.addGettersAndSetters
 **/

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceTypes : BusinessObject
{
    public static String _TAG_NAME = "tsmdm030";
    private static String _TYPE_NAME = System.Type.GetType("ServiceTypes").AssemblyQualifiedName;

    private static String TAG_ServiceType = "cstp";

    private static String TAG_Description = "desc";

    private static String TAG_ServiceProcedure = "proc";

    private static String TAG_AvailabilityType = "ract";

    private static int m_ServiceType = 0;

    private static int m_Description = 1;

    private static int m_ServiceProcedure = 2;

    private static int m_AvailabilityType = 3;

    private static int s_memberCount = 4;

    private static int s_vectorCount = 0;

    private static int s_typeCount = 0;

    private static System.Type[] s_typeElements = new System.Type[s_typeCount];

    static ServiceTypes()
    {
        setNames(System.Type.GetType(_TYPE_NAME), new String[] { _TAG_NAME, "ServiceTypes" });
        setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount,
                        s_typeElements, false);
        registerTagName(_TYPE_NAME, TAG_ServiceType, m_ServiceType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ServiceProcedure, m_ServiceProcedure, -1, -1);
        registerTagName(_TYPE_NAME, TAG_AvailabilityType, m_AvailabilityType, -1, -1);
    } // end static constructor

    public ServiceTypes() : base(_TYPE_NAME)
    {
    }

    public ServiceTypes(BusinessObject bo) : base(bo)
    {
    }

    // Getters and Setters
    /**
     * Standard getter method for ServiceType
     */
    public String getServiceType()
    {
        return (String) getPrimalMember(TypeCode.String, m_ServiceType, null, true);
    } // end getServiceType

    /**
     * Standard "has" method for ServiceType
     */
    public bool hasServiceType()
    {
        return hasMember(m_ServiceType);
    } // end hasServiceType

    /**
     * Standard setter method for ServiceType
     */
    public void setServiceType(String p_ServiceType)
    {
        setPrimalMember(TypeCode.String, m_ServiceType, p_ServiceType, TAG_ServiceType, true);
    } // end setServiceType

    /**
     * Standard getter method for Description
     */
    public String getDescription()
    {
        return (String) getPrimalMember(TypeCode.String, m_Description, null, true);
    } // end getDescription

    /**
     * Standard "has" method for Description
     */
    public bool hasDescription()
    {
        return hasMember(m_Description);
    } // end hasDescription

    /**
     * Standard setter method for Description
     */
    public void setDescription(String p_Description)
    {
        setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
    } // end setDescription

    /**
     * Standard getter method for ServiceProcedure
     */
    public byte getServiceProcedure()
    {
        return (byte) getPrimalMember(TypeCode.Byte, m_ServiceProcedure, null, true);
    } // end getServiceProcedure

    /**
     * Standard "has" method for ServiceProcedure
     */
    public bool hasServiceProcedure()
    {
        return hasMember(m_ServiceProcedure);
    } // end hasServiceProcedure

    /**
     * Standard setter method for ServiceProcedure
     */
    public void setServiceProcedure(byte p_ServiceProcedure)
    {
        setPrimalMember(TypeCode.Byte, m_ServiceProcedure, p_ServiceProcedure, TAG_ServiceProcedure, true);
    } // end setServiceProcedure

    /**
     * Standard getter method for AvailabilityType
     */
    public String getAvailabilityType()
    {
        return (String) getPrimalMember(TypeCode.String, m_AvailabilityType, null, true);
    } // end getAvailabilityType

    /**
     * Standard "has" method for AvailabilityType
     */
    public bool hasAvailabilityType()
    {
        return hasMember(m_AvailabilityType);
    } // end hasAvailabilityType

    /**
     * Standard setter method for AvailabilityType
     */
    public void setAvailabilityType(String p_AvailabilityType)
    {
        setPrimalMember(TypeCode.String, m_AvailabilityType, p_AvailabilityType, TAG_AvailabilityType, true);
    } // end setAvailabilityType

    public static System.Type initializeClass()
    {
        return System.Type.GetType(_TYPE_NAME);
    } // end initializeClass
} // end ServiceTypes

/**
 * ServiceTypesIterator
 * Note: This source is generated.
 * <manual-intervention-status>generated</manual-intervention-status>
 * @see BaanBoi_v2002_11_29.DevAttrDef.addGettersAndSetters
 **/

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceTypesIterator
{
    private Iterator m_impl;

    public ServiceTypesIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    } // end ServiceTypesIterator

    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    } // end hasMoreElements

    public ServiceTypes nextElement()
    {
        return new ServiceTypes(m_impl.nextElement());
    } // end nextElement

    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    } // end setFetchSize
} // end ServiceTypesIterator

/**
 * ServiceTypesManager
 * Note: This source is generated.
 * <manual-intervention-status>generated</manual-intervention-status>
 * @see BaanBoi_v2002_11_29.ManagerAttrDef.addShowAndListOperations
 **/

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceTypesManager : BusinessObjectManager
{
    private static System.Type[] s_businessObjectTypes = new System.Type[] { System.Type.GetType("ServiceTypes") };

    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_show;

    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list;

    static ServiceTypesManager()
    {
        s_bsq_show = new BusinessObjectManager.BaanSqlQuerySpec("select tsmdm030.* from tsmdm030 where tsmdm030.cstp = :serviceType", "show", null, System.Type.GetType("ServiceTypes"));
        s_bsq_show.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] 
                { new BusinessObjectManager.BaanSqlQueryParameterSpec("serviceType", "string", "tsmdm030.cstp")
                         });
        s_bsq_list = new BusinessObjectManager.BaanSqlQuerySpec("select tsmdm030.* from tsmdm030 where tsmdm030._index1 inrange {:fromServiceType} and {:toServiceType}", "list", null, System.Type.GetType("ServiceTypes"));
        s_bsq_list.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] 
                { new BusinessObjectManager.BaanSqlQueryParameterSpec("fromServiceType", "string", "tsmdm030.cstp"),
                new BusinessObjectManager.BaanSqlQueryParameterSpec("toServiceType", "string", "tsmdm030.cstp")
                         });

    } //  end static constructor

    public ServiceTypesManager() : base()
    {
    } //  end constructor

    /**
     * operation show
     * @return An Object of type "ServiceTypes" which contains a BO instance.
     */
    public ServiceTypes show(String p_serviceType)
    {
        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_show, new string[] { p_serviceType });
        return (bo == null ? null : new ServiceTypes(bo));
    } // end show

    /**
     * operation addShow
     * @return void.
     */
    public void addShow(String p_serviceType)
    {
        addBaanSqlQuery(s_bsq_show, new string[] { p_serviceType });
    } // end addShow

    /**
     * operation list
     * @return An Object of type "Iterator" which contains type ServiceTypes.
     */
    public ServiceTypesIterator list(String p_fromServiceType, String p_toServiceType)
    {
        return new ServiceTypesIterator(baanSqlQueryIterator(s_bsq_list, new string[] { p_fromServiceType, p_toServiceType }));
    } // end list

    /**
     * operation addList
     * @return void.
     */
    public void addList(String p_fromServiceType, String p_toServiceType)
    {
        addBaanSqlQuery(s_bsq_list, new string[] { p_fromServiceType, p_toServiceType });
    } // end addList

    protected override System.Type[] getBusinessObjectTypes()
    {
        ServiceTypes.initializeClass();

        return s_businessObjectTypes;
    } // end getBusinessObjectTypes
} // end ServiceTypesManager
