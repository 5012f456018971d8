/*
 * Describes a record of six members (two strings and four bytes) to the BusinessObject base class,
 * and gives each member typed get, has and set methods. The static constructor runs once, before
 * the class is first used, and registers the type name, the tag, the counts and each member's tag
 * against its index. Every accessor then reaches its member only through that index. Static field
 * initializers run before the static constructor body, so the tags, indices and counts are already
 * set when registration reads them.
 */
using System;
using OpenWorld.Adapter.Boi;

// Implementation of class Problems
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class Problems : BusinessObject {
  #region initializeClass
  // Upon the running of any method of your business object BClyMyBObj,
  // the static constructor of class MyBObj will be invoked first.
  // Place here any code you want to be performed at this time
  static Problems() {
    // _TYPE_NAME is the assembly-qualified name taken from Type.GetType("Problems"), so this
    // lookup resolves back to this class. setDependencies receives the same Type.
    System.Type type = System.Type.GetType(_TYPE_NAME);
    string[] names = new string[2];
    names[0] = _TAG_NAME;
    names[1] = "Problems";
    BusinessObject.setNames( type, names );
    BusinessObject.setDependencies( System.Type.GetType(_TYPE_NAME), s_typeElements );
    // s_memberCount of 6 matches the six index fields 0 to 5 registered below, so adding a member
    // means raising that count too.
    BusinessObject.initializeTypeInfo( _TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false );
    // Each call links a tag to the index that the accessors use, for example "cprl" to 0 for
    // getProblem and setProblem. The trailing -1, -1 arguments are the same for all six members.
    BusinessObject.registerTagName( _TYPE_NAME, TAG_Problem, m_Problem, -1, -1 );
    BusinessObject.registerTagName( _TYPE_NAME, TAG_Description, m_Description, -1, -1 );
    BusinessObject.registerTagName( _TYPE_NAME, TAG_CallType, m_CallType, -1, -1 );
    BusinessObject.registerTagName( _TYPE_NAME, TAG_ReportedProblem, m_ReportedProblem, -1, -1 );
    BusinessObject.registerTagName( _TYPE_NAME, TAG_ExpectedProblem, m_ExpectedProblem, -1, -1 );
    BusinessObject.registerTagName( _TYPE_NAME, TAG_EstablishedProblem, m_EstablishedProblem, -1, -1 );
  }

  // initializeClass: workaround to trigger static constructor in .NET
  public static Type initializeClass() {
    // Calling any static method first runs the static constructor if it has not yet run, so this
    // call ensures the registration above is done.
    return System.Type.GetType(_TYPE_NAME);
  }

  #endregion initializeClass

  #region businessobject-type-data
  // Tag of the BusinessObject type
  public static string _TAG_NAME = "tsclm330";

  // This BusinessObject's type name
  private static string _TYPE_NAME = System.Type.GetType("Problems").AssemblyQualifiedName;

  #endregion businessobject-type-data

  #region member-tag-string-module-private-statements
  // Tag names of members
  private static string TAG_Problem = "cprl";
  /// <summary>
  /// Each tag is passed both to registerTagName and to its member's setter, so changing one here
  /// changes both uses.
  /// </summary>
  private static string TAG_Description = "desc";
  private static string TAG_CallType = "cltp";
  private static string TAG_ReportedProblem = "rpyn";
  private static string TAG_ExpectedProblem = "epyn";
  private static string TAG_EstablishedProblem = "esyn";
  #endregion member-tag-string-module-private-statements

  #region member-index-int-module-private-statements
  // Indices of members
  private static int m_Problem = 0;
  /// <summary>
  /// Indices run from 0 to 5 without gaps, and each pairs with the tag of the same member.
  /// </summary>
  private static int m_Description = 1;
  private static int m_CallType = 2;
  private static int m_ReportedProblem = 3;
  private static int m_ExpectedProblem = 4;
  private static int m_EstablishedProblem = 5;
  #endregion member-index-int-module-private-statements

  #region type-module-private-statements
  // Number of members and vectors and types
  private static int s_memberCount = 6;
  private static int s_vectorCount = 0;
  private static int s_typeCount = 0;
  /// <summary>
  /// s_typeCount is declared above this line, so its 0 is already assigned when the array is sized.
  /// The empty array goes to setDependencies and initializeTypeInfo.
  /// </summary>
  private static System.Type[] s_typeElements = new System.Type[s_typeCount];
  #endregion type-module-private-statements

  #region constructors
  // A default instance of this class, your constructor may not be called in B4
  public Problems() : base( _TYPE_NAME ) {}

  // A copy/type-change of an instance, your constructor may not be called in B4
  public Problems( BusinessObject bo ): base( bo ) {}

  #endregion constructors

  #region member-getter-setter-functions

  #region Problem
  public string getProblem() {
    // Reads member 0 as a string, passing null as the third argument. hasProblem and setProblem
    // use the same index, and the setter also passes the tag.
    return (string)getPrimalMember( TypeCode.String, m_Problem, (string)null, true );
  }

  public bool hasProblem() {
    return hasMember( m_Problem );
  }

  public void setProblem( string p_Problem ) {
    setPrimalMember( TypeCode.String, m_Problem, p_Problem, TAG_Problem, true );
  }

  #endregion Problem
  #region Description
  public string getDescription() {
    return (string)getPrimalMember( TypeCode.String, m_Description, (string)null, true );
  }

  public bool hasDescription() {
    return hasMember( m_Description );
  }

  public void setDescription( string p_Description ) {
    setPrimalMember( TypeCode.String, m_Description, p_Description, TAG_Description, true );
  }

  #endregion Description
  #region CallType
  public byte getCallType() {
    // The four byte members use TypeCode.Byte and cast the result to byte; this pattern repeats
    // down to EstablishedProblem.
    return (byte)getPrimalMember( TypeCode.Byte, m_CallType, (string)null, true );
  }

  public bool hasCallType() {
    return hasMember( m_CallType );
  }

  public void setCallType( byte p_CallType ) {
    setPrimalMember( TypeCode.Byte, m_CallType, p_CallType, TAG_CallType, true );
  }

  #endregion CallType
  #region ReportedProblem
  public byte getReportedProblem() {
    return (byte)getPrimalMember( TypeCode.Byte, m_ReportedProblem, (string)null, true );
  }

  public bool hasReportedProblem() {
    return hasMember( m_ReportedProblem );
  }

  public void setReportedProblem( byte p_ReportedProblem ) {
    setPrimalMember( TypeCode.Byte, m_ReportedProblem, p_ReportedProblem, TAG_ReportedProblem, true );
  }

  #endregion ReportedProblem
  #region ExpectedProblem
  public byte getExpectedProblem() {
    return (byte)getPrimalMember( TypeCode.Byte, m_ExpectedProblem, (string)null, true );
  }

  public bool hasExpectedProblem() {
    return hasMember( m_ExpectedProblem );
  }

  public void setExpectedProblem( byte p_ExpectedProblem ) {
    setPrimalMember( TypeCode.Byte, m_ExpectedProblem, p_ExpectedProblem, TAG_ExpectedProblem, true );
  }

  #endregion ExpectedProblem
  #region EstablishedProblem
  public byte getEstablishedProblem() {
    return (byte)getPrimalMember( TypeCode.Byte, m_EstablishedProblem, (string)null, true );
  }

  public bool hasEstablishedProblem() {
    return hasMember( m_EstablishedProblem );
  }

  public void setEstablishedProblem( byte p_EstablishedProblem ) {
    // Index 5 and tag "esyn" here must agree with the pair registered in the static constructor.
    setPrimalMember( TypeCode.Byte, m_EstablishedProblem, p_EstablishedProblem, TAG_EstablishedProblem, true );
  }

  #endregion EstablishedProblem

  #endregion member-getter-setter-functions

} // class Problems
