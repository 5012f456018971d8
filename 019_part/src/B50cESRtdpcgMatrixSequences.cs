/*
 * Maps rows of table tdpcg020 onto business objects and runs two queries against that table.
 * MatrixSequences keeps six typed values in numbered member slots. Its static constructor
 * registers the type, its tag name and each column tag with BusinessObject before any instance is
 * used. MatrixSequencesManager passes query parameters as strings to either a range query (List)
 * or an exact-key query (Show). MatrixSequencesIterator wraps each raw result in a new
 * MatrixSequences as it is read.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual exposes the class to COM through a dual interface, so callers there can use every
/// public accessor by name.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class MatrixSequences : BusinessObject
{
	/// <summary>
	/// _TYPE_NAME is set by the static constructor, which C# runs before this instance constructor,
	/// so the base always receives the registered assembly-qualified name.
	/// </summary>
	public MatrixSequences()
		: base(_TYPE_NAME)
	{
	}
	/// <summary>
	/// Wraps a BusinessObject produced by a query; the iterator and Show use this path.
	/// </summary>
	public MatrixSequences(BusinessObject bo)
		: base(bo)
	{
	}

	public byte getMatrixType()
	{
		// Reads slot 0 as a Byte and unboxes it, so a slot holding a boxed value of another type
		// would throw InvalidCastException.
		return (byte)getPrimalMember(System.TypeCode.Byte,MatrixSequences.m_MatrixType,null,true);
	}
	/// <summary>
	/// Lets a caller test whether the slot is set before calling the getter.
	/// </summary>
	public bool hasMatrixType()
	{
		return hasMember(MatrixSequences.m_MatrixType);
	}
	public void setMatrixType(byte p_MatrixType)
	{
		// The tag passed here is the same one the static constructor registered for slot 0, and it
		// matches the column name maty in the queries.
		setPrimalMember(System.TypeCode.Byte,MatrixSequences.m_MatrixType,p_MatrixType,MatrixSequences.TAG_MatrixType,true);
	}

	public byte getMatrixLevel()
	{
		return (byte)getPrimalMember(System.TypeCode.Byte,MatrixSequences.m_MatrixLevel,null,true);
	}
	public bool hasMatrixLevel()
	{
		return hasMember(MatrixSequences.m_MatrixLevel);
	}
	public void setMatrixLevel(byte p_MatrixLevel)
	{
		setPrimalMember(System.TypeCode.Byte,MatrixSequences.m_MatrixLevel,p_MatrixLevel,MatrixSequences.TAG_MatrixLevel,true);
	}

	public short getMatrixSequence()
	{
		// Slot 2 is read as Int16, so the cast must be to short and not int.
		return (short)getPrimalMember(System.TypeCode.Int16,MatrixSequences.m_MatrixSequence,null,true);
	}
	public bool hasMatrixSequence()
	{
		return hasMember(MatrixSequences.m_MatrixSequence);
	}
	public void setMatrixSequence(short p_MatrixSequence)
	{
		setPrimalMember(System.TypeCode.Int16,MatrixSequences.m_MatrixSequence,p_MatrixSequence,MatrixSequences.TAG_MatrixSequence,true);
	}

	public System.DateTime getEffectiveDate()
	{
		// The DateTime is unboxed as it is read, so the cast fails if the slot holds another type.
		return (System.DateTime)getPrimalMember(System.TypeCode.DateTime,MatrixSequences.m_EffectiveDate,null,true);
	}
	public bool hasEffectiveDate()
	{
		return hasMember(MatrixSequences.m_EffectiveDate);
	}
	public void setEffectiveDate(System.DateTime p_EffectiveDate)
	{
		setPrimalMember(System.TypeCode.DateTime,MatrixSequences.m_EffectiveDate,p_EffectiveDate,MatrixSequences.TAG_EffectiveDate,true);
	}

	public System.DateTime getExpirationDate()
	{
		return (System.DateTime)getPrimalMember(System.TypeCode.DateTime,MatrixSequences.m_ExpirationDate,null,true);
	}
	public bool hasExpirationDate()
	{
		return hasMember(MatrixSequences.m_ExpirationDate);
	}
	public void setExpirationDate(System.DateTime p_ExpirationDate)
	{
		setPrimalMember(System.TypeCode.DateTime,MatrixSequences.m_ExpirationDate,p_ExpirationDate,MatrixSequences.TAG_ExpirationDate,true);
	}

	public string getMatrixDefinition()
	{
		// A null object casts to a null string without throwing.
		return (string)getPrimalMember(System.TypeCode.String,MatrixSequences.m_MatrixDefinition,null,true);
	}
	public bool hasMatrixDefinition()
	{
		return hasMember(MatrixSequences.m_MatrixDefinition);
	}
	public void setMatrixDefinition(string p_MatrixDefinition)
	{
		setPrimalMember(System.TypeCode.String,MatrixSequences.m_MatrixDefinition,p_MatrixDefinition,MatrixSequences.TAG_MatrixDefinition,true);
	}

	/// <summary>
	/// Referencing any static member runs the static constructor first, so calling this guarantees
	/// the type is registered before its Type is returned.
	/// </summary>
	public static System.Type initializeClass()
	{
		return System.Type.GetType(_TYPE_NAME);
	}

	/// <summary>
	/// `new` hides the base class's _TAG_NAME so this type reports its own tag.
	/// </summary>
	public new static readonly string _TAG_NAME;

	private static readonly string _TYPE_NAME;

	private static readonly string TAG_MatrixType;
	private static readonly string TAG_MatrixLevel;
	private static readonly string TAG_MatrixSequence;
	private static readonly string TAG_EffectiveDate;
	private static readonly string TAG_ExpirationDate;
	private static readonly string TAG_MatrixDefinition;
	/// <summary>
	/// Slot indexes 0 to 5; each must equal the index registered for its tag, and s_memberCount
	/// must be one more than the highest.
	/// </summary>
	private static readonly int m_MatrixType;
	private static readonly int m_MatrixLevel;
	private static readonly int m_MatrixSequence;
	private static readonly int m_EffectiveDate;
	private static readonly int m_ExpirationDate;
	private static readonly int m_MatrixDefinition;
	private static readonly int s_memberCount;
	/// <summary>
	/// No vector members and no dependent types, so the array built from s_typeCount is empty.
	/// </summary>
	private static readonly int s_vectorCount;
	private static readonly int s_typeCount;
	private static readonly System.Type[] s_typeElements;

	static MatrixSequences()
	{
		_TAG_NAME = "tdpcg020";
		// Type.GetType with a bare name searches only the calling assembly and the core library.
		// If the name is not found it returns null, and reading AssemblyQualifiedName then fails
		// the whole type initializer.
		_TYPE_NAME = System.Type.GetType("MatrixSequences").AssemblyQualifiedName;
		TAG_MatrixType = "maty";
		TAG_MatrixLevel = "malv";
		TAG_MatrixSequence = "mase";
		TAG_EffectiveDate = "efdt";
		TAG_ExpirationDate = "exdt";
		TAG_MatrixDefinition = "made";
		// Fields are assigned before the registration calls below, because those calls read them.
		m_MatrixType = 0;
		m_MatrixLevel = 1;
		m_MatrixSequence = 2;
		m_EffectiveDate = 3;
		m_ExpirationDate = 4;
		m_MatrixDefinition = 5;
		s_memberCount = 6;
		s_vectorCount = 0;
		s_typeCount = 0;
		s_typeElements = new System.Type[s_typeCount];
		System.Type type = System.Type.GetType(_TYPE_NAME);
		BusinessObject.setNames(type, new string[]{_TAG_NAME,"MatrixSequences"});
		BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME),s_typeElements);
		// The final true matches the flag every getter and setter passes.
		BusinessObject.initializeTypeInfo(_TYPE_NAME,_TAG_NAME,s_memberCount,s_vectorCount,s_typeElements,true);
		BusinessObject.registerTagName(_TYPE_NAME,TAG_MatrixType,m_MatrixType,-1,-1);
		BusinessObject.registerTagName(_TYPE_NAME,TAG_MatrixLevel,m_MatrixLevel,-1,-1);
		BusinessObject.registerTagName(_TYPE_NAME,TAG_MatrixSequence,m_MatrixSequence,-1,-1);
		BusinessObject.registerTagName(_TYPE_NAME,TAG_EffectiveDate,m_EffectiveDate,-1,-1);
		BusinessObject.registerTagName(_TYPE_NAME,TAG_ExpirationDate,m_ExpirationDate,-1,-1);
		BusinessObject.registerTagName(_TYPE_NAME,TAG_MatrixDefinition,m_MatrixDefinition,-1,-1);
	}
}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class MatrixSequencesIterator
{

	/// <summary>
	/// The underlying query iterator; this class only forwards calls to it.
	/// </summary>
	private OpenWorld.Adapter.Boi.Iterator m_impl;

	public MatrixSequencesIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
	{
		this.m_impl = pImpl ;
	}


	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}


	public MatrixSequences nextElement()
	{
		// Allocates a new wrapper on every call, so callers should check hasMoreElements first.
		return new MatrixSequences(m_impl.nextElement());
	}


	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}
}


[ClassInterface(ClassInterfaceType.AutoDual)]
public class MatrixSequencesManager : BusinessObjectManager
{

	public MatrixSequencesManager():base()
	{
	}


	public MatrixSequencesIterator List(byte p_FromMatrixType, byte p_ToMatrixType, byte p_FromMatrixLevel, byte p_ToMatrixLevel, short p_FromMatrixSequence, short p_ToMatrixSequence, System.DateTime p_FromEffectiveDate, System.DateTime p_ToEffectiveDate)
	{
		// Values are passed in the same order as the parameter specs are declared (From and To for
		// each column, in turn), and that order must be kept.
		return new MatrixSequencesIterator(baanSqlQueryIterator(s_bsq_List,new string[]{
				p_FromMatrixType.ToString(),
				p_ToMatrixType.ToString(),
				p_FromMatrixLevel.ToString(),
				p_ToMatrixLevel.ToString(),
				p_FromMatrixSequence.ToString(),
				p_ToMatrixSequence.ToString(),
				DateTime2String(p_FromEffectiveDate),
				DateTime2String(p_ToEffectiveDate),
				}));
	}


	public void addList(byte p_FromMatrixType, byte p_ToMatrixType, byte p_FromMatrixLevel, byte p_ToMatrixLevel, short p_FromMatrixSequence, short p_ToMatrixSequence, System.DateTime p_FromEffectiveDate, System.DateTime p_ToEffectiveDate)
	{
		// Queues the same List query with the same parameters instead of running it now.
		addBaanSqlQuery(s_bsq_List,new string[]{
				p_FromMatrixType.ToString(),
				p_ToMatrixType.ToString(),
				p_FromMatrixLevel.ToString(),
				p_ToMatrixLevel.ToString(),
				p_FromMatrixSequence.ToString(),
				p_ToMatrixSequence.ToString(),
				DateTime2String(p_FromEffectiveDate),
				DateTime2String(p_ToEffectiveDate),
			});
	}


	public MatrixSequences Show(byte p_ThisMatrixType, byte p_ThisMatrixLevel, short p_ThisMatrixSequence, System.DateTime p_ThisEffectiveDate)
	{
		// Matches all four key columns exactly.
		BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show,new string[]{
				p_ThisMatrixType.ToString(),
				p_ThisMatrixLevel.ToString(),
				p_ThisMatrixSequence.ToString(),
				DateTime2String(p_ThisEffectiveDate),
				});
		// No matching row yields null instead of an empty object.
		return bo!=null?new MatrixSequences(bo):null;
	}


	public void addShow(byte p_ThisMatrixType, byte p_ThisMatrixLevel, short p_ThisMatrixSequence, System.DateTime p_ThisEffectiveDate)
	{
		addBaanSqlQuery(s_bsq_Show,new string[]{
				p_ThisMatrixType.ToString(),
				p_ThisMatrixLevel.ToString(),
				p_ThisMatrixSequence.ToString(),
				DateTime2String(p_ThisEffectiveDate),
			});
	}

	/// <summary>
	/// The initializeClass call ensures the type's members are registered before the manager uses
	/// the type.
	/// </summary>
	protected override System.Type[] getBusinessObjectTypes()
	{
		MatrixSequences.initializeClass();
		return MatrixSequencesManager.s_businessObjectTypes;
	}

	private new static readonly System.Type[] s_businessObjectTypes = {System.Type.GetType("MatrixSequences")};
	/// <summary>
	/// inrange compares the whole index key against two key tuples. For example, From (1,5,0,d) to
	/// (2,0,0,d) can also return rows with type 1 and level 9. This means each field is not bounded
	/// separately.
	/// </summary>
	private static readonly BaanSqlQuerySpec s_bsq_List = new BaanSqlQuerySpec(
		"select tdpcg020.* from tdpcg020 "+
		"where tdpcg020._index1 inrange {:FromMatrixType,:FromMatrixLevel,:FromMatrixSequence,:FromEffectiveDate} "+
		"and {:ToMatrixType,:ToMatrixLevel,:ToMatrixSequence,:ToEffectiveDate}",
		"List",
		null,
		System.Type.GetType("MatrixSequences"));
	private static readonly BaanSqlQuerySpec s_bsq_Show = new BaanSqlQuerySpec(
		"select tdpcg020.* from tdpcg020 "+
		"where tdpcg020.maty = :ThisMatrixType "+
		"and tdpcg020.malv = :ThisMatrixLevel "+
		"and tdpcg020.mase = :ThisMatrixSequence "+
		"and tdpcg020.efdt = :ThisEffectiveDate",
		"Show",
		null,
		System.Type.GetType("MatrixSequences"));

	/// <summary>
	/// The static field initializers above run before this body, so both specs exist here. The type
	/// codes match the C# types: ui1 for byte, i2 for short, dateTime for DateTime.
	/// </summary>
	static MatrixSequencesManager()
	{
		s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[]
			{
				new BaanSqlQueryParameterSpec("FromMatrixType","ui1","tdpcg020.maty"),
				new BaanSqlQueryParameterSpec("ToMatrixType","ui1","tdpcg020.maty"),
				new BaanSqlQueryParameterSpec("FromMatrixLevel","ui1","tdpcg020.malv"),
				new BaanSqlQueryParameterSpec("ToMatrixLevel","ui1","tdpcg020.malv"),
				new BaanSqlQueryParameterSpec("FromMatrixSequence","i2","tdpcg020.mase"),
				new BaanSqlQueryParameterSpec("ToMatrixSequence","i2","tdpcg020.mase"),
				new BaanSqlQueryParameterSpec("FromEffectiveDate","dateTime","tdpcg020.efdt"),
				new BaanSqlQueryParameterSpec("ToEffectiveDate","dateTime","tdpcg020.efdt"),
		});

		s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[]
			{
				new BaanSqlQueryParameterSpec("ThisMatrixType","ui1","tdpcg020.maty"),
				new BaanSqlQueryParameterSpec("ThisMatrixLevel","ui1","tdpcg020.malv"),
				new BaanSqlQueryParameterSpec("ThisMatrixSequence","i2","tdpcg020.mase"),
				new BaanSqlQueryParameterSpec("ThisEffectiveDate","dateTime","tdpcg020.efdt"),
		});

	}

}
