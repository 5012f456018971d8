/*
 * Builds, once, a ranged query over table tcmcs070 that takes a lower and an upper priority and
 * yields Priorities objects. list runs that query at once and wraps the result in a
 * PrioritiesIterator, while addList queues the same query with the same two values.
 */
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class PrioritiesManager : OpenWorld.Adapter.Boi.BusinessObjectManager {
		private static System.Type[] s_businessObjectTypes = { System.Type.GetType("Priorities") };
		private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list;

		static PrioritiesManager()
		{
			BusinessObjectManager.BaanSqlQueryLayoutSpec l_nullLayoutSpec = null;
			BusinessObjectManager.BaanSqlQueryParameterSpec[] l_bsqlParameterSpec;

			// The fromPriority and toPriority placeholders are bound by the parameter specs set
			// below, each typed ui1 against column prio.
			s_bsq_list = new BusinessObjectManager.BaanSqlQuerySpec("select tcmcs070.* from tcmcs070 where tcmcs070._index1 inrange {:fromPriority} and {:toPriority}", "list", l_nullLayoutSpec, System.Type.GetType("Priorities"));
			l_bsqlParameterSpec = new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
					new BusinessObjectManager.BaanSqlQueryParameterSpec("fromPriority", "ui1", "tcmcs070.prio"),
					new BusinessObjectManager.BaanSqlQueryParameterSpec("toPriority", "ui1", "tcmcs070.prio")
				};
			s_bsq_list.setParameters(l_bsqlParameterSpec);
		}

	/**
	 * Default constructor.
	 */
	public PrioritiesManager()
	{
	}

	/**
	 * Returns the Priorities objects within the given priority range.
 	 * @return The matching Priorities objects
	 */
	public PrioritiesIterator list(byte p_fromPriority, byte p_toPriority)
	{
		// Order matters: index 0 fills fromPriority and index 1 fills toPriority, so bounds 3 and
		// 7 become "3" and "7".
		string[] l_parameterValues = new string[2];
		l_parameterValues[0] = p_fromPriority.ToString();
		l_parameterValues[1] = p_toPriority.ToString();
		return new PrioritiesIterator(baanSqlQueryIterator(s_bsq_list, l_parameterValues));
	}

	/**
	 * Add a call for list to query.
	 */
	public void addList(byte p_fromPriority, byte p_toPriority)
	{
		string[] l_parameterValues = new string[2];
		l_parameterValues[0] = p_fromPriority.ToString();
		l_parameterValues[1] = p_toPriority.ToString();
		addBaanSqlQuery(s_bsq_list, l_parameterValues);
	}
	/**
	 * Return types of business objects.
	 */
	protected override System.Type[] getBusinessObjectTypes()
	{
		// Calling a static member runs the Priorities static constructor, which registers its tags
		// before the type array is returned.
		Priorities.initializeClass();
		return s_businessObjectTypes;
	}
}
