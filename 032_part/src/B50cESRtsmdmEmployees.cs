/*
 * Presents one employee record as a typed object whose thirteen fields live in numbered member
 * slots of the base class, plus an iterator and a manager that fetch such records through two
 * named queries. The Employees static constructor registers the type name, tags and slot indices
 * once. After that, every getter, has-check and setter reaches its field only by slot index and
 * tag. EmployeesManager builds a range query "List" and a single-key query "Show" in its static
 * constructor and passes caller strings as parameter values. It wraps each returned business
 * object in Employees, either one at a time through EmployeesIterator or directly.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual makes the class interface visible to COM clients for both early and late binding.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class Employees: BusinessObject
{
    /// <summary>
    /// Tag passed as the type's name to setNames and initializeTypeInfo.
    /// </summary>
    public static string _TAG_NAME = "tsmdm140";
    /// <summary>
    /// Key used by initializeTypeInfo and every registerTagName call, and passed to the base by the
    /// parameterless constructor; as a field initializer it is set before the static constructor
    /// body runs.
    /// </summary>
    private static string _TYPE_NAME = typeof(Employees).AssemblyQualifiedName;

    /// <summary>
    /// The last seven tags are the same strings as the aliases given to the joined tccom001 columns
    /// in the manager's select lists, for example tccom001.nama selected as tccom001nama, so
    /// renaming a tag here means changing its alias there too.
    /// </summary>
    private static string TAG_ServiceEmployee = "emno";
    private static string TAG_Foreman = "frmn";
    private static string TAG_ServiceArea = "csar";
    private static string TAG_ServiceCar = "ccar";
    private static string TAG_LoginCode = "user";
    private static string TAG_MaxOvertimePerDay = "mopd";
    private static string TAG_Name = "tccom001nama";
    private static string TAG_Telephone1 = "tccom001telw";
    private static string TAG_Telephone2 = "tccom001tlw1";
    private static string TAG_Fax = "tccom001tefw";
    private static string TAG_Email = "tccom001info";
    private static string TAG_Department = "tccom001cwoc";
    private static string TAG_BillingRate = "tccom001rats";

    /// <summary>
    /// Slot indices run from 0 to 12 without gaps, one per member; a new member would take index 13
    /// and need s_memberCount raised to 14.
    /// </summary>
    private static int m_ServiceEmployee = 0;
    private static int m_Foreman = 1;
    private static int m_ServiceArea = 2;
    private static int m_ServiceCar = 3;
    private static int m_LoginCode = 4;
    private static int m_MaxOvertimePerDay = 5;
    private static int m_Name = 6;
    private static int m_Telephone1 = 7;
    private static int m_Telephone2 = 8;
    private static int m_Fax = 9;
    private static int m_Email = 10;
    private static int m_Department = 11;
    private static int m_BillingRate = 12;

    /// <summary>
    /// Slot count given to initializeTypeInfo; it must equal the highest index plus one, here 12 +
    /// 1 = 13.
    /// </summary>
    private static int s_memberCount = 13;
    private static int s_vectorCount = 0;
    private static int s_typeCount = 0;

    /// <summary>
    /// Field initializers run in textual order, so s_typeCount is already set here; with 0 the
    /// array is empty and setDependencies receives no types.
    /// </summary>
    private static System.Type[] s_typeElements = new System.Type[s_typeCount];

    /// <summary>
    /// Runs once before Employees is first used; names, dependencies and type info are set before
    /// any tag is registered, and each registerTagName ties a tag to its slot under _TYPE_NAME.
    /// </summary>
    static Employees()
    {
        setNames(typeof(Employees), new string[] { _TAG_NAME, "Employees" });
        setDependencies(typeof(Employees), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME,
            s_memberCount, s_vectorCount, s_typeElements, true);

        registerTagName(_TYPE_NAME, TAG_ServiceEmployee, m_ServiceEmployee, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Foreman, m_Foreman, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ServiceArea, m_ServiceArea, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ServiceCar, m_ServiceCar, -1, -1);
        registerTagName(_TYPE_NAME, TAG_LoginCode, m_LoginCode, -1, -1);
        registerTagName(_TYPE_NAME, TAG_MaxOvertimePerDay, m_MaxOvertimePerDay, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Name, m_Name, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Telephone1, m_Telephone1, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Telephone2, m_Telephone2, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Fax, m_Fax, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Email, m_Email, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Department, m_Department, -1, -1);
        registerTagName(_TYPE_NAME, TAG_BillingRate, m_BillingRate, -1, -1);
    }

    /// <summary>
    /// Creates an empty record of this type through _TYPE_NAME.
    /// </summary>
    public Employees(): base(_TYPE_NAME)
    {
    }
    /// <summary>
    /// Wraps an existing business object; the iterator and Show use it to present query results as
    /// Employees.
    /// </summary>
    public Employees(BusinessObject bo): base(bo)
    {
    }
    public string getServiceEmployee()
    {
        // The string cast lets a null result through but throws InvalidCastException if the base
        // returns an object of another type.
        return (string)getPrimalMember(TypeCode.String,
            m_ServiceEmployee, null, true);
    }
    public bool hasServiceEmployee()
    {
        // Getter, has-check and setter of a member must all use the same slot constant.
        return hasMember(m_ServiceEmployee);
    }
    public void setServiceEmployee(string p_ServiceEmployee)
    {
        // Writes by both slot index and tag, so the tag given must be the one registered for that
        // index in the static constructor.
        setPrimalMember(TypeCode.String, m_ServiceEmployee,
            p_ServiceEmployee, TAG_ServiceEmployee, true);
    }
    public string getForeman()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_Foreman, null, true);
    }
    public bool hasForeman()
    {
        return hasMember(m_Foreman);
    }
    public void setForeman(string p_Foreman)
    {
        setPrimalMember(TypeCode.String, m_Foreman,
            p_Foreman, TAG_Foreman, true);
    }
    public string getServiceArea()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_ServiceArea, null, true);
    }
    public bool hasServiceArea()
    {
        return hasMember(m_ServiceArea);
    }
    public void setServiceArea(string p_ServiceArea)
    {
        setPrimalMember(TypeCode.String, m_ServiceArea,
            p_ServiceArea, TAG_ServiceArea, true);
    }
    public string getServiceCar()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_ServiceCar, null, true);
    }
    public bool hasServiceCar()
    {
        return hasMember(m_ServiceCar);
    }
    public void setServiceCar(string p_ServiceCar)
    {
        setPrimalMember(TypeCode.String, m_ServiceCar,
            p_ServiceCar, TAG_ServiceCar, true);
    }
    public string getLoginCode()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_LoginCode, null, true);
    }
    public bool hasLoginCode()
    {
        return hasMember(m_LoginCode);
    }
    public void setLoginCode(string p_LoginCode)
    {
        setPrimalMember(TypeCode.String, m_LoginCode,
            p_LoginCode, TAG_LoginCode, true);
    }
    public double getMaxOvertimePerDay()
    {
        // Unlike the string getters, this cast unboxes, so a null or non-double result throws
        // instead of returning null.
        return (double)getPrimalMember(TypeCode.Double,
            m_MaxOvertimePerDay, null, true);
    }
    public bool hasMaxOvertimePerDay()
    {
        return hasMember(m_MaxOvertimePerDay);
    }
    public void setMaxOvertimePerDay(double p_MaxOvertimePerDay)
    {
        // The double is boxed to object when passed to setPrimalMember with TypeCode.Double.
        setPrimalMember(TypeCode.Double, m_MaxOvertimePerDay,
            p_MaxOvertimePerDay, TAG_MaxOvertimePerDay, true);
    }
    public string getName()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_Name, null, true);
    }
    public bool hasName()
    {
        return hasMember(m_Name);
    }
    public void setName(string p_Name)
    {
        setPrimalMember(TypeCode.String, m_Name,
            p_Name, TAG_Name, true);
    }
    public string getTelephone1()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_Telephone1, null, true);
    }
    public bool hasTelephone1()
    {
        return hasMember(m_Telephone1);
    }
    public void setTelephone1(string p_Telephone1)
    {
        setPrimalMember(TypeCode.String, m_Telephone1,
            p_Telephone1, TAG_Telephone1, true);
    }
    public string getTelephone2()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_Telephone2, null, true);
    }
    public bool hasTelephone2()
    {
        return hasMember(m_Telephone2);
    }
    public void setTelephone2(string p_Telephone2)
    {
        setPrimalMember(TypeCode.String, m_Telephone2,
            p_Telephone2, TAG_Telephone2, true);
    }
    public string getFax()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_Fax, null, true);
    }
    public bool hasFax()
    {
        return hasMember(m_Fax);
    }
    public void setFax(string p_Fax)
    {
        setPrimalMember(TypeCode.String, m_Fax,
            p_Fax, TAG_Fax, true);
    }
    public string getEmail()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_Email, null, true);
    }
    public bool hasEmail()
    {
        return hasMember(m_Email);
    }
    public void setEmail(string p_Email)
    {
        setPrimalMember(TypeCode.String, m_Email,
            p_Email, TAG_Email, true);
    }
    public string getDepartment()
    {
        return (string)getPrimalMember(TypeCode.String,
            m_Department, null, true);
    }
    public bool hasDepartment()
    {
        return hasMember(m_Department);
    }
    public void setDepartment(string p_Department)
    {
        setPrimalMember(TypeCode.String, m_Department,
            p_Department, TAG_Department, true);
    }
    public double getBillingRate()
    {
        // Same unboxing rule as getMaxOvertimePerDay: only a boxed double can be returned without
        // an exception.
        return (double)getPrimalMember(TypeCode.Double,
            m_BillingRate, null, true);
    }
    public bool hasBillingRate()
    {
        return hasMember(m_BillingRate);
    }
    public void setBillingRate(double p_BillingRate)
    {
        setPrimalMember(TypeCode.Double, m_BillingRate,
            p_BillingRate, TAG_BillingRate, true);
    }
    /// <summary>
    /// Calling this static method makes sure the static constructor has run, so all tags are
    /// registered before the caller goes on.
    /// </summary>
    public static System.Type initializeClass()
    {
        return typeof(Employees);
    }
}

/**
 * Iterator.
 */
