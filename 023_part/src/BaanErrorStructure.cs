/*
 * Describes one error record with five scalar fields: a byte object ID, an int row number, and
 * three strings for field, error code and description. The static constructor gives each field a
 * member slot from 0 to 4 and registers its tag name with BusinessObject. It declares no vectors
 * and no dependent types. Each getter, has-check and setter then addresses its field by that slot.
 * BaanErrorDoc triggers this registration through initializeClass when it builds its own type
 * list.
 */
using System;
using OpenWorld.Adapter.Boi;

 [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class BaanErrorStructure : BusinessObject
{
	public static String _TAG_NAME;
	static String TAG_ObjectID; static String TAG_NumberOfRow; static String TAG_Field; static String TAG_ErrorCode; static String TAG_ErrorDescription; static int m_ObjectID; static int m_NumberOfRow; static int m_Field; static int m_ErrorCode; static int m_ErrorDescription; 
	private static int s_memberCount;
	private static int s_vectorCount;
	private static int s_typeCount;
	private static System.Type [] s_typeElements;
	private static String _TYPE_NAME;

	static BaanErrorStructure(){
		_TAG_NAME = "BaanErrorStructure";
		_TYPE_NAME = System.Type.GetType("BaanErrorStructure").AssemblyQualifiedName;

		TAG_ObjectID = "ObjectID";
		TAG_NumberOfRow = "NumberOfRow";
		TAG_Field = "Field";
		TAG_ErrorCode = "ErrorCode";
		TAG_ErrorDescription = "ErrorDescription";
		m_ObjectID = 0;
		m_NumberOfRow = 1;
		m_Field = 2;
		m_ErrorCode = 3;
		// Slots run from 0 to 4, matching s_memberCount of 5. Adding a field means taking slot 5,
		// raising the count and adding its own registerTagName call.
		m_ErrorDescription = 4;
		s_memberCount = 5;
		s_vectorCount = 0;
		s_typeCount = 0;
		s_typeElements = new System.Type [s_typeCount];
		BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new String[] {_TAG_NAME, "BaanErrorStructure"});
		BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
		BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
		// Scalar fields pass -1 in both trailing positions, where BaanErrorDoc's list member
		// passes its v_ and c_ indexes.
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ObjectID, m_ObjectID, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_NumberOfRow, m_NumberOfRow, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Field, m_Field, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ErrorCode, m_ErrorCode, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ErrorDescription, m_ErrorDescription, -1, -1);
	}
	public BaanErrorStructure() : base(_TYPE_NAME) {}
	public BaanErrorStructure(BusinessObject bo) : base(bo) {}
	public byte getObjectID()  {
		// The cast unboxes, so the helper's result must be a boxed Byte. If it yields null, the
		// cast throws NullReferenceException, so call hasObjectID first when the field may be
		// absent.
		return ((byte )(getPrimalMember(TypeCode.Byte, m_ObjectID, null, true)));
	}
	public bool hasObjectID()  {
		return hasMember(m_ObjectID);
	}

	public void setObjectID(byte p_ObjectID)  {
		setPrimalMember(TypeCode.Byte, m_ObjectID, p_ObjectID, TAG_ObjectID, true);
	}

	public int getNumberOfRow()  {
		// The same unboxing rule applies here for Int32. The string getters below use reference
		// casts and pass a null result through.
		return ((int )(getPrimalMember(TypeCode.Int32, m_NumberOfRow, null, true)));
	}
	public bool hasNumberOfRow()  {
		return hasMember(m_NumberOfRow);
	}

	public void setNumberOfRow(int p_NumberOfRow)  {
		setPrimalMember(TypeCode.Int32, m_NumberOfRow, p_NumberOfRow, TAG_NumberOfRow, true);
	}

	public String getField()  {
		return ((String )(getPrimalMember(TypeCode.String, m_Field, null, true)));
	}
	public bool hasField()  {
		return hasMember(m_Field);
	}

	public void setField(String p_Field)  {
		setPrimalMember(TypeCode.String, m_Field, p_Field, TAG_Field, true);
	}

	public String getErrorCode()  {
		return ((String )(getPrimalMember(TypeCode.String, m_ErrorCode, null, true)));
	}
	public bool hasErrorCode()  {
		return hasMember(m_ErrorCode);
	}

	public void setErrorCode(String p_ErrorCode)  {
		setPrimalMember(TypeCode.String, m_ErrorCode, p_ErrorCode, TAG_ErrorCode, true);
	}

	public String getErrorDescription()  {
		return ((String )(getPrimalMember(TypeCode.String, m_ErrorDescription, null, true)));
	}
	public bool hasErrorDescription()  {
		return hasMember(m_ErrorDescription);
	}

	public void setErrorDescription(String p_ErrorDescription)  {
		setPrimalMember(TypeCode.String, m_ErrorDescription, p_ErrorDescription, TAG_ErrorDescription, true);
	}

	public static System.Type initializeClass()
	{
		return System.Type.GetType(_TYPE_NAME);
	}
}
