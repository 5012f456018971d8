using System;
using OpenWorld.Adapter.Boi;

/// <remarks>
/// This class was created by the Baan Business Object compiler from file "tsboidll350004.out"
/// DO NOT EDIT!  Changes will be overwritten without warning.
/// </remarks>

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ListResultObjects : BusinessObject
{
	public static string _TAG_NAME;

	private static string TAG_ListRetvalObjects;
	private static string TAG_RecordSetObjects;
	private static string TAG_NumberOfRecords;
	private static string TAG_CallId;
	private static string TAG_SetComplete;
	private static string TAG_BaanErrorDoc;

	private static int m_ListRetvalObjects;
	private static int m_RecordSetObjects;
	private static int c_RecordSetObjects;
	private static int m_NumberOfRecords;
	private static int m_CallId;
	private static int m_SetComplete;
	private static int m_BaanErrorDoc;
	private static int c_BaanErrorDoc;
	private static int s_memberCount;
	private static int s_vectorCount;
	private static int s_typeCount;
	private static Type[] s_typeElements;

	public ListResultObjects() : base(_TYPE_NAME)
	{
	}

	public ListResultObjects(BusinessObject bo) : base(bo)
	{
	}
	// Population of primal-type member ListRetvalObjects
	public int getListRetvalObjects()
	{
		return (int)getPrimalMember(TypeCode.Int32, m_ListRetvalObjects);
	}

	public bool hasListRetvalObjects()
	{
		return hasMember(m_ListRetvalObjects);
	}

	public void setListRetvalObjects(int p_ListRetvalObjects)
	{
		setPrimalMember(TypeCode.Int32, m_ListRetvalObjects, p_ListRetvalObjects, TAG_ListRetvalObjects);
	}

	// Population of member-type RecordSetObjects
	public RecordSetObjects getRecordSetObjects()
	{
		BusinessObject mbo = getMemberElement(m_RecordSetObjects);
		if (mbo != null) return new RecordSetObjects(mbo); else return null;
	}

	public bool hasRecordSetObjects()
	{
		return hasMember(m_RecordSetObjects);
	}

	public void setRecordSetObjects(RecordSetObjects p_RecordSetObjects)
	{
		setMemberBusinessElement(m_RecordSetObjects, p_RecordSetObjects);
	}

	// Population of primal-type member NumberOfRecords
	public int getNumberOfRecords()
	{
		return (int)getPrimalMember(TypeCode.Int32, m_NumberOfRecords);
	}

	public bool hasNumberOfRecords()
	{
		return hasMember(m_NumberOfRecords);
	}

	public void setNumberOfRecords(int p_NumberOfRecords)
	{
		setPrimalMember(TypeCode.Int32, m_NumberOfRecords, p_NumberOfRecords, TAG_NumberOfRecords);
	}

	// Population of primal-type member CallId
	public int getCallId()
	{
		return (int)getPrimalMember(TypeCode.Int32, m_CallId);
	}

	public bool hasCallId()
	{
		return hasMember(m_CallId);
	}

	public void setCallId(int p_CallId)
	{
		setPrimalMember(TypeCode.Int32, m_CallId, p_CallId, TAG_CallId);
	}

	// Population of primal-type member SetComplete
	public string getSetComplete()
	{
		return (string)getPrimalMember(TypeCode.String, m_SetComplete);
	}

	public bool hasSetComplete()
	{
		return hasMember(m_SetComplete);
	}

	public void setSetComplete(string p_SetComplete)
	{
		setPrimalMember(TypeCode.String, m_SetComplete, p_SetComplete, TAG_SetComplete);
	}

	// Population of member-type BaanErrorDoc
	public BaanErrorDoc getBaanErrorDoc()
	{
		BusinessObject mbo = getMemberElement(m_BaanErrorDoc);
		if (mbo != null) return new BaanErrorDoc(mbo); else return null;
	}

	public bool hasBaanErrorDoc()
	{
		return hasMember(m_BaanErrorDoc);
	}

	public void setBaanErrorDoc(BaanErrorDoc p_BaanErrorDoc)
	{
		setMemberBusinessElement(m_BaanErrorDoc, p_BaanErrorDoc);
	}

	public static Type initializeClass()
	{
		return Type.GetType(_TYPE_NAME);
	}

	static ListResultObjects()
	{
		_TAG_NAME							= "tsboidll350004.list";

		TAG_ListRetvalObjects				= "tsboidll350004.list";
		TAG_RecordSetObjects				= "recordsetobjects";
		TAG_NumberOfRecords					= "nrec";
		TAG_CallId							= "clid";
		TAG_SetComplete						= "stcm";
		TAG_BaanErrorDoc					= "BaanErrorDoc";

		m_ListRetvalObjects					= 0;
		m_RecordSetObjects					= 1;
		c_RecordSetObjects					= 0;
		m_NumberOfRecords					= 2;
		m_CallId							= 3;
		m_SetComplete						= 4;
		m_BaanErrorDoc						= 5;
		c_BaanErrorDoc						= 1;
		s_memberCount						= 6;
		s_vectorCount						= 0;
		s_typeCount							= 2;
		s_typeElements						= new Type[s_typeCount];
		s_typeElements[0]					= RecordSetObjects.initializeClass();
		s_typeElements[1]					= BaanErrorDoc.initializeClass();
		setNames(Type.GetType(_TYPE_NAME), _TAG_NAME, "ListResultObjects");
		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements);

		registerTagName(_TYPE_NAME, TAG_ListRetvalObjects, m_ListRetvalObjects, -1, -1);
		registerTagName(_TYPE_NAME, TAG_RecordSetObjects, m_RecordSetObjects, -1, c_RecordSetObjects);
		registerTagName(_TYPE_NAME, TAG_NumberOfRecords, m_NumberOfRecords, -1, -1);
		registerTagName(_TYPE_NAME, TAG_CallId, m_CallId, -1, -1);
		registerTagName(_TYPE_NAME, TAG_SetComplete, m_SetComplete, -1, -1);
		registerTagName(_TYPE_NAME, TAG_BaanErrorDoc, m_BaanErrorDoc, -1, c_BaanErrorDoc);
	}
//
// private and protected section
//
	private static string _TYPE_NAME = Type.GetType("ListResultObjects").AssemblyQualifiedName;

}
