using System;
using OpenWorld.Adapter.Boi;
using OpenWorld.Adapter.Boi.Exception;

/// <summary> BusinessObject classes of Calendar for StandardCalendarReference
/// </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class StandardCalendarReference:BusinessObject
{

    // The name of XML-TAG.
    public static new System.String _TAG_NAME = "StandardCalendarReference";

    // The information of the class.
    private static new System.String _TYPE_NAME = System.Type.GetType("StandardCalendarReference").AssemblyQualifiedName;
    private static System.String TAG_StandardCalendar = StandardCalendar._TAG_NAME;

    // It removes lexical journal-information.
    private static int m_StandardCalendar = 0;
    private static int v_StandardCalendar = 0;
    private static int c_StandardCalendar = 0;
    private static new int s_memberCount = 1; // it removes lexical journal-information.
    private static new int s_vectorCount = 1; // it removes lexical journal-information.
    private static new int s_typeCount = 1;
    private static System.Type[] s_typeElements;

    // The constructor of the class.
    public StandardCalendarReference():base(_TYPE_NAME)
    {
    }

    public StandardCalendarReference(BusinessObject bo):base(bo)
    {
    }

    // The setup and clear functions of each member element.
    //////////////////////
    // StandardCalendar //
    //////////////////////
    // It returns the size of StandardCalendar
    public int sizeStandardCalendar()
    {
        return base.sizeVectorElements(v_StandardCalendar);
    }
    public StandardCalendar getStandardCalendarAt(int index)
    {
        return new StandardCalendar(base.getMemberBusinessElementAt(v_StandardCalendar, index));
    }
    // It adds StandardCalendar into the vector of this class.
    public void  addStandardCalendar(StandardCalendar p_StandardCalendar)
    {
        base.addMemberBusinessElement(m_StandardCalendar, p_StandardCalendar, v_StandardCalendar);
    }
    // It sets StandardCalendar into the vector of this class.
    public void  setStandardCalendarAt(StandardCalendar p_StandardCalendar, int index)
    {
        base.setMemberBusinessElementAt(m_StandardCalendar, p_StandardCalendar, v_StandardCalendar, index);
    }
    // It inserts StandardCalendar into the vector of this class.
    public void  insertStandardCalendarAt(StandardCalendar p_StandardCalendar, int index)
    {
        base.insertMemberBusinessElementAt(m_StandardCalendar, p_StandardCalendar, v_StandardCalendar, index);
    }
    // It removes all StandardCalendar from the vector of this class.
    public void  removeAllStandardCalendar()
    {
        base.removeAllMemberBusinessElement(m_StandardCalendar, v_StandardCalendar);
    }
    // It removes StandardCalendar specified with the position from the vector of this class.
    public void  removeStandardCalendarAt(int index)
    {
        base.removeMemberBusinessElementAt(m_StandardCalendar, v_StandardCalendar, index, "v_StandardCalendar");
    }
    // It removes StandardCalendar from the vector of this class.
    public bool removeStandardCalendar(StandardCalendar p_StandardCalendar)
    {
        return base.removeMemberBusinessElement(m_StandardCalendar, p_StandardCalendar, v_StandardCalendar, "v_StandardCalendar");
    }

    public static System.Type initializeClass()
    {
        return System.Type.GetType(_TYPE_NAME);
    }

    // The class initializer.
    static StandardCalendarReference()
    {
        s_typeElements = new System.Type[s_typeCount];
        s_typeElements[0] = StandardCalendar.initializeClass(); // it removes lexical journal-information.
        System.Type cls = System.Type.GetType(_TYPE_NAME);
        BusinessObject.setNames(cls, new System.String[]{_TAG_NAME, "StandardCalendarReference"});
        BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);

        // It entries the names into the tag-table.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_StandardCalendar, m_StandardCalendar, v_StandardCalendar, c_StandardCalendar);
    }
}
