/*
 * Wraps generic BusinessObject records as typed calendar classes: a calendar code header
 * (CalendarCodes), its actual calendar entries (ActualCalendar), availability types per calendar,
 * and a calendar-exception call record. Each class keeps static tables that pair a slot index with
 * a tag string, and fills them in its static constructor. Every getter, setter and has-method
 * forwards its slot index, and on set its tag, to the BusinessObject base. CalendarCodes holds a
 * vector of ActualCalendar references, and CalendarException holds one CalendarExceptionReference.
 * Their static constructors call the child's initializeClass, so the child type's static setup
 * runs before the parent registers its dependencies. The two iterator classes wrap a plain
 * Iterator and rewrap each element it returns.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual makes COM generate a dual class interface from the public members, so COM clients can
/// call these accessors. Adding, removing or reordering public members changes that interface for
/// those clients.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ActualCalendar : BusinessObject {
    /// <summary>
    /// Record tag for this type, passed to setNames and initializeTypeInfo. CalendarCodes uses the
    /// same string, "tcccp030", as the tag of its nested ActualCalendar vector, so the two values
    /// have to stay equal.
    /// </summary>
    public static string _TAG_NAME;
    /// <summary>
    /// Each TAG_ string is the name passed to setPrimalMember and registerTagName for one slot.
    /// Several of them ("ccal", "ract", "stdt", "endt") are reused for the matching fields in
    /// CalendarCodes and AvailabilityTypesByCalendar.
    /// </summary>
    private static string TAG_Calendar;
    private static string TAG_calendardescription;
    private static string TAG_AvailabilityType;
    private static string TAG_StartDate;
    private static string TAG_StartTime;
    private static string TAG_EndDate;
    private static string TAG_EndTime;
    private static string TAG_startutcdate;
    private static string TAG_endutcdate;
    private static string TAG_CumulativeTime;
    private static string TAG_CumulativeCapacity;


    /// <summary>
    /// Each m_ field is a slot index into the base object's member storage; the getters, setters
    /// and has-methods pass only this number to the base.
    /// </summary>
    private static int m_Calendar;
    private static int m_calendardescription;
    private static int m_AvailabilityType;
    private static int m_StartDate;
    private static int m_StartTime;
    private static int m_EndDate;
    private static int m_EndTime;
    private static int m_startutcdate;
    private static int m_endutcdate;
    private static int m_CumulativeTime;
    private static int m_CumulativeCapacity;
   

    /// <summary>
    /// These are the member, vector and nested-type counts handed to initializeTypeInfo; this class
    /// has eleven scalar members and no vectors or nested types.
    /// </summary>
    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;
    /// <summary>
    /// Assembly-qualified name of this class, used as the key for every base registration call and
    /// as the constructor argument for new instances.
    /// </summary>
    private static string _TYPE_NAME;

    
    /// <summary>
    /// Creates an empty record of this type. The static constructor has already run by then, so
    /// _TYPE_NAME is set and not null.
    /// </summary>
    public ActualCalendar() : base(_TYPE_NAME) {
    }

    /// <summary>
    /// Wraps an existing BusinessObject in this typed view; the iterator and
    /// CalendarCodes.getActualCalendarAt build wrappers this way.
    /// </summary>
    public ActualCalendar(BusinessObject bo) : base(bo) {
    }

    /// <summary>
    /// Reads slot m_Calendar (0) as a string. Setting a value with setCalendar("X") writes slot 0
    /// under tag "ccal", and this getter returns the object read back from slot 0.
    /// </summary>
    public string getCalendar() {
       return (string)getPrimalMember(TypeCode.String, m_Calendar, null, true);
    }

    public bool hasCalendar() {
       return hasMember(m_Calendar);
    }

    public void setCalendar(string p_Calendar) {
       setPrimalMember(TypeCode.String, m_Calendar, p_Calendar, TAG_Calendar, true);
    }

    public string getCalendardescription() {
       return (string)getPrimalMember(TypeCode.String, m_calendardescription, null, true);
    }

    public bool hasCalendardescription() {
       return hasMember(m_calendardescription);
    }

    public void setCalendardescription(string p_calendardescription) {
       setPrimalMember(TypeCode.String, m_calendardescription, p_calendardescription, TAG_calendardescription, true);
    }

    public string getAvailabilityType() {
       return (string)getPrimalMember(TypeCode.String, m_AvailabilityType, null, true);
    }

    public bool hasAvailabilityType() {
       return hasMember(m_AvailabilityType);
    }

    public void setAvailabilityType(string p_AvailabilityType) {
       setPrimalMember(TypeCode.String, m_AvailabilityType, p_AvailabilityType, TAG_AvailabilityType, true);
    }

    public string getStartDate() {
       return (string)getPrimalMember(TypeCode.String, m_StartDate, null, true);
    }

    public bool hasStartDate() {
       return hasMember(m_StartDate);
    }

    public void setStartDate(string p_StartDate) {
       setPrimalMember(TypeCode.String, m_StartDate, p_StartDate, TAG_StartDate, true);
    }

    /// <summary>
    /// The result is unboxed to Int16; if the base returns null for an unset slot, the cast throws,
    /// so callers can test hasStartTime first.
    /// </summary>
    public Int16 getStartTime() {
       return (Int16)getPrimalMember(TypeCode.Int16, m_StartTime, null, true);
    }

    public bool hasStartTime() {
       return hasMember(m_StartTime);
    }

    public void setStartTime(Int16 p_StartTime) {
       setPrimalMember(TypeCode.Int16, m_StartTime, p_StartTime, TAG_StartTime, true);
    }

    public string getEndDate() {
       return (string)getPrimalMember(TypeCode.String, m_EndDate, null, true);
    }

    public bool hasEndDate() {
       return hasMember(m_EndDate);
    }

    public void setEndDate(string p_EndDate) {
       setPrimalMember(TypeCode.String, m_EndDate, p_EndDate, TAG_EndDate, true);
    }

    public Int16 getEndTime() {
       return (Int16)getPrimalMember(TypeCode.Int16, m_EndTime, null, true);
    }

    public bool hasEndTime() {
       return hasMember(m_EndTime);
    }

    public void setEndTime(Int16 p_EndTime) {
       setPrimalMember(TypeCode.Int16, m_EndTime, p_EndTime, TAG_EndTime, true);
    }

    /// <summary>
    /// Unboxed to DateTime, so the same null rule as the Int16 getters applies; hasStartutcdate
    /// tells whether the slot is filled.
    /// </summary>
    public DateTime getStartutcdate() {
       return (DateTime)getPrimalMember(TypeCode.DateTime, m_startutcdate, null, true);
    }

    public bool hasStartutcdate() {
       return hasMember(m_startutcdate);
    }

    public void setStartutcdate(DateTime p_startutcdate) {
       setPrimalMember(TypeCode.DateTime, m_startutcdate, p_startutcdate, TAG_startutcdate, true);
    }

    public DateTime getEndutcdate() {
       return (DateTime)getPrimalMember(TypeCode.DateTime, m_endutcdate, null, true);
    }

    public bool hasEndutcdate() {
       return hasMember(m_endutcdate);
    }

    public void setEndutcdate(DateTime p_endutcdate) {
       setPrimalMember(TypeCode.DateTime, m_endutcdate, p_endutcdate, TAG_endutcdate, true);
    }

    /// <summary>
    /// CumulativeTime and CumulativeCapacity are Int32 slots 9 and 10; their setters box the int
    /// and pass TypeCode.Int32.
    /// </summary>
    public Int32 getCumulativeTime() {
       return (Int32)getPrimalMember(TypeCode.Int32, m_CumulativeTime, null, true);
    }

    public bool hasCumulativeTime() {
       return hasMember(m_CumulativeTime);
    }

    public void setCumulativeTime(Int32 p_CumulativeTime) {
       setPrimalMember(TypeCode.Int32, m_CumulativeTime, p_CumulativeTime, TAG_CumulativeTime, true);
    }

    public Int32 getCumulativeCapacity() {
       return (Int32)getPrimalMember(TypeCode.Int32, m_CumulativeCapacity, null, true);
    }

    public bool hasCumulativeCapacity() {
       return hasMember(m_CumulativeCapacity);
    }

    public void setCumulativeCapacity(Int32 p_CumulativeCapacity) {
       setPrimalMember(TypeCode.Int32, m_CumulativeCapacity, p_CumulativeCapacity, TAG_CumulativeCapacity, true);
    }

    /// <summary>
    /// Other classes call this to get the Type object; calling any static method runs the static
    /// constructor first, so this type is registered before the caller uses the result.
    /// </summary>
    public static Type initializeClass() {
        return Type.GetType(_TYPE_NAME);
    }
    
    /// <summary>
    /// Runs in order: names, then slot indices and counts, then setNames, setDependencies and
    /// initializeTypeInfo, then one registerTagName per slot. The indices must be set before the
    /// register calls read them.
    /// </summary>
    static ActualCalendar() {
        _TAG_NAME = "tcccp030";
        // Type.GetType with a bare, non-qualified name looks in the calling assembly and the core
        // library. It finds this class because it is declared outside any namespace; renaming or
        // moving it would make GetType return null and this line throw.
        _TYPE_NAME = Type.GetType("ActualCalendar").AssemblyQualifiedName;
        TAG_Calendar = "ccal";
        TAG_calendardescription = "calendardescription";
        TAG_AvailabilityType = "ract";
        TAG_StartDate = "stdt";
        TAG_StartTime = "sttm";
        TAG_EndDate = "endt";
        TAG_EndTime = "entm";
        TAG_startutcdate = "startutcdate";
        TAG_endutcdate = "endutcdate";
        TAG_CumulativeTime = "cutm";
        TAG_CumulativeCapacity = "ccap";
        // Indices run 0 through 10 and s_memberCount is 11, one more than the highest. A new field
        // would take index 11 and raise the count to 12.
        m_Calendar = 0;
        m_calendardescription = 1;
        m_AvailabilityType = 2;
        m_StartDate = 3;
        m_StartTime = 4;
        m_EndDate = 5;
        m_EndTime = 6;
        m_startutcdate = 7;
        m_endutcdate = 8;
        m_CumulativeTime = 9;
        m_CumulativeCapacity = 10;
        s_memberCount = 11;
        s_vectorCount = 0;
        s_typeCount = 0;
        // No nested types, so this array has length 0 and setDependencies gets an empty list.
        s_typeElements = new Type[s_typeCount];
        setNames(Type.GetType(_TYPE_NAME), new string[] {
            _TAG_NAME,
            "ActualCalendar"
        });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        // Scalar members pass -1 for both the vector and type arguments; only CalendarCodes'
        // nested vector passes real values there.
        registerTagName(_TYPE_NAME, TAG_Calendar, m_Calendar, -1, -1);
        registerTagName(_TYPE_NAME, TAG_calendardescription, m_calendardescription, -1, -1);
        registerTagName(_TYPE_NAME, TAG_AvailabilityType, m_AvailabilityType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_StartDate, m_StartDate, -1, -1);
        registerTagName(_TYPE_NAME, TAG_StartTime, m_StartTime, -1, -1);
        registerTagName(_TYPE_NAME, TAG_EndDate, m_EndDate, -1, -1);
        registerTagName(_TYPE_NAME, TAG_EndTime, m_EndTime, -1, -1);
        registerTagName(_TYPE_NAME, TAG_startutcdate, m_startutcdate, -1, -1);
        registerTagName(_TYPE_NAME, TAG_endutcdate, m_endutcdate, -1, -1);
        registerTagName(_TYPE_NAME, TAG_CumulativeTime, m_CumulativeTime, -1, -1);
        registerTagName(_TYPE_NAME, TAG_CumulativeCapacity, m_CumulativeCapacity, -1, -1);
    }
}
/// <summary>
/// Typed view over a generic Iterator for ActualCalendar results; it holds no state beyond the
/// wrapped iterator.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ActualCalendarIterator {
    private Iterator m_impl;
    public ActualCalendarIterator(Iterator pImpl) {
        m_impl = pImpl;
    }
    public bool hasMoreElements() {
        return m_impl.hasMoreElements();
    }
    /// <summary>
    /// Each call builds a new ActualCalendar wrapper around the next raw element, so two calls
    /// never return the same wrapper object.
    /// </summary>
    public ActualCalendar nextElement() {
        return new ActualCalendar(m_impl.nextElement());
    }
    /// <summary>
    /// Forwarded unchanged to the wrapped iterator.
    /// </summary>
    public void setFetchSize(int iSize) {
        m_impl.setFetchSize(iSize);
    }
}


/// <summary>
/// Three-string record linking a calendar ("ccal") and an availability type ("ract") to a parent
/// calendar ("pcal"), laid out in slots 0 to 2.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class AvailabilityTypesByCalendar : BusinessObject {
    public static string _TAG_NAME;
    private static string TAG_CalendarID;
    private static string TAG_AvailabilityType;
    private static string TAG_ParentCalendar;


    private static int m_CalendarID;
    private static int m_AvailabilityType;
    private static int m_ParentCalendar;
   

    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;
    private static string _TYPE_NAME;

    
    public AvailabilityTypesByCalendar() : base(_TYPE_NAME) {
    }

    public AvailabilityTypesByCalendar(BusinessObject bo) : base(bo) {
    }

    public string getCalendarID() {
       return (string)getPrimalMember(TypeCode.String, m_CalendarID, null, true);
    }

    public bool hasCalendarID() {
       return hasMember(m_CalendarID);
    }

    public void setCalendarID(string p_CalendarID) {
       setPrimalMember(TypeCode.String, m_CalendarID, p_CalendarID, TAG_CalendarID, true);
    }

    public string getAvailabilityType() {
       return (string)getPrimalMember(TypeCode.String, m_AvailabilityType, null, true);
    }

    public bool hasAvailabilityType() {
       return hasMember(m_AvailabilityType);
    }

    public void setAvailabilityType(string p_AvailabilityType) {
       setPrimalMember(TypeCode.String, m_AvailabilityType, p_AvailabilityType, TAG_AvailabilityType, true);
    }

    public string getParentCalendar() {
       return (string)getPrimalMember(TypeCode.String, m_ParentCalendar, null, true);
    }

    public bool hasParentCalendar() {
       return hasMember(m_ParentCalendar);
    }

    public void setParentCalendar(string p_ParentCalendar) {
       setPrimalMember(TypeCode.String, m_ParentCalendar, p_ParentCalendar, TAG_ParentCalendar, true);
    }

    public static Type initializeClass() {
        return Type.GetType(_TYPE_NAME);
    }
    
    static AvailabilityTypesByCalendar() {
        _TAG_NAME = "tcccp050";
        _TYPE_NAME = Type.GetType("AvailabilityTypesByCalendar").AssemblyQualifiedName;
        TAG_CalendarID = "ccal";
        TAG_AvailabilityType = "ract";
        TAG_ParentCalendar = "pcal";

        // Slots 0 to 2 with s_memberCount 3; no vectors or nested types, so the dependency array
        // is empty.
        m_CalendarID = 0;
        m_AvailabilityType = 1;
        m_ParentCalendar = 2;
     
        s_memberCount = 3;
        s_vectorCount = 0;
        s_typeCount = 0;
        s_typeElements = new Type[s_typeCount];
        setNames(Type.GetType(_TYPE_NAME), new string[] {
            _TAG_NAME,
            "AvailabilityTypesByCalendar"
        });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        registerTagName(_TYPE_NAME, TAG_CalendarID, m_CalendarID, -1, -1);
        registerTagName(_TYPE_NAME, TAG_AvailabilityType, m_AvailabilityType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ParentCalendar, m_ParentCalendar, -1, -1);
    }
}


/// <summary>
/// Calendar code header: eight scalar slots plus one vector of ActualCalendar entries, stored in
/// member slot 8.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class CalendarCodes : BusinessObject {
    public static string _TAG_NAME;
    private static string TAG_CalendarCode;
    private static string TAG_Description;
    private static string TAG_AvailabilityType;
    private static string TAG_StartDate;
    private static string TAG_EndDate;
    private static string TAG_CalLastUpdatedOn;
    private static string TAG_ParentStructure;
    private static string TAG_ParentCalendar;
    /// <summary>
    /// Tag of the nested ActualCalendar vector; it equals ActualCalendar._TAG_NAME.
    /// </summary>
    private static string TAG_ActualCalendar;


    private static int m_CalendarCode;
    private static int m_Description;
    private static int m_AvailabilityType;
    private static int m_StartDate;
    private static int m_EndDate;
    private static int m_CalLastUpdatedOn;
    private static int m_ParentStructure;
    private static int m_ParentCalendar;
    /// <summary>
    /// The nested list uses three numbers: m_ActualCalendar is its member slot (8),
    /// v_ActualCalendar its vector index (0), and c_ActualCalendar is 0, matching the position of
    /// ActualCalendar in s_typeElements.
    /// </summary>
    private static int m_ActualCalendar;
    private static int v_ActualCalendar;
    private static int c_ActualCalendar;


    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;
    private static string _TYPE_NAME;
    
    public CalendarCodes() : base(_TYPE_NAME) {
    }

    public CalendarCodes(BusinessObject bo) : base(bo) {
    }

    public string getCalendarCode() {
       return (string)getPrimalMember(TypeCode.String, m_CalendarCode, null, true);
    }

    public bool hasCalendarCode() {
       return hasMember(m_CalendarCode);
    }

    public void setCalendarCode(string p_CalendarCode) {
       setPrimalMember(TypeCode.String, m_CalendarCode, p_CalendarCode, TAG_CalendarCode, true);
    }

    public string getDescription() {
       return (string)getPrimalMember(TypeCode.String, m_Description, null, true);
    }

    public bool hasDescription() {
       return hasMember(m_Description);
    }

    public void setDescription(string p_Description) {
       setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }

    public string getAvailabilityType() {
       return (string)getPrimalMember(TypeCode.String, m_AvailabilityType, null, true);
    }

    public bool hasAvailabilityType() {
       return hasMember(m_AvailabilityType);
    }

    public void setAvailabilityType(string p_AvailabilityType) {
       setPrimalMember(TypeCode.String, m_AvailabilityType, p_AvailabilityType, TAG_AvailabilityType, true);
    }

    public string getStartDate() {
       return (string)getPrimalMember(TypeCode.String, m_StartDate, null, true);
    }

    public bool hasStartDate() {
       return hasMember(m_StartDate);
    }

    public void setStartDate(string p_StartDate) {
       setPrimalMember(TypeCode.String, m_StartDate, p_StartDate, TAG_StartDate, true);
    }

    public string getEndDate() {
       return (string)getPrimalMember(TypeCode.String, m_EndDate, null, true);
    }

    public bool hasEndDate() {
       return hasMember(m_EndDate);
    }

    public void setEndDate(string p_EndDate) {
       setPrimalMember(TypeCode.String, m_EndDate, p_EndDate, TAG_EndDate, true);
    }

    public DateTime getCalLastUpdatedOn() {
       return (DateTime)getPrimalMember(TypeCode.DateTime, m_CalLastUpdatedOn, null, true);
    }

    public bool hasCalLastUpdatedOn() {
       return hasMember(m_CalLastUpdatedOn);
    }

    public void setCalLastUpdatedOn(DateTime p_CalLastUpdatedOn) {
       setPrimalMember(TypeCode.DateTime, m_CalLastUpdatedOn, p_CalLastUpdatedOn, TAG_CalLastUpdatedOn, true);
    }

    /// <summary>
    /// ParentStructure is stored as a single byte slot with TypeCode.Byte.
    /// </summary>
    public byte getParentStructure() {
       return (byte)getPrimalMember(TypeCode.Byte, m_ParentStructure, null, true);
    }

    public bool hasParentStructure() {
       return hasMember(m_ParentStructure);
    }

    public void setParentStructure(byte p_ParentStructure) {
       setPrimalMember(TypeCode.Byte, m_ParentStructure, p_ParentStructure, TAG_ParentStructure, true);
    }

    public string getParentCalendar() {
       return (string)getPrimalMember(TypeCode.String, m_ParentCalendar, null, true);
    }

    public bool hasParentCalendar() {
       return hasMember(m_ParentCalendar);
    }

    public void setParentCalendar(string p_ParentCalendar) {
       setPrimalMember(TypeCode.String, m_ParentCalendar, p_ParentCalendar, TAG_ParentCalendar, true);
    }

    /// <summary>
    /// Returns the element count of vector 0, the only vector this class has.
    /// </summary>
    public int sizeActualCalendar() {
       return sizeVectorElements(v_ActualCalendar);
    }

    /// <summary>
    /// Reads the reference at index in vector 0 and wraps it in a new ActualCalendar each time.
    /// </summary>
    public ActualCalendar getActualCalendarAt(int index) {
       return new ActualCalendar(getMemberBusinessElementAtReference(v_ActualCalendar, index));
    }

    /// <summary>
    /// Appends to vector 0; both the member slot and the vector index are passed, so the base can
    /// relate the element to slot 8.
    /// </summary>
    public void addActualCalendar(ActualCalendar p_ActualCalendar) {
       addMemberBusinessElementReference (m_ActualCalendar, p_ActualCalendar, v_ActualCalendar);
    }

    /// <summary>
    /// setActualCalendarAt replaces the element at index, and insertActualCalendarAt below puts one
    /// in at index; both target vector 0 through slot 8.
    /// </summary>
    public void setActualCalendarAt(ActualCalendar p_ActualCalendar, int index) {
       setMemberBusinessElementAtReference(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, index);
    }

    public void insertActualCalendarAt(ActualCalendar p_ActualCalendar, int index) {
       insertMemberBusinessElementAtReference(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, index);
    }

    /// <summary>
    /// Clears every ActualCalendar entry in vector 0.
    /// </summary>
    public void removeAllActualCalendar() {
       removeAllMemberBusinessElement(m_ActualCalendar, v_ActualCalendar);
    }

    /// <summary>
    /// The vector's field name is passed as a string along with its indices; the remove-by-object
    /// overload below passes the same string.
    /// </summary>
    public void removeActualCalendarAt(int index) {
       removeMemberBusinessElementAt(m_ActualCalendar, v_ActualCalendar, index, "v_ActualCalendar");
    }

    /// <summary>
    /// Returns the base's Boolean result for removing the given element from vector 0.
    /// </summary>
    public Boolean removeActualCalendar(ActualCalendar p_ActualCalendar) {
       return removeMemberBusinessElement(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, "v_ActualCalendar");
    }

    public static Type initializeClass() {
        return Type.GetType(_TYPE_NAME);
    }
    
    static CalendarCodes() {
        _TAG_NAME = "tcccp010";
        _TYPE_NAME = Type.GetType("CalendarCodes").AssemblyQualifiedName;
        TAG_CalendarCode = "ccal";
        TAG_Description = "dsca";
        TAG_AvailabilityType = "ract";
        TAG_StartDate = "stdt";
        TAG_EndDate = "endt";
        TAG_CalLastUpdatedOn = "luca";
        TAG_ParentStructure = "pstr";
        TAG_ParentCalendar = "pcal";
        // Same string as ActualCalendar._TAG_NAME; if that tag changes, this one has to change
        // with it.
        TAG_ActualCalendar = "tcccp030";


        m_CalendarCode = 0;
        m_Description = 1;
        m_AvailabilityType = 2;
        m_StartDate = 3;
        m_EndDate = 4;
        m_CalLastUpdatedOn = 5;
        m_ParentStructure = 6;
        m_ParentCalendar = 7;
        // Slot 8 holds the vector; v_ and c_ both being 0 means the first and only vector and the
        // first and only nested type.
        m_ActualCalendar = 8;
        v_ActualCalendar = 0;
        c_ActualCalendar = 0;


        // s_memberCount 9 counts slots 0 to 8, including the vector slot; one vector and one
        // nested type.
        s_memberCount = 9;
        s_vectorCount = 1;
        s_typeCount = 1;
        s_typeElements = new Type[s_typeCount];
        // Calling ActualCalendar.initializeClass runs ActualCalendar's static constructor, so its
        // registration is done before this class declares it as a dependency.
        s_typeElements[0] = ActualCalendar.initializeClass();

        setNames(Type.GetType(_TYPE_NAME), new string[] {
            _TAG_NAME,
            "CalendarCodes"
        });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        registerTagName(_TYPE_NAME, TAG_CalendarCode, m_CalendarCode, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
        registerTagName(_TYPE_NAME, TAG_AvailabilityType, m_AvailabilityType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_StartDate, m_StartDate, -1, -1);
        registerTagName(_TYPE_NAME, TAG_EndDate, m_EndDate, -1, -1);
        registerTagName(_TYPE_NAME, TAG_CalLastUpdatedOn, m_CalLastUpdatedOn, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ParentStructure, m_ParentStructure, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ParentCalendar, m_ParentCalendar, -1, -1);
        // The only registration with real vector and type indices; the others pass -1, -1.
        registerTagName(_TYPE_NAME, TAG_ActualCalendar, m_ActualCalendar, v_ActualCalendar, c_ActualCalendar);
    }
}
/// <summary>
/// Same wrapper pattern as ActualCalendarIterator, producing CalendarCodes views.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class CalendarCodesIterator {
    private Iterator m_impl;
    public CalendarCodesIterator(Iterator pImpl) {
        m_impl = pImpl;
    }
    public bool hasMoreElements() {
        return m_impl.hasMoreElements();
    }
    public CalendarCodes nextElement() {
        return new CalendarCodes(m_impl.nextElement());
    }
    public void setFetchSize(int iSize) {
        m_impl.setFetchSize(iSize);
    }
}


/// <summary>
/// Call record with an int id ("clid"), a string "stcm" and one nested CalendarExceptionReference
/// object held in a single member slot, not a vector.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class CalendarException : BusinessObject {
    public static string _TAG_NAME;
    private static string TAG_CallId;
    private static string TAG_SetComplete;
    private static string TAG_CalendarExceptionReference;
    private static int m_CallId;
    private static int m_SetComplete;
    private static int m_CalendarExceptionReference;
    /// <summary>
    /// There is no v_ field here because the nested member is a single object;
    /// c_CalendarExceptionReference is 0, matching its position in s_typeElements.
    /// </summary>
    private static int c_CalendarExceptionReference;
    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;
    private static string _TYPE_NAME;

    public CalendarException() : base(_TYPE_NAME) {
    }
    public CalendarException(BusinessObject bo) : base(bo) {
    }
    /// <summary>
    /// Unboxed to int; the same null rule as the other value-type getters applies.
    /// </summary>
    public int getCallId() {
        return (int)getPrimalMember(TypeCode.Int32, m_CallId, null, true);
    }
    public bool hasCallId() {
        return hasMember(m_CallId);
    }
    public void setCallId(int p_CallId) {
        setPrimalMember(TypeCode.Int32, m_CallId, p_CallId, TAG_CallId, true);
    }
    public string getSetComplete() {
        return (string)getPrimalMember(TypeCode.String, m_SetComplete, null, true);
    }
    public bool hasSetComplete() {
        return hasMember(m_SetComplete);
    }
    public void setSetComplete(string p_SetComplete) {
        setPrimalMember(TypeCode.String, m_SetComplete, p_SetComplete, TAG_SetComplete, true);
    }
    /// <summary>
    /// getMemberElement returns the raw nested object. A null result is returned as null, so
    /// callers get null, not a wrapper around nothing.
    /// </summary>
    public CalendarExceptionReference getCalendarExceptionReference() {
        BusinessObject bo = (BusinessObject)getMemberElement(m_CalendarExceptionReference);
       if (bo != null)
            return new CalendarExceptionReference(bo);
       else
            return null;
    }
    public bool hasCalendarExceptionReference() {
        return hasMember(m_CalendarExceptionReference);
    }
    /// <summary>
    /// Stores the given wrapper in slot 2 through setMemberBusinessElement, not setPrimalMember,
    /// because the member is an object, not a primitive.
    /// </summary>
    public void setCalendarExceptionReference(CalendarExceptionReference p_CalendarExceptionReference) {
        setMemberBusinessElement(m_CalendarExceptionReference, p_CalendarExceptionReference);
    }
    public static Type initializeClass() {
        return Type.GetType(_TYPE_NAME);
    }
    
    static CalendarException() {
        // Unlike the other classes, the tag is a dotted name, not a short code, and it is passed
        // to setNames and initializeTypeInfo the same way.
        _TAG_NAME = "tcboidll0011.get.calendar.exceptions";
        _TYPE_NAME = Type.GetType("CalendarException").AssemblyQualifiedName;
        TAG_CallId = "clid";
        TAG_SetComplete = "stcm";
        TAG_CalendarExceptionReference = "CalendarExceptionReference";
        m_CallId = 0;
        m_SetComplete = 1;
        m_CalendarExceptionReference = 2;
        c_CalendarExceptionReference = 0;
        s_memberCount = 3;
        s_vectorCount = 0;
        // One nested type and no vectors: the single CalendarExceptionReference member.
        s_typeCount = 1;
        s_typeElements = new Type[s_typeCount];
        // Calling initializeClass on CalendarExceptionReference runs that class's static
        // initialization first, so its type exists before setDependencies gets it.
        s_typeElements[0] = CalendarExceptionReference.initializeClass();
        setNames(Type.GetType(_TYPE_NAME), new string[] {
            _TAG_NAME,
            "CalendarException"
        });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        // Passes false as the last argument, where the three other BusinessObject classes here
        // pass true.
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
        registerTagName(_TYPE_NAME, TAG_CallId, m_CallId, -1, -1);
        registerTagName(_TYPE_NAME, TAG_SetComplete, m_SetComplete, -1, -1);
        // Registered with -1 as the vector index and c_CalendarExceptionReference as the type
        // index: a single nested object, not a vector.
        registerTagName(_TYPE_NAME, TAG_CalendarExceptionReference, m_CalendarExceptionReference, -1,c_CalendarExceptionReference);
    }
}
