/*
 * Wraps a record with a single string field, read from member 0 and registered under the same tag
 * as the calendar field of CalendarLines. The static constructor declares one member and no
 * vectors or sub-types. Like CalendarLines, it passes true as the last initializeTypeInfo
 * argument.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class StandardCalendar : BusinessObject {
    public static string _TAG_NAME;
    private static string TAG_Calendar;


    private static int m_Calendar;


    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;
    private static string _TYPE_NAME;

    public StandardCalendar(BusinessObject bo) : base(bo) {
    }

    public string getCalendar() {
       // Member 0 here must match the index registered for TAG_Calendar. The string cast lets a
       // null result through unchanged.
       return (string)getPrimalMember(TypeCode.String, m_Calendar, null, true);
    }

    public static Type initializeClass() {
        return Type.GetType(_TYPE_NAME);
    }

    static StandardCalendar() {
        _TAG_NAME = "StandardCalendar";
        _TYPE_NAME = Type.GetType("StandardCalendar").AssemblyQualifiedName;
        TAG_Calendar = "ccal";
        m_Calendar = 0;
        s_memberCount = 1;
        s_vectorCount = 0;
        s_typeCount = 0;
        s_typeElements = new Type[s_typeCount];
        setNames(Type.GetType(_TYPE_NAME), new string[] {
            _TAG_NAME,
            "StandardCalendar"
        });
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        registerTagName(_TYPE_NAME, TAG_Calendar, m_Calendar, -1, -1);
    }
}
