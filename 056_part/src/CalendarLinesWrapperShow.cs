using System;
using OpenWorld.Adapter.Boi;
using OpenWorld.Adapter.Boi.Exception;

/// <summary> BusinessObject classes of Calendar for CalendarLinesWrapperShow
/// </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CalendarLinesWrapperShow:BusinessObject
{

    // The name of XML-TAG.
    public static new System.String _TAG_NAME = "CalendarLinesWrapperShow";

    // The information of the class.
    private static new System.String _TYPE_NAME = System.Type.GetType("CalendarLinesWrapperShow").AssemblyQualifiedName;
    private static System.String TAG_CalendarLines = CalendarLines._TAG_NAME;

    // It removes lexical journal-information.
    private static int m_CalendarLines = 0;
    private static int v_CalendarLines = 0;
    private static int c_CalendarLines = 0;
    private static new int s_memberCount = 1; // it removes lexical journal-information.
    private static new int s_vectorCount = 1; // it removes lexical journal-information.
    private static new int s_typeCount = 1;
    private static System.Type[] s_typeElements;

    // The constructor of the class.
    public CalendarLinesWrapperShow(BusinessObject bo):base(bo)
    {
    }

    // The setup and clear functions of each member element.
    //////////////////////
    // CalendarLines //
    //////////////////////
    // It returns the size of CalendarLines
    public int sizeCalendarLines()
    {
        return base.sizeVectorElements(v_CalendarLines);
    }
    public CalendarLines getCalendarLinesAt(int index)
    {
        return new CalendarLines(base.getMemberBusinessElementAt(v_CalendarLines, index));
    }

    public static System.Type initializeClass()
    {
        return System.Type.GetType(_TYPE_NAME);
    }

    // The class initializer.
    static CalendarLinesWrapperShow()
    {
        s_typeElements = new System.Type[s_typeCount];
        s_typeElements[0] = CalendarLines.initializeClass(); // it removes lexical journal-information.
        System.Type cls = System.Type.GetType(_TYPE_NAME);
        BusinessObject.setNames(cls, new System.String[]{_TAG_NAME, "CalendarLinesWrapperShow"});
        BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);

        // It entries the names into the tag-table.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_CalendarLines, m_CalendarLines, v_CalendarLines, c_CalendarLines);
    }
}
