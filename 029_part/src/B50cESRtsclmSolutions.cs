/*
 * Maps the "tsclm335" table onto typed objects and queries. Solutions registers five properties,
 * each a tag name tied to an integer id, in its static constructor, and its typed get/has/set
 * methods pass those ids to the base class's member storage. SolutionsIterator wraps each raw
 * element from a base iterator as a Solutions. SolutionsManager holds two query specs, a range
 * List and an exact-match Show on column cstn, and binds caller strings to their parameters by
 * position. It either runs a query at once or hands it to addBaanSqlQuery.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class Solutions : OpenWorld.Adapter.Boi.BusinessObject
{
	// Tag-Name for XML

	public static string _TAG_NAME = "tsclm335";

	private static string _TYPE_NAME;

	// Tag-Names for Properties

	private static string TAG_Solution= "cstn";
	private static string TAG_Description= "desc";
	private static string TAG_Duration= "adur";
	private static string TAG_ExpectedSolution= "exyn";
	private static string TAG_EstablishedSolution= "esyn";

	// Property-Ids

	private static int m_Solution = 0;
	private static int m_Description = 1;
	private static int m_Duration = 2;
	private static int m_ExpectedSolution = 3;
	private static int m_EstablishedSolution = 4;

	// Property Info

	private static int s_memberCount = 5;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	/// <summary>
	/// With s_typeCount at 0 this array is empty, so setDependencies records no other business
	/// object types.
	/// </summary>
	private static System.Type[] s_typeElements = new System.Type[s_typeCount];

	static Solutions()
	{
		// Type.GetType with the bare name resolves only because Solutions sits in the global
		// namespace of this assembly; the assembly-qualified name it yields is the key for every
		// registration below.
		_TYPE_NAME = System.Type.GetType("Solutions").AssemblyQualifiedName;
		BusinessObject.setNames(
			System.Type.GetType(_TYPE_NAME),
			_TAG_NAME, "Solutions");
		BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME),
			s_typeElements);
		BusinessObject.initializeTypeInfo(
			_TYPE_NAME,
			_TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

		// Each tag is bound to the id the accessors use, so a tag and its id must change together;
		// all five calls pass -1 for the last two arguments.
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Solution,
			m_Solution, - 1, - 1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Description,
			m_Description, - 1, - 1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Duration,
			m_Duration, - 1, - 1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ExpectedSolution,
			m_ExpectedSolution, - 1, - 1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_EstablishedSolution,
			m_EstablishedSolution, - 1, - 1);
	}
	/// <summary>
	/// Passes the registered type name to the base. The runtime runs the static constructor first,
	/// so registration is already done here.
	/// </summary>
	public Solutions() : base(_TYPE_NAME)
	{
	}

	public Solutions(OpenWorld.Adapter.Boi.BusinessObject bo) : base(bo)
	{
	}

	// Methods for Solution

	public string getSolution()
	{
		return (string) base.getPrimalMember(System.TypeCode.String,
			m_Solution, null, true);
	}

	public bool hasSolution()
		{ return base.hasMember(m_Solution); }

	public void setSolution(string p_Solution)
	{
		base.setPrimalMember(System.TypeCode.String, m_Solution, p_Solution,
			TAG_Solution, true);
	}

	// Methods for Description

	public string getDescription()
	{
		return (string) base.getPrimalMember(System.TypeCode.String,
			m_Description, null, true);
	}

	public bool hasDescription()
		{ return base.hasMember(m_Description); }

	public void setDescription(string p_Description)
	{
		base.setPrimalMember(System.TypeCode.String, m_Description,
			p_Description, TAG_Description, true);
	}

	// Methods for Duration

	public double getDuration()
	{
		// The unboxing cast to double throws if the base returns null, so callers can test
		// hasDuration first.
		return (double) base.getPrimalMember(System.TypeCode.Double,
			m_Duration, null, true);
	}

	public bool hasDuration()
		{ return base.hasMember(m_Duration); }

	public void setDuration(double p_Duration)
	{
		base.setPrimalMember(System.TypeCode.Double, m_Duration, p_Duration,
			TAG_Duration, true);
	}

	// Methods for ExpectedSolution

	public byte getExpectedSolution()
	{
		return (byte) base.getPrimalMember(System.TypeCode.SByte,
			m_ExpectedSolution, null, true);
	}

	public bool hasExpectedSolution()
		{ return base.hasMember(m_ExpectedSolution); }

	public void setExpectedSolution(byte p_ExpectedSolution)
	{
		base.setPrimalMember(System.TypeCode.SByte, m_ExpectedSolution,
			p_ExpectedSolution, TAG_ExpectedSolution, true);
	}

	// Methods for EstablishedSolution

	public byte getEstablishedSolution()
	{
		return (byte) base.getPrimalMember(System.TypeCode.SByte,
			m_EstablishedSolution, null, true);
	}

	public bool hasEstablishedSolution()
		{ return base.hasMember(m_EstablishedSolution); }

	public void setEstablishedSolution(byte p_EstablishedSolution)
	{
		base.setPrimalMember(System.TypeCode.SByte, m_EstablishedSolution,
			p_EstablishedSolution, TAG_EstablishedSolution, true);
	}

	/// <summary>
	/// Reading _TYPE_NAME forces the static constructor to run, so callers can use this to make
	/// sure registration has happened.
	/// </summary>
	public static System.Type initializeClass()
	{
		return System.Type.GetType(_TYPE_NAME);
	}

}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class SolutionsIterator
{
	public SolutionsIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
		{ m_impl = pImpl; }

	public bool hasMoreElements()
		{ return m_impl.hasMoreElements(); }

	/// <summary>
	/// Each call builds a fresh Solutions around the next raw element; check hasMoreElements before
	/// calling.
	/// </summary>
	public Solutions nextElement()
		{ return new Solutions(m_impl.nextElement()); }

	public void setFetchSize(int iSize)
		{ m_impl.setFetchSize(iSize); }

	// For internal use only
	private OpenWorld.Adapter.Boi.Iterator m_impl;
};

[ClassInterface(ClassInterfaceType.AutoDual)]
public class SolutionsManager
	: OpenWorld.Adapter.Boi.BusinessObjectManager
{
	// List of all Business Object Type(s) in this Business Object Manager

	static private System.Type[] s_businessObjectTypes =
		new System.Type[] { System.Type.GetType("Solutions") };

	// BaanSQL Queries implemented by this Business Object Manager

	static private BusinessObjectManager.BaanSqlQuerySpec
		s_bsq_List, s_bsq_Show;

	static SolutionsManager()
	{
		// Selects rows whose _index1 lies in the range given by the two placeholders, and
		// setParameters ties both of them to column cstn.
		s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec(
			"select tsclm335.* from tsclm335 "
				+ "where tsclm335._index1 "
				+ "inrange {:FromSolution} "
				+ "and {:ToSolution}", "List", null,
				System.Type.GetType("Solutions"));
		s_bsq_List.setParameters(
			new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
			new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"FromSolution", "string", "tsclm335.cstn"),
			new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"ToSolution", "string", "tsclm335.cstn")
		});

		s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec(
			"select tsclm335.* from tsclm335 "
				+ "where tsclm335.cstn = :ThisSolution", "Show", null,
				System.Type.GetType("Solutions"));
		s_bsq_Show.setParameters(
			new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
			new BusinessObjectManager.BaanSqlQueryParameterSpec(
				"ThisSolution", "string", "tsclm335.cstn")
		});
	}

	public SolutionsManager() {}

	// Business Logic for BaanSqlQuerySpec List

	public SolutionsIterator List(string p_FromSolution,
		string p_ToSolution)
	{
		// Values bind by position in the order setParameters declared them, so List("A", "C")
		// gives FromSolution "A" and ToSolution "C".
		string[] aString = {
			p_FromSolution, 
			p_ToSolution
		};
		return new SolutionsIterator(
			baanSqlQueryIterator(s_bsq_List, aString));
	}

	public void addList(string p_FromSolution,
		string p_ToSolution)
	{
		string[] aString = {
			p_FromSolution, 
			p_ToSolution
		};
		// Hands the spec and its arguments to addBaanSqlQuery without building an iterator, unlike
		// List.
		addBaanSqlQuery(s_bsq_List, aString);
	}

	// Business Logic for BaanSqlQuerySpec Show

	public Solutions Show(string p_ThisSolution)
	{
		string[] aString = { 
			p_ThisSolution
		};
		OpenWorld.Adapter.Boi.BusinessObject o =
			baanSqlQueryBusinessObject(s_bsq_Show, aString);
		// A null from the query, meaning no matching object, returns null instead of wrapping it.
		return (o != null ?  new Solutions (o) : null);
	}

	public void addShow(string p_ThisSolution)
	{
		string[] aString = { 
			p_ThisSolution
		};
		// Same parameter binding as Show, passed to addBaanSqlQuery without building a result.
		addBaanSqlQuery(s_bsq_Show, aString);
	}

	// Business Object Manager Support

	protected override System.Type[] getBusinessObjectTypes()
	{
		// Makes sure the Solutions tags are registered before the manager reports its types.
		Solutions.initializeClass();
		return s_businessObjectTypes;
	}
}
