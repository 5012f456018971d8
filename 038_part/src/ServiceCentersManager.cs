/*
 * Runs two prepared queries over the service-center table and returns their rows as ServiceCenters
 * objects. The static constructor builds each query spec from its text, name, result type and
 * parameter specs. List returns an iterator over a range of service centers, and Show returns one
 * record or null. The add methods pass the same spec and arguments to addBaanSqlQuery instead.
 */
using OpenWorld.Adapter.Boi;
using System;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceCentersManager : BusinessObjectManager
{
	private static Type[] s_businessObjectTypes;

	public ServiceCentersManager()
	{
	}

	public ServiceCentersIterator List( String p_FromServiceCenter, String p_ToServiceCenter)
	{
		// Arguments follow the order in which the parameter specs were declared, From then To. The
		// base iterator is wrapped so that rows come back typed.
		return new ServiceCentersIterator( baanSqlQueryIterator( s_bsq_List, new string[]{p_FromServiceCenter, p_ToServiceCenter}));
	}

	public void addList( String p_FromServiceCenter, String p_ToServiceCenter)
	{
		addBaanSqlQuery( s_bsq_List, new string[]{p_FromServiceCenter, p_ToServiceCenter});
	}

	public ServiceCenters Show( String p_ThisServiceCenter)
	{
		BusinessObject bo = baanSqlQueryBusinessObject( s_bsq_Show, new string[]{p_ThisServiceCenter});
		// A null result is passed straight back instead of being wrapped in an empty
		// ServiceCenters.
		return (bo != null) ? new ServiceCenters( bo) : null;
	}

	public void addShow( String p_ThisServiceCenter)
	{
		addBaanSqlQuery( s_bsq_Show, new string[]{p_ThisServiceCenter});
	}

	protected override Type[] getBusinessObjectTypes()
	{
		// Called for its side effect: it forces the ServiceCenters static constructor, so the
		// type's registrations exist before the base uses the returned types.
		ServiceCenters.initializeClass();
		return s_businessObjectTypes;
	}

	private static BaanSqlQuerySpec s_bsq_List;

	private static BaanSqlQuerySpec s_bsq_Show;


	static ServiceCentersManager()
	{
		s_businessObjectTypes = new Type[] {Type.GetType("ServiceCenters")};

		BaanSqlQueryLayoutSpec bsql;
		BaanSqlQueryParameterSpec[] bsqp;

		bsql = null;

		// Joins three tables for description columns whose aliases match the description tags in
		// ServiceCenters. The range test uses _index1, while both parameters take their type from
		// tsmdm100.cwoc.
		s_bsq_List = new BaanSqlQuerySpec("select tsmdm100.*,tsmdm010.desc:tsmdm010desc,tcmcs003.dsca:tcmcs003dsca,tcmcs065.dsca:tcmcs065dsca from tsmdm100,tsmdm010,tcmcs003,tcmcs065 where tsmdm100._index1 inrange {:FromServiceCenter} and {:ToServiceCenter} and tsmdm100.clrt refers to tsmdm010 and tsmdm100.cwar refers to tcmcs003 unref clear and tsmdm100.cwoc refers to tcmcs065", "List", bsql, Type.GetType("ServiceCenters"));

		bsqp = new BaanSqlQueryParameterSpec[2];

		bsqp[0] = new BaanSqlQueryParameterSpec("FromServiceCenter", "string", "tsmdm100.cwoc");

		bsqp[1] = new BaanSqlQueryParameterSpec("ToServiceCenter", "string", "tsmdm100.cwoc");

		s_bsq_List.setParameters( bsqp);

		bsql = null;

		// Same select list and joins as List, but filters by equality on tsmdm100.cwoc with a
		// single parameter.
		s_bsq_Show = new BaanSqlQuerySpec("select tsmdm100.*,tsmdm010.desc:tsmdm010desc,tcmcs003.dsca:tcmcs003dsca,tcmcs065.dsca:tcmcs065dsca from tsmdm100,tsmdm010,tcmcs003,tcmcs065 where tsmdm100.cwoc = :ThisServiceCenter and tsmdm100.clrt refers to tsmdm010 and tsmdm100.cwar refers to tcmcs003 unref clear and tsmdm100.cwoc refers to tcmcs065", "Show", bsql, Type.GetType("ServiceCenters"));

		bsqp = new BaanSqlQueryParameterSpec[1];

		bsqp[0] = new BaanSqlQueryParameterSpec("ThisServiceCenter", "string", "tsmdm100.cwoc");

		s_bsq_Show.setParameters( bsqp);
	}
}
