/*
 * Maps rows of table tsclm336, each a pair of object group and solution, onto a business object,
 * an iterator wrapper and a manager that runs two predefined queries. The static constructor
 * registers the type's names, member count and column tags with the BusinessObject base before the
 * type is first used. The getters and setters then reach each column by its registered member
 * index. The manager builds a range query (List) and an exact-key query (Show) once, and either
 * runs them at once or queues them through the add methods. The iterator wraps each raw row as it
 * is pulled.
 */
using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class SolutionsByObjectGroup : BusinessObject
{
    public static String _TAG_NAME;
    private static String _TYPE_NAME;
    private static String TAG_ObjectGroup;
    private static String TAG_Solution;
    /// <summary>
    /// Member indexes passed to getPrimalMember, setPrimalMember and hasMember, and tied to their
    /// tags in the static constructor; they must stay below s_memberCount and match the
    /// registerTagName calls.
    /// </summary>
    private static int m_ObjectGroup;
    private static int m_Solution;
    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;

    public SolutionsByObjectGroup() : base(_TYPE_NAME) {}
    public SolutionsByObjectGroup(BusinessObject bo) : base(bo) {}
    public String getObjectGroup()
    {
        return (String)getPrimalMember(System.TypeCode.String,m_ObjectGroup,(String)null,true);
    }
    public bool hasObjectGroup()
    {
        return hasMember(m_ObjectGroup);
    }
    public void setObjectGroup(String p_ObjectGroup)
    {
        setPrimalMember(System.TypeCode.String,m_ObjectGroup,p_ObjectGroup,TAG_ObjectGroup,true);
    }
    public String getSolution()
    {
        return (String)getPrimalMember(System.TypeCode.String,m_Solution,(String)null,true);
    }
    public bool hasSolution()
    {
        return hasMember(m_Solution);
    }
    public void setSolution(String p_Solution)
    {
        setPrimalMember(System.TypeCode.String,m_Solution,p_Solution,TAG_Solution,true);
    }
    public static Type initializeClass()
    {
        // Calling this static method forces the static constructor to run first, which is why
        // getBusinessObjectTypes calls it before returning the type list.
        Type type = Type.GetType(_TYPE_NAME);
        return type;
    }
    static SolutionsByObjectGroup()
    {
        _TAG_NAME = "tsclm336";
        // Keeping the assembly-qualified name lets every later Type.GetType(_TYPE_NAME) resolve
        // the same type; the bare-name lookup here works because the class has no namespace.
        _TYPE_NAME = Type.GetType("SolutionsByObjectGroup").AssemblyQualifiedName;
        TAG_ObjectGroup = "cogr";
        TAG_Solution = "cstn";
        m_ObjectGroup = 0;
        m_Solution = 1;
        s_memberCount = 2;
        s_vectorCount = 0;
        s_typeCount = 0;
        // Zero-length array because this type declares no dependent types, matching s_vectorCount
        // of zero.
        s_typeElements = new Type[s_typeCount];
        BusinessObject.setNames(Type.GetType(_TYPE_NAME), new String[]{_TAG_NAME,"SolutionsByObjectGroup"});
        BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        // Links tag cogr to index 0 and cstn to index 1, the same indexes the accessors use.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ObjectGroup, m_ObjectGroup, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Solution, m_Solution, -1, -1);
    }
}

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class SolutionsByObjectGroupIterator
{
    private Iterator m_impl;
    public SolutionsByObjectGroupIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }
    public bool hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }
    public SolutionsByObjectGroup nextElement()
    {
        // Each call wraps the next raw object in a new SolutionsByObjectGroup through the
        // constructor that takes a BusinessObject.
        return new SolutionsByObjectGroup(m_impl.nextElement());
    }
    public void setFetchSize(int iSize)
    {
        m_impl.setFetchSize(iSize);
    }
}

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class SolutionsByObjectGroupManager : BusinessObjectManager
{
    private static Type[] s_businessObjectTypes = new Type[]{Type.GetType("SolutionsByObjectGroup")};
	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_List;
	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show;
    
    public SolutionsByObjectGroupManager() {}
    public SolutionsByObjectGroupIterator List( String p_FromObjectGroup,  String p_ToObjectGroup,  String p_FromSolution,  String p_ToSolution)
    {
        // Arguments are positional and must follow the parameter order set in the static
        // constructor. The bounds are compared as pairs on _index1, so from (G1,S5) to (G2,S1)
        // still includes (G1,S9).
        return new SolutionsByObjectGroupIterator(base.baanSqlQueryIterator(s_bsq_List, new String[] { p_FromObjectGroup , p_ToObjectGroup , p_FromSolution , p_ToSolution }));
    }
    public void addList( String p_FromObjectGroup,  String p_ToObjectGroup,  String p_FromSolution,  String p_ToSolution)
    {
        // Queues the List query instead of running it.
        base.addBaanSqlQuery(s_bsq_List, new String[] { p_FromObjectGroup , p_ToObjectGroup , p_FromSolution , p_ToSolution });
    }
    public SolutionsByObjectGroup Show( String p_ThisObjectGroup,  String p_ThisSolution)
    {
        OpenWorld.Adapter.Boi.BusinessObject bo = base.baanSqlQueryBusinessObject(s_bsq_Show, new String[] { p_ThisObjectGroup , p_ThisSolution });
        // The cast to object makes this a plain reference check that bypasses any == overload. The
        // result is null when the query returns no object.
        return (object)bo != null ? new SolutionsByObjectGroup(bo) : null;
    }
    public void addShow( String p_ThisObjectGroup,  String p_ThisSolution)
    {
        base.addBaanSqlQuery(s_bsq_Show, new String[] { p_ThisObjectGroup , p_ThisSolution });
    }
	protected override Type[] getBusinessObjectTypes() { SolutionsByObjectGroup.initializeClass(); return s_businessObjectTypes; }
    static SolutionsByObjectGroupManager()
    {
		// Both query specs are built with a null layout.
		BusinessObjectManager.BaanSqlQueryLayoutSpec layout = null;
		s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec("select tsclm336.* from tsclm336 where tsclm336._index1 inrange {:FromObjectGroup,:FromSolution} and {:ToObjectGroup,:ToSolution}","List", layout, Type.GetType("SolutionsByObjectGroup"));
		
		BusinessObjectManager.BaanSqlQueryParameterSpec[] @params = new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
				new BusinessObjectManager.BaanSqlQueryParameterSpec("FromObjectGroup","string","tsclm336.cogr"),
				new BusinessObjectManager.BaanSqlQueryParameterSpec("ToObjectGroup","string","tsclm336.cogr"),
				new BusinessObjectManager.BaanSqlQueryParameterSpec("FromSolution","string","tsclm336.cstn"),
				new BusinessObjectManager.BaanSqlQueryParameterSpec("ToSolution","string","tsclm336.cstn")};
		// Binds the :From and :To placeholders by name to the cogr and cstn columns, each as a
		// string.
		s_bsq_List.setParameters(@params);
		layout = null;
		// Matches both columns exactly, so Show takes a full key rather than a range.
		s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec("select tsclm336.* from tsclm336 where tsclm336.cogr = :ThisObjectGroup and tsclm336.cstn = :ThisSolution","Show", layout, Type.GetType("SolutionsByObjectGroup"));
		
		@params = new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
				new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisObjectGroup","string","tsclm336.cogr"),
				new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisSolution","string","tsclm336.cstn")};
		// Show's two parameters must be passed in this order, object group then solution, as Show
		// and addShow do.
		s_bsq_Show.setParameters(@params);
	}
}
