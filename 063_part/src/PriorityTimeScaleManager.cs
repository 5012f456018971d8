/*
 * Holds one named query over PriorityTimeScale records, selecting those whose first index falls
 * within a range of solution times. The static constructor builds the query text and binds both
 * placeholders as r4 values on the sltt column. list runs the query and wraps the result, while
 * addList passes the same arguments to addBaanSqlQuery.
 */
using System;
using System.Runtime.InteropServices;
using System.Globalization;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class PriorityTimeScaleManager : BusinessObjectManager {

   private static readonly BaanSqlQuerySpec s_bsq_list;

   static PriorityTimeScaleManager() {

      BaanSqlQueryParameterSpec[] s_bsqp_list;

      s_bsq_list = new BaanSqlQuerySpec("select tsclm024.* from tsclm024 where tsclm024._index1 inrange {:FromSolutionTimeInMinutes} and {:ToSolutionTimeInMinutes}", "list", null, Type.GetType("PriorityTimeScale"));

      s_bsqp_list = new BaanSqlQueryParameterSpec[2];
      s_bsqp_list[0] = new BaanSqlQueryParameterSpec("FromSolutionTimeInMinutes", "r4", "tsclm024.sltt");
      s_bsqp_list[1] = new BaanSqlQueryParameterSpec("ToSolutionTimeInMinutes", "r4", "tsclm024.sltt");
      s_bsq_list.setParameters(s_bsqp_list);
   }

   public PriorityTimeScaleManager() {
   }

   public PriorityTimeScaleIterator list(Single p_FromSolutionTimeInMinutes, Single p_ToSolutionTimeInMinutes) {
      // Formatting the bounds with the invariant culture keeps 2.5 as "2.5" rather than "2,5"
      // under a comma-decimal locale.
      return new PriorityTimeScaleIterator(baanSqlQueryIterator(s_bsq_list, new String[] { p_FromSolutionTimeInMinutes.ToString(NumberFormatInfo.InvariantInfo), p_ToSolutionTimeInMinutes.ToString(NumberFormatInfo.InvariantInfo) }));
   }
   public void addList(Single p_FromSolutionTimeInMinutes, Single p_ToSolutionTimeInMinutes) {
      addBaanSqlQuery(s_bsq_list, new String[] { p_FromSolutionTimeInMinutes.ToString(NumberFormatInfo.InvariantInfo), p_ToSolutionTimeInMinutes.ToString(NumberFormatInfo.InvariantInfo) });
   }


   private static readonly Type[] s_businessObjectTypes = { Type.GetType("PriorityTimeScale") };
   protected override Type[] getBusinessObjectTypes() {
      // This call makes PriorityTimeScale run its static registration before the type list is
      // returned.
      PriorityTimeScale.initializeClass();
      return s_businessObjectTypes;
   }
}
