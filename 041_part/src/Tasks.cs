/*
 * Wraps one record as a business object with six string members, each reached through a get, has
 * and set method that passes a fixed member index to the base class. The static constructor runs
 * before the class is first used. It gives each member an index from 0 to 5 and a tag, then
 * registers the type's names, its empty dependency list, its counts and each tag-to-index pair
 * with the base class. The index fields and the registerTagName calls must stay in step, since the
 * accessors rely on them.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class Tasks : OpenWorld.Adapter.Boi.BusinessObject
{
  /// <summary>
  /// Public tag for the whole type; it is registered as the first of the type's names.
  /// </summary>
  public static readonly string _TAG_NAME;
  private static readonly string _TYPE_NAME;

  /// <summary>
  /// Per-member tags; each setter passes its tag alongside the matching index.
  /// </summary>
  private static readonly string TAG_Task;
  private static readonly string TAG_TaskDescription;
  private static readonly string TAG_LaborRate;
  private static readonly string TAG_LaborRateDescription;
  private static readonly string TAG_CostComponent;
  private static readonly string TAG_CostComponentDescription;

  /// <summary>
  /// Indexes into the base class member storage; they must be distinct and below s_memberCount.
  /// </summary>
  private static readonly int m_Task;
  private static readonly int m_TaskDescription;
  private static readonly int m_LaborRate;
  private static readonly int m_LaborRateDescription;
  private static readonly int m_CostComponent;
  private static readonly int m_CostComponentDescription;
  /// <summary>
  /// Equals the number of members (6); adding a member means raising it and registering a new tag.
  /// </summary>
  private static readonly int s_memberCount;

  /// <summary>
  /// No vector members are declared, so this stays 0.
  /// </summary>
  private static readonly int s_vectorCount;

  private static readonly int s_typeCount;
  /// <summary>
  /// Empty array, used both as the dependency list and as the type elements.
  /// </summary>
  private static readonly Type[] s_typeElements;

  /**
   * Construct an empty BusinessObject.
   */
  public Tasks() : base(_TYPE_NAME)
  {

  }

  /**
   * Wrap a BusinessObject. Used internally by BusinessObjectManagers.
   * 
   * @param bo	The BusinessObject to be wrapped.
   */
  public Tasks(BusinessObject bo) : base(bo)
  {

  }

  public String getTask()
  {
    return (String)getPrimalMember(TypeCode.String, m_Task, (string)null, true);
  }

  public bool hasTask()
  {
    return hasMember(m_Task);
  }

  public void setTask(String p_Task)
  {
    // Uses the same tag and index 0 that the static constructor binds together with
    // registerTagName.
    setPrimalMember(TypeCode.String, m_Task, p_Task, TAG_Task, true);
  }

  public String getTaskDescription()
  {
    return (String)getPrimalMember(TypeCode.String, m_TaskDescription, (string)null, true);
  }

  public bool hasTaskDescription()
  {
    return hasMember(m_TaskDescription);
  }

  public void setTaskDescription(String p_TaskDescription)
  {
    setPrimalMember(TypeCode.String, m_TaskDescription, p_TaskDescription, TAG_TaskDescription, true);
  }

  public String getLaborRate()
  {
    return (String)getPrimalMember(TypeCode.String, m_LaborRate, (string)null, true);
  }

  public bool hasLaborRate()
  {
    return hasMember(m_LaborRate);
  }

  public void setLaborRate(String p_LaborRate)
  {
    setPrimalMember(TypeCode.String, m_LaborRate, p_LaborRate, TAG_LaborRate, true);
  }

  public String getLaborRateDescription()
  {
    return (String)getPrimalMember(TypeCode.String, m_LaborRateDescription, (string)null, true);
  }

  public bool hasLaborRateDescription()
  {
    return hasMember(m_LaborRateDescription);
  }

  public void setLaborRateDescription(String p_LaborRateDescription)
  {
    setPrimalMember(TypeCode.String, m_LaborRateDescription, p_LaborRateDescription, TAG_LaborRateDescription, true);
  }

  public String getCostComponent()
  {
    return (String)getPrimalMember(TypeCode.String, m_CostComponent, (string)null, true);
  }

  public bool hasCostComponent()
  {
    return hasMember(m_CostComponent);
  }

  public void setCostComponent(String p_CostComponent)
  {
    setPrimalMember(TypeCode.String, m_CostComponent, p_CostComponent, TAG_CostComponent, true);
  }

  public String getCostComponentDescription()
  {
    return (String)getPrimalMember(TypeCode.String, m_CostComponentDescription, (string)null, true);
  }

  public bool hasCostComponentDescription()
  {
    return hasMember(m_CostComponentDescription);
  }

  public void setCostComponentDescription(String p_CostComponentDescription)
  {
    setPrimalMember(TypeCode.String, m_CostComponentDescription, p_CostComponentDescription, TAG_CostComponentDescription, true);
  }

  /**
   * Called when the class is loaded for additional class setup.
   *
   * @return Class type.
   */
  public static Type initializeClass()
	{
		// Touching this static method makes the runtime run the static constructor first, so the
		// registrations are done before the Type is returned.
		return Type.GetType(_TYPE_NAME);
	}

  static Tasks()
  {
    _TAG_NAME = "tsmdm015";
    // Stores the assembly-qualified name so Type.GetType can resolve the type outside the calling
    // assembly.
    _TYPE_NAME = typeof(Tasks).AssemblyQualifiedName;

    TAG_Task = "ctsk";
    TAG_TaskDescription = "desc";
    TAG_LaborRate = "clrt";
    TAG_LaborRateDescription = "tsmdm010desc";
    TAG_CostComponent = "cpcp";
    TAG_CostComponentDescription = "tcmcs048dsca";

    m_Task = 0;
    m_TaskDescription = 1;
    m_LaborRate = 2;
    m_LaborRateDescription = 3;
    m_CostComponent = 4;
    m_CostComponentDescription = 5;
    s_memberCount = 6;

    s_vectorCount = 0;

    s_typeCount = 0;
    // With s_typeCount at 0, this array has no elements.
    s_typeElements = new Type[s_typeCount];

    // Registers two names for the type: the tag name and "Tasks".
    setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "Tasks" });
    setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);

    // The counts are set up first, then each tag is mapped to its index; every tag passes -1 for
    // both trailing arguments.
    initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
    registerTagName(_TYPE_NAME, TAG_Task, m_Task, -1, -1);
    registerTagName(_TYPE_NAME, TAG_TaskDescription, m_TaskDescription, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LaborRate, m_LaborRate, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LaborRateDescription, m_LaborRateDescription, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CostComponent, m_CostComponent, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CostComponentDescription, m_CostComponentDescription, -1, -1);
  }
}
