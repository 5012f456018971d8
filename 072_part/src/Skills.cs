/*
 * Wraps one record of tsmdm130 as a typed business object with three string members: skill,
 * description and labor rate. Each member is addressed by a fixed index, 0 to 2, and by a short
 * tag name. The get, has and set methods pass that index, and the tag for setters, to the
 * base-class member routines. The static constructor assigns all tags and indices first and only
 * then registers the type, its names and its tag names, because every registration call reads
 * those fields.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class Skills : BusinessObject
{
	//
	// Class variables
	//
	public static string _TAG_NAME;
	private static string _TYPE_NAME;
	private static string TAG_Skill;
	private static string TAG_Description;
	private static string TAG_LaborRate;
	/// <summary>
	/// These indices are the slots the accessors and registerTagName use; three of them match
	/// s_memberCount.
	/// </summary>
	private static int m_Skill;
	private static int m_Description;
	private static int m_LaborRate;
	private static int s_memberCount;
	private static int s_vectorCount;
	private static int s_typeCount;
	private static Type[] s_typeElements;

	//
	// Constructors
	//
	public Skills() : base(_TYPE_NAME)
	{
	}

	public Skills(BusinessObject bo) : base(bo)
	{
	}

	public string getSkill()
	{
		return 
			(string)
			 getPrimalMember(
				TypeCode.String,
				 m_Skill,
				 null,true);
	}

	public  bool hasSkill()
	{
		return hasMember(m_Skill);
	}

	public void setSkill(string p_Skill)
	{
		 setPrimalMember(
			TypeCode.String,
			 m_Skill,
			 p_Skill,
			 TAG_Skill,true);
	}

	public string getDescription()
	{
		return 
			(string)
			 getPrimalMember(
				TypeCode.String,
				 m_Description,
				 null,true);
	}

	public  bool hasDescription()
	{
		return hasMember(m_Description);
	}

	public void setDescription(string p_Description)
	{
		 setPrimalMember(
			TypeCode.String,
			 m_Description,
			 p_Description,
			 TAG_Description,true);
	}

	public string getLaborRate()
	{
		return 
			(string)
			 getPrimalMember(
				TypeCode.String,
				 m_LaborRate,
				 null,true);
	}

	public  bool hasLaborRate()
	{
		return hasMember(m_LaborRate);
	}

	public void setLaborRate(string p_LaborRate)
	{
		 setPrimalMember(
			TypeCode.String,
			 m_LaborRate,
			 p_LaborRate,
			 TAG_LaborRate,true);
	}

	//
	// Class operations
	//
	public static Type initializeClass()
	{
		// Calling this static method guarantees the static constructor has run, so registration is
		// complete before the Type is returned.
		return Type.GetType(_TYPE_NAME);
	}

	//
	//  Class constructor
	//
	static Skills()
	{
		// Class variables
		_TAG_NAME = "tsmdm130";
		// A plain name without a namespace resolves here only because Skills is declared in the
		// global namespace.
		_TYPE_NAME = Type.GetType("Skills").AssemblyQualifiedName;
		TAG_Skill = "skll";
		TAG_Description = "desc";
		TAG_LaborRate = "clrt";
		m_Skill = 0;
		m_Description = 1;
		m_LaborRate = 2;
		s_memberCount = 3;
		s_vectorCount = 0;
		s_typeCount = 0;
		// Because s_typeCount is 0, this array is empty and no dependent business-object types are
		// registered.
		s_typeElements = new Type[s_typeCount];

		// Static setup
		setNames(Type.GetType(_TYPE_NAME), new string[] {_TAG_NAME, "Skills"}); 
		// Register all MR classes that this class depends on.
		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		// Register this type and all depended types.
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME , s_memberCount, s_vectorCount, s_typeElements, true);
		// Register tagnames of primal member usable in BaanSqlQuery
		registerTagName(_TYPE_NAME, TAG_Skill , m_Skill, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Description , m_Description, -1, -1);
		registerTagName(_TYPE_NAME, TAG_LaborRate , m_LaborRate, -1, -1);
	}
}