[ClassInterface(ClassInterfaceType.AutoDual)]
public class EmployeesIterator
{
    /// <summary>
    /// Underlying iterator; every call here is forwarded to it.
    /// </summary>
    private OpenWorld.Adapter.Boi.Iterator m_impl;

    public EmployeesIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
    {
        m_impl = pImpl;
    }
    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }
    public Employees nextElement()
    {
        // Each raw element is wrapped in a new Employees through the copy constructor; nothing is
        // filtered or cached here.
        return new Employees(m_impl.nextElement());
    }
    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }
}

/**
 * Business object manager.
 */
[ClassInterface(ClassInterfaceType.AutoDual)]
public class EmployeesManager: BusinessObjectManager
{
    /// <summary>
    /// The single type this manager reports through getBusinessObjectTypes.
    /// </summary>
    private static System.Type[] s_businessObjectTypes =
        { typeof(Employees) };

    /// <summary>
    /// Query specs shared by all manager instances, built once in the static constructor.
    /// </summary>
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec
        s_bsq_List;
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec
        s_bsq_Show;

    static EmployeesManager()
    {
        // Neither query gets a layout object; null is passed as it stands.
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryLayoutSpec layout_list =
            null;

        // Joins each tsmdm140 row to its tccom001 row and limits tsmdm140._index1 to the range
        // between the two placeholders; the select aliases match the Employees tags.
        s_bsq_List =
            new BaanSqlQuerySpec(
                "select tsmdm140.*,tccom001.nama:tccom001nama,tccom001.telw:tccom001telw,tccom001.tlw1:tccom001tlw1,tccom001.tefw:tccom001tefw,tccom001.info:tccom001info,tccom001.cwoc:tccom001cwoc,tccom001.rats:tccom001rats from tsmdm140,tccom001 where tsmdm140._index1 inrange {:FromEmployee} and {:ToEmployee} and tsmdm140 refers to tccom001",
                "List",
                layout_list,
                typeof( Employees) );

        // List and addList build their value arrays in this same order, FromEmployee first and
        // ToEmployee second.
        BaanSqlQueryParameterSpec [] bsq_parameters =
        new BaanSqlQueryParameterSpec[2];
        bsq_parameters[0] =
            new BaanSqlQueryParameterSpec("FromEmployee", "string", "tsmdm140.emno");
        bsq_parameters[1] =
            new BaanSqlQueryParameterSpec("ToEmployee", "string", "tsmdm140.emno");

        s_bsq_List.setParameters(bsq_parameters);

        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryLayoutSpec layout_show =
            null;

        // Same select list and join as List, but filtered on emno equal to :ThisEmployee.
        s_bsq_Show =
            new BaanSqlQuerySpec(
                "select tsmdm140.*,tccom001.nama:tccom001nama,tccom001.telw:tccom001telw,tccom001.tlw1:tccom001tlw1,tccom001.tefw:tccom001tefw,tccom001.info:tccom001info,tccom001.cwoc:tccom001cwoc,tccom001.rats:tccom001rats from tsmdm140,tccom001  where tsmdm140.emno = :ThisEmployee and tsmdm140 refers to tccom001",
                "Show",
                layout_show,
                typeof( Employees) );

        // A new one-element array is created instead of overwriting the two-element array already
        // passed to s_bsq_List.
        bsq_parameters =
        new BaanSqlQueryParameterSpec[1];
        bsq_parameters[0] =
            new BaanSqlQueryParameterSpec("ThisEmployee", "string", "tsmdm140.emno");

        s_bsq_Show.setParameters(bsq_parameters);
    }

