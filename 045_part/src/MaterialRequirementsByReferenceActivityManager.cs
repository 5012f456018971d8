/*
 * Runs two fixed queries on tsspc110 and returns their rows as
 * MaterialRequirementsByReferenceActivity: List over a range of the first index, Show for one
 * exact key. Each query spec is built once as a static field and gets its typed parameters in the
 * static constructor, and callers pass values as strings in a positional array. The add methods
 * hand the same query and values to addBaanSqlQuery instead of returning results.
 */
using System;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class MaterialRequirementsByReferenceActivityManager: OpenWorld.Adapter.Boi.BusinessObjectManager
{ 
	private static Type[] s_businessObjectTypes = new Type[] { typeof(MaterialRequirementsByReferenceActivity) };

	public MaterialRequirementsByReferenceActivityManager()
	{
	}

	private static BaanSqlQuerySpec s_bsq_List = new BaanSqlQuerySpec("select tsspc110.* from tsspc110 where tsspc110._index1 inrange {:FromReferenceActivity,:FromLineNumber} and {:ToReferenceActivity,:ToLineNumber}", "List", null, typeof(MaterialRequirementsByReferenceActivity));

	public MaterialRequirementsByReferenceActivityIterator List(string p_FromReferenceActivity,string p_ToReferenceActivity,short p_FromLineNumber,short p_ToLineNumber)
	{
		// Values follow the parameter order set in the static constructor, from and to activity
		// before from and to line, not their order in the query text; short values become decimal
		// text, so 5 gives "5".
		string [] prmV = new string [] { p_FromReferenceActivity,p_ToReferenceActivity,p_FromLineNumber.ToString(),p_ToLineNumber.ToString() };
		return new MaterialRequirementsByReferenceActivityIterator(this.baanSqlQueryIterator(s_bsq_List, prmV));
	}

	public void addList(string p_FromReferenceActivity,string p_ToReferenceActivity,short p_FromLineNumber,short p_ToLineNumber)
	{
		string [] prmV = new string [] { p_FromReferenceActivity,p_ToReferenceActivity,p_FromLineNumber.ToString(),p_ToLineNumber.ToString() };
		this.addBaanSqlQuery(s_bsq_List, prmV);
	}

	private static BaanSqlQuerySpec s_bsq_Show = new BaanSqlQuerySpec("select tsspc110.* from tsspc110 where tsspc110._index1 = {:ThisReferenceActivity, :ThisLineNumber}", "Show", null, typeof(MaterialRequirementsByReferenceActivity));

	public MaterialRequirementsByReferenceActivity Show(string p_ThisReferenceActivity,short p_ThisLineNumber)
	{
		string [] prmV = new string [] { p_ThisReferenceActivity,p_ThisLineNumber.ToString() };
		OpenWorld.Adapter.Boi.BusinessObject bo = this.baanSqlQueryBusinessObject(s_bsq_Show, prmV);
		// A null result is returned as null rather than wrapped.
		return (bo != null) ?  new MaterialRequirementsByReferenceActivity(bo) : null;
	}

	public void addShow(string p_ThisReferenceActivity,short p_ThisLineNumber)
	{
		string [] prmV = new string [] { p_ThisReferenceActivity,p_ThisLineNumber.ToString() };
		this.addBaanSqlQuery(s_bsq_Show, prmV);
	}

	protected override Type[] getBusinessObjectTypes()
	{
		// Touching the business object class runs its static constructor first, so its tags and
		// member indexes are registered before the type is handed to the base.
		MaterialRequirementsByReferenceActivity.initializeClass();
		return s_businessObjectTypes;
	}

	static MaterialRequirementsByReferenceActivityManager()
	{
		s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[] {
			new BaanSqlQueryParameterSpec("FromReferenceActivity", "string", "tsspc110.crac"),
			new BaanSqlQueryParameterSpec("ToReferenceActivity", "string", "tsspc110.crac"),
			new BaanSqlQueryParameterSpec("FromLineNumber", "i2", "tsspc110.lino"),
			new BaanSqlQueryParameterSpec("ToLineNumber", "i2", "tsspc110.lino") });

		s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[] {
			new BaanSqlQueryParameterSpec("ThisReferenceActivity", "string", "tsspc110.crac"),
			new BaanSqlQueryParameterSpec("ThisLineNumber", "i2", "tsspc110.lino") });
	}
}
