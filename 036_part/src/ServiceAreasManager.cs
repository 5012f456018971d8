/*
 * Runs two fixed queries over table tsmdm105 and turns the results into ServiceAreas records: List
 * covers a range of service areas and Show returns a single one. Each query spec is built once in
 * a static field and gets its named parameters in the static constructor. Argument values are
 * passed as a string array in the same order as those parameters.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceAreasManager : BusinessObjectManager {
  private static Type[] s_businessObjectTypes = new Type[] {
            Type.GetType("ServiceAreas")};
  /// <summary>
  /// Selects every row whose _index1 lies in the range bounded by FromServiceArea and
  /// ToServiceArea.
  /// </summary>
  private static BaanSqlQuerySpec s_bsq_List = new BaanSqlQuerySpec("select tsmdm105.* from tsmdm105" +
      " where tsmdm105._index1 inrange {:FromServiceArea} and {:ToServiceArea}", "List", null, Type.GetType("ServiceAreas"));
  private static BaanSqlQuerySpec s_bsq_Show = new BaanSqlQuerySpec("select tsmdm105.* from tsmdm105" +
      " where tsmdm105.csar = :ThisServiceArea", "Show", null, Type.GetType("ServiceAreas"));
  public ServiceAreasManager() : 
        base() {
    }
  
  public ServiceAreasIterator List(string p_FromServiceArea, string p_ToServiceArea) {
        return new ServiceAreasIterator(this.baanSqlQueryIterator(s_bsq_List, new string[] {
                        p_FromServiceArea,
                        p_ToServiceArea}));
    }
  
  /// <summary>
  /// Adds the List query with its arguments to the manager and returns nothing.
  /// </summary>
  public void addList(string p_FromServiceArea, string p_ToServiceArea) {
        this.addBaanSqlQuery(s_bsq_List, new string[] {
                    p_FromServiceArea,
                    p_ToServiceArea});
    }
  
  /// <summary>
  /// Returns null when the query yields no business object; otherwise it wraps the result.
  /// </summary>
  public ServiceAreas Show(string p_ThisServiceArea) {
    BusinessObject bo = this.baanSqlQueryBusinessObject(s_bsq_Show, new string[] {
                        p_ThisServiceArea});
    if (bo != null) {
      return new ServiceAreas(bo);
    }
    else {
      return null;
    }
  }
  
  public void addShow(string p_ThisServiceArea) {
        this.addBaanSqlQuery(s_bsq_Show, new string[] {
                    p_ThisServiceArea});
    }
  
  protected override Type[] getBusinessObjectTypes() {
        // Calling initializeClass first makes sure ServiceAreas' static registration has run
        // before its type is handed out.
        ServiceAreas.initializeClass();
        return s_businessObjectTypes;
    }
  
  static ServiceAreasManager() {
        s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[] {
                    new BaanSqlQueryParameterSpec("FromServiceArea", "string", "tsmdm105.csar"),
                    new BaanSqlQueryParameterSpec("ToServiceArea", "string", "tsmdm105.csar")});
        s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[] {
                    new BaanSqlQueryParameterSpec("ThisServiceArea", "string", "tsmdm105.csar")});
    }
}
