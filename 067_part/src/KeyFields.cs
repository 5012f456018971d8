using System;
using OpenWorld.Adapter.Boi;

/// <remarks>
/// This class was created by the Baan Business Object compiler from file "KeyFields.cs"
/// DO NOT EDIT!  Changes will be overwritten without warning.
/// </remarks>

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class KeyFields : BusinessObject
{
	public static string _TAG_NAME;

	private static string TAG_Configuration;
	private static string TAG_Object;
	private static string TAG_ObjectNumber;

	private static int m_Configuration;
	private static int m_Object;
	private static int m_ObjectNumber;
	private static int s_memberCount;
	private static int s_vectorCount;
	private static int s_typeCount;
	private static Type[] s_typeElements;

	public KeyFields() : base(_TYPE_NAME)
	{
	}

	public KeyFields(BusinessObject bo) : base(bo)
	{
	}
	// Population of primal-type member Configuration
	public string getConfiguration()
	{
		return (string)getPrimalMember(TypeCode.String, m_Configuration);
	}

	public bool hasConfiguration()
	{
		return hasMember(m_Configuration);
	}

	public void setConfiguration(string p_Configuration)
	{
		setPrimalMember(TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration);
	}

	// Population of primal-type member Object
	public string getObject()
	{
		return (string)getPrimalMember(TypeCode.String, m_Object);
	}

	public bool hasObject()
	{
		return hasMember(m_Object);
	}

	public void setObject(string p_Object)
	{
		setPrimalMember(TypeCode.String, m_Object, p_Object, TAG_Object);
	}

	// Population of primal-type member ObjectNumber
	public Int16 getObjectNumber()
	{
		return (Int16)getPrimalMember(TypeCode.Int16, m_ObjectNumber);
	}

	public bool hasObjectNumber()
	{
		return hasMember(m_ObjectNumber);
	}

	public void setObjectNumber(Int16 p_ObjectNumber)
	{
		setPrimalMember(TypeCode.Int16, m_ObjectNumber, p_ObjectNumber, TAG_ObjectNumber);
	}

	public static Type initializeClass()
	{
		return Type.GetType(_TYPE_NAME);
	}

	static KeyFields()
	{
		_TAG_NAME							= "kyfl";

		TAG_Configuration					= "ccfg";
		TAG_Object							= "crob";
		TAG_ObjectNumber					= "oseq";

		m_Configuration						= 0;
		m_Object							= 1;
		m_ObjectNumber						= 2;
		s_memberCount						= 3;
		s_vectorCount						= 0;
		s_typeCount							= 0;
		s_typeElements						= new Type[s_typeCount];
		setNames(Type.GetType(_TYPE_NAME), _TAG_NAME, "KeyFields");
		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements);

		registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Object, m_Object, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ObjectNumber, m_ObjectNumber, -1, -1);
	}
//
// private and protected section
//
	private static string _TYPE_NAME = Type.GetType("KeyFields").AssemblyQualifiedName;

}
