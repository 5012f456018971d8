/*
 * Serves range queries over tsmdm130 keyed on skill. list runs the query and returns a
 * SkillsIterator, while addList queues the same query with its bounds. The static constructor
 * builds that query once and binds FromSkill and ToSkill to the column tsmdm130.skll.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class SkillsManager: BusinessObjectManager
{
	private static  Type[]  s_businessObjectTypes;
	#region Class variables
	
		/// FromSkill 
		/// ToSkill 
		private static BaanSqlQuerySpec s_bsq_list;
	#endregion

	#region Constructors
	public SkillsManager()
	{
	}
	#endregion

	//
	// Operations
	public SkillsIterator list(string p_FromSkill, string p_ToSkill)
	{
	  // The argument order must match the parameter specs, with FromSkill as the lower bound and
	  // ToSkill as the upper bound of the inrange clause.
	  return new SkillsIterator(
			baanSqlQueryIterator(s_bsq_list, new string[] {
				 p_FromSkill ,
				 p_ToSkill }));
	}

	public void addList(string p_FromSkill, string p_ToSkill)
	{
		addBaanSqlQuery(s_bsq_list, new string[] {
				 p_FromSkill ,
				 p_ToSkill }); 
	}
	// Enumeration of business object types managed by this manager class.
	protected override Type[] getBusinessObjectTypes()
	{
		// Make sure the BOM's have been initialized.
		Skills.initializeClass();
		// Invoking Skills.initializeClass first ensures the Skills type info is registered before
		// its Type is handed out.
		return s_businessObjectTypes;
	}

	static SkillsManager()
	{
		s_businessObjectTypes = new Type[] {
				Type.GetType("Skills")};
	
		BaanSqlQueryLayoutSpec s_layout_list = null;
		s_bsq_list = new BaanSqlQuerySpec(
					"select tsmdm130.* " + 
					"from tsmdm130 " + 
					"where tsmdm130._index1 inrange {:FromSkill} and {:ToSkill}", 
				"list",s_layout_list, Type.GetType("Skills"));
		BaanSqlQueryParameterSpec[] s_bsq_list_paraSpecs = {
		 new BaanSqlQueryParameterSpec("FromSkill" , "string" , "tsmdm130.skll"),
		 new BaanSqlQueryParameterSpec("ToSkill" , "string" , "tsmdm130.skll")};
		s_bsq_list.setParameters(s_bsq_list_paraSpecs);
	}
}
