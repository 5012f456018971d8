/*
 * Holds five fixed query specs over the tcccp001 table and returns the matching rows as
 * AvailabilityType objects. Static field initializers build the specs, and the static constructor
 * then gives them their bind parameters. The public methods only supply argument values, in the
 * same order as those parameter specs. Each query has a method that runs it and returns an
 * AvailabilityTypeIterator or a single object or null. It also has an add method that passes the
 * same spec and arguments to addBaanSqlQuery instead.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class AvailabilityTypeManager : BusinessObjectManager
{

	/// <summary>
	/// The type list that getBusinessObjectTypes returns. It is resolved without a namespace, like
	/// AvailabilityType's own lookup.
	/// </summary>
	private static Type[] s_businessObjectTypes = new Type[]
	{
		System.Type.GetType("AvailabilityType")
	};

	/// <summary>
	/// Range query over _index1 between the two bound values. It keeps only rows whose avlb equals
	/// tcyesno.yes and whose ptmu equals tcccp.ptmu.exacttime.
	/// </summary>
	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_listAvailabilityTypeforScheduling = new BusinessObjectManager.BaanSqlQuerySpec("select tcccp001.* from tcccp001 where tcccp001._index1 inrange {:fromAvailabilityType} and {:toAvailabilityType} and tcccp001.avlb = tcyesno.yes and tcccp001.ptmu = tcccp.ptmu.exacttime", "listAvailabilityTypeforScheduling", null, System.Type.GetType("AvailabilityType"));

	/// <summary>
	/// Single lookup by ract with the avlb condition only and no ptmu condition.
	/// </summary>
	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_show = new BusinessObjectManager.BaanSqlQuerySpec("select tcccp001.* from tcccp001 where tcccp001.ract = :availabilityType and tcccp001.avlb = tcyesno.yes", "show", null, System.Type.GetType("AvailabilityType"));

	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list = new BusinessObjectManager.BaanSqlQuerySpec("select tcccp001.* from tcccp001 where tcccp001._index1 inrange {:fromAvailabilityType} and {:toAvailabilityType} and tcccp001.avlb = tcyesno.yes", "list", null, System.Type.GetType("AvailabilityType"));

	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_showAvailabilityTypeforScheduling = new BusinessObjectManager.BaanSqlQuerySpec("select tcccp001.* from tcccp001 where tcccp001.ract = :availabilityType and tcccp001.avlb = tcyesno.yes and tcccp001.ptmu = tcccp.ptmu.exacttime", "showAvailabilityTypeforScheduling", null, System.Type.GetType("AvailabilityType"));

	/// <summary>
	/// Same range as list but with no avlb condition, so it returns every row in the range whatever
	/// its avlb value.
	/// </summary>
	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_listAllAvailable = new BusinessObjectManager.BaanSqlQuerySpec("select tcccp001.* from tcccp001 where tcccp001._index1 inrange {:fromAvailabilityType} and {:toAvailabilityType}", "listAllAvailable", null, System.Type.GetType("AvailabilityType"));

	/// <summary>
	/// The field initializers have already built the specs when this runs. Each parameter is
	/// declared as a string tied to the ract column, under the same names that the placeholders in
	/// each query text use.
	/// </summary>
	static AvailabilityTypeManager() {
		s_bsq_listAvailabilityTypeforScheduling.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[]
		{
			new BusinessObjectManager.BaanSqlQueryParameterSpec("fromAvailabilityType", "string", "tcccp001.ract"),
			new BusinessObjectManager.BaanSqlQueryParameterSpec("toAvailabilityType", "string", "tcccp001.ract")
		});

		s_bsq_show.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[]
		{
			new BusinessObjectManager.BaanSqlQueryParameterSpec("availabilityType", "string", "tcccp001.ract")
		});

		s_bsq_list.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[]
		{
			new BusinessObjectManager.BaanSqlQueryParameterSpec("fromAvailabilityType", "string", "tcccp001.ract"),
			new BusinessObjectManager.BaanSqlQueryParameterSpec("toAvailabilityType", "string", "tcccp001.ract")
		});

		s_bsq_showAvailabilityTypeforScheduling.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[]
		{
			new BusinessObjectManager.BaanSqlQueryParameterSpec("availabilityType", "string", "tcccp001.ract")
		});

		s_bsq_listAllAvailable.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[]
		{
			new BusinessObjectManager.BaanSqlQueryParameterSpec("fromAvailabilityType", "string", "tcccp001.ract"),
			new BusinessObjectManager.BaanSqlQueryParameterSpec("toAvailabilityType", "string", "tcccp001.ract")
		});
	}

	public AvailabilityTypeIterator listAvailabilityTypeforScheduling(String p_fromAvailabilityType, String p_toAvailabilityType)
	{
		// The values go into the array in the order declared for this spec, from first and then
		// to. The iterator fetches rows lazily through the wrapped Iterator.
		return new AvailabilityTypeIterator(baanSqlQueryIterator(s_bsq_listAvailabilityTypeforScheduling, new object[]
		{
			p_fromAvailabilityType,
			p_toAvailabilityType
		}));
	}

	/// <summary>
	/// Hands the spec and its arguments to addBaanSqlQuery instead of running the query, so nothing
	/// is returned here.
	/// </summary>
	public void addListAvailabilityTypeforScheduling(String p_fromAvailabilityType, String p_toAvailabilityType)
	{
		base.addBaanSqlQuery(s_bsq_listAvailabilityTypeforScheduling, new object[]
		{
			p_fromAvailabilityType,
			p_toAvailabilityType
		});
	}

	public AvailabilityType show(String p_availabilityType)
	{
		BusinessObject result = baanSqlQueryBusinessObject(s_bsq_show, new object[]
		{
			p_availabilityType
		});

		// When the base finds no row it returns null, and that null is passed on rather than
		// wrapped.
		if (result != null)
			return new AvailabilityType(result);

		return null;
	}

	public void addShow(String p_availabilityType)
	{
		base.addBaanSqlQuery(s_bsq_show, new object[]
		{
			p_availabilityType
		});
	}

	public AvailabilityTypeIterator list(String p_fromAvailabilityType, String p_toAvailabilityType)
	{
		return new AvailabilityTypeIterator(baanSqlQueryIterator(s_bsq_list, new object[]
		{
			p_fromAvailabilityType,
			p_toAvailabilityType
		}));
	}

	public void addList(String p_fromAvailabilityType, String p_toAvailabilityType)
	{
		base.addBaanSqlQuery(s_bsq_list, new object[]
		{
			p_fromAvailabilityType,
			p_toAvailabilityType
		});
	}

	public AvailabilityType showAvailabilityTypeforScheduling(String p_availabilityType)
	{
		// Same flow as show, but the spec also requires ptmu to equal tcccp.ptmu.exacttime, so a
		// row can exist and still yield null here.
		BusinessObject result = baanSqlQueryBusinessObject(s_bsq_showAvailabilityTypeforScheduling, new object[]
		{
			p_availabilityType
		});

		if (result != null)
			return new AvailabilityType(result);

		return null;
	}

	public void addShowAvailabilityTypeforScheduling(String p_availabilityType)
	{
		base.addBaanSqlQuery(s_bsq_showAvailabilityTypeforScheduling, new object[]
		{
			p_availabilityType
		});
	}

	public AvailabilityTypeIterator listAllAvailable(String p_fromAvailabilityType, String p_toAvailabilityType)
	{
		// Unlike list, this spec has no avlb filter, so callers get every row between the two
		// keys.
		return new AvailabilityTypeIterator(baanSqlQueryIterator(s_bsq_listAllAvailable, new object[]
		{
			p_fromAvailabilityType,
			p_toAvailabilityType
		}));
	}

	public void addListAllAvailable(String p_fromAvailabilityType, String p_toAvailabilityType)
	{
		base.addBaanSqlQuery(s_bsq_listAllAvailable, new object[]
		{
			p_fromAvailabilityType,
			p_toAvailabilityType
		});
	}

	/// <summary>
	/// Calls initializeClass first so AvailabilityType's static constructor has registered its
	/// names and tags before the base receives the type list.
	/// </summary>
	protected override Type[] getBusinessObjectTypes()
	{
		AvailabilityType.initializeClass();
		return s_businessObjectTypes;
	}

}
