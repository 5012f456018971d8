/*
 * Wraps one row of the tssoc206 table as a BusinessObject with typed get, has and set accessors,
 * plus an iterator wrapper and a manager that runs two prepared queries against the table. Each
 * accessor hands the base class a fixed member index and a TypeCode, and setters also pass the
 * member's tag. The record class's static constructor registers the type name, the member count
 * and every tag-to-index pair, so indexes, tags and count must stay consistent. The manager builds
 * its query specs once, turns caller arguments into strings, and either runs a query at once or
 * queues it through the add methods.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceExecutionAssignments : BusinessObject {
	public static string _TAG_NAME = "tssoc206";
	/// <summary>
	/// The class has no namespace, so the bare name resolves to this type; every registration and
	/// the base constructor key on this assembly-qualified name.
	/// </summary>
	private static string _TYPE_NAME = System.Type.GetType("ServiceExecutionAssignments").AssemblyQualifiedName;
	private static string TAG_AssignmentLine = "asln";
	private static string TAG_ServiceEngineer = "emno";
	private static string TAG_ServiceOrder = "orno";
	private static string TAG_Activity = "acln";
	private static string TAG_AcceptedTime = "actm";
	private static string TAG_ActualFinishTime = "aftm";
	private static string TAG_AssignmentDuration = "asdu";
	private static string TAG_ExecutionStartTime = "astm";
	private static string TAG_CalendarCheck = "cchk";
	private static string TAG_DownloadedTime = "dltm";
	private static string TAG_JobSheetCompletionTime = "jctm";
	private static string TAG_LastChangedTime = "ltct";
	private static string TAG_PlannedFinishTime = "pftm";
	private static string TAG_PlannedStartTime = "pstm";
	private static string TAG_RejectionTime = "rjtm";
	/// <summary>
	/// Member indexes 0 to 14 are shared by the accessors and registerTagName; a new member needs a
	/// new index, a tag, a registerTagName call and a larger s_memberCount.
	/// </summary>
	private static int m_AssignmentLine = 0;
	private static int m_ServiceEngineer = 1;
	private static int m_ServiceOrder = 2;
	private static int m_Activity = 3;
	private static int m_AcceptedTime = 4;
	private static int m_ActualFinishTime = 5;
	private static int m_AssignmentDuration = 6;
	private static int m_ExecutionStartTime = 7;
	private static int m_CalendarCheck = 8;
	private static int m_DownloadedTime = 9;
	private static int m_JobSheetCompletionTime = 10;
	private static int m_LastChangedTime = 11;
	private static int m_PlannedFinishTime = 12;
	private static int m_PlannedStartTime = 13;
	private static int m_RejectionTime = 14;
	/// <summary>
	/// Must equal the highest member index plus one: 14 + 1 = 15.
	/// </summary>
	private static int s_memberCount = 15;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	/// <summary>
	/// Both counts are zero, so this array is empty and the type declares no dependencies on other
	/// business object types.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];
	/// <summary>
	/// Creates an empty record of this type, identified to the base class by _TYPE_NAME.
	/// </summary>
	public ServiceExecutionAssignments() : base(_TYPE_NAME) {
	}
	/// <summary>
	/// Wraps an existing BusinessObject; show and the iterator's nextElement use it to type raw
	/// query results.
	/// </summary>
	public ServiceExecutionAssignments(BusinessObject bo) : base(bo) {
	}
	public short getAssignmentLine() {
		// The unboxing cast needs the stored object to be a boxed short; hasAssignmentLine tells
		// whether the member is set before reading.
		return (short)getPrimalMember(TypeCode.Int16, m_AssignmentLine);
	}
	public bool hasAssignmentLine() {
		return hasMember(m_AssignmentLine);
	}
	public void setAssignmentLine(short p_AssignmentLine) {
		// The index and tag passed here are the same pair registered in the static constructor, so
		// both must change together.
		setPrimalMember(TypeCode.Int16, m_AssignmentLine, p_AssignmentLine, TAG_AssignmentLine);
	}
	public string getServiceEngineer() {
		// Casting to string leaves a null result as null, unlike the value-type casts used by the
		// other getters.
		return (string)getPrimalMember(TypeCode.String, m_ServiceEngineer);
	}
	public bool hasServiceEngineer() {
		return hasMember(m_ServiceEngineer);
	}
	public void setServiceEngineer(string p_ServiceEngineer) {
		setPrimalMember(TypeCode.String, m_ServiceEngineer, p_ServiceEngineer, TAG_ServiceEngineer);
	}
	public string getServiceOrder() {
		return (string)getPrimalMember(TypeCode.String, m_ServiceOrder);
	}
	public bool hasServiceOrder() {
		return hasMember(m_ServiceOrder);
	}
	public void setServiceOrder(string p_ServiceOrder) {
		setPrimalMember(TypeCode.String, m_ServiceOrder, p_ServiceOrder, TAG_ServiceOrder);
	}
	public short getActivity() {
		return (short)getPrimalMember(TypeCode.Int16, m_Activity);
	}
	public bool hasActivity() {
		return hasMember(m_Activity);
	}
	public void setActivity(short p_Activity) {
		setPrimalMember(TypeCode.Int16, m_Activity, p_Activity, TAG_Activity);
	}
	public DateTime getAcceptedTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_AcceptedTime);
	}
	public bool hasAcceptedTime() {
		return hasMember(m_AcceptedTime);
	}
	public void setAcceptedTime(DateTime p_AcceptedTime) {
		setPrimalMember(TypeCode.DateTime, m_AcceptedTime, p_AcceptedTime, TAG_AcceptedTime);
	}
	public DateTime getActualFinishTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_ActualFinishTime);
	}
	public bool hasActualFinishTime() {
		return hasMember(m_ActualFinishTime);
	}
	public void setActualFinishTime(DateTime p_ActualFinishTime) {
		setPrimalMember(TypeCode.DateTime, m_ActualFinishTime, p_ActualFinishTime, TAG_ActualFinishTime);
	}
	public double getAssignmentDuration() {
		// The member is stored under TypeCode.Double, so the value must round-trip as a boxed
		// double for this cast to succeed.
		return (double)getPrimalMember(TypeCode.Double, m_AssignmentDuration);
	}
	public bool hasAssignmentDuration() {
		return hasMember(m_AssignmentDuration);
	}
	public void setAssignmentDuration(double p_AssignmentDuration) {
		setPrimalMember(TypeCode.Double, m_AssignmentDuration, p_AssignmentDuration, TAG_AssignmentDuration);
	}
	public DateTime getExecutionStartTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_ExecutionStartTime);
	}
	public bool hasExecutionStartTime() {
		return hasMember(m_ExecutionStartTime);
	}
	public void setExecutionStartTime(DateTime p_ExecutionStartTime) {
		setPrimalMember(TypeCode.DateTime, m_ExecutionStartTime, p_ExecutionStartTime, TAG_ExecutionStartTime);
	}
	public byte getCalendarCheck() {
		// Read as a single byte; unboxing fails if the stored object is any wider integer type.
		return (byte)getPrimalMember(TypeCode.Byte, m_CalendarCheck);
	}
	public bool hasCalendarCheck() {
		return hasMember(m_CalendarCheck);
	}
	public void setCalendarCheck(byte p_CalendarCheck) {
		setPrimalMember(TypeCode.Byte, m_CalendarCheck, p_CalendarCheck, TAG_CalendarCheck);
	}
	public DateTime getDownloadedTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_DownloadedTime);
	}
	public bool hasDownloadedTime() {
		return hasMember(m_DownloadedTime);
	}
	public void setDownloadedTime(DateTime p_DownloadedTime) {
		setPrimalMember(TypeCode.DateTime, m_DownloadedTime, p_DownloadedTime, TAG_DownloadedTime);
	}
	public DateTime getJobSheetCompletionTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_JobSheetCompletionTime);
	}
	public bool hasJobSheetCompletionTime() {
		return hasMember(m_JobSheetCompletionTime);
	}
	public void setJobSheetCompletionTime(DateTime p_JobSheetCompletionTime) {
		setPrimalMember(TypeCode.DateTime, m_JobSheetCompletionTime, p_JobSheetCompletionTime, TAG_JobSheetCompletionTime);
	}
	public DateTime getLastChangedTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_LastChangedTime);
	}
	public bool hasLastChangedTime() {
		return hasMember(m_LastChangedTime);
	}
	public void setLastChangedTime(DateTime p_LastChangedTime) {
		setPrimalMember(TypeCode.DateTime, m_LastChangedTime, p_LastChangedTime, TAG_LastChangedTime);
	}
	public DateTime getPlannedFinishTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_PlannedFinishTime);
	}
	public bool hasPlannedFinishTime() {
		return hasMember(m_PlannedFinishTime);
	}
	public void setPlannedFinishTime(DateTime p_PlannedFinishTime) {
		setPrimalMember(TypeCode.DateTime, m_PlannedFinishTime, p_PlannedFinishTime, TAG_PlannedFinishTime);
	}
	public DateTime getPlannedStartTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_PlannedStartTime);
	}
	public bool hasPlannedStartTime() {
		return hasMember(m_PlannedStartTime);
	}
	public void setPlannedStartTime(DateTime p_PlannedStartTime) {
		setPrimalMember(TypeCode.DateTime, m_PlannedStartTime, p_PlannedStartTime, TAG_PlannedStartTime);
	}
	public DateTime getRejectionTime() {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_RejectionTime);
	}
	public bool hasRejectionTime() {
		return hasMember(m_RejectionTime);
	}
	public void setRejectionTime(DateTime p_RejectionTime) {
		setPrimalMember(TypeCode.DateTime, m_RejectionTime, p_RejectionTime, TAG_RejectionTime);
	}
	public static Type initializeClass() {
		// Being a static member, calling this forces the static constructor to run first, so the
		// tag registrations exist before the manager uses the type.
		return System.Type.GetType(_TYPE_NAME);
	}
	/// <summary>
	/// Sets up the names and dependencies, then sizes the type info with the member and vector
	/// counts, and only after that maps each tag to its member index.
	/// </summary>
	static ServiceExecutionAssignments() {
		setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "ServiceExecutionAssignments" });
		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		// The false flag and the zero vector count are passed as they stand; s_memberCount decides
		// how many member slots are expected.
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
		registerTagName(_TYPE_NAME, TAG_AssignmentLine, m_AssignmentLine);
		registerTagName(_TYPE_NAME, TAG_ServiceEngineer, m_ServiceEngineer);
		registerTagName(_TYPE_NAME, TAG_ServiceOrder, m_ServiceOrder);
		registerTagName(_TYPE_NAME, TAG_Activity, m_Activity);
		registerTagName(_TYPE_NAME, TAG_AcceptedTime, m_AcceptedTime);
		registerTagName(_TYPE_NAME, TAG_ActualFinishTime, m_ActualFinishTime);
		registerTagName(_TYPE_NAME, TAG_AssignmentDuration, m_AssignmentDuration);
		registerTagName(_TYPE_NAME, TAG_ExecutionStartTime, m_ExecutionStartTime);
		registerTagName(_TYPE_NAME, TAG_CalendarCheck, m_CalendarCheck);
		registerTagName(_TYPE_NAME, TAG_DownloadedTime, m_DownloadedTime);
		registerTagName(_TYPE_NAME, TAG_JobSheetCompletionTime, m_JobSheetCompletionTime);
		registerTagName(_TYPE_NAME, TAG_LastChangedTime, m_LastChangedTime);
		registerTagName(_TYPE_NAME, TAG_PlannedFinishTime, m_PlannedFinishTime);
		registerTagName(_TYPE_NAME, TAG_PlannedStartTime, m_PlannedStartTime);
		registerTagName(_TYPE_NAME, TAG_RejectionTime, m_RejectionTime);
	}
}
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceExecutionAssignmentsIterator {
	/// <summary>
	/// Every call is forwarded to this raw iterator; this class only adds typing of each element.
	/// </summary>
	private Iterator m_impl;
	public ServiceExecutionAssignmentsIterator(Iterator pImpl) {
		m_impl = pImpl;
	}
	public bool hasMoreElements() {
		return m_impl.hasMoreElements();
	}
	public ServiceExecutionAssignments nextElement() {
		// Each raw element is wrapped in a new ServiceExecutionAssignments, so a typed wrapper is
		// built per fetched row.
		return new ServiceExecutionAssignments(m_impl.nextElement());
	}
	public void setFetchSize(int iSize) {
		// Forwarded unchanged, letting callers tune how many rows the underlying iterator fetches
		// at a time.
		m_impl.setFetchSize(iSize);
	}
}
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceExecutionAssignmentsManager : BusinessObjectManager {
	/// <summary>
	/// A one-element array returned by getBusinessObjectTypes, telling the base manager which
	/// record type its queries produce.
	/// </summary>
	private static Type[] s_businessObjectTypes = new Type[1] { System.Type.GetType("ServiceExecutionAssignments") };
	public ServiceExecutionAssignmentsManager() {
	}
	private static BaanSqlQuerySpec s_bsq_show;
	/// <summary>
	/// Looks up one row by service order and assignment line, returning null when the query yields
	/// no object.
	/// </summary>
	public ServiceExecutionAssignments show(string p_thisServiceOrder, short p_thisAssignmentLine) {
		// Values are listed in setParameters order, order first and line second; a line of 3 is
		// passed as the string "3".
		string[] uniqueParams = new string[2]
		{
			p_thisServiceOrder,
			p_thisAssignmentLine.ToString()
		};
		BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_show, uniqueParams);
		return bo == null ? null : new ServiceExecutionAssignments(bo);
	}
	/// <summary>
	/// Queues the same show query with the same arguments instead of running it and returning a
	/// record.
	/// </summary>
	public void addShow(string p_thisServiceOrder, short p_thisAssignmentLine) {
		string[] uniqueParams = new string[2]
		{
			p_thisServiceOrder,
			p_thisAssignmentLine.ToString()
		};
		addBaanSqlQuery(s_bsq_show, uniqueParams);
	}
	private static BaanSqlQuerySpec s_bsq_list;
	/// <summary>
	/// Returns every row whose _index1 value falls between the two bound pairs given by the
	/// arguments.
	/// </summary>
	public ServiceExecutionAssignmentsIterator list(string p_fromServiceOrder, string p_toServiceOrder, short p_fromAssignmentLine, short p_toAssignmentLine) {
		// The order here follows setParameters (from order, to order, from line, to line), not the
		// order the placeholders appear in the query text.
		string[] uniqueParams = new string[4]
		{
			p_fromServiceOrder,
			p_toServiceOrder,
			p_fromAssignmentLine.ToString(),
			p_toAssignmentLine.ToString()
		};
		return new ServiceExecutionAssignmentsIterator(baanSqlQueryIterator(s_bsq_list, uniqueParams));
	}
	/// <summary>
	/// Queues the list query with the same four arguments instead of returning an iterator.
	/// </summary>
	public void addList(string p_fromServiceOrder, string p_toServiceOrder, short p_fromAssignmentLine, short p_toAssignmentLine) {
		string[] uniqueParams = new string[4]
		{
			p_fromServiceOrder,
			p_toServiceOrder,
			p_fromAssignmentLine.ToString(),
			p_toAssignmentLine.ToString()
		};
		addBaanSqlQuery(s_bsq_list, uniqueParams);
	}
	protected override Type[] getBusinessObjectTypes() {
		// Called before returning the type so the record class's static registrations are done
		// before the base manager works with it.
		ServiceExecutionAssignments.initializeClass();
		return s_businessObjectTypes;
	}
	static ServiceExecutionAssignmentsManager() {
		// Neither query uses a layout, so null is passed for both specs.
		BaanSqlQueryLayoutSpec layout = null;
		// Selects all columns of the single row matching the order in orno and the line in asln.
		s_bsq_show = new BaanSqlQuerySpec("select tssoc206.* from tssoc206 where tssoc206.orno = :thisServiceOrder and tssoc206.asln = :thisAssignmentLine", "show", layout, System.Type.GetType("ServiceExecutionAssignments"));
		// The parameter names match the :thisServiceOrder and :thisAssignmentLine placeholders,
		// and "i2" is the type given for the short line value.
		s_bsq_show.setParameters(new BaanSqlQueryParameterSpec[2]
		{
			new BaanSqlQueryParameterSpec("thisServiceOrder", "string", "tssoc200.orno"),
			new BaanSqlQueryParameterSpec("thisAssignmentLine", "i2", "tssoc206.asln")
		});
		// Reset before building the list spec so it too is created without a layout.
		layout = null;
		// Pairs the from bounds and the to bounds against _index1 in one inrange condition,
		// instead of filtering each column on its own.
		s_bsq_list = new BaanSqlQuerySpec("select tssoc206.* from tssoc206 where tssoc206._index1 inrange {:fromServiceOrder,:fromAssignmentLine} and {:toServiceOrder,:toAssignmentLine}", "list", layout, System.Type.GetType("ServiceExecutionAssignments"));
		// Declares four parameters in the same order as the uniqueParams arrays built in list and
		// addList, with "i2" again for the line bounds.
		s_bsq_list.setParameters(new BaanSqlQueryParameterSpec[4]
		{
			new BaanSqlQueryParameterSpec("fromServiceOrder", "string", "tssoc200.orno"),
			new BaanSqlQueryParameterSpec("toServiceOrder", "string", "tssoc200.orno"),
			new BaanSqlQueryParameterSpec("fromAssignmentLine", "i2", "tssoc206.asln"),
			new BaanSqlQueryParameterSpec("toAssignmentLine", "i2", "tssoc206.asln")
		});
	}
}
