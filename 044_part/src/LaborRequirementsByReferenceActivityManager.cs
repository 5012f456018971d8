/*
 * Runs two fixed Baan SQL queries against tsspc111 and wraps their results as
 * LaborRequirementsByReferenceActivity objects. List returns an iterator over a key range, and
 * Show returns one record or null. The static constructor builds both query specs and their typed
 * parameter lists once. Each public method turns its Int16 arguments into strings and passes
 * values in the order of those parameter specs. The add methods give the same spec and values to
 * addBaanSqlQuery and return nothing.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class LaborRequirementsByReferenceActivityManager: BusinessObjectManager {
  private static Type[] s_businessObjectTypes = new Type[] { Type.GetType("LaborRequirementsByReferenceActivity") };

  public LaborRequirementsByReferenceActivityManager() { }

  public LaborRequirementsByReferenceActivityIterator List(String p_FromReferenceActivity, String p_ToReferenceActivity, Int16 p_FromLineNumber, Int16 p_ToLineNumber) {
    // Values follow the parameter-spec order (from activity, to activity, from line, to line), not
    // the placeholder order in the SQL text. The pairs bound _index1 together, so a range from
    // (A,1) to (B,5) also takes (A,9).
    return new LaborRequirementsByReferenceActivityIterator(baanSqlQueryIterator(s_bsq_List, new String[] { p_FromReferenceActivity, p_ToReferenceActivity, p_FromLineNumber.ToString(), p_ToLineNumber.ToString() }));
  }
  public void addList(String p_FromReferenceActivity, String p_ToReferenceActivity, Int16 p_FromLineNumber, Int16 p_ToLineNumber) {
    addBaanSqlQuery(s_bsq_List, new String[] { p_FromReferenceActivity, p_ToReferenceActivity, p_FromLineNumber.ToString(), p_ToLineNumber.ToString() });
  }
  public LaborRequirementsByReferenceActivity Show(String p_ThisReferenceActivity, Int16 p_ThisLineNumber) {
    BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, new String[] { p_ThisReferenceActivity, p_ThisLineNumber.ToString() });
    // A null from the base is returned as null instead of being wrapped.
    if (bo != null)
      return new LaborRequirementsByReferenceActivity(bo);
    else
      return null;
  }
  public void addShow(String p_ThisReferenceActivity, Int16 p_ThisLineNumber) {
    addBaanSqlQuery(s_bsq_Show, new String[] { p_ThisReferenceActivity, p_ThisLineNumber.ToString() });
  }
  protected override Type[] getBusinessObjectTypes() {
    // Triggers the record class's static constructor so its tag registrations exist before the
    // types are used.
    LaborRequirementsByReferenceActivity.initializeClass();
    return s_businessObjectTypes;
  }
  private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_List;
  private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show;
  static LaborRequirementsByReferenceActivityManager() {
    s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec("select tsspc111.* from tsspc111 where tsspc111._index1 inrange {:FromReferenceActivity,:FromLineNumber} and {:ToReferenceActivity,:ToLineNumber}", "List", (BusinessObjectManager.BaanSqlQueryLayoutSpec)null, Type.GetType("LaborRequirementsByReferenceActivity"));
    s_bsq_List.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] { new BusinessObjectManager.BaanSqlQueryParameterSpec("FromReferenceActivity", "string", "tsspc111.crac"), new BusinessObjectManager.BaanSqlQueryParameterSpec("ToReferenceActivity", "string", "tsspc111.crac"), new BusinessObjectManager.BaanSqlQueryParameterSpec("FromLineNumber", "i2", "tsspc111.lino"), new BusinessObjectManager.BaanSqlQueryParameterSpec("ToLineNumber", "i2", "tsspc111.lino") });
    s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec("select tsspc111.* from tsspc111 where tsspc111.crac = :ThisReferenceActivity and tsspc111.lino = :ThisLineNumber", "Show", (BusinessObjectManager.BaanSqlQueryLayoutSpec)null, Type.GetType("LaborRequirementsByReferenceActivity"));
    s_bsq_Show.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] { new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisReferenceActivity", "string", "tsspc111.crac"), new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisLineNumber", "i2", "tsspc111.lino") });
  }
}
