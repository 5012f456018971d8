/*
 * Wraps a generic BusinessObject store in typed accessors for one kind of record with 35 scalar
 * fields. Each field has a slot index (the m_ numbers, 0 to 34) and a short tag string. The static
 * constructor registers the class-level names and every tag/index pair with the base class. After
 * that, each getter casts what the base returns to the field's CLR type, and each setter passes
 * the type code, slot, value and tag. C# runs the static constructor before the first instance is
 * made or any static member is used, so registration always precedes any get or set.
 * PlannedActivitiesIterator turns a generic Iterator into a stream of these wrappers.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual gives COM clients a dual class interface built from every public member in declaration
/// order, so adding, removing or reordering public methods changes the interface those clients were
/// bound against.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class PlannedActivities : BusinessObject
{
	/// <summary>
	/// The type-level tag. The static constructor passes it, together with the assembly-qualified
	/// type name, to setNames and initializeTypeInfo.
	/// </summary>
	public static string	_TAG_NAME = "tsspc200";
	/// <summary>
	/// The lookup uses the bare class name, so it depends on the class staying in the global
	/// namespace of the calling assembly. If Type.GetType returns null, reading
	/// AssemblyQualifiedName throws and the whole class fails to initialise.
	/// </summary>
	private static string	_TYPE_NAME = Type.GetType("PlannedActivities").AssemblyQualifiedName;

	/// <summary>
	/// Each tag appears twice: once in its setter and once in its registerTagName call. In both
	/// places it is paired with the m_ index of the same suffix, so a change to one tag must be
	/// made in both.
	/// </summary>
	private static string TAG_Configuration = "ccfg";
	private static string TAG_Activity = "crac";
	private static string TAG_ActivityNumber = "aseq";
	private static string TAG_Description = "desc";
	private static string TAG_SearchArgument = "sear";
	private static string TAG_ActivityGroup = "cagr";
	private static string TAG_ServiceType = "cstp";
	private static string TAG_ServiceCenter = "cwoc";
	private static string TAG_Checklist = "cchl";
	private static string TAG_Object = "crob";
	private static string TAG_ObjectNumber = "oseq";
	private static string TAG_EarliestStartTime = "esct";
	private static string TAG_PlannedStartTime = "psct";
	private static string TAG_PlannedFinishTime = "pfct";
	private static string TAG_LatestFinishTime = "lfct";
	private static string TAG_MeasurementType = "cmea";
	private static string TAG_PlannedDependentValue = "pdvl";
	private static string TAG_PlannedIndependentValue = "pivl";
	private static string TAG_ActivityDuration = "adur";
	private static string TAG_TravelingTime = "trtm";
	private static string TAG_Skill1 = "skla";
	private static string TAG_Skill2 = "sklb";
	private static string TAG_Skill3 = "sklc";
	private static string TAG_DowntimeRatio = "dbfc";
	private static string TAG_Appointment = "appo";
	private static string TAG_ActivityStatus = "stat";
	private static string TAG_BuyFromBusinessPartner = "otbp";
	private static string TAG_SubcontractingItem = "item";
	private static string TAG_ChangeMethod = "chme";
	private static string TAG_OriginalReferenceObject = "croo";
	private static string TAG_OriginalObjectNumber = "osqo";
	private static string TAG_NewObject = "cron";
	private static string TAG_NewObjectNumber = "osqn";
	private static string TAG_ActivityLineNumber = "acln";
	private static string TAG_ServiceOrder = "orno";

	/// <summary>
	/// Slot indexes run contiguously from 0 to 34, matching s_memberCount of 35. A new field needs
	/// index 35, a tag, a typed get/has/set trio, a registerTagName call and a bump of
	/// s_memberCount.
	/// </summary>
	private static int m_Configuration = 0;
	private static int m_Activity = 1;
	private static int m_ActivityNumber = 2;
	private static int m_Description = 3;
	private static int m_SearchArgument = 4;
	private static int m_ActivityGroup = 5;
	private static int m_ServiceType = 6;
	private static int m_ServiceCenter = 7;
	private static int m_Checklist = 8;
	private static int m_Object = 9;
	private static int m_ObjectNumber = 10;
	private static int m_EarliestStartTime = 11;
	private static int m_PlannedStartTime = 12;
	private static int m_PlannedFinishTime = 13;
	private static int m_LatestFinishTime = 14;
	private static int m_MeasurementType = 15;
	private static int m_PlannedDependentValue = 16;
	private static int m_PlannedIndependentValue = 17;
	private static int m_ActivityDuration = 18;
	private static int m_TravelingTime = 19;
	private static int m_Skill1 = 20;
	private static int m_Skill2 = 21;
	private static int m_Skill3 = 22;
	private static int m_DowntimeRatio = 23;
	private static int m_Appointment = 24;
	private static int m_ActivityStatus = 25;
	private static int m_BuyFromBusinessPartner = 26;
	private static int m_SubcontractingItem = 27;
	private static int m_ChangeMethod = 28;
	private static int m_OriginalReferenceObject = 29;
	private static int m_OriginalObjectNumber = 30;
	private static int m_NewObject = 31;
	private static int m_NewObjectNumber = 32;
	private static int m_ActivityLineNumber = 33;
	private static int m_ServiceOrder = 34;

	/// <summary>
	/// All members here are scalars. No vectors and no nested element types are declared, so both
	/// counts below are zero.
	/// </summary>
	private static int s_memberCount = 35;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	/// <summary>
	/// Static field initialisers run in textual order, so s_typeCount is already 0 here. This array
	/// is therefore empty, and the same empty array is passed as the dependency list and the
	/// element types.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	/// <summary>
	/// Starts a new record of this type by handing the base the assembly-qualified name computed
	/// above.
	/// </summary>
	public PlannedActivities() : base(_TYPE_NAME)
	{
	}

	/// <summary>
	/// Wraps an existing generic BusinessObject so its fields can be read and written through the
	/// typed accessors. The iterator builds each element this way.
	/// </summary>
	public PlannedActivities(BusinessObject bo) : base(bo)
	{
	}

	/// <summary>
	/// Every getter follows this pattern. It asks the base for a slot with the expected TypeCode
	/// and casts the result. For string fields, a null result passes through the cast as null.
	/// </summary>
	public string getConfiguration()
	{
		return (string) getPrimalMember(TypeCode.String, m_Configuration, null, true);		
	}
	 
	/// <summary>
	/// Has-methods only query the slot index, so they work for every field type. Calling one before
	/// a value-type getter avoids relying on what the base returns for a field that was never
	/// filled.
	/// </summary>
	public bool hasConfiguration()
	{
		return hasMember(m_Configuration);
	}
	 
	/// <summary>
	/// Setters pass both the slot index and the tag. The pair must match the registration in the
	/// static constructor, or reads by index and data keyed by tag will disagree.
	/// </summary>
	public void setConfiguration(string p_Configuration)
	{
		setPrimalMember(TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration, true);
	}
	 
	public string getActivity()
	{
		return (string) getPrimalMember(TypeCode.String, m_Activity, null, true);		
	}
	 
	public bool hasActivity()
	{
		return hasMember(m_Activity);
	}
	 
	public void setActivity(string p_Activity)
	{
		setPrimalMember(TypeCode.String, m_Activity, p_Activity, TAG_Activity, true);
	}
	 
	/// <summary>
	/// This cast is an unboxing, so the base must hand back a boxed Int16. A boxed int or other
	/// numeric type throws InvalidCastException, and null throws NullReferenceException.
	/// </summary>
	public short getActivityNumber()
	{
		return (short) getPrimalMember(TypeCode.Int16, m_ActivityNumber, null, true);		
	}
	 
	public bool hasActivityNumber()
	{
		return hasMember(m_ActivityNumber);
	}
	 
	/// <summary>
	/// Example: setActivityNumber(7) boxes the short 7 and calls setPrimalMember(TypeCode.Int16, 2,
	/// 7, "aseq", true). The static constructor registered "aseq" with index 2, so
	/// getActivityNumber reads the same slot back.
	/// </summary>
	public void setActivityNumber(short p_ActivityNumber)
	{
		setPrimalMember(TypeCode.Int16, m_ActivityNumber, p_ActivityNumber, TAG_ActivityNumber, true);
	}
	 
	public string getDescription()
	{
		return (string) getPrimalMember(TypeCode.String, m_Description, null, true);		
	}
	 
	public bool hasDescription()
	{
		return hasMember(m_Description);
	}
	 
	public void setDescription(string p_Description)
	{
		setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
	}
	 
	public string getSearchArgument()
	{
		return (string) getPrimalMember(TypeCode.String, m_SearchArgument, null, true);		
	}
	 
	public bool hasSearchArgument()
	{
		return hasMember(m_SearchArgument);
	}
	 
	public void setSearchArgument(string p_SearchArgument)
	{
		setPrimalMember(TypeCode.String, m_SearchArgument, p_SearchArgument, TAG_SearchArgument, true);
	}
	 
	public string getActivityGroup()
	{
		return (string) getPrimalMember(TypeCode.String, m_ActivityGroup, null, true);		
	}
	 
	public bool hasActivityGroup()
	{
		return hasMember(m_ActivityGroup);
	}
	 
	public void setActivityGroup(string p_ActivityGroup)
	{
		setPrimalMember(TypeCode.String, m_ActivityGroup, p_ActivityGroup, TAG_ActivityGroup, true);
	}
	 
	public string getServiceType()
	{
		return (string) getPrimalMember(TypeCode.String, m_ServiceType, null, true);		
	}
	 
	public bool hasServiceType()
	{
		return hasMember(m_ServiceType);
	}
	 
	public void setServiceType(string p_ServiceType)
	{
		setPrimalMember(TypeCode.String, m_ServiceType, p_ServiceType, TAG_ServiceType, true);
	}
	 
	public string getServiceCenter()
	{
		return (string) getPrimalMember(TypeCode.String, m_ServiceCenter, null, true);		
	}
	 
	public bool hasServiceCenter()
	{
		return hasMember(m_ServiceCenter);
	}
	 
	public void setServiceCenter(string p_ServiceCenter)
	{
		setPrimalMember(TypeCode.String, m_ServiceCenter, p_ServiceCenter, TAG_ServiceCenter, true);
	}
	 
	/// <summary>
	/// Unlike the string fields around it, this slot is typed Int16. The getter cast and both
	/// TypeCode arguments must stay Int16 together.
	/// </summary>
	public short getChecklist()
	{
		return (short) getPrimalMember(TypeCode.Int16, m_Checklist, null, true);		
	}
	 
	public bool hasChecklist()
	{
		return hasMember(m_Checklist);
	}
	 
	public void setChecklist(short p_Checklist)
	{
		setPrimalMember(TypeCode.Int16, m_Checklist, p_Checklist, TAG_Checklist, true);
	}
	 
	public string getObject()
	{
		return (string) getPrimalMember(TypeCode.String, m_Object, null, true);		
	}
	 
	public bool hasObject()
	{
		return hasMember(m_Object);
	}
	 
	public void setObject(string p_Object)
	{
		setPrimalMember(TypeCode.String, m_Object, p_Object, TAG_Object, true);
	}
	 
	public short getObjectNumber()
	{
		return (short) getPrimalMember(TypeCode.Int16, m_ObjectNumber, null, true);		
	}
	 
	public bool hasObjectNumber()
	{
		return hasMember(m_ObjectNumber);
	}
	 
	public void setObjectNumber(short p_ObjectNumber)
	{
		setPrimalMember(TypeCode.Int16, m_ObjectNumber, p_ObjectNumber, TAG_ObjectNumber, true);
	}
	 
	/// <summary>
	/// DateTime is a value type, so this cast is also an unboxing. It needs a boxed DateTime from
	/// the base, not a string or a null.
	/// </summary>
	public DateTime getEarliestStartTime()
	{
		return (DateTime) getPrimalMember(TypeCode.DateTime, m_EarliestStartTime, null, true);		
	}
	 
	public bool hasEarliestStartTime()
	{
		return hasMember(m_EarliestStartTime);
	}
	 
	public void setEarliestStartTime(DateTime p_EarliestStartTime)
	{
		setPrimalMember(TypeCode.DateTime, m_EarliestStartTime, p_EarliestStartTime, TAG_EarliestStartTime, true);
	}
	 
	public DateTime getPlannedStartTime()
	{
		return (DateTime) getPrimalMember(TypeCode.DateTime, m_PlannedStartTime, null, true);		
	}
	 
	public bool hasPlannedStartTime()
	{
		return hasMember(m_PlannedStartTime);
	}
	 
	public void setPlannedStartTime(DateTime p_PlannedStartTime)
	{
		setPrimalMember(TypeCode.DateTime, m_PlannedStartTime, p_PlannedStartTime, TAG_PlannedStartTime, true);
	}
	 
	public DateTime getPlannedFinishTime()
	{
		return (DateTime) getPrimalMember(TypeCode.DateTime, m_PlannedFinishTime, null, true);		
	}
	 
	public bool hasPlannedFinishTime()
	{
		return hasMember(m_PlannedFinishTime);
	}
	 
	public void setPlannedFinishTime(DateTime p_PlannedFinishTime)
	{
		setPrimalMember(TypeCode.DateTime, m_PlannedFinishTime, p_PlannedFinishTime, TAG_PlannedFinishTime, true);
	}
	 
	public DateTime getLatestFinishTime()
	{
		return (DateTime) getPrimalMember(TypeCode.DateTime, m_LatestFinishTime, null, true);		
	}
	 
	public bool hasLatestFinishTime()
	{
		return hasMember(m_LatestFinishTime);
	}
	 
	public void setLatestFinishTime(DateTime p_LatestFinishTime)
	{
		setPrimalMember(TypeCode.DateTime, m_LatestFinishTime, p_LatestFinishTime, TAG_LatestFinishTime, true);
	}
	 
	public string getMeasurementType()
	{
		return (string) getPrimalMember(TypeCode.String, m_MeasurementType, null, true);		
	}
	 
	public bool hasMeasurementType()
	{
		return hasMember(m_MeasurementType);
	}
	 
	public void setMeasurementType(string p_MeasurementType)
	{
		setPrimalMember(TypeCode.String, m_MeasurementType, p_MeasurementType, TAG_MeasurementType, true);
	}
	 
	/// <summary>
	/// The four double fields use TypeCode.Double. The cast requires an exact boxed double, so a
	/// boxed float or decimal stored in the slot would throw here.
	/// </summary>
	public double getPlannedDependentValue()
	{
		return (double) getPrimalMember(TypeCode.Double, m_PlannedDependentValue, null, true);		
	}
	 
	public bool hasPlannedDependentValue()
	{
		return hasMember(m_PlannedDependentValue);
	}
	 
	public void setPlannedDependentValue(double p_PlannedDependentValue)
	{
		setPrimalMember(TypeCode.Double, m_PlannedDependentValue, p_PlannedDependentValue, TAG_PlannedDependentValue, true);
	}
	 
	public double getPlannedIndependentValue()
	{
		return (double) getPrimalMember(TypeCode.Double, m_PlannedIndependentValue, null, true);		
	}
	 
	public bool hasPlannedIndependentValue()
	{
		return hasMember(m_PlannedIndependentValue);
	}
	 
	public void setPlannedIndependentValue(double p_PlannedIndependentValue)
	{
		setPrimalMember(TypeCode.Double, m_PlannedIndependentValue, p_PlannedIndependentValue, TAG_PlannedIndependentValue, true);
	}
	 
	public double getActivityDuration()
	{
		return (double) getPrimalMember(TypeCode.Double, m_ActivityDuration, null, true);		
	}
	 
	public bool hasActivityDuration()
	{
		return hasMember(m_ActivityDuration);
	}
	 
	public void setActivityDuration(double p_ActivityDuration)
	{
		setPrimalMember(TypeCode.Double, m_ActivityDuration, p_ActivityDuration, TAG_ActivityDuration, true);
	}
	 
	public double getTravelingTime()
	{
		return (double) getPrimalMember(TypeCode.Double, m_TravelingTime, null, true);		
	}
	 
	public bool hasTravelingTime()
	{
		return hasMember(m_TravelingTime);
	}
	 
	public void setTravelingTime(double p_TravelingTime)
	{
		setPrimalMember(TypeCode.Double, m_TravelingTime, p_TravelingTime, TAG_TravelingTime, true);
	}
	 
	public string getSkill1()
	{
		return (string) getPrimalMember(TypeCode.String, m_Skill1, null, true);		
	}
	 
	public bool hasSkill1()
	{
		return hasMember(m_Skill1);
	}
	 
	public void setSkill1(string p_Skill1)
	{
		setPrimalMember(TypeCode.String, m_Skill1, p_Skill1, TAG_Skill1, true);
	}
	 
	public string getSkill2()
	{
		return (string) getPrimalMember(TypeCode.String, m_Skill2, null, true);		
	}
	 
	public bool hasSkill2()
	{
		return hasMember(m_Skill2);
	}
	 
	public void setSkill2(string p_Skill2)
	{
		setPrimalMember(TypeCode.String, m_Skill2, p_Skill2, TAG_Skill2, true);
	}
	 
	 
	public string getSkill3()
	{
		return (string) getPrimalMember(TypeCode.String, m_Skill3, null, true);		
	}
	 
	public bool hasSkill3()
	{
		return hasMember(m_Skill3);
	}
	 
	public void setSkill3(string p_Skill3)
	{
		setPrimalMember(TypeCode.String, m_Skill3, p_Skill3, TAG_Skill3, true);
	}
	 
	/// <summary>
	/// The only Single field. (float) unboxing accepts only a boxed float, so the setter's
	/// TypeCode.Single and this getter's cast must not be changed independently.
	/// </summary>
	public float getDowntimeRatio()
	{
		return (float) getPrimalMember(TypeCode.Single, m_DowntimeRatio, null, true);		
	}
	 
	public bool hasDowntimeRatio()
	{
		return hasMember(m_DowntimeRatio);
	}
	 
	public void setDowntimeRatio(float p_DowntimeRatio)
	{
		setPrimalMember(TypeCode.Single, m_DowntimeRatio, p_DowntimeRatio, TAG_DowntimeRatio, true);
	}
	 
	/// <summary>
	/// The three byte fields use TypeCode.Byte. An int literal passed by a caller is converted to
	/// byte at the call site, so the boxed value stored is always a byte.
	/// </summary>
	public byte getAppointment()
	{
		return (byte) getPrimalMember(TypeCode.Byte, m_Appointment, null, true);		
	}
	 
	public bool hasAppointment()
	{
		return hasMember(m_Appointment);
	}
	 
	public void setAppointment(byte p_Appointment)
	{
		setPrimalMember(TypeCode.Byte, m_Appointment, p_Appointment, TAG_Appointment, true);
	}
	 
	public byte getActivityStatus()
	{
		return (byte) getPrimalMember(TypeCode.Byte, m_ActivityStatus, null, true);		
	}
	 
	public bool hasActivityStatus()
	{
		return hasMember(m_ActivityStatus);
	}
	 
	public void setActivityStatus(byte p_ActivityStatus)
	{
		setPrimalMember(TypeCode.Byte, m_ActivityStatus, p_ActivityStatus, TAG_ActivityStatus, true);
	}
	 
	public string getBuyFromBusinessPartner()
	{
		return (string) getPrimalMember(TypeCode.String, m_BuyFromBusinessPartner, null, true);		
	}
	 
	public bool hasBuyFromBusinessPartner()
	{
		return hasMember(m_BuyFromBusinessPartner);
	}
	 
	public void setBuyFromBusinessPartner(string p_BuyFromBusinessPartner)
	{
		setPrimalMember(TypeCode.String, m_BuyFromBusinessPartner, p_BuyFromBusinessPartner, TAG_BuyFromBusinessPartner, true);
	}
	 
	 
	public string getSubcontractingItem()
	{
		return (string) getPrimalMember(TypeCode.String, m_SubcontractingItem, null, true);		
	}
	 
	public bool hasSubcontractingItem()
	{
		return hasMember(m_SubcontractingItem);
	}
	 
	public void setSubcontractingItem(string p_SubcontractingItem)
	{
		setPrimalMember(TypeCode.String, m_SubcontractingItem, p_SubcontractingItem, TAG_SubcontractingItem, true);
	}
	 
	public byte getChangeMethod()
	{
		return (byte) getPrimalMember(TypeCode.Byte, m_ChangeMethod, null, true);		
	}
	 
	public bool hasChangeMethod()
	{
		return hasMember(m_ChangeMethod);
	}
	 
	public void setChangeMethod(byte p_ChangeMethod)
	{
		setPrimalMember(TypeCode.Byte, m_ChangeMethod, p_ChangeMethod, TAG_ChangeMethod, true);
	}
	 
	/// <summary>
	/// The original reference object and original object number form a string/Int16 pair. The new
	/// object and new object number below use the same pattern, each field with its own slot and
	/// tag.
	/// </summary>
	public string getOriginalReferenceObject()
	{
		return (string) getPrimalMember(TypeCode.String, m_OriginalReferenceObject, null, true);		
	}
	 
	public bool hasOriginalReferenceObject()
	{
		return hasMember(m_OriginalReferenceObject);
	}
	 
	public void setOriginalReferenceObject(string p_OriginalReferenceObject)
	{
		setPrimalMember(TypeCode.String, m_OriginalReferenceObject, p_OriginalReferenceObject, TAG_OriginalReferenceObject, true);
	}
	 
	/// <summary>
	/// Int16 like ObjectNumber. The same unboxing rule applies: the slot must hold a boxed short.
	/// </summary>
	public short getOriginalObjectNumber()
	{
		return (short) getPrimalMember(TypeCode.Int16, m_OriginalObjectNumber, null, true);		
	}
	 
	public bool hasOriginalObjectNumber()
	{
		return hasMember(m_OriginalObjectNumber);
	}
	 
	public void setOriginalObjectNumber(short p_OriginalObjectNumber)
	{
		setPrimalMember(TypeCode.Int16, m_OriginalObjectNumber, p_OriginalObjectNumber, TAG_OriginalObjectNumber, true);
	}
	 
	public string getNewObject()
	{
		return (string) getPrimalMember(TypeCode.String, m_NewObject, null, true);		
	}
	 
	public bool hasNewObject()
	{
		return hasMember(m_NewObject);
	}
	 
	public void setNewObject(string p_NewObject)
	{
		setPrimalMember(TypeCode.String, m_NewObject, p_NewObject, TAG_NewObject, true);
	}
	 
	public short getNewObjectNumber()
	{
		return (short) getPrimalMember(TypeCode.Int16, m_NewObjectNumber, null, true);		
	}
	 
	public bool hasNewObjectNumber()
	{
		return hasMember(m_NewObjectNumber);
	}
	 
	public void setNewObjectNumber(short p_NewObjectNumber)
	{
		setPrimalMember(TypeCode.Int16, m_NewObjectNumber, p_NewObjectNumber, TAG_NewObjectNumber, true);
	}
	 
	/// <summary>
	/// Int16 slot 33. The same unboxing rule as the other short getters applies.
	/// </summary>
	public short getActivityLineNumber()
	{
		return (short) getPrimalMember(TypeCode.Int16, m_ActivityLineNumber, null, true);		
	}
	 
	public bool hasActivityLineNumber()
	{
		return hasMember(m_ActivityLineNumber);
	}
	 
	public void setActivityLineNumber(short p_ActivityLineNumber)
	{
		setPrimalMember(TypeCode.Int16, m_ActivityLineNumber, p_ActivityLineNumber, TAG_ActivityLineNumber, true);
	}
	 
	/// <summary>
	/// Slot 34 is the last index, s_memberCount minus one. A field added after it starts at 35.
	/// </summary>
	public string getServiceOrder()
	{
		return (string) getPrimalMember(TypeCode.String, m_ServiceOrder, null, true);		
	}
	 
	public bool hasServiceOrder()
	{
		return hasMember(m_ServiceOrder);
	}
	 
	public void setServiceOrder(string p_ServiceOrder)
	{
		setPrimalMember(TypeCode.String, m_ServiceOrder, p_ServiceOrder, TAG_ServiceOrder, true);
	}
	 
	/// <summary>
	/// Calling this static method forces the static constructor to run first, so it can be used to
	/// make sure registration has happened. It returns the Type resolved from the same
	/// assembly-qualified name.
	/// </summary>
	public static Type initializeClass()
	{
		return Type.GetType(_TYPE_NAME);
	}

	/// <summary>
	/// Type-level setup comes first: names, dependencies, then type info with 35 members and 0
	/// vectors. The 35 per-member registrations for slots 0 to 34 follow, after initializeTypeInfo
	/// has been given that count.
	/// </summary>
	static PlannedActivities()
	{
		Type type = Type.GetType(_TYPE_NAME);
		setNames(type, _TAG_NAME, "PlannedActivities");
		setDependencies(type, s_typeElements);
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
		// One call per field, in slot order. Each pairs a tag with the index its accessors use.
		// For example, "aseq" goes with index 2 for ActivityNumber. The last two arguments are -1
		// for every scalar field here.
		registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Activity, m_Activity, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ActivityNumber, m_ActivityNumber, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
		registerTagName(_TYPE_NAME, TAG_SearchArgument, m_SearchArgument, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ActivityGroup, m_ActivityGroup, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ServiceType, m_ServiceType, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ServiceCenter, m_ServiceCenter, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Checklist, m_Checklist, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Object, m_Object, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ObjectNumber, m_ObjectNumber, -1, -1);
		registerTagName(_TYPE_NAME, TAG_EarliestStartTime, m_EarliestStartTime, -1, -1);
		registerTagName(_TYPE_NAME, TAG_PlannedStartTime, m_PlannedStartTime, -1, -1);
		registerTagName(_TYPE_NAME, TAG_PlannedFinishTime, m_PlannedFinishTime, -1, -1);
		registerTagName(_TYPE_NAME, TAG_LatestFinishTime, m_LatestFinishTime, -1, -1);
		registerTagName(_TYPE_NAME, TAG_MeasurementType, m_MeasurementType, -1, -1);
		registerTagName(_TYPE_NAME, TAG_PlannedDependentValue, m_PlannedDependentValue, -1, -1);
		registerTagName(_TYPE_NAME, TAG_PlannedIndependentValue, m_PlannedIndependentValue, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ActivityDuration, m_ActivityDuration, -1, -1);
		registerTagName(_TYPE_NAME, TAG_TravelingTime, m_TravelingTime, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Skill1, m_Skill1, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Skill2, m_Skill2, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Skill3, m_Skill3, -1, -1);
		registerTagName(_TYPE_NAME, TAG_DowntimeRatio, m_DowntimeRatio, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Appointment, m_Appointment, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ActivityStatus, m_ActivityStatus, -1, -1);
		registerTagName(_TYPE_NAME, TAG_BuyFromBusinessPartner, m_BuyFromBusinessPartner, -1, -1);
		registerTagName(_TYPE_NAME, TAG_SubcontractingItem, m_SubcontractingItem, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ChangeMethod, m_ChangeMethod, -1, -1);
		registerTagName(_TYPE_NAME, TAG_OriginalReferenceObject, m_OriginalReferenceObject, -1, -1);
		registerTagName(_TYPE_NAME, TAG_OriginalObjectNumber, m_OriginalObjectNumber, -1, -1);
		registerTagName(_TYPE_NAME, TAG_NewObject, m_NewObject, -1, -1);
		registerTagName(_TYPE_NAME, TAG_NewObjectNumber, m_NewObjectNumber, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ActivityLineNumber, m_ActivityLineNumber, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ServiceOrder, m_ServiceOrder, -1, -1);
	}
}

/// <summary>
/// Adapts a generic Iterator over business objects so callers receive PlannedActivities wrappers.
/// Each method forwards to the wrapped iterator.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class PlannedActivitiesIterator
{
	/// <summary>
	/// Set once in the constructor and never null-checked. A null iterator surfaces as a
	/// NullReferenceException on the first method call.
	/// </summary>
	private Iterator m_impl;
	
	public PlannedActivitiesIterator(Iterator pImpl)
	{
		m_impl = pImpl;
	}

	/// <summary>
	/// Forwards directly to the wrapped iterator.
	/// </summary>
	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}

	/// <summary>
	/// Builds a fresh wrapper around each element the wrapped iterator returns. Nothing is cached,
	/// so two calls give two distinct wrapper objects.
	/// </summary>
	public PlannedActivities nextElement()
	{
		return new PlannedActivities(m_impl.nextElement());
	}

	/// <summary>
	/// Passes the size through unchanged. This wrapper neither checks nor interprets it.
	/// </summary>
	public void setFetchSize(int iSize)
	{
		m_impl.setFetchSize(iSize);
	}
}
