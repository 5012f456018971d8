/*
 * Typed result that ConfigurationsManager.ListAllConfigurations returns. It holds six members at
 * fixed indices: ListRetvalAllConfigurations, RecordSetConfigurations, NumberOfRecords, CallId,
 * SetComplete and BaanErrorDoc. Simple members are read and written through getPrimalMember and
 * setPrimalMember with a TypeCode. Nested objects go through getMemberElement and
 * setMemberBusinessElement. The data stays in the BusinessObject base, and this class only maps
 * names to indices. The static constructor records the two nested types, the member and vector
 * counts, and each member's tag.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ListResultAllConfigurations : BusinessObject  {

	public static String _TAG_NAME = "tsboidll350005.listallconfg";

	private static String _TYPE_NAME = Type.GetType("ListResultAllConfigurations").AssemblyQualifiedName;

	/// <summary>
	/// This is the same text as _TAG_NAME, so member 0 carries the object's own tag.
	/// </summary>
	private static String TAG_ListRetvalAllConfigurations = "tsboidll350005.listallconfg";
	private static String TAG_RecordSetConfigurations = "recordsetconfigurations";
	private static String TAG_NumberOfRecords = "nrec";
	private static String TAG_CallId = "clid";
	private static String TAG_SetComplete = "stcm";
	private static String TAG_BaanErrorDoc = "BaanErrorDoc";
	private static int m_ListRetvalAllConfigurations = 0;
	/// <summary>
	/// The c_ fields index s_typeElements. Slot 0 holds RecordSetConfigurations and slot 1 holds
	/// BaanErrorDoc, as filled in the static constructor.
	/// </summary>
	private static int m_RecordSetConfigurations = 1, c_RecordSetConfigurations = 0;
	private static int m_NumberOfRecords = 2;
	private static int m_CallId = 3;
	private static int m_SetComplete = 4;
	private static int m_BaanErrorDoc = 5, c_BaanErrorDoc = 1;

	/// <summary>
	/// There are six members (indices 0 through 5 above) and no vectors. A new member needs a
	/// higher count, a new index and its own registerTagName call.
	/// </summary>
	private static int s_memberCount = 6;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 2;
	private static Type[] s_typeElements = new Type[s_typeCount];

	public ListResultAllConfigurations() : base(ListResultAllConfigurations._TYPE_NAME) {
	}

	public ListResultAllConfigurations(BusinessObject bo) : base(bo) {
	}

	// Simple elements

	public int getListRetvalAllConfigurations() {
		// Index 0 is read as a Decimal-coded member and cast to int. NumberOfRecords and CallId
		// follow the same pattern.
		return (int)getPrimalMember(TypeCode.Decimal, m_ListRetvalAllConfigurations, null, true);
	}
	public bool hasListRetvalAllConfigurations() {
		return hasMember(m_ListRetvalAllConfigurations);
	}
	public void setListRetvalAllConfigurations(int p_ListRetvalAllConfigurations) {
		setPrimalMember(TypeCode.Decimal, m_ListRetvalAllConfigurations, p_ListRetvalAllConfigurations, ListResultAllConfigurations.TAG_ListRetvalAllConfigurations, true);
	}

	public int getNumberOfRecords() {
		return (int)getPrimalMember(TypeCode.Decimal, m_NumberOfRecords, null, true);
	}
	public bool hasNumberOfRecords() {
		return hasMember(m_NumberOfRecords);
	}
	public void setNumberOfRecords(int p_NumberOfRecords) {
		setPrimalMember(TypeCode.Decimal, m_NumberOfRecords, p_NumberOfRecords, ListResultAllConfigurations.TAG_NumberOfRecords, true);
	}

	public int getCallId() {
		return (int)getPrimalMember(TypeCode.Decimal, m_CallId, null, true);
	}
	public bool hasCallId() {
		return hasMember(m_CallId);
	}
	public void setCallId(int p_CallId) {
		setPrimalMember(TypeCode.Decimal, m_CallId, p_CallId, ListResultAllConfigurations.TAG_CallId, true);
	}

	public String getSetComplete() {
		// SetComplete is the only String-coded simple member; the other three use
		// TypeCode.Decimal.
		return (String)getPrimalMember(TypeCode.String, m_SetComplete, null, true);
	}
	public bool hasSetComplete() {
		return hasMember(m_SetComplete);
	}
	public void setSetComplete(String p_SetComplete) {
		setPrimalMember(TypeCode.String, m_SetComplete, p_SetComplete, ListResultAllConfigurations.TAG_SetComplete, true);
	}

	// Business elements

	public RecordSetConfigurations getRecordSetConfigurations() {
		BusinessObject bo = getMemberElement(m_RecordSetConfigurations);
		// Returns null when the base gives no element at index 1. Otherwise it wraps the element
		// as RecordSetConfigurations.
		return bo == null ? null : new RecordSetConfigurations(bo);
	}
	public bool hasRecordSetConfigurations() {
		return hasMember(m_RecordSetConfigurations);
	}
	public void setRecordSetConfigurations(RecordSetConfigurations p_RecordSetConfigurations) {
		setMemberBusinessElement(m_RecordSetConfigurations, p_RecordSetConfigurations);
	}

	public BaanErrorDoc getBaanErrorDoc() {
		BusinessObject bo = getMemberElement(m_BaanErrorDoc);
		return bo == null ? null : new BaanErrorDoc(bo);
	}
	public bool hasBaanErrorDoc() {
		return hasMember(m_BaanErrorDoc);
	}
	public void setBaanErrorDoc(BaanErrorDoc p_BaanErrorDoc) {
		setMemberBusinessElement(m_BaanErrorDoc, p_BaanErrorDoc);
	}

	public static Type initializeClass() {
		return Type.GetType(_TYPE_NAME);
	}

	static ListResultAllConfigurations() {

		// The slot order here must match c_RecordSetConfigurations = 0 and c_BaanErrorDoc = 1,
		// which registerTagName receives below.
		s_typeElements[0] = RecordSetConfigurations.initializeClass();
		s_typeElements[1] = BaanErrorDoc.initializeClass();

		Type type = Type.GetType(_TYPE_NAME);

		String[] tagNames = { _TAG_NAME, "ListResultAllConfigurations" };

		setNames(type, tagNames);

		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);

		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);

		// Simple members pass -1 for both the vector and the type slot. Only the two nested
		// objects pass their c_ slot, and none passes a vector index.
		registerTagName(_TYPE_NAME, TAG_ListRetvalAllConfigurations, m_ListRetvalAllConfigurations, -1, -1);
		registerTagName(_TYPE_NAME, TAG_RecordSetConfigurations, m_RecordSetConfigurations, -1, c_RecordSetConfigurations);
		registerTagName(_TYPE_NAME, TAG_NumberOfRecords, m_NumberOfRecords, -1, -1);
		registerTagName(_TYPE_NAME, TAG_CallId, m_CallId, -1, -1);
		registerTagName(_TYPE_NAME, TAG_SetComplete, m_SetComplete, -1, -1);
		registerTagName(_TYPE_NAME, TAG_BaanErrorDoc, m_BaanErrorDoc, -1, c_BaanErrorDoc);
	}

} // class ListResultAllConfigurations
