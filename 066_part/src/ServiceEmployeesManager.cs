/*
 * Runs a parameterized query that joins tsmdm140 with tccom001 and returns the rows as
 * ServiceEmployees objects. The static constructor attaches the six range parameters to the shared
 * query spec, and list and addList pass their values in that same order.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;


[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceEmployeesManager: BusinessObjectManager {

   static Type [] s_businessObjectTypes =
      { Type.GetType("ServiceEmployees") };

   /// <summary>
   /// The aliases serviceemployeename, servicecenter, calendarcode and addresscode match tags
   /// registered by ServiceEmployees, so renaming either side breaks that match.
   /// </summary>
   static BaanSqlQuerySpec s_bsq_list =
      new BaanSqlQuerySpec("select tsmdm140.*, tccom001.nama:serviceemployeename, tccom001.cwoc:servicecenter, tccom001.ccal:calendarcode, tccom001.cadr:addresscode from tsmdm140,tccom001 where tsmdm140._index1 inrange {:FromServiceEmployee} and {:ToServiceEmployee} and tsmdm140.csar inrange :FromServiceArea and :ToServiceArea and tccom001.cwoc inrange :FromServiceCenter and :ToServiceCenter and tsmdm140.emno refers to tccom001", "list", (BaanSqlQueryLayoutSpec)null, Type.GetType("ServiceEmployees"));

   static ServiceEmployeesManager() {
      s_bsq_list.setParameters(new BaanSqlQueryParameterSpec[]{    new BaanSqlQueryParameterSpec("FromServiceEmployee", "string", "tsmdm140.emno"),
      new BaanSqlQueryParameterSpec("ToServiceEmployee", "string", "tsmdm140.emno"),
      new BaanSqlQueryParameterSpec("FromServiceArea", "string", "tsmdm140.csar"),
      new BaanSqlQueryParameterSpec("ToServiceArea", "string", "tsmdm140.csar"),
      new BaanSqlQueryParameterSpec("FromServiceCenter", "string", "tccom001.cwoc"),
      new BaanSqlQueryParameterSpec("ToServiceCenter", "string", "tccom001.cwoc")
   });
   }

   public ServiceEmployeesManager() {}

   /// <summary>
   /// Arguments bind by position to the parameter list, e.g. list("A","M",...) sets
   /// FromServiceEmployee to A and ToServiceEmployee to M for the emno range.
   /// </summary>
   public ServiceEmployeesIterator list(string p_FromServiceEmployee, string p_ToServiceEmployee, string p_FromServiceArea, string p_ToServiceArea, string p_FromServiceCenter, string p_ToServiceCenter) {
      return new ServiceEmployeesIterator(baanSqlQueryIterator(s_bsq_list,
         new string[] { p_FromServiceEmployee, p_ToServiceEmployee, p_FromServiceArea, p_ToServiceArea, p_FromServiceCenter, p_ToServiceCenter }));
   }

   public void addList(string p_FromServiceEmployee, string p_ToServiceEmployee, string p_FromServiceArea, string p_ToServiceArea, string p_FromServiceCenter, string p_ToServiceCenter) {
      addBaanSqlQuery(s_bsq_list,
         new string[] { p_FromServiceEmployee, p_ToServiceEmployee, p_FromServiceArea, p_ToServiceArea, p_FromServiceCenter, p_ToServiceCenter });
   }

   /// <summary>
   /// Calls initializeClass first so that the ServiceEmployees type initializer has registered its
   /// tags and member count before the types are returned.
   /// </summary>
   protected override Type[] getBusinessObjectTypes() {
      ServiceEmployees.initializeClass();
      return s_businessObjectTypes;
   }
}
