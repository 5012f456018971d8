/*
 * Builds two fixed SQL query specs over tcemm170 once, in the static constructor, and exposes them
 * as a listing of a company range and a single-company lookup. Arguments are converted to strings
 * and passed to the inherited BusinessObjectManager query methods in the order the parameters are
 * declared.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class CompaniesManager : BusinessObjectManager {

  private static Type[] s_businessObjectTypes = new Type[] {Type.GetType("Companies")};
  private static BaanSqlQuerySpec s_bsq_List;
  private static BaanSqlQuerySpec s_bsq_Show;

  public CompaniesManager() {
  }

  //
  // Show all companies within the range of the specified companies
  //
  public CompaniesIterator List(Int16 p_FromCompany, Int16 p_ToCompany) {
    // Parameters are matched by position: List(1, 20) sends {"1", "20"}, bound to FromCompany and
    // ToCompany in that order.
    return new CompaniesIterator(baanSqlQueryIterator(s_bsq_List, new string[] {p_FromCompany.ToString(), p_ToCompany.ToString()}));
  }

  public void addList(Int16 p_FromCompany, Int16 p_ToCompany) { addBaanSqlQuery(s_bsq_List, new string[] {p_FromCompany.ToString(), p_ToCompany.ToString()}); }

  public Companies Show(Int16 p_ThisCompany) {
    BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, new string[] {p_ThisCompany.ToString()});
    // When the base query yields null, null is returned rather than a wrapper around nothing.
    return (bo == null) ? null : new Companies(bo);
  }

  public void addShow(Int16 p_ThisCompany) { addBaanSqlQuery(s_bsq_Show, new string[] {
p_ThisCompany.ToString()}); }

  protected override Type[] getBusinessObjectTypes() {
    // Called for its side effect: running Companies' static constructor registers the type before
    // the manager uses the returned types.
    Companies.initializeClass();
    return s_businessObjectTypes;
  }

  static CompaniesManager() {
    BaanSqlQueryLayoutSpec layout = null;
    BaanSqlQueryParameterSpec[] parameters;
    // Both specs share the null layout. The parameters variable is reused, and each array is
    // attached to its own spec before the variable is reassigned.
    s_bsq_List = new BaanSqlQuerySpec(
      "select tcemm170.* from tcemm170 where tcemm170._index1 inrange {:FromCompany} and {:ToCompany}",
      "List",
      layout,
      Type.GetType("Companies"));
    parameters = new BaanSqlQueryParameterSpec[] {
        new BaanSqlQueryParameterSpec("FromCompany", "i2", "tcemm170.comp"),
        new BaanSqlQueryParameterSpec("ToCompany", "i2", "tcemm170.comp")};
    s_bsq_List.setParameters(parameters);
    // Looks up one company by equality on comp, bound as a two-byte integer like the range bounds.
    s_bsq_Show = new BaanSqlQuerySpec(
      "select tcemm170.* from tcemm170 where tcemm170.comp = :ThisCompany",
      "Show",
      layout,
      Type.GetType("Companies"));
    parameters = new BaanSqlQueryParameterSpec[] {
        new BaanSqlQueryParameterSpec("ThisCompany", "i2", "tcemm170.comp")};
    s_bsq_Show.setParameters(parameters);
  }
}
