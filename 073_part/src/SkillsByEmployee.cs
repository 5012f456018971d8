/*
 * Wraps a generic business object as a typed record with three string fields and one float field.
 * Each field has get, has and set methods that pass a fixed member index and type code to the base
 * class. The static constructor registers the class under its tag name with a member count of four
 * and a vector count of zero. It then ties each short tag to its member index, so the indices,
 * tags and count must stay in step. Instances can be created empty from the class's own type name
 * or around an existing business object.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class SkillsByEmployee : BusinessObject
{
    /// <summary>
    /// Passes this class's assembly-qualified type name to the base class.
    /// </summary>
    public SkillsByEmployee() : base(_TYPE_NAME) { }
    /// <summary>
    /// Builds a typed view around an existing business object, as the iterator does for each
    /// element it returns.
    /// </summary>
    public SkillsByEmployee(BusinessObject bo) : base(bo) { }
    //----------------------- member number 0
    private static int m_ServiceEmployee = 0;
    public string getServiceEmployee()
		{ return (string)getPrimalMember(TypeCode.String, m_ServiceEmployee, null, true ); }

    public bool hasServiceEmployee()
		{ return hasMember(m_ServiceEmployee); }

    public void setServiceEmployee(string p_ServiceEmployee)
		{ setPrimalMember(TypeCode.String, m_ServiceEmployee, p_ServiceEmployee, TAG_ServiceEmployee, true); }

    //----------------------- member number 1
    private static int m_Skill = 1;
    public string getSkill()
		{ return (string)getPrimalMember(TypeCode.String, m_Skill, null, true ); }

    public bool hasSkill()
		{ return hasMember(m_Skill); }

    public void setSkill(string p_Skill)
		{ setPrimalMember(TypeCode.String, m_Skill, p_Skill, TAG_Skill, true); }

    //----------------------- member number 2
    private static int m_ObjectGroup = 2;
    public string getObjectGroup()
		{ return (string)getPrimalMember(TypeCode.String, m_ObjectGroup, null, true ); }

    public bool hasObjectGroup()
		{ return hasMember(m_ObjectGroup); }

    public void setObjectGroup(string p_ObjectGroup)
		{ setPrimalMember(TypeCode.String, m_ObjectGroup, p_ObjectGroup, TAG_ObjectGroup, true); }

    //----------------------- member number 3
    private static int m_SkillFactor = 3;
    /// <summary>
    /// The stored value is unboxed directly to float, so it must be held as a Single; the getter
    /// and the setter both use TypeCode.Single.
    /// </summary>
    public float getSkillFactor()
		{ return (float)getPrimalMember(TypeCode.Single, m_SkillFactor, null, true ); }

    public bool hasSkillFactor()
		{ return hasMember(m_SkillFactor); }

    public void setSkillFactor(float p_SkillFactor)
		{ setPrimalMember(TypeCode.Single, m_SkillFactor, p_SkillFactor, TAG_SkillFactor, true); }


    //=================================================================
	// interface for a generated BusinessObject class

	public static string _TAG_NAME = "tsmdm135";
	/// <summary>
	/// Field initializers run before the static constructor body, so this name is already set when
	/// the static constructor passes it to setNames, initializeTypeInfo and registerTagName.
	/// </summary>
	private static string _TYPE_NAME = typeof(SkillsByEmployee).AssemblyQualifiedName;

	//----------------------- public initialization
	public static Type initializeClass()
	{
		// Resolves the class's own Type from its assembly-qualified name; the manager calls this
		// method to make sure the static constructor has run.
		return Type.GetType(_TYPE_NAME);
	}

	//------------------------- private part
	private static string TAG_ServiceEmployee  = "emno";
	private static string TAG_Skill  = "skll";
	private static string TAG_ObjectGroup  = "cogr";
	private static string TAG_SkillFactor  = "afct";

	/// <summary>
	/// Must match the four member indices 0 to 3 declared above.
	/// </summary>
	private static int s_memberCount = 4;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;

	/// <summary>
	/// s_typeCount is initialized first, so this array is created with zero length, and the same
	/// empty array goes to setDependencies and initializeTypeInfo.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	/// <summary>
	/// Runs once before the class is first used, after all static field initializers, so the tags
	/// and indices below already hold their values.
	/// </summary>
	static SkillsByEmployee()
	{
		Type boType = Type.GetType(_TYPE_NAME);
		string[] names = { _TAG_NAME, "SkillsByEmployee" };
		setNames( boType, names );
		setDependencies( Type.GetType(_TYPE_NAME), s_typeElements );
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
		//----------------------- associations with other type elements
		registerTagName(_TYPE_NAME, TAG_ServiceEmployee, m_ServiceEmployee, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Skill, m_Skill, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ObjectGroup, m_ObjectGroup, -1, -1);
		registerTagName(_TYPE_NAME, TAG_SkillFactor, m_SkillFactor, -1, -1);
	}
}
