/*
 * Runs two fixed queries over the tsclm330 table and wraps their results as Problems objects. The
 * static constructor builds both query specs once, each with named parameters. List and Show fill
 * a string array in parameter order and run a spec, while addList and addShow pass the same array
 * to addBaanSqlQuery instead. getBusinessObjectTypes first forces Problems registration and then
 * reports the one type it exposes.
 */
using System;
using OpenWorld.Adapter.Boi;

// Implementation of class ProblemsManager
// (manager class for business object Problems)
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ProblemsManager : BusinessObjectManager {

  #region declarations
  private static Type[] s_businessObjectTypes = { System.Type.GetType("Problems") };

  #region businessobject-structure
  private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_List;
  private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show;
  #endregion businessobject-structure
  #endregion declarations

  #region constructors

  public ProblemsManager() {
  }

  #endregion constructors

  #region queries

  #region List
  /// <summary>
  /// The arguments fill queryaps in the order FromProblem, ToProblem declared in the static
  /// constructor. So List("A", "C") binds A and C as the inrange bounds.
  /// </summary>
  public ProblemsIterator List( string p_FromProblem, string p_ToProblem ) {
    string[] queryaps = new string[2];
    queryaps[0] = p_FromProblem;
    queryaps[1] = p_ToProblem;
    return new ProblemsIterator( baanSqlQueryIterator( s_bsq_List, queryaps ) );
  }

  public void addList( string p_FromProblem, string p_ToProblem ) {
    string[] queryaps = new string[2];
    queryaps[0] = p_FromProblem;
    queryaps[1] = p_ToProblem;
    addBaanSqlQuery( s_bsq_List, queryaps );
  }

  #endregion List
  #region Show
  public Problems Show( string p_ThisProblem ) {
    string[] queryaps = new string[1];
    queryaps[0] = p_ThisProblem;
    BusinessObject resultBO = baanSqlQueryBusinessObject( s_bsq_Show, queryaps );
    // Casting to object makes this a plain reference test for null. When nothing matches, the
    // method returns null rather than an empty Problems.
    return (object)resultBO != null ? new Problems( resultBO ) : null;
  }

  public void addShow( string p_ThisProblem ) {
    string[] queryaps = new string[1];
    queryaps[0] = p_ThisProblem;
    addBaanSqlQuery( s_bsq_Show, queryaps );
  }

  #endregion Show

  #endregion queries

  // Expose all types able to be created
  protected override Type[] getBusinessObjectTypes() {
    // Runs the Problems static constructor, so that its type info is registered before the type
    // list is used.
    Problems.initializeClass();
    return s_businessObjectTypes;
  }

  // Static constructor defining search paths
  static ProblemsManager() {
  #region search-paths
    BusinessObjectManager.BaanSqlQueryLayoutSpec specificCondition = null;

    // FromProblem and ToProblem in the query text match the parameter names below, and both are
    // typed against the cprl column.
    s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec("select tsclm330.* from tsclm330 where tsclm330._index1 inrange {:FromProblem} and {:ToProblem}", "List", specificCondition, System.Type.GetType("Problems") );
    BusinessObjectManager.BaanSqlQueryParameterSpec[] parameters1 = new BusinessObjectManager.BaanSqlQueryParameterSpec[2];
    parameters1[0] = new BusinessObjectManager.BaanSqlQueryParameterSpec("FromProblem", "string", "tsclm330.cprl");
    parameters1[1] = new BusinessObjectManager.BaanSqlQueryParameterSpec("ToProblem", "string", "tsclm330.cprl");
    s_bsq_List.setParameters( parameters1 );

    specificCondition = null;

    // Show matches one cprl value exactly, whereas List takes a range over _index1.
    s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec("select tsclm330.* from tsclm330 where tsclm330.cprl = :ThisProblem", "Show", specificCondition, System.Type.GetType("Problems") );
    BusinessObjectManager.BaanSqlQueryParameterSpec[] parameters2 = new BusinessObjectManager.BaanSqlQueryParameterSpec[1];
    parameters2[0] = new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisProblem", "string", "tsclm330.cprl");
    s_bsq_Show.setParameters( parameters2 );

    #endregion search-paths
  }
}  // class ProblemsManager
