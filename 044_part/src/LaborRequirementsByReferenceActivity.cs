/*
 * Gives typed get, has and set access to six scalar fields of a record held by the BusinessObject
 * base, each field addressed by a fixed member index and a short tag. The static constructor
 * registers the type's names, an empty dependency list, the member count and each tag-to-index
 * pairing with the base. This registration happens before any instance or static member is used.
 * Each getter passes a TypeCode to the base and casts the boxed result back, so the code and the
 * cast must name the same type.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class LaborRequirementsByReferenceActivity: BusinessObject {
  /// <summary>
  /// Record tag, also registered as the first name in the static constructor; it is the same text
  /// as the table named in the manager's queries.
  /// </summary>
  public static String _TAG_NAME = "tsspc111";
  private static String _TYPE_NAME = typeof(LaborRequirementsByReferenceActivity).AssemblyQualifiedName;

  private static String TAG_ReferenceActivity = "crac";
  private static String TAG_LineNumber = "lino";
  private static String TAG_Task = "ctsk";
  private static String TAG_CostComponent = "ccmp";
  private static String TAG_EfficiencyRate = "occf";
  private static String TAG_TimeQuantity = "qltm";

  /// <summary>
  /// Member indices 0 to 5 are distinct and each is below s_memberCount; a new field needs the next
  /// index, a raised count and its own registerTagName call.
  /// </summary>
  private static int m_ReferenceActivity = 0;
  private static int m_LineNumber = 1;
  private static int m_Task = 2;
  private static int m_CostComponent = 3;
  private static int m_EfficiencyRate = 4;
  private static int m_TimeQuantity = 5;

  private static int s_memberCount = 6;
  private static int s_vectorCount = 0;
  private static int s_typeCount = 0;
  /// <summary>
  /// With s_typeCount at 0 this array is empty, so no nested types are registered as dependencies,
  /// matching the zero vector count.
  /// </summary>
  private static Type[] s_typeElements = new Type[s_typeCount];

  public LaborRequirementsByReferenceActivity(): base(_TYPE_NAME) { }

  /// <summary>
  /// Wraps an existing BusinessObject, as the iterator and manager do with query results.
  /// </summary>
  public LaborRequirementsByReferenceActivity(BusinessObject bo): base(bo) { }

  public String getReferenceActivity() { return (String)getPrimalMember(TypeCode.String, m_ReferenceActivity, null, true); }
  public bool hasReferenceActivity() { return hasMember(m_ReferenceActivity); }
  public void setReferenceActivity(String p_ReferenceActivity) { setPrimalMember(TypeCode.String, m_ReferenceActivity, p_ReferenceActivity, TAG_ReferenceActivity, true); }

  /// <summary>
  /// The cast unboxes, so a null from the base would throw here and in the float and double
  /// getters, while the String getters would just return null; the matching has method can be
  /// checked first.
  /// </summary>
  public Int16 getLineNumber() { return (Int16)getPrimalMember(TypeCode.Int16, m_LineNumber, null, true); }
  public bool hasLineNumber() { return hasMember(m_LineNumber); }
  public void setLineNumber(Int16 p_LineNumber) { setPrimalMember(TypeCode.Int16, m_LineNumber, p_LineNumber, TAG_LineNumber, true); }

  public String getTask() { return (String)getPrimalMember(TypeCode.String, m_Task, null, true); }
  public bool hasTask() { return hasMember(m_Task); }
  public void setTask(String p_Task) { setPrimalMember(TypeCode.String, m_Task, p_Task, TAG_Task, true); }

  public String getCostComponent() { return (String)getPrimalMember(TypeCode.String, m_CostComponent, null, true); }
  public bool hasCostComponent() { return hasMember(m_CostComponent); }
  public void setCostComponent(String p_CostComponent) { setPrimalMember(TypeCode.String, m_CostComponent, p_CostComponent, TAG_CostComponent, true); }

  public float getEfficiencyRate() { return (float)getPrimalMember(TypeCode.Single, m_EfficiencyRate, null, true); }
  public bool hasEfficiencyRate() { return hasMember(m_EfficiencyRate); }
  public void setEfficiencyRate(float p_EfficiencyRate) { setPrimalMember(TypeCode.Single, m_EfficiencyRate, p_EfficiencyRate, TAG_EfficiencyRate, true); }

  public double getTimeQuantity() { return (double)getPrimalMember(TypeCode.Double, m_TimeQuantity, null, true); }
  public bool hasTimeQuantity() { return hasMember(m_TimeQuantity); }
  public void setTimeQuantity(double p_TimeQuantity) { setPrimalMember(TypeCode.Double, m_TimeQuantity, p_TimeQuantity, TAG_TimeQuantity, true); }

  /// <summary>
  /// Calling this static method makes the static constructor run first, so the registrations are in
  /// place; the manager calls it before handing out its type list.
  /// </summary>
  public static Type initializeClass() { return Type.GetType(_TYPE_NAME); }

  static LaborRequirementsByReferenceActivity() {
    setNames(Type.GetType(_TYPE_NAME), new String[] { _TAG_NAME, "LaborRequirementsByReferenceActivity" });
    setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
    initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
    registerTagName(_TYPE_NAME, TAG_ReferenceActivity, m_ReferenceActivity, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LineNumber, m_LineNumber, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Task, m_Task, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CostComponent, m_CostComponent, -1, -1);
    registerTagName(_TYPE_NAME, TAG_EfficiencyRate, m_EfficiencyRate, -1, -1);
    registerTagName(_TYPE_NAME, TAG_TimeQuantity, m_TimeQuantity, -1, -1);
  }
}
