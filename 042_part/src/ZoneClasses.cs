/*
 * Wraps rows of table tsmdm121 as a business object with five typed members, and adds an iterator
 * wrapper and a manager that runs parameterised queries over that table. The ZoneClasses static
 * constructor registers the type, its tag name and each member's tag against a slot index; the
 * getters and setters then reach members through those slots. ZoneClassesManager builds a range
 * query and an exact-key query once, in its static constructor, and its methods pass their
 * arguments to them as strings. Results arrive as base BusinessObject or Iterator objects and are
 * wrapped in ZoneClasses or ZoneClassesIterator.
 */
using System;
using System.Globalization;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ZoneClasses : BusinessObject
{
	public static string _TAG_NAME = "tsmdm121";

	/// <summary>
	/// Kept as an assembly-qualified name so that Type.GetType can resolve this class from the
	/// string in the static constructor and in initializeClass.
	/// </summary>
	private static string _TYPE_NAME = typeof(ZoneClasses).AssemblyQualifiedName;
	private static string TAG_DistanceZone = "czon";
	private static string TAG_DistanceUpto = "dist";
	private static string TAG_EffectiveDate = "efdt";
	private static string TAG_CallOutCharge = "ccha";
	private static string TAG_Currency = "ccur";
	/// <summary>
	/// Slot indexes for the five members. Each one must equal the index given to registerTagName
	/// for its tag and stay below s_memberCount.
	/// </summary>
	private static int m_DistanceZone = 0;
	private static int m_DistanceUpto = 1;
	private static int m_EffectiveDate = 2;
	private static int m_CallOutCharge = 3;
	private static int m_Currency = 4;

	/// <summary>
	/// Five members, no vectors and no dependent types, so s_typeElements is an empty array.
	/// </summary>
	private static int s_memberCount = 5;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	private static Type[] s_typeElements = new Type[s_typeCount];

	static ZoneClasses()
	{
		// Registration runs in this order: names, then dependencies, then type info with the
		// member count, and only then the tag-to-slot mapping for each member.
		setNames(Type.GetType(_TYPE_NAME), new string[] {
			_TAG_NAME, typeof(ZoneClasses).Name
		});
		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME,
			s_memberCount, s_vectorCount, s_typeElements, true);
		registerTagName(_TYPE_NAME, TAG_DistanceZone, m_DistanceZone, -1, -1);
		registerTagName(_TYPE_NAME, TAG_DistanceUpto, m_DistanceUpto, -1, -1);
		registerTagName(_TYPE_NAME, TAG_EffectiveDate, m_EffectiveDate, -1, -1);
		registerTagName(_TYPE_NAME, TAG_CallOutCharge, m_CallOutCharge, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
	}

	public ZoneClasses()
		: base(_TYPE_NAME)
	{
	}

	/// <summary>
	/// Turns a generic BusinessObject into this class, as done for iterator elements and for the
	/// result of Show.
	/// </summary>
	public ZoneClasses(BusinessObject bo)
		: base(bo)
	{
	}

	public string getDistanceZone()
	{
		return (string)getPrimalMember(TypeCode.String, m_DistanceZone, null, true);
	}
	public bool hasDistanceZone()
	{
		return hasMember(m_DistanceZone);
	}
	public void setDistanceZone(string p_DistanceZone)
	{
		setPrimalMember(TypeCode.String, m_DistanceZone, p_DistanceZone, TAG_DistanceZone, true);
	}

	public double getDistanceUpto()
	{
		// The cast unboxes, so the returned object must be a boxed double; a null here would
		// throw.
		return (double)getPrimalMember(TypeCode.Double, m_DistanceUpto, null, true);
	}
	public bool hasDistanceUpto()
	{
		return hasMember(m_DistanceUpto);
	}
	public void setDistanceUpto(double p_DistanceUpto)
	{
		setPrimalMember(TypeCode.Double, m_DistanceUpto, p_DistanceUpto, TAG_DistanceUpto, true);
	}

	/// <summary>
	/// The effective date is held as a string, while both manager queries declare its parameter
	/// type as "date".
	/// </summary>
	public string getEffectiveDate()
	{
		return (string)getPrimalMember(TypeCode.String, m_EffectiveDate, null, true);
	}
	public bool hasEffectiveDate()
	{
		return hasMember(m_EffectiveDate);
	}
	public void setEffectiveDate(string p_EffectiveDate)
	{
		setPrimalMember(TypeCode.String, m_EffectiveDate, p_EffectiveDate, TAG_EffectiveDate, true);
	}

	public double getCallOutCharge()
	{
		return (double)getPrimalMember(TypeCode.Double, m_CallOutCharge, null, true);
	}
	public bool hasCallOutCharge()
	{
		return hasMember(m_CallOutCharge);
	}
	public void setCallOutCharge(double p_CallOutCharge)
	{
		setPrimalMember(TypeCode.Double, m_CallOutCharge, p_CallOutCharge, TAG_CallOutCharge, true);
	}

	public string getCurrency()
	{
		return (string)getPrimalMember(TypeCode.String, m_Currency, null, true);
	}
	public bool hasCurrency()
	{
		return hasMember(m_Currency);
	}
	public void setCurrency(string p_Currency)
	{
		setPrimalMember(TypeCode.String, m_Currency, p_Currency, TAG_Currency, true);
	}


	/// <summary>
	/// Hides the base member with new. Calling it touches the class and so runs the static
	/// constructor before the type is returned.
	/// </summary>
	public new static Type initializeClass()
	{
		return Type.GetType(_TYPE_NAME);
	}
};

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ZoneClassesIterator
{
	private Iterator m_impl;

	public ZoneClassesIterator(Iterator pImpl)
	{
		m_impl = pImpl;
	}

	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}

	public ZoneClasses nextElement()
	{
		// Builds a new ZoneClasses wrapper on each call, around the next base element.
		return new ZoneClasses(m_impl.nextElement());
	}

	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}
};

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ZoneClassesManager : BusinessObjectManager
{
	private static Type[] s_businessObjectTypes = new Type[] { typeof(ZoneClasses) };
	private static BaanSqlQuerySpec s_bsq_List;
	private static BaanSqlQuerySpec s_bsq_Show;

	static ZoneClassesManager()
	{
		BaanSqlQueryLayoutSpec layout;
		BaanSqlQueryParameterSpec[] parms;

		layout = null;
		// Selects rows whose _index1 key lies between the composite lower bound {FromZone,
		// FromUpto, FromDate} and the upper bound {ToZone, ToUpto, ToDate}.
		s_bsq_List = new BaanSqlQuerySpec("select tsmdm121.* from tsmdm121 where tsmdm121._index1 inrange {:FromDistanceZone,:FromDistanceUpto,:FromEffectiveDate} and {:ToDistanceZone,:ToDistanceUpto,:ToEffectiveDate}", "List", layout, typeof(ZoneClasses));
		// The specs go in From/To pairs per column, not in the order the placeholders appear in
		// the query text. The argument arrays in List and addList follow this same pair order.
		parms = new BaanSqlQueryParameterSpec[6];
		parms[0] = new BaanSqlQueryParameterSpec("FromDistanceZone", "string", "tsmdm121.czon");
		parms[1] = new BaanSqlQueryParameterSpec("ToDistanceZone", "string", "tsmdm121.czon");
		parms[2] = new BaanSqlQueryParameterSpec("FromDistanceUpto", "r8", "tsmdm121.dist");
		parms[3] = new BaanSqlQueryParameterSpec("ToDistanceUpto", "r8", "tsmdm121.dist");
		parms[4] = new BaanSqlQueryParameterSpec("FromEffectiveDate", "date", "tsmdm121.efdt");
		parms[5] = new BaanSqlQueryParameterSpec("ToEffectiveDate", "date", "tsmdm121.efdt");
		s_bsq_List.setParameters(parms);
		layout = null;
		// Matches exactly one key combination of zone, distance and effective date.
		s_bsq_Show = new BaanSqlQuerySpec("select tsmdm121.* from tsmdm121 where tsmdm121.czon = :ThisDistanceZone and tsmdm121.dist = :ThisDistanceUpto and tsmdm121.efdt = :ThisEffectiveDate", "Show", layout, typeof(ZoneClasses));
		parms = new BaanSqlQueryParameterSpec[3];
		parms[0] = new BaanSqlQueryParameterSpec("ThisDistanceZone", "string", "tsmdm121.czon");
		parms[1] = new BaanSqlQueryParameterSpec("ThisDistanceUpto", "r8", "tsmdm121.dist");
		parms[2] = new BaanSqlQueryParameterSpec("ThisEffectiveDate", "date", "tsmdm121.efdt");
		s_bsq_Show.setParameters(parms);
	}

	public ZoneClassesManager()
		: base()
	{
	}

	// business object query methods
	public ZoneClassesIterator List(string p_FromDistanceZone, string p_ToDistanceZone, double p_FromDistanceUpto, double p_ToDistanceUpto, string p_FromEffectiveDate, string p_ToEffectiveDate)
	{
		// The doubles are formatted with the invariant culture, so 12.5 is always sent as "12.5"
		// and never as "12,5" under a comma-decimal culture.
		return new ZoneClassesIterator(
			baanSqlQueryIterator(s_bsq_List,
				new string[] { p_FromDistanceZone, p_ToDistanceZone, p_FromDistanceUpto.ToString(NumberFormatInfo.InvariantInfo), p_ToDistanceUpto.ToString(NumberFormatInfo.InvariantInfo), p_FromEffectiveDate, p_ToEffectiveDate }));
	}

	/// <summary>
	/// Passes the same query and arguments to addBaanSqlQuery instead of returning an iterator.
	/// </summary>
	public void addList(string p_FromDistanceZone, string p_ToDistanceZone, double p_FromDistanceUpto, double p_ToDistanceUpto, string p_FromEffectiveDate, string p_ToEffectiveDate)
	{
		addBaanSqlQuery(s_bsq_List,
			new string[] { p_FromDistanceZone, p_ToDistanceZone, p_FromDistanceUpto.ToString(NumberFormatInfo.InvariantInfo), p_ToDistanceUpto.ToString(NumberFormatInfo.InvariantInfo), p_FromEffectiveDate, p_ToEffectiveDate });
	}

	public ZoneClasses Show(string p_ThisDistanceZone, double p_ThisDistanceUpto, string p_ThisEffectiveDate)
	{
		BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show,
			new string[] { p_ThisDistanceZone, p_ThisDistanceUpto.ToString(NumberFormatInfo.InvariantInfo), p_ThisEffectiveDate });
		// If the base query gives null, null is returned as is and is not wrapped.
		return bo != null ? new ZoneClasses(bo) : null;
	}

	public void addShow(string p_ThisDistanceZone, double p_ThisDistanceUpto, string p_ThisEffectiveDate)
	{
		addBaanSqlQuery(s_bsq_Show,
			new string[] { p_ThisDistanceZone, p_ThisDistanceUpto.ToString(NumberFormatInfo.InvariantInfo), p_ThisEffectiveDate });
	}

	protected override Type[] getBusinessObjectTypes()
	{
		// Makes sure the ZoneClasses static registration has run before its type is handed to the
		// base manager.
		ZoneClasses.initializeClass();
		return s_businessObjectTypes;
	}
};