    public EmployeesManager()
    {
    }

    public EmployeesIterator List  (string p_FromEmployee,string p_ToEmployee)
    {
        // For example, List("100", "199") gives "100" for FromEmployee and "199" for ToEmployee.
        string[] bsq_Parameters = {
            p_FromEmployee, p_ToEmployee };

        return( new EmployeesIterator(
            baanSqlQueryIterator(s_bsq_List, bsq_Parameters)));
    }
    public void addList  (string p_FromEmployee,string p_ToEmployee)
    {
        // Same spec and values as List, but passed to addBaanSqlQuery, and nothing is returned.
        string[] bsq_Parameters = {
            p_FromEmployee, p_ToEmployee };

        addBaanSqlQuery(s_bsq_List,
            bsq_Parameters);
    }
    public Employees Show  (string p_ThisEmployee)
    {
        string[] bsq_Parameters = {
            p_ThisEmployee };

        // When the base returns no business object, Show returns null rather than an empty
        // Employees, so callers must check for null.
        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, bsq_Parameters);
        return(bo != null)
             ? new Employees(bo)
             : null;
    }
    public void addShow  (string p_ThisEmployee)
    {
        // Counterpart of Show that passes the spec and value to addBaanSqlQuery and returns
        // nothing.
        string[] bsq_Parameters = {
            p_ThisEmployee };

        addBaanSqlQuery(s_bsq_Show,
            bsq_Parameters);
    }
    protected override System.Type[] getBusinessObjectTypes()
    {
        // Called first so the Employees static constructor has registered its tags before the base
        // class receives the type list.
        Employees.initializeClass();
        return s_businessObjectTypes;
    }
}
