/*
 * Holds one error entry as five scalar members: a byte ObjectID, an int NumberOfRow and three
 * strings. Every getter, has-check and setter passes the member's fixed m_ index to the
 * BusinessObject base, together with the System.TypeCode of its C# type. Getters pass a null tag
 * and setters pass the TAG_ string. The static constructor registers names, an empty dependency
 * list, the counts and one tag per member. BaanErrorDoc's static constructor triggers it through
 * initializeClass.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class BaanErrorStructure : BusinessObject
{
	public static string _TAG_NAME = "BaanErrorStructure";
	private static string _TYPE_NAME = System.Type.GetType("BaanErrorStructure").AssemblyQualifiedName;
	private static string TAG_ObjectID = "ObjectID";
	private static string TAG_NumberOfRow = "NumberOfRow";
	private static string TAG_Field = "Field";
	private static string TAG_ErrorCode = "ErrorCode";
	private static string TAG_ErrorDescription = "ErrorDescription";
	/// <summary>
	/// Indices 0 to 4 must match the registerTagName calls below and stay under s_memberCount,
	/// which is 5, one past the highest index.
	/// </summary>
	private static int m_ObjectID = 0;
	private static int m_NumberOfRow = 1;
	private static int m_Field = 2;
	private static int m_ErrorCode = 3;
	private static int m_ErrorDescription = 4;

	private static int s_memberCount = 5;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	/// <summary>
	/// s_typeCount is 0, so this is an empty array and no other business object type is listed as a
	/// dependency.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	public BaanErrorStructure() : base(_TYPE_NAME){}
	public BaanErrorStructure(BusinessObject bo) : base(bo){}
	/// <summary>
	/// The TypeCode passed here and in setObjectID must agree with the cast and the parameter type.
	/// Both are Byte here, so values run from 0 to 255.
	/// </summary>
	public byte getObjectID()  { return (byte)base.getPrimalMember(System.TypeCode.Byte, m_ObjectID, (string) null, true); }
	public bool hasObjectID()  { return base.hasMember(m_ObjectID); }
	public void setObjectID(byte p_ObjectID)  { base.setPrimalMember(System.TypeCode.Byte, m_ObjectID, p_ObjectID, (string) TAG_ObjectID, true); }
	public int getNumberOfRow()  { return (int)base.getPrimalMember(System.TypeCode.Int32, m_NumberOfRow, (string) null, true); }
	public bool hasNumberOfRow()  { return base.hasMember(m_NumberOfRow); }
	public void setNumberOfRow(int p_NumberOfRow)  { base.setPrimalMember(System.TypeCode.Int32, m_NumberOfRow, p_NumberOfRow, (string) TAG_NumberOfRow, true); }
	public string getField()  { return (string)base.getPrimalMember(System.TypeCode.String, m_Field, (string) null, true); }
	public bool hasField()  { return base.hasMember(m_Field); }
	public void setField(string p_Field)  { base.setPrimalMember(System.TypeCode.String, m_Field, p_Field, (string) TAG_Field, true); }
	public string getErrorCode()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ErrorCode, (string) null, true); }
	public bool hasErrorCode()  { return base.hasMember(m_ErrorCode); }
	public void setErrorCode(string p_ErrorCode)  { base.setPrimalMember(System.TypeCode.String, m_ErrorCode, p_ErrorCode, (string) TAG_ErrorCode, true); }
	public string getErrorDescription()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ErrorDescription, (string) null, true); }
	public bool hasErrorDescription()  { return base.hasMember(m_ErrorDescription); }
	public void setErrorDescription(string p_ErrorDescription)  { base.setPrimalMember(System.TypeCode.String, m_ErrorDescription, p_ErrorDescription, (string) TAG_ErrorDescription, true); }
	public static System.Type initializeClass() { return System.Type.GetType(_TYPE_NAME); }
	static BaanErrorStructure()
	{

		setNames(System.Type.GetType(_TYPE_NAME), new string[]{_TAG_NAME, "BaanErrorStructure"});

		setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);

		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, 
		s_typeElements, false);
		// Scalar members pass -1 for both trailing arguments. For its vector member, BaanErrorDoc
		// passes the v_ and c_ indices in those positions instead.
		registerTagName(_TYPE_NAME, TAG_ObjectID, m_ObjectID, -1, -1);
		registerTagName(_TYPE_NAME, TAG_NumberOfRow, m_NumberOfRow, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Field, m_Field, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ErrorCode, m_ErrorCode, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ErrorDescription, m_ErrorDescription, -1, -1);
	}

}
