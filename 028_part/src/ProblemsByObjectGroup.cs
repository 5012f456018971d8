/*
 * Defines a business object holding two string members, an object group and a problem, stored
 * under record tag tsclm331 with member tags cogr and cprl. It also defines a COM-visible iterator
 * that wraps each raw element in that type. The static constructor registers the type, its names,
 * its member count and each tag-to-index mapping with BusinessObject. The getters and setters then
 * address members by those same indices, so indices, tags and counts must stay consistent.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.Expando;

using OpenWorld.Adapter.Boi;

/// <summary>
/// Business object type.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ProblemsByObjectGroup : BusinessObject
{
  /// <summary>Tag name</summary>
  public static string _TAG_NAME = "tsclm331";

  /// <summary>
  /// Resolved by simple name, so the lookup depends on the class living in the global namespace of
  /// this assembly. It is initialized before the static constructor body runs, which reuses it.
  /// </summary>
  private static string _TYPE_NAME = System.Type.GetType("ProblemsByObjectGroup").AssemblyQualifiedName;
  private static string TAG_ObjectGroup = "cogr";
  private static string TAG_Problem = "cprl";
  /// <summary>
  /// Member indices must stay below s_memberCount and match the indices given to registerTagName in
  /// the static constructor.
  /// </summary>
  private static int m_ObjectGroup = 0;
  private static int m_Problem = 1;
  private static int s_memberCount = 2;
  private static int s_vectorCount = 0;
  private static int s_typeCount = 0;
  /// <summary>
  /// Field initializers run in textual order, so this array is created with length s_typeCount,
  /// which is zero.
  /// </summary>
  private static Type[] s_typeElements = new Type[s_typeCount];

  public ProblemsByObjectGroup() : base(_TYPE_NAME)
  {
  }

  public ProblemsByObjectGroup(BusinessObject bo) : base(bo)
  {
  }

  public string getObjectGroup()
  {
    return (string) getPrimalMember(TypeCode.String, m_ObjectGroup, (string) null, true);
  }
  public bool hasObjectGroup()
  {
    return hasMember(m_ObjectGroup);
  }
  public void setObjectGroup(string p_ObjectGroup)
  {
    setPrimalMember(TypeCode.String, m_ObjectGroup, p_ObjectGroup, 
      TAG_ObjectGroup, true);
  }

  public string getProblem()
  {
    return (string) getPrimalMember(TypeCode.String, m_Problem, (string) null, true);
  }
  public bool hasProblem()
  {
    return hasMember(m_Problem);
  }
  public void setProblem(string p_Problem)
  {
    setPrimalMember(TypeCode.String, m_Problem, p_Problem, 
      TAG_Problem, true);
  }

  /// <summary>
  /// Touching a static member here guarantees the static constructor has run, and the manager
  /// relies on this before returning its type list.
  /// </summary>
  public static Type initializeClass()
  {
    return Type.GetType(_TYPE_NAME);
  }

  static ProblemsByObjectGroup()
  {
    Type type = Type.GetType(_TYPE_NAME);
    string[] type_names = new string[2] { _TAG_NAME, 
        "ProblemsByObjectGroup" };
    BusinessObject.setNames(type, type_names);
    BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
    BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, 
      s_vectorCount, s_typeElements, true);

    BusinessObject.registerTagName(_TYPE_NAME, TAG_ObjectGroup, 
      m_ObjectGroup, -1, -1);
    BusinessObject.registerTagName(_TYPE_NAME, TAG_Problem, 
      m_Problem, -1, -1);
  }
}


/// <summary>
/// Iterator of the business object type.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ProblemsByObjectGroupIterator
{
  private Iterator m_impl;

  /// <summary>
  /// Constructor.
  /// @param pImpl implementation
  /// </summary>
  public ProblemsByObjectGroupIterator(Iterator pImpl)
  {
    m_impl = pImpl;
  }


  /// <summary>
  /// Test whether there are more objects in the iterator.
  ///
  ///@return	true when there are more objects in the iterator.
  /// </summary>
  public bool hasMoreElements()
  {
    return m_impl.hasMoreElements();
  }


  /// <summary>
  /// Return the next object in the iterator.
  ///
  ///@return	the object.
  /// </summary>
  public ProblemsByObjectGroup nextElement()
  {
    // Each raw element is turned into a ProblemsByObjectGroup through the BusinessObject
    // constructor.
    return new ProblemsByObjectGroup(m_impl.nextElement());
  }

  public void setFetchSize(int iSize)
  {
    m_impl.setFetchSize(iSize);
  }
}
