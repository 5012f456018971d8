/*
 * Looks up distance zone records through two prebuilt queries on table tsmdm120 and wraps the
 * results as DistanceZones. The static constructor builds both query specs with their named
 * parameters. List returns an iterator over a range of zone codes, and Show returns one record or
 * null. The add methods give the same spec and values to addBaanSqlQuery instead of returning
 * results.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDispatch)]
public class DistanceZonesManager : BusinessObjectManager
 {
  private static Type[] s_businessObjectTypes = new[] {Type.GetType("DistanceZones"),};

	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_List;

	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show;

	public DistanceZonesManager()
	{
  }

	/// <summary>
	/// The argument values are positional and follow the From, To order declared by setParameters
	/// in the static constructor.
	/// </summary>
	public DistanceZonesIterator List(String p_FromDistanceZone, String p_ToDistanceZone) => new DistanceZonesIterator(baanSqlQueryIterator(s_bsq_List, new[] {p_FromDistanceZone, p_ToDistanceZone,}));

	public void addList(String p_FromDistanceZone, String p_ToDistanceZone)
	{
    addBaanSqlQuery(s_bsq_List, new[] {p_FromDistanceZone, p_ToDistanceZone,});
  }

	public DistanceZones Show(String p_ThisDistanceZone)
	{
    BusinessObject found = baanSqlQueryBusinessObject(s_bsq_Show, new[] {p_ThisDistanceZone,});
    // When no record is found this returns null instead of wrapping a null object.
    return found != null ? new DistanceZones(found) : null;
  }

	public void addShow(String p_ThisDistanceZone)
	{
    addBaanSqlQuery(s_bsq_Show, new[] {p_ThisDistanceZone,});
  }

	protected override Type[] getBusinessObjectTypes()
	{
    // Calling a static member forces the DistanceZones static constructor to run, so its type info
    // is registered before the types are returned.
    DistanceZones.initializeClass();
    return s_businessObjectTypes;
  }

	static DistanceZonesManager()
	{
		BaanSqlQueryLayoutSpec baanSqlQueryLayoutSpec = null;
		s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec("select tsmdm120.* from tsmdm120 where tsmdm120._index1 inrange {:FromDistanceZone} and {:ToDistanceZone}", "List", baanSqlQueryLayoutSpec, Type.GetType("DistanceZones"));
		// Both range bounds take the type of the czon column.
		s_bsq_List.setParameters(new[] {new BusinessObjectManager.BaanSqlQueryParameterSpec("FromDistanceZone", "string", "tsmdm120.czon"),new BusinessObjectManager.BaanSqlQueryParameterSpec("ToDistanceZone", "string", "tsmdm120.czon"),});
		baanSqlQueryLayoutSpec = null;
		s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec("select tsmdm120.* from tsmdm120 where tsmdm120.czon = :ThisDistanceZone", "Show", baanSqlQueryLayoutSpec, Type.GetType("DistanceZones"));
		s_bsq_Show.setParameters(new[] {new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisDistanceZone", "string", "tsmdm120.czon"),});
	}
}
