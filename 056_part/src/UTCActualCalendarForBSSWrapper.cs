using System;
using OpenWorld.Adapter.Boi;
using OpenWorld.Adapter.Boi.Exception;

/// <summary> BusinessObject classes of Calendar for UTCActualCalendarForBSSWrapper
/// </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class UTCActualCalendarForBSSWrapper:BusinessObject
{

    // The name of XML-TAG.
    public static new System.String _TAG_NAME = "UTCActualCalendarForBSSWrapper";

    // The information of the class.
    private static new System.String _TYPE_NAME = System.Type.GetType("UTCActualCalendarForBSSWrapper").AssemblyQualifiedName;
    private static System.String TAG_ActualCalendar = ActualCalendar._TAG_NAME;

    // It removes lexical journal-information.
    private static int m_ActualCalendar = 0;
    private static int v_ActualCalendar = 0;
    private static int c_ActualCalendar = 0;
    private static new int s_memberCount = 1; // it removes lexical journal-information.
    private static new int s_vectorCount = 1; // it removes lexical journal-information.
    private static new int s_typeCount = 1;
    private static System.Type[] s_typeElements;

    // The constructor of the class.
    public UTCActualCalendarForBSSWrapper():base(_TYPE_NAME)
    {
    }

    public UTCActualCalendarForBSSWrapper(BusinessObject bo):base(bo)
    {
    }

    // The setup and clear functions of each member element.
    //////////////////////
    // ActualCalendar //
    //////////////////////
    // It returns the size of ActualCalendar
    public int sizeActualCalendar()
    {
        return base.sizeVectorElements(v_ActualCalendar);
    }
    public ActualCalendar getActualCalendarAt(int index)
    {
        return new ActualCalendar(base.getMemberBusinessElementAt(v_ActualCalendar, index));
    }
    // It adds ActualCalendar into the vector of this class.
    public void  addActualCalendar(ActualCalendar p_ActualCalendar)
    {
        base.addMemberBusinessElement(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar);
    }
    // It sets ActualCalendar into the vector of this class.
    public void  setActualCalendarAt(ActualCalendar p_ActualCalendar, int index)
    {
        base.setMemberBusinessElementAt(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, index);
    }
    // It inserts ActualCalendar into the vector of this class.
    public void  insertActualCalendarAt(ActualCalendar p_ActualCalendar, int index)
    {
        base.insertMemberBusinessElementAt(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, index);
    }
    // It removes all ActualCalendar from the vector of this class.
    public void  removeAllActualCalendar()
    {
        base.removeAllMemberBusinessElement(m_ActualCalendar, v_ActualCalendar);
    }
    // It removes ActualCalendar specified with the position from the vector of this class.
    public void  removeActualCalendarAt(int index)
    {
        base.removeMemberBusinessElementAt(m_ActualCalendar, v_ActualCalendar, index, "v_ActualCalendar");
    }
    // It removes ActualCalendar from the vector of this class.
    public bool removeActualCalendar(ActualCalendar p_ActualCalendar)
    {
        return base.removeMemberBusinessElement(m_ActualCalendar, p_ActualCalendar, v_ActualCalendar, "v_ActualCalendar");
    }

    public static System.Type initializeClass()
    {
        return System.Type.GetType(_TYPE_NAME);
    }

    // The class initializer.
    static UTCActualCalendarForBSSWrapper()
    {
        s_typeElements = new System.Type[s_typeCount];
        s_typeElements[0] = ActualCalendar.initializeClass(); // it removes lexical journal-information.
        System.Type cls = System.Type.GetType(_TYPE_NAME);
        BusinessObject.setNames(cls, new System.String[]{_TAG_NAME, "UTCActualCalendarForBSSWrapper"});
        BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);

        // It entries the names into the tag-table.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ActualCalendar, m_ActualCalendar, v_ActualCalendar, c_ActualCalendar);
    }
}
