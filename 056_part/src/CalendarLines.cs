/*
 * Wraps one calendar line record whose six scalar fields are read by fixed member index. A
 * companion iterator yields each element of a back-end iterator as such a record. The static
 * constructor registers the type under two names and declares six members with no vectors or
 * sub-types. It then ties each tag string to its member index, and the getters must pass the same
 * indexes.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class CalendarLines : BusinessObject {
    public static string _TAG_NAME;
    private static string TAG_Calendar;
    private static string TAG_Year;
    private static string TAG_YearPart;
    private static string TAG_Date;
    private static string TAG_SequenceNumber;
    private static string TAG_AvailabilityType;


    private static int m_Calendar;
    private static int m_Year;
    private static int m_YearPart;
    private static int m_Date;
    private static int m_SequenceNumber;
    private static int m_AvailabilityType;


    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;
    private static string _TYPE_NAME;

    /// <summary>
    /// Creates an empty record of this type from its type name. The static constructor has already
    /// run by then, so _TYPE_NAME is set.
    /// </summary>
    public CalendarLines() : base(_TYPE_NAME) {
    }

    public CalendarLines(BusinessObject bo) : base(bo) {
    }

    public string getCalendar() {
       return (string)getPrimalMember(TypeCode.String, m_Calendar, null, true);
    }

    public Int16 getYear() {
       // The unboxing cast needs exactly a boxed Int16: a boxed Int32 with the same value throws
       // InvalidCastException. getSequenceNumber needs exactly a boxed byte in the same way.
       return (Int16)getPrimalMember(TypeCode.Int16, m_Year, null, true);
    }

    public Int16 getYearPart() {
       return (Int16)getPrimalMember(TypeCode.Int16, m_YearPart, null, true);
    }

    public string getDate() {
       return (string)getPrimalMember(TypeCode.String, m_Date, null, true);
    }

    public byte getSequenceNumber() {
       return (byte)getPrimalMember(TypeCode.Byte, m_SequenceNumber, null, true);
    }

    public string getAvailabilityType() {
       return (string)getPrimalMember(TypeCode.String, m_AvailabilityType, null, true);
    }

    public static Type initializeClass() {
        return Type.GetType(_TYPE_NAME);
    }

    static CalendarLines() {
        _TAG_NAME = "tcccp020";
        // Type.GetType without an assembly name looks only in the calling assembly and mscorlib,
        // so this literal must match the class's full name. Otherwise the result is null and
        // AssemblyQualifiedName throws inside the static constructor.
        _TYPE_NAME = Type.GetType("CalendarLines").AssemblyQualifiedName;
        TAG_Calendar = "ccal";
        TAG_Year = "year";
        TAG_YearPart = "yrpt";
        TAG_Date = "date";
        TAG_SequenceNumber = "sern";
        TAG_AvailabilityType = "ract";
        // The index registered for each tag below and the index each getter reads must agree, and
        // all must stay below s_memberCount: 0 to 5 here.
        m_Calendar = 0;
        m_Year = 1;
        m_YearPart = 2;
        m_Date = 3;
        m_SequenceNumber = 4;
        m_AvailabilityType = 5;
        s_memberCount = 6;
        s_vectorCount = 0;
        s_typeCount = 0;
        s_typeElements = new Type[s_typeCount];
        setNames(Type.GetType(_TYPE_NAME), new string[] {
            _TAG_NAME,
            "CalendarLines"
        });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        registerTagName(_TYPE_NAME, TAG_Calendar, m_Calendar, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Year, m_Year, -1, -1);
        registerTagName(_TYPE_NAME, TAG_YearPart, m_YearPart, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Date, m_Date, -1, -1);
        registerTagName(_TYPE_NAME, TAG_SequenceNumber, m_SequenceNumber, -1, -1);
        registerTagName(_TYPE_NAME, TAG_AvailabilityType, m_AvailabilityType, -1, -1);
    }
}
[ClassInterface(ClassInterfaceType.AutoDual)]
public class CalendarLinesIterator {
    private Iterator m_impl;
    public CalendarLinesIterator(Iterator pImpl) {
        m_impl = pImpl;
    }
    public bool hasMoreElements() {
        return m_impl.hasMoreElements();
    }
    /// <summary>
    /// Callers check hasMoreElements first; each call wraps the next element in a new
    /// CalendarLines.
    /// </summary>
    public CalendarLines nextElement() {
        return new CalendarLines(m_impl.nextElement());
    }
}
