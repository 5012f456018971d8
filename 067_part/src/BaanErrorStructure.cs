using System;
using OpenWorld.Adapter.Boi;

/// <remarks>
/// This class was created by the Baan Business Object compiler from file "BaanErrorStructure.cs"
/// DO NOT EDIT!  Changes will be overwritten without warning.
/// </remarks>

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class BaanErrorStructure : BusinessObject
{
	public static string _TAG_NAME;

	private static string TAG_ObjectID;
	private static string TAG_NumberOfRow;
	private static string TAG_Field;
	private static string TAG_ErrorCode;
	private static string TAG_ErrorDescription;

	private static int m_ObjectID;
	private static int m_NumberOfRow;
	private static int m_Field;
	private static int m_ErrorCode;
	private static int m_ErrorDescription;
	private static int s_memberCount;
	private static int s_vectorCount;
	private static int s_typeCount;
	private static Type[] s_typeElements;

	public BaanErrorStructure() : base(_TYPE_NAME)
	{
	}

	public BaanErrorStructure(BusinessObject bo) : base(bo)
	{
	}
	// Population of primal-type member ObjectID
	public byte getObjectID()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_ObjectID);
	}

	public bool hasObjectID()
	{
		return hasMember(m_ObjectID);
	}

	public void setObjectID(byte p_ObjectID)
	{
		setPrimalMember(TypeCode.Byte, m_ObjectID, p_ObjectID, TAG_ObjectID);
	}

	// Population of primal-type member NumberOfRow
	public int getNumberOfRow()
	{
		return (int)getPrimalMember(TypeCode.Int32, m_NumberOfRow);
	}

	public bool hasNumberOfRow()
	{
		return hasMember(m_NumberOfRow);
	}

	public void setNumberOfRow(int p_NumberOfRow)
	{
		setPrimalMember(TypeCode.Int32, m_NumberOfRow, p_NumberOfRow, TAG_NumberOfRow);
	}

	// Population of primal-type member Field
	public string getField()
	{
		return (string)getPrimalMember(TypeCode.String, m_Field);
	}

	public bool hasField()
	{
		return hasMember(m_Field);
	}

	public void setField(string p_Field)
	{
		setPrimalMember(TypeCode.String, m_Field, p_Field, TAG_Field);
	}

	// Population of primal-type member ErrorCode
	public string getErrorCode()
	{
		return (string)getPrimalMember(TypeCode.String, m_ErrorCode);
	}

	public bool hasErrorCode()
	{
		return hasMember(m_ErrorCode);
	}

	public void setErrorCode(string p_ErrorCode)
	{
		setPrimalMember(TypeCode.String, m_ErrorCode, p_ErrorCode, TAG_ErrorCode);
	}

	// Population of primal-type member ErrorDescription
	public string getErrorDescription()
	{
		return (string)getPrimalMember(TypeCode.String, m_ErrorDescription);
	}

	public bool hasErrorDescription()
	{
		return hasMember(m_ErrorDescription);
	}

	public void setErrorDescription(string p_ErrorDescription)
	{
		setPrimalMember(TypeCode.String, m_ErrorDescription, p_ErrorDescription, TAG_ErrorDescription);
	}

	public static Type initializeClass()
	{
		return Type.GetType(_TYPE_NAME);
	}

	static BaanErrorStructure()
	{
		_TAG_NAME							= "BaanErrorStructure";

		TAG_ObjectID						= "ObjectID";
		TAG_NumberOfRow						= "NumberOfRow";
		TAG_Field							= "Field";
		TAG_ErrorCode						= "ErrorCode";
		TAG_ErrorDescription				= "ErrorDescription";

		m_ObjectID							= 0;
		m_NumberOfRow						= 1;
		m_Field								= 2;
		m_ErrorCode							= 3;
		m_ErrorDescription					= 4;
		s_memberCount						= 5;
		s_vectorCount						= 0;
		s_typeCount							= 0;
		s_typeElements						= new Type[s_typeCount];
		setNames(Type.GetType(_TYPE_NAME), _TAG_NAME, "BaanErrorStructure");
		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements);

		registerTagName(_TYPE_NAME, TAG_ObjectID, m_ObjectID, -1, -1);
		registerTagName(_TYPE_NAME, TAG_NumberOfRow, m_NumberOfRow, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Field, m_Field, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ErrorCode, m_ErrorCode, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ErrorDescription, m_ErrorDescription, -1, -1);
	}
//
// private and protected section
//
	private static string _TYPE_NAME = Type.GetType("BaanErrorStructure").AssemblyQualifiedName;

}
