/*
 * Runs two fixed queries against table tsclm331 and returns ProblemsByObjectGroup results. List
 * yields an iterator over a key range, and Show fetches at most one row by exact key. The static
 * constructor attaches named parameter specs to each query, and arguments are passed as string
 * arrays whose order must match those specs. The add methods pass the same query and arguments to
 * addBaanSqlQuery without returning anything.
 */
using System;
using System.Runtime.InteropServices;
using System.Runtime.InteropServices.Expando;

using OpenWorld.Adapter.Boi;

/// <summary>
/// Manager of ProblemsByObjectGroup.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ProblemsByObjectGroupManager : BusinessObjectManager
{
  private static Type[] s_businessObjectTypes = new Type[1] {
    Type.GetType("ProblemsByObjectGroup") };

  /// <summary>
  /// Selects rows whose first index lies between the composite keys {FromObjectGroup,FromProblem}
  /// and {ToObjectGroup,ToProblem}.
  /// </summary>
  private static BaanSqlQuerySpec s_bsq_List = 
    new BaanSqlQuerySpec("select tsclm331.* from tsclm331 where " +
      "tsclm331._index1 inrange {:FromObjectGroup,:FromProblem} and " +
      "{:ToObjectGroup,:ToProblem}", @"List", 
    (BaanSqlQueryLayoutSpec) null, Type.GetType("ProblemsByObjectGroup"));

  /// <summary>
  /// Perform List.
  /// </summary>
  public ProblemsByObjectGroupIterator List(string p_FromObjectGroup, string p_ToObjectGroup, string p_FromProblem, string p_ToProblem)
  {
    // Argument order follows the parameter specs (both object-group bounds, then both problem
    // bounds), not the order the names appear in the query text.
    return new ProblemsByObjectGroupIterator(
        baanSqlQueryIterator(s_bsq_List, new string[4] {p_FromObjectGroup, p_ToObjectGroup, p_FromProblem, p_ToProblem}));
  }

  public void addList(string p_FromObjectGroup, string p_ToObjectGroup, string p_FromProblem, string p_ToProblem)
  {
    addBaanSqlQuery(s_bsq_List, new string[4] {p_FromObjectGroup, p_ToObjectGroup, p_FromProblem, p_ToProblem});
  }

  private static BaanSqlQuerySpec s_bsq_Show = 
    new BaanSqlQuerySpec("select tsclm331.* from tsclm331 where " +
      "tsclm331.cogr = :ThisObjectGroup and tsclm331.cprl = " +
      ":ThisProblem", @"Show", 
    (BaanSqlQueryLayoutSpec) null, Type.GetType("ProblemsByObjectGroup"));
  /// <summary>
  /// Static field initializers have already built both query specs when this body runs, so their
  /// parameters can be set here.
  /// </summary>
  static ProblemsByObjectGroupManager()
  {
    BaanSqlQueryParameterSpec[] parameters = new BaanSqlQueryParameterSpec[4] {
      new BaanSqlQueryParameterSpec("FromObjectGroup","string","tsclm331.cogr"),
      new BaanSqlQueryParameterSpec("ToObjectGroup","string","tsclm331.cogr"),
      new BaanSqlQueryParameterSpec("FromProblem","string","tsclm331.cprl"),
      new BaanSqlQueryParameterSpec("ToProblem","string","tsclm331.cprl") };
    s_bsq_List.setParameters(parameters);

    parameters = new BaanSqlQueryParameterSpec[2] {
      new BaanSqlQueryParameterSpec("ThisObjectGroup","string","tsclm331.cogr"),
      new BaanSqlQueryParameterSpec("ThisProblem","string","tsclm331.cprl") };
    s_bsq_Show.setParameters(parameters);
  }

  /// <summary>
  /// Perform Show.
  /// </summary>
  public ProblemsByObjectGroup Show(string p_ThisObjectGroup,string p_ThisProblem)
  {
    BusinessObject resultAsBusinessObject =  
      baanSqlQueryBusinessObject(s_bsq_Show,
        new string[2] {p_ThisObjectGroup, p_ThisProblem});
    // A null result means no row matched both key values, and null is returned instead of a
    // wrapper.
    return resultAsBusinessObject != null 
      ? new ProblemsByObjectGroup(resultAsBusinessObject)
      : null;
  }

  public void addShow(string p_ThisObjectGroup,string p_ThisProblem)
  {
    addBaanSqlQuery(s_bsq_Show, new string[2] {p_ThisObjectGroup, p_ThisProblem});
  }

  protected override Type[] getBusinessObjectTypes()
  {
    // Forces the registration in ProblemsByObjectGroup's static constructor before its Type is
    // handed out.
    ProblemsByObjectGroup.initializeClass();
    return s_businessObjectTypes;
  }
}
