/*
 * Defines a record with six fields (three strings, three Single values) that live in numbered
 * slots of a BusinessObject base. It also defines an iterator wrapper that turns each raw element
 * into one of these records, and a manager that runs a range query over table tsclm020. The
 * record's static constructor registers the type's names, its type info and one tag per slot
 * index. The manager's getBusinessObjectTypes calls initializeClass, which makes sure that static
 * constructor has run. Query results come from baanSqlQueryIterator, and
 * ResponseTimesIterator.nextElement wraps each one in a new ResponseTimes.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]

public class ResponseTimes : BusinessObject
{

  public static new String _TAG_NAME = "tsclm020";
  /// <summary>
  /// Resolved by plain name, so the lookup finds the type only in this assembly or the core
  /// library; the default constructor and every registration call use this string as the type key.
  /// </summary>
  static private String _TYPE_NAME = Type.GetType("ResponseTimes").AssemblyQualifiedName;

  /// <summary>
  /// Each tag is paired with the same-named slot index in the static constructor, and each setter
  /// passes it along with the value.
  /// </summary>
  static private String TAG_ResponseTime = "crtc";
  static private String TAG_ResponseTimeDescription = "desc";
  static private String TAG_Calendar = "ccal";
  static private String TAG_ReactionPeriod = "rctt";
  static private String TAG_SolutionStartPeriod = "enst";
  static private String TAG_SolutionFinishPeriod = "sltn";

  /// <summary>
  /// Slot indexes 0 to 5 are used by every get, has and set call; they must stay distinct and below
  /// s_memberCount.
  /// </summary>
  static private int m_ResponseTime = 0;
  static private int m_ResponseTimeDescription = 1;
  static private int m_Calendar = 2;
  static private int m_ReactionPeriod = 3;
  static private int m_SolutionStartPeriod = 4;
  static private int m_SolutionFinishPeriod = 5;

  /// <summary>
  /// With no vector members and no dependent types, s_typeElements is an empty array, and it is
  /// handed to both setDependencies and initializeTypeInfo.
  /// </summary>
  static private int s_memberCount = 6;
  static private int s_vectorCount = 0;
  static private int s_typeCount = 0;
  static private Type[] s_typeElements = new Type[s_typeCount];

  public ResponseTimes()
    : base(_TYPE_NAME)
  {
  // Initialize base
  }

  public ResponseTimes(BusinessObject bo)
    : base(bo)
  {
  // Initialize base from parent object
  }

  /// <summary>
  /// The string getters pass the type code, the slot, a null string argument and true, then cast
  /// the returned object to String.
  /// </summary>
  public String getResponseTime() {
    return (String)getPrimalMember(TypeCode.String, m_ResponseTime, (String) null, true);
  }

  public Boolean hasResponseTime() {
    return hasMember(m_ResponseTime);
  }

  public void setResponseTime(String p_ResponseTime) {
    setPrimalMember(TypeCode.String, m_ResponseTime, p_ResponseTime, TAG_ResponseTime, true);
  }

  public String getResponseTimeDescription() {
    return (String)getPrimalMember(TypeCode.String, m_ResponseTimeDescription, (String) null, true);
  }

  public Boolean hasResponseTimeDescription() {
    return hasMember(m_ResponseTimeDescription);
  }

  public void setResponseTimeDescription(String p_ResponseTimeDescription) {
    setPrimalMember(TypeCode.String, m_ResponseTimeDescription, p_ResponseTimeDescription, TAG_ResponseTimeDescription, true);
  }

  public String getCalendar() {
    return (String)getPrimalMember(TypeCode.String, m_Calendar, (String) null, true);
  }

  public Boolean hasCalendar() {
    return hasMember(m_Calendar);
  }

  public void setCalendar(String p_Calendar) {
    setPrimalMember(TypeCode.String, m_Calendar, p_Calendar, TAG_Calendar, true);
  }

  /// <summary>
  /// This cast unboxes, so it succeeds only when the returned object is a boxed Single.
  /// </summary>
  public Single getReactionPeriod() {
    return (Single)getPrimalMember(TypeCode.Single, m_ReactionPeriod, (String) null, true);
  }

  public Boolean hasReactionPeriod() {
    return hasMember(m_ReactionPeriod);
  }

  public void setReactionPeriod(Single p_ReactionPeriod) {
    setPrimalMember(TypeCode.Single, m_ReactionPeriod, p_ReactionPeriod, TAG_ReactionPeriod, true);
  }

  public Single getSolutionStartPeriod() {
    return (Single)getPrimalMember(TypeCode.Single, m_SolutionStartPeriod, (String) null, true);
  }

  public Boolean hasSolutionStartPeriod() {
    return hasMember(m_SolutionStartPeriod);
  }

  public void setSolutionStartPeriod(Single p_SolutionStartPeriod) {
    setPrimalMember(TypeCode.Single, m_SolutionStartPeriod, p_SolutionStartPeriod, TAG_SolutionStartPeriod, true);
  }

  public Single getSolutionFinishPeriod() {
    return (Single)getPrimalMember(TypeCode.Single, m_SolutionFinishPeriod, (String) null, true);
  }

  public Boolean hasSolutionFinishPeriod() {
    return hasMember(m_SolutionFinishPeriod);
  }

  public void setSolutionFinishPeriod(Single p_SolutionFinishPeriod) {
    setPrimalMember(TypeCode.Single, m_SolutionFinishPeriod, p_SolutionFinishPeriod, TAG_SolutionFinishPeriod, true);
  }

  /// <summary>
  /// Calling this static method runs the static constructor first, so the registrations are in
  /// place before the Type is returned.
  /// </summary>
  public static Type initializeClass() {
    return Type.GetType(_TYPE_NAME);
  }

  static ResponseTimes() {
    
    // Registrations run in this order: names, then dependencies, then type info, and only then the
    // tag-to-slot mappings, each passing -1 for its last two arguments.
    setNames(Type.GetType(_TYPE_NAME), new String[] { _TAG_NAME, "ResponseTimes" } );
    setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
    initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
    // Register relationship : Tags vs. Members (s_memberId).
    registerTagName(_TYPE_NAME, TAG_ResponseTime, m_ResponseTime, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ResponseTimeDescription, m_ResponseTimeDescription, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Calendar, m_Calendar, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ReactionPeriod, m_ReactionPeriod, -1, -1);
    registerTagName(_TYPE_NAME, TAG_SolutionStartPeriod, m_SolutionStartPeriod, -1, -1);
    registerTagName(_TYPE_NAME, TAG_SolutionFinishPeriod, m_SolutionFinishPeriod, -1, -1);
  }
}

[ClassInterface(ClassInterfaceType.AutoDual)]

public class ResponseTimesIterator
{

   /// <summary>
   /// The wrapped iterator holds all the state; this class only converts each element it returns.
   /// </summary>
   private Iterator m_impl;

   public ResponseTimesIterator(Iterator pImpl)
   {
     m_impl = pImpl;
   }

   public Boolean hasMoreElements()
   {
     return m_impl.hasMoreElements();
   }
   public ResponseTimes nextElement()
   {
     // Each call builds a fresh ResponseTimes around the element through the copy constructor.
     return new ResponseTimes(m_impl.nextElement());
   }
   public void setFetchSize(int iSize)
   {
     m_impl.setFetchSize(iSize);
   }
}

[ClassInterface(ClassInterfaceType.AutoDual)]

public class ResponseTimesManager : BusinessObjectManager
{

  private static Type[] s_businessObjectTypes = { Type.GetType("ResponseTimes") };
  /// <summary>
  /// Assigned once in the static constructor and shared by list and addList.
  /// </summary>
  private static BaanSqlQuerySpec s_bsq_list = null;

  public ResponseTimesManager() { }

  #region queries

  /// <summary>
  /// Argument order must match parameter specs 0 and 1; for example, list("A", "C") fills
  /// {:FromResponseTime} with "A" and {:ToResponseTime} with "C" in the inrange clause.
  /// </summary>
  public ResponseTimesIterator list(String p_FromResponseTime, String p_ToResponseTime)
  {
    String[] querySpecArgs = new String[2];
    querySpecArgs[0] = p_FromResponseTime;
    querySpecArgs[1] = p_ToResponseTime;
    return new ResponseTimesIterator(baanSqlQueryIterator(s_bsq_list, querySpecArgs));
  }

  /// <summary>
  /// Takes the same arguments as list but hands the query to addBaanSqlQuery instead of returning
  /// an iterator.
  /// </summary>
  public void addList(String p_FromResponseTime, String p_ToResponseTime)
  {
    String[] querySpecArgs = new String[2];
    querySpecArgs[0] = p_FromResponseTime;
    querySpecArgs[1] = p_ToResponseTime;
    addBaanSqlQuery(s_bsq_list, querySpecArgs);
  }
  #endregion queries

  protected override Type[] getBusinessObjectTypes()
  {
    // Called for its side effect of running the record type's static initialization before the
    // types are returned.
    ResponseTimes.initializeClass();
    return s_businessObjectTypes;
  }

  static ResponseTimesManager() {

  // Initialize parameter specifications.
  BaanSqlQueryLayoutSpec bsqLayout_list = null;

  // The layout passed here is null, and the {:Name} placeholders are resolved by the parameter
  // specs set below.
  s_bsq_list = new BaanSqlQuerySpec(
     "select tsclm020.* from tsclm020 "
    +"where tsclm020._index1 inrange {:FromResponseTime} "
    +"and {:ToResponseTime}",
     "list",
     bsqLayout_list, Type.GetType("ResponseTimes"));

  BaanSqlQueryParameterSpec[] parameterSpecs_list = new BaanSqlQueryParameterSpec[2];

  // Both bounds are typed as string and bound to column crtc, the same tag the ResponseTime member
  // uses.
  parameterSpecs_list[0] = new BaanSqlQueryParameterSpec("FromResponseTime", "string", "tsclm020.crtc");
  parameterSpecs_list[1] = new BaanSqlQueryParameterSpec("ToResponseTime", "string", "tsclm020.crtc");

  s_bsq_list.setParameters(parameterSpecs_list);

  }
}
