/*
 * Wraps a generic business object as a typed record of ten employee fields, each stored in a
 * numbered member slot and exchanged under a short tag name. Each field has a getter, a has-check
 * and a setter that pass the same slot index to the base class, and the setter also passes the
 * field's tag. The static constructor registers the type name, its empty dependency list and the
 * member count, then maps each tag to its slot, so slots, tags and the count must stay in step.
 * Instances are either created empty from the type name or wrapped around an existing business
 * object.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;


[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceEmployees: BusinessObject {

   public static string _TAG_NAME = "tsmdm140";

   /// <summary>
   /// Resolving by simple name only finds a type in the global namespace of this assembly; if the
   /// class moves into a namespace, GetType returns null and reading AssemblyQualifiedName throws
   /// while the type initializes.
   /// </summary>
   static string _TYPE_NAME = System.Type.GetType("ServiceEmployees").AssemblyQualifiedName;

   /// <summary>
   /// Each tag string is the name its member is registered under, and four of them equal column
   /// aliases in the manager's list query.
   /// </summary>
   static string TAG_ServiceEmployee = "emno";
   static string TAG_ServiceEmployeeName = "serviceemployeename";
   static string TAG_Foreman = "frmn";
   static string TAG_ServiceArea = "csar";
   static string TAG_ServiceCenter = "servicecenter";
   static string TAG_ServiceCar = "ccar";
   static string TAG_LoginCode = "user";
   static string TAG_MaximumOvertimePerDay = "mopd";
   static string TAG_CalendarCode = "calendarcode";
   static string TAG_AddressCode = "addresscode";

   /// <summary>
   /// Slot indices run from 0 to 9 without gaps and are shared by each field's getter, setter and
   /// tag registration, so a new field takes index 10 and needs s_memberCount raised to 11.
   /// </summary>
   static int m_ServiceEmployee = 0;
   static int m_ServiceEmployeeName = 1;
   static int m_Foreman = 2;
   static int m_ServiceArea = 3;
   static int m_ServiceCenter = 4;
   static int m_ServiceCar = 5;
   static int m_LoginCode = 6;
   static int m_MaximumOvertimePerDay = 7;
   static int m_CalendarCode = 8;
   static int m_AddressCode = 9;

   static int s_memberCount = 10;
   static int s_vectorCount = 0;
   static int s_typeCount   = 0;
   /// <summary>
   /// The array is sized from s_typeCount, so with no nested types it is empty, and that same array
   /// is passed both as dependencies and as type elements.
   /// </summary>
   static Type[] s_typeElements = new Type[s_typeCount];

   public ServiceEmployees() : base(_TYPE_NAME) {}

   /// <summary>
   /// Wraps an object produced elsewhere, such as by the iterator, instead of creating a new one
   /// from the type name.
   /// </summary>
   public ServiceEmployees(BusinessObject bo) : base(bo) {}

   public string getServiceEmployee() {
      return (string)(getPrimalMember(TypeCode.String, m_ServiceEmployee, null, true));
   }
   public bool hasServiceEmployee() {
      return hasMember(m_ServiceEmployee);
   }
   public void setServiceEmployee(string p_ServiceEmployee) {
      base.setPrimalMember(TypeCode.String,
                           m_ServiceEmployee, p_ServiceEmployee,
                           TAG_ServiceEmployee, true);
   }

   public string getServiceEmployeeName() {
      return (string)(getPrimalMember(TypeCode.String, m_ServiceEmployeeName, null, true));
   }
   public bool hasServiceEmployeeName() {
      return hasMember(m_ServiceEmployeeName);
   }
   public void setServiceEmployeeName(string p_ServiceEmployeeName) {
      base.setPrimalMember(TypeCode.String,
                           m_ServiceEmployeeName, p_ServiceEmployeeName,
                           TAG_ServiceEmployeeName, true);
   }

   public string getForeman() {
      return (string)(getPrimalMember(TypeCode.String, m_Foreman, null, true));
   }
   public bool hasForeman() {
      return hasMember(m_Foreman);
   }
   public void setForeman(string p_Foreman) {
      base.setPrimalMember(TypeCode.String,
                           m_Foreman, p_Foreman,
                           TAG_Foreman, true);
   }

   public string getServiceArea() {
      return (string)(getPrimalMember(TypeCode.String, m_ServiceArea, null, true));
   }
   public bool hasServiceArea() {
      return hasMember(m_ServiceArea);
   }
   public void setServiceArea(string p_ServiceArea) {
      base.setPrimalMember(TypeCode.String,
                           m_ServiceArea, p_ServiceArea,
                           TAG_ServiceArea, true);
   }

   public string getServiceCenter() {
      return (string)(getPrimalMember(TypeCode.String, m_ServiceCenter, null, true));
   }
   public bool hasServiceCenter() {
      return hasMember(m_ServiceCenter);
   }
   public void setServiceCenter(string p_ServiceCenter) {
      base.setPrimalMember(TypeCode.String,
                           m_ServiceCenter, p_ServiceCenter,
                           TAG_ServiceCenter, true);
   }

   public string getServiceCar() {
      return (string)(getPrimalMember(TypeCode.String, m_ServiceCar, null, true));
   }
   public bool hasServiceCar() {
      return hasMember(m_ServiceCar);
   }
   public void setServiceCar(string p_ServiceCar) {
      base.setPrimalMember(TypeCode.String,
                           m_ServiceCar, p_ServiceCar,
                           TAG_ServiceCar, true);
   }

   public string getLoginCode() {
      return (string)(getPrimalMember(TypeCode.String, m_LoginCode, null, true));
   }
   public bool hasLoginCode() {
      return hasMember(m_LoginCode);
   }
   public void setLoginCode(string p_LoginCode) {
      base.setPrimalMember(TypeCode.String,
                           m_LoginCode, p_LoginCode,
                           TAG_LoginCode, true);
   }

   public double getMaximumOvertimePerDay() {
      // The cast unboxes, so the stored value must be a boxed double; a null result would throw
      // NullReferenceException, unlike the string getters, which would just return null.
      return (double)(getPrimalMember(TypeCode.Double, m_MaximumOvertimePerDay, null, true));
   }
   public bool hasMaximumOvertimePerDay() {
      return hasMember(m_MaximumOvertimePerDay);
   }
   public void setMaximumOvertimePerDay(double p_MaximumOvertimePerDay) {
      base.setPrimalMember(TypeCode.Double,
                           m_MaximumOvertimePerDay, p_MaximumOvertimePerDay,
                           TAG_MaximumOvertimePerDay, true);
   }

   public string getCalendarCode() {
      return (string)(getPrimalMember(TypeCode.String, m_CalendarCode, null, true));
   }
   public bool hasCalendarCode() {
      return hasMember(m_CalendarCode);
   }
   public void setCalendarCode(string p_CalendarCode) {
      base.setPrimalMember(TypeCode.String,
                           m_CalendarCode, p_CalendarCode,
                           TAG_CalendarCode, true);
   }

   public string getAddressCode() {
      return (string)(getPrimalMember(TypeCode.String, m_AddressCode, null, true));
   }
   public bool hasAddressCode() {
      return hasMember(m_AddressCode);
   }
   public void setAddressCode(string p_AddressCode) {
      base.setPrimalMember(TypeCode.String,
                           m_AddressCode, p_AddressCode,
                           TAG_AddressCode, true);
   }

   /// <summary>
   /// Reading _TYPE_NAME forces the static constructor to run first, so callers can invoke this to
   /// make sure tag registration is done before the type is used.
   /// </summary>
   public static Type initializeClass() {
      return Type.GetType(_TYPE_NAME);
   }

   static ServiceEmployees() {
      // Names, dependencies and type info are set before any tag is registered; each
      // registerTagName then binds a tag to its slot, e.g. "mopd" to slot 7, the slot
      // getMaximumOvertimePerDay reads.
      setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "ServiceEmployees" });
      setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
      initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

      registerTagName(_TYPE_NAME, TAG_ServiceEmployee, m_ServiceEmployee, -1, -1);
      registerTagName(_TYPE_NAME, TAG_ServiceEmployeeName, m_ServiceEmployeeName, -1, -1);
      registerTagName(_TYPE_NAME, TAG_Foreman, m_Foreman, -1, -1);
      registerTagName(_TYPE_NAME, TAG_ServiceArea, m_ServiceArea, -1, -1);
      registerTagName(_TYPE_NAME, TAG_ServiceCenter, m_ServiceCenter, -1, -1);
      registerTagName(_TYPE_NAME, TAG_ServiceCar, m_ServiceCar, -1, -1);
      registerTagName(_TYPE_NAME, TAG_LoginCode, m_LoginCode, -1, -1);
      registerTagName(_TYPE_NAME, TAG_MaximumOvertimePerDay, m_MaximumOvertimePerDay, -1, -1);
      registerTagName(_TYPE_NAME, TAG_CalendarCode, m_CalendarCode, -1, -1);
      registerTagName(_TYPE_NAME, TAG_AddressCode, m_AddressCode, -1, -1);
   }
}
