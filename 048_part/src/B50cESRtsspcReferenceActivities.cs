/*
 * Maps records tagged "tsspc100" to typed fields through the base business-object layer, and gives
 * ways to fetch them one at a time or by key. ReferenceActivities links each four-letter field tag
 * to a fixed slot index in its static constructor, and each get, has or set accessor passes that
 * index and a TypeCode to the base member store. ReferenceActivitiesIterator wraps a base iterator
 * so that each fetched generic object comes back as a ReferenceActivities.
 * ReferenceActivitiesManager builds two query specs once, "List" and "Show", binds caller strings
 * to their named parameters by position, and makes sure ReferenceActivities is initialized before
 * it reports its object types.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ReferenceActivities : OpenWorld.Adapter.Boi.BusinessObject
{

  /// <summary>
  /// Record tag for this type. The same name is the table in both manager queries and the first
  /// entry passed to setNames.
  /// </summary>
  public static String _TAG_NAME = "tsspc100";
  /// <summary>
  /// Type.GetType gets the bare class name with no namespace, so it finds this global-namespace
  /// class in the current assembly. The assembly-qualified result is the key for every base
  /// registration call below.
  /// </summary>
  private static String _TYPE_NAME = Type.GetType("ReferenceActivities").AssemblyQualifiedName;

  /// <summary>
  /// Field tags as they appear in the record. They are joined to slot indices only through the
  /// registerTagName calls in the static constructor.
  /// </summary>
  private static String TAG_ActivityDuration = "adur";
  private static String TAG_ActivityGroup = "cagr";
  private static String TAG_Checklist = "cchl";
  private static String TAG_ChangeMethod = "chme";
  private static String TAG_LaborRate = "clrt";
  private static String TAG_MeasurementType = "cmea";
  private static String TAG_Problem = "cprl";
  /// <summary>
  /// This tag equals the alias "tsclm330desc" in both manager select lists, so the description
  /// joined in through the Problem reference lands in this member.
  /// </summary>
  private static String TAG_ProblemDescription = "tsclm330desc";
  private static String TAG_ReferenceActivity = "crac";
  private static String TAG_Solution = "cstn";
  /// <summary>
  /// Matches the select alias "tsclm335desc", which fills this member from the table joined through
  /// the Solution tag "cstn".
  /// </summary>
  private static String TAG_SolutionDescription = "tsclm335desc";
  private static String TAG_ServiceType = "cstp";
  private static String TAG_UnitOfFrequency = "cutm";
  private static String TAG_ServiceCenter = "cwoc";
  private static String TAG_DowntimeRatio = "dbfc";
  private static String TAG_Description = "desc";
  private static String TAG_SubcontractingItem = "item";
  private static String TAG_DuringLifeCycle = "lcyn";
  private static String TAG_BuyFromBusinessPartner = "otbp";
  private static String TAG_SearchArgument = "sear";
  private static String TAG_Skill1 = "skla";
  private static String TAG_Skill2 = "sklb";
  private static String TAG_Skill3 = "sklc";
  private static String TAG_TimeFrequency = "tmfr";
  private static String TAG_TolerancePeriod = "tope";
  private static String TAG_WeekNumber = "wkno";

  /// <summary>
  /// Slot indices run from 0 to 25 with no gaps and no repeats. Each must stay below s_memberCount.
  /// A new field needs the next index, a larger s_memberCount, a registerTagName call and its own
  /// accessors.
  /// </summary>
  private static int m_ActivityDuration = 0;
  private static int m_ActivityGroup = 1;
  private static int m_Checklist = 2;
  private static int m_ChangeMethod = 3;
  private static int m_LaborRate = 4;
  private static int m_MeasurementType = 5;
  private static int m_Problem = 6;
  private static int m_ProblemDescription = 7;
  private static int m_ReferenceActivity = 8;
  private static int m_Solution = 9;
  private static int m_SolutionDescription = 10;
  private static int m_ServiceType = 11;
  private static int m_UnitOfFrequency = 12;
  private static int m_ServiceCenter = 13;
  private static int m_DowntimeRatio = 14;
  private static int m_Description = 15;
  private static int m_SubcontractingItem = 16;
  private static int m_DuringLifeCycle = 17;
  private static int m_BuyFromBusinessPartner = 18;
  private static int m_SearchArgument = 19;
  private static int m_Skill1 = 20;
  private static int m_Skill2 = 21;
  private static int m_Skill3 = 22;
  private static int m_TimeFrequency = 23;
  private static int m_TolerancePeriod = 24;
  private static int m_WeekNumber = 25;

  /// <summary>
  /// Equals the number of indices above (26) and is passed to initializeTypeInfo.
  /// </summary>
  private static int s_memberCount = 26;
  /// <summary>
  /// Both counts are zero. This type has no vector members and no nested object types.
  /// </summary>
  private static int s_vectorCount = 0;
  private static int s_typeCount = 0;

  /// <summary>
  /// Static initializers run in textual order, so s_typeCount is already 0 here and the array is
  /// empty. setDependencies and initializeTypeInfo therefore get no dependent types.
  /// </summary>
  private static System.Type[] s_typeElements = new System.Type[s_typeCount];

  /// <summary>
  /// Runs once, before the first use of the class. Names and dependencies are set first. Type info
  /// sized by s_memberCount comes next, and then each tag is registered against its slot index.
  /// </summary>
  static ReferenceActivities()
  {
    // Registers two names for the type: the record tag and the class name.
    setNames(Type.GetType(_TYPE_NAME), new String[2] { _TAG_NAME, "ReferenceActivities" });
    setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
    initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

    // All 26 registrations pass the same trailing -1, -1. Only the tag and the slot index differ
    // from one call to the next.
    registerTagName(_TYPE_NAME, TAG_ActivityDuration, m_ActivityDuration, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ActivityGroup, m_ActivityGroup, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Checklist, m_Checklist, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ChangeMethod, m_ChangeMethod, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LaborRate, m_LaborRate, -1, -1);
    registerTagName(_TYPE_NAME, TAG_MeasurementType, m_MeasurementType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Problem, m_Problem, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ProblemDescription, m_ProblemDescription, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ReferenceActivity, m_ReferenceActivity, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Solution, m_Solution, -1, -1);
    registerTagName(_TYPE_NAME, TAG_SolutionDescription, m_SolutionDescription, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ServiceType, m_ServiceType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_UnitOfFrequency, m_UnitOfFrequency, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ServiceCenter, m_ServiceCenter, -1, -1);
    registerTagName(_TYPE_NAME, TAG_DowntimeRatio, m_DowntimeRatio, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
    registerTagName(_TYPE_NAME, TAG_SubcontractingItem, m_SubcontractingItem, -1, -1);
    registerTagName(_TYPE_NAME, TAG_DuringLifeCycle, m_DuringLifeCycle, -1, -1);
    registerTagName(_TYPE_NAME, TAG_BuyFromBusinessPartner, m_BuyFromBusinessPartner, -1, -1);
    registerTagName(_TYPE_NAME, TAG_SearchArgument, m_SearchArgument, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Skill1, m_Skill1, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Skill2, m_Skill2, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Skill3, m_Skill3, -1, -1);
    registerTagName(_TYPE_NAME, TAG_TimeFrequency, m_TimeFrequency, -1, -1);
    registerTagName(_TYPE_NAME, TAG_TolerancePeriod, m_TolerancePeriod, -1, -1);
    registerTagName(_TYPE_NAME, TAG_WeekNumber, m_WeekNumber, -1, -1);
  }

  /// <summary>
  /// Creates an empty object for this type, keyed by the assembly-qualified type name.
  /// </summary>
  public ReferenceActivities() : base(_TYPE_NAME) { }

  /// <summary>
  /// Wraps an existing base object. The iterator and Show use it to give query results this typed
  /// view.
  /// </summary>
  public ReferenceActivities(OpenWorld.Adapter.Boi.BusinessObject bo) : base(bo) { }

  /// <summary>
  /// Gets the slot at index 0 as TypeCode.Double and unboxes it. An unbox of null to a value type
  /// throws, so hasActivityDuration lets callers check first.
  /// </summary>
  public Double getActivityDuration()
  {
    return (Double)getPrimalMember(TypeCode.Double, m_ActivityDuration, null, true);
  }

  /// <summary>
  /// Reports by slot index alone whether the member is present.
  /// </summary>
  public bool hasActivityDuration()
  {
    return hasMember(m_ActivityDuration);
  }

  /// <summary>
  /// Unlike the getter, the setter also passes the field tag along with the index and value.
  /// </summary>
  public void setActivityDuration(Double p_ActivityDuration)
  {
    setPrimalMember(TypeCode.Double, m_ActivityDuration, p_ActivityDuration, TAG_ActivityDuration, true);
  }

  /// <summary>
  /// A reference cast, so a null from the base comes back as null, not as an exception.
  /// </summary>
  public String getActivityGroup()
  {
    return (String)getPrimalMember(TypeCode.String, m_ActivityGroup, null, true);
  }

  public bool hasActivityGroup()
  {
    return hasMember(m_ActivityGroup);
  }

  public void setActivityGroup(String p_ActivityGroup)
  {
    setPrimalMember(TypeCode.String, m_ActivityGroup, p_ActivityGroup, TAG_ActivityGroup, true);
  }

  /// <summary>
  /// Unboxing has to match the boxed type exactly. The TypeCode.Int16 passed here must agree with
  /// the Int16 cast.
  /// </summary>
  public Int16 getChecklist()
  {
    return (Int16)getPrimalMember(TypeCode.Int16, m_Checklist, null, true);
  }

  public bool hasChecklist()
  {
    return hasMember(m_Checklist);
  }

  public void setChecklist(Int16 p_Checklist)
  {
    setPrimalMember(TypeCode.Int16, m_Checklist, p_Checklist, TAG_Checklist, true);
  }

  /// <summary>
  /// Same pattern with TypeCode.Byte and a Byte unbox. DuringLifeCycle and WeekNumber use it as
  /// well.
  /// </summary>
  public Byte getChangeMethod()
  {
    return (Byte)getPrimalMember(TypeCode.Byte, m_ChangeMethod, null, true);
  }

  public bool hasChangeMethod()
  {
    return hasMember(m_ChangeMethod);
  }

  public void setChangeMethod(Byte p_ChangeMethod)
  {
    setPrimalMember(TypeCode.Byte, m_ChangeMethod, p_ChangeMethod, TAG_ChangeMethod, true);
  }

  public String getLaborRate()
  {
    return (String)getPrimalMember(TypeCode.String, m_LaborRate, null, true);
  }

  public bool hasLaborRate()
  {
    return hasMember(m_LaborRate);
  }

  public void setLaborRate(String p_LaborRate)
  {
    setPrimalMember(TypeCode.String, m_LaborRate, p_LaborRate, TAG_LaborRate, true);
  }

  public String getMeasurementType()
  {
    return (String)getPrimalMember(TypeCode.String, m_MeasurementType, null, true);
  }

  public bool hasMeasurementType()
  {
    return hasMember(m_MeasurementType);
  }

  public void setMeasurementType(String p_MeasurementType)
  {
    setPrimalMember(TypeCode.String, m_MeasurementType, p_MeasurementType, TAG_MeasurementType, true);
  }

  public String getProblem()
  {
    return (String)getPrimalMember(TypeCode.String, m_Problem, null, true);
  }

  public bool hasProblem()
  {
    return hasMember(m_Problem);
  }

  public void setProblem(String p_Problem)
  {
    setPrimalMember(TypeCode.String, m_Problem, p_Problem, TAG_Problem, true);
  }

  /// <summary>
  /// Can hold the description brought in by the manager queries through the "tsclm330desc" alias.
  /// </summary>
  public String getProblemDescription()
  {
    return (String)getPrimalMember(TypeCode.String, m_ProblemDescription, null, true);
  }

  public bool hasProblemDescription()
  {
    return hasMember(m_ProblemDescription);
  }

  public void setProblemDescription(String p_ProblemDescription)
  {
    setPrimalMember(TypeCode.String, m_ProblemDescription, p_ProblemDescription, TAG_ProblemDescription, true);
  }

  public String getReferenceActivity()
  {
    return (String)getPrimalMember(TypeCode.String, m_ReferenceActivity, null, true);
  }

  public bool hasReferenceActivity()
  {
    return hasMember(m_ReferenceActivity);
  }

  public void setReferenceActivity(String p_ReferenceActivity)
  {
    setPrimalMember(TypeCode.String, m_ReferenceActivity, p_ReferenceActivity, TAG_ReferenceActivity, true);
  }

  public String getSolution()
  {
    return (String)getPrimalMember(TypeCode.String, m_Solution, null, true);
  }

  public bool hasSolution()
  {
    return hasMember(m_Solution);
  }

  public void setSolution(String p_Solution)
  {
    setPrimalMember(TypeCode.String, m_Solution, p_Solution, TAG_Solution, true);
  }

  /// <summary>
  /// Can hold the description that the manager queries bring in through the "tsclm335desc" alias.
  /// </summary>
  public String getSolutionDescription()
  {
    return (String)getPrimalMember(TypeCode.String, m_SolutionDescription, null, true);
  }

  public bool hasSolutionDescription()
  {
    return hasMember(m_SolutionDescription);
  }

  public void setSolutionDescription(String p_SolutionDescription)
  {
    setPrimalMember(TypeCode.String, m_SolutionDescription, p_SolutionDescription, TAG_SolutionDescription, true);
  }

  public String getServiceType()
  {
    return (String)getPrimalMember(TypeCode.String, m_ServiceType, null, true);
  }

  public bool hasServiceType()
  {
    return hasMember(m_ServiceType);
  }

  public void setServiceType(String p_ServiceType)
  {
    setPrimalMember(TypeCode.String, m_ServiceType, p_ServiceType, TAG_ServiceType, true);
  }

  public String getUnitOfFrequency()
  {
    return (String)getPrimalMember(TypeCode.String, m_UnitOfFrequency, null, true);
  }

  public bool hasUnitOfFrequency()
  {
    return hasMember(m_UnitOfFrequency);
  }

  public void setUnitOfFrequency(String p_UnitOfFrequency)
  {
    setPrimalMember(TypeCode.String, m_UnitOfFrequency, p_UnitOfFrequency, TAG_UnitOfFrequency, true);
  }

  public String getServiceCenter()
  {
    return (String)getPrimalMember(TypeCode.String, m_ServiceCenter, null, true);
  }

  public bool hasServiceCenter()
  {
    return hasMember(m_ServiceCenter);
  }

  public void setServiceCenter(String p_ServiceCenter)
  {
    setPrimalMember(TypeCode.String, m_ServiceCenter, p_ServiceCenter, TAG_ServiceCenter, true);
  }

  /// <summary>
  /// float is the C# alias for System.Single, so TypeCode.Single pairs with the float cast and
  /// parameter here.
  /// </summary>
  public float getDowntimeRatio()
  {
    return (float)getPrimalMember(TypeCode.Single, m_DowntimeRatio, null, true);
  }

  public bool hasDowntimeRatio()
  {
    return hasMember(m_DowntimeRatio);
  }

  public void setDowntimeRatio(float p_DowntimeRatio)
  {
    setPrimalMember(TypeCode.Single, m_DowntimeRatio, p_DowntimeRatio, TAG_DowntimeRatio, true);
  }

  public String getDescription()
  {
    return (String)getPrimalMember(TypeCode.String, m_Description, null, true);
  }

  public bool hasDescription()
  {
    return hasMember(m_Description);
  }

  public void setDescription(String p_Description)
  {
    setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
  }

  public String getSubcontractingItem()
  {
    return (String)getPrimalMember(TypeCode.String, m_SubcontractingItem, null, true);
  }

  public bool hasSubcontractingItem()
  {
    return hasMember(m_SubcontractingItem);
  }

  public void setSubcontractingItem(String p_SubcontractingItem)
  {
    setPrimalMember(TypeCode.String, m_SubcontractingItem, p_SubcontractingItem, TAG_SubcontractingItem, true);
  }

  public Byte getDuringLifeCycle()
  {
    return (Byte)getPrimalMember(TypeCode.Byte, m_DuringLifeCycle, null, true);
  }

  public bool hasDuringLifeCycle()
  {
    return hasMember(m_DuringLifeCycle);
  }

  public void setDuringLifeCycle(Byte p_DuringLifeCycle)
  {
    setPrimalMember(TypeCode.Byte, m_DuringLifeCycle, p_DuringLifeCycle, TAG_DuringLifeCycle, true);
  }

  public String getBuyFromBusinessPartner()
  {
    return (String)getPrimalMember(TypeCode.String, m_BuyFromBusinessPartner, null, true);
  }

  public bool hasBuyFromBusinessPartner()
  {
    return hasMember(m_BuyFromBusinessPartner);
  }

  public void setBuyFromBusinessPartner(String p_BuyFromBusinessPartner)
  {
    setPrimalMember(TypeCode.String, m_BuyFromBusinessPartner, p_BuyFromBusinessPartner, TAG_BuyFromBusinessPartner, true);
  }

  public String getSearchArgument()
  {
    return (String)getPrimalMember(TypeCode.String, m_SearchArgument, null, true);
  }

  public bool hasSearchArgument()
  {
    return hasMember(m_SearchArgument);
  }

  public void setSearchArgument(String p_SearchArgument)
  {
    setPrimalMember(TypeCode.String, m_SearchArgument, p_SearchArgument, TAG_SearchArgument, true);
  }

  public String getSkill1()
  {
    return (String)getPrimalMember(TypeCode.String, m_Skill1, null, true);
  }

  public bool hasSkill1()
  {
    return hasMember(m_Skill1);
  }

  public void setSkill1(String p_Skill1)
  {
    setPrimalMember(TypeCode.String, m_Skill1, p_Skill1, TAG_Skill1, true);
  }

  public String getSkill2()
  {
    return (String)getPrimalMember(TypeCode.String, m_Skill2, null, true);
  }

  public bool hasSkill2()
  {
    return hasMember(m_Skill2);
  }

  public void setSkill2(String p_Skill2)
  {
    setPrimalMember(TypeCode.String, m_Skill2, p_Skill2, TAG_Skill2, true);
  }

  public String getSkill3()
  {
    return (String)getPrimalMember(TypeCode.String, m_Skill3, null, true);
  }

  public bool hasSkill3()
  {
    return hasMember(m_Skill3);
  }

  public void setSkill3(String p_Skill3)
  {
    setPrimalMember(TypeCode.String, m_Skill3, p_Skill3, TAG_Skill3, true);
  }

  /// <summary>
  /// A Double member at slot 23. It follows the same unbox rule as ActivityDuration.
  /// </summary>
  public Double getTimeFrequency()
  {
    return (Double)getPrimalMember(TypeCode.Double, m_TimeFrequency, null, true);
  }

  public bool hasTimeFrequency()
  {
    return hasMember(m_TimeFrequency);
  }

  public void setTimeFrequency(Double p_TimeFrequency)
  {
    setPrimalMember(TypeCode.Double, m_TimeFrequency, p_TimeFrequency, TAG_TimeFrequency, true);
  }

  /// <summary>
  /// Slot 24, also read as TypeCode.Double.
  /// </summary>
  public Double getTolerancePeriod()
  {
    return (Double)getPrimalMember(TypeCode.Double, m_TolerancePeriod, null, true);
  }

  public bool hasTolerancePeriod()
  {
    return hasMember(m_TolerancePeriod);
  }

  public void setTolerancePeriod(Double p_TolerancePeriod)
  {
    setPrimalMember(TypeCode.Double, m_TolerancePeriod, p_TolerancePeriod, TAG_TolerancePeriod, true);
  }

  /// <summary>
  /// The last slot, index 25, which is s_memberCount minus one.
  /// </summary>
  public Byte getWeekNumber()
  {
    return (Byte)getPrimalMember(TypeCode.Byte, m_WeekNumber, null, true);
  }

  public bool hasWeekNumber()
  {
    return hasMember(m_WeekNumber);
  }

  public void setWeekNumber(Byte p_WeekNumber)
  {
    setPrimalMember(TypeCode.Byte, m_WeekNumber, p_WeekNumber, TAG_WeekNumber, true);
  }

  /// <summary>
  /// Calling any static member runs the static constructor first if it has not yet run. So this
  /// call also makes sure all tag registrations are in place before the Type is returned.
  /// </summary>
  public static System.Type initializeClass()
  {
    return Type.GetType(_TYPE_NAME);
  }
}

/// <summary>
/// Thin adapter over a base iterator. It holds no state of its own beyond the wrapped iterator.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ReferenceActivitiesIterator
{
  private OpenWorld.Adapter.Boi.Iterator m_impl;

  public ReferenceActivitiesIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
  {
    m_impl = pImpl;
  }
  /// <summary>
  /// Pass-through. Callers check this before each nextElement.
  /// </summary>
  public bool hasMoreElements()
  {
    return m_impl.hasMoreElements();
  }

  /// <summary>
  /// Each call builds a new ReferenceActivities around the next base object. No wrapper is reused.
  /// </summary>
  public ReferenceActivities nextElement()
  {
    return new ReferenceActivities(m_impl.nextElement());
  }

  /// <summary>
  /// Passes the fetch size straight to the wrapped iterator.
  /// </summary>
  public void setFetchSize(int iSize)
  {
    m_impl.setFetchSize(iSize);
  }

}

/// <summary>
/// Holds the two prepared query specs as static members, shared by all manager instances.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ReferenceActivitiesManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
  /// <summary>
  /// The single business object type this manager reports. getBusinessObjectTypes returns it.
  /// </summary>
  private static System.Type[] s_businessObjectTypes =
    new System.Type[] { Type.GetType("ReferenceActivities") };

  private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_List;
  private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show;
  static ReferenceActivitiesManager()
  {
    OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryLayoutSpec blqs = null;
    OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] bqps;

    // Selects every tsspc100 column, plus the desc columns of tsclm330 and tsclm335 under aliases
    // that match the description tags. It limits _index1 to the From-To range and links cprl and
    // cstn to those tables. The brace names must match the parameter specs below.
    s_bsq_List = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tsspc100.*,tsclm330.desc:tsclm330desc,tsclm335.desc:tsclm335desc from tsspc100,tsclm330,tsclm335 "
      + "where tsspc100._index1 inrange {:FromReferenceActivity} and {:ToReferenceActivity} and tsspc100.cprl refers to tsclm330 unref clear "
      + "and tsspc100.cstn refers to tsclm335 unref clear", "List", blqs, Type.GetType("ReferenceActivities"));
    // Parameter order matters. Values in List and addList are bound by position, From first and To
    // second, and both are checked against tsspc100.crac as strings.
    bqps = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[2];
    bqps[0] = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromReferenceActivity", "string", "tsspc100.crac");
    bqps[1] = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToReferenceActivity", "string", "tsspc100.crac");
    s_bsq_List.setParameters(bqps);
    // blqs is still null. The same null layout spec goes to the Show query.
    blqs = null;
    // Matches one record where crac equals the ThisReferenceActivity parameter, with the same two
    // description joins as the List query.
    s_bsq_Show = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tsspc100.*,tsclm330.desc:tsclm330desc,tsclm335.desc:tsclm335desc from tsspc100,tsclm330,tsclm335 "
      + "where tsspc100.crac = :ThisReferenceActivity and tsspc100.cprl refers to tsclm330 unref clear "
      + "and tsspc100.cstn refers to tsclm335 unref clear", "Show", blqs, Type.GetType("ReferenceActivities"));
    bqps = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[1];
    // One string parameter bound to tsspc100.crac. It matches the single value that Show and
    // addShow pass.
    bqps[0] = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ThisReferenceActivity", "string", "tsspc100.crac");
    s_bsq_Show.setParameters(bqps);
  }

  public ReferenceActivitiesManager()
  {
  }

  /// <summary>
  /// The array is positional. For example, List("A100", "A200") binds FromReferenceActivity to
  /// "A100" and ToReferenceActivity to "A200". Rows come back lazily through the wrapping iterator.
  /// </summary>
  public ReferenceActivitiesIterator List(String p_FromReferenceActivity, String p_ToReferenceActivity)
  {
    return new ReferenceActivitiesIterator(this.baanSqlQueryIterator(s_bsq_List, new String[] { p_FromReferenceActivity, p_ToReferenceActivity }));
  }

  /// <summary>
  /// Passes the same spec and argument order as List to addBaanSqlQuery. It returns nothing to the
  /// caller.
  /// </summary>
  public void addList(String p_FromReferenceActivity, String p_ToReferenceActivity)
  {
    this.addBaanSqlQuery(s_bsq_List, new String[] { p_FromReferenceActivity, p_ToReferenceActivity });
  }

  /// <summary>
  /// Runs the Show query for one key. A null base result gives null, and anything else is wrapped
  /// as ReferenceActivities.
  /// </summary>
  public ReferenceActivities Show(String p_ThisReferenceActivity)
  {
    OpenWorld.Adapter.Boi.BusinessObject bo = this.baanSqlQueryBusinessObject(s_bsq_Show, new String[] { p_ThisReferenceActivity });
    return (bo != null) ? new ReferenceActivities(bo) : null;
  }

  /// <summary>
  /// Same spec and single argument as Show, passed to addBaanSqlQuery with no result returned.
  /// </summary>
  public void addShow(String p_ThisReferenceActivity)
  {
    this.addBaanSqlQuery(s_bsq_Show, new String[] { p_ThisReferenceActivity });
  }

  /// <summary>
  /// Calls initializeClass first, so the ReferenceActivities static constructor has registered its
  /// tags before the type array reaches the base manager.
  /// </summary>
  protected override System.Type[] getBusinessObjectTypes()
  {
    ReferenceActivities.initializeClass();
    return s_businessObjectTypes;
  }
}
