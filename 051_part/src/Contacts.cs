/*
 * Holds one record of fifteen named members and offers a typed get, has and set method for each
 * member, all of which hand a fixed slot index to the base class. The static constructor gives
 * each member its tag string and slot index 0 to 14. It then registers the class name, an empty
 * dependency list, the member count and each tag-to-index pair with the base class. Because every
 * accessor and the default constructor read these static values, that registration has to finish
 * before any instance is used, which C# ensures by running the static constructor first.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class Contacts : BusinessObject {
  /// <summary>
  /// Public record tag used for registration; it goes both to setNames and to initializeTypeInfo,
  /// so changing it changes how the whole type is registered.
  /// </summary>
  public static string _TAG_NAME;

  /// <summary>
  /// Assembly-qualified name of this class, set by the static constructor; the default constructor
  /// and every registration call key on it.
  /// </summary>
  private static string _TYPE_NAME;

  /// <summary>
  /// Tag strings for the members; each setter passes its tag to setPrimalMember, and
  /// registerTagName pairs each tag with that member's slot index.
  /// </summary>
  private static string TAG_ContactCode;

  private static string TAG_FirstName;

  private static string TAG_Language;

  private static string TAG_Title;

  private static string TAG_DateLastModification;

  private static string TAG_EMail;

  private static string TAG_Initials;

  private static string TAG_BeforeSurname;

  private static string TAG_Suffix;

  private static string TAG_SearchKey;

  private static string TAG_Surname;

  private static string TAG_Fax;

  private static string TAG_DirectDial;

  private static string TAG_Telephone;

  private static string TAG_FrontOfficeNumber;

  /// <summary>
  /// Slot indices, assigned 0 through 14 in declaration order; each must be unique and below
  /// s_memberCount, and one member's getter, has-method, setter and registration all use the same
  /// index.
  /// </summary>
  private static int m_ContactCode;

  private static int m_FirstName;

  private static int m_Language;

  private static int m_Title;

  private static int m_DateLastModification;

  private static int m_EMail;

  private static int m_Initials;

  private static int m_BeforeSurname;

  private static int m_Suffix;

  private static int m_SearchKey;

  private static int m_Surname;

  private static int m_Fax;

  private static int m_DirectDial;

  private static int m_Telephone;

  private static int m_FrontOfficeNumber;

  /// <summary>
  /// Set to 15, the highest index plus one; adding a member needs a new index, a larger count and
  /// one more registerTagName call.
  /// </summary>
  private static int s_memberCount;

  private static int s_vectorCount;

  private static int s_typeCount;

  /// <summary>
  /// Built with length s_typeCount, which is 0, so it is empty; that same empty array is passed as
  /// dependencies and to initializeTypeInfo.
  /// </summary>
  private static System.Type[] s_typeElements;

  /// <summary>
  /// Creates an empty object of the registered type; _TYPE_NAME is already filled in because the
  /// static constructor runs before the first instance constructor.
  /// </summary>
  public Contacts() :
         
        base(_TYPE_NAME) {
  }

  /// <summary>
  /// Wraps an existing business object, as ContactsIterator and ContactsManager do with the results
  /// they receive.
  /// </summary>
  public Contacts(BusinessObject bo) :
         
        base(bo) {
  }

  /// <summary>
  /// Every accessor trio works this way: the getter passes a type code and the slot index to
  /// getPrimalMember and casts the result, the has-method checks that index, and the setter passes
  /// the tag as well.
  /// </summary>
  public string getContactCode() {
    return (string)getPrimalMember(System.TypeCode.String, m_ContactCode, null, true);
  }

  public bool hasContactCode() {
    return hasMember(m_ContactCode);
  }

  public void setContactCode(string p_ContactCode) {
    setPrimalMember(System.TypeCode.String, m_ContactCode, p_ContactCode, TAG_ContactCode, true);
  }

  public string getFirstName() {
    return (string)getPrimalMember(System.TypeCode.String, m_FirstName, null, true);
  }

  public bool hasFirstName() {
    return hasMember(m_FirstName);
  }

  public void setFirstName(string p_FirstName) {
    setPrimalMember(System.TypeCode.String, m_FirstName, p_FirstName, TAG_FirstName, true);
  }

  public string getLanguage() {
    return (string)getPrimalMember(System.TypeCode.String, m_Language, null, true);
  }

  public bool hasLanguage() {
    return hasMember(m_Language);
  }

  public void setLanguage(string p_Language) {
    setPrimalMember(System.TypeCode.String, m_Language, p_Language, TAG_Language, true);
  }

  public string getTitle() {
    return (string)getPrimalMember(System.TypeCode.String, m_Title, null, true);
  }

  public bool hasTitle() {
    return hasMember(m_Title);
  }

  public void setTitle(string p_Title) {
    setPrimalMember(System.TypeCode.String, m_Title, p_Title, TAG_Title, true);
  }

  /// <summary>
  /// The unboxing cast succeeds only if getPrimalMember returns a boxed DateTime.
  /// </summary>
  public System.DateTime getDateLastModification() {
    return (System.DateTime)getPrimalMember(System.TypeCode.DateTime, m_DateLastModification, null, true);
  }

  public bool hasDateLastModification() {
    return hasMember(m_DateLastModification);
  }

  public void setDateLastModification(System.DateTime p_DateLastModification) {
    setPrimalMember(System.TypeCode.DateTime, m_DateLastModification, p_DateLastModification, TAG_DateLastModification, true);
  }

  public string getEMail() {
    return (string)getPrimalMember(System.TypeCode.String, m_EMail, null, true);
  }

  public bool hasEMail() {
    return hasMember(m_EMail);
  }

  public void setEMail(string p_EMail) {
    setPrimalMember(System.TypeCode.String, m_EMail, p_EMail, TAG_EMail, true);
  }

  public string getInitials() {
    return (string)getPrimalMember(System.TypeCode.String, m_Initials, null, true);
  }

  public bool hasInitials() {
    return hasMember(m_Initials);
  }

  public void setInitials(string p_Initials) {
    setPrimalMember(System.TypeCode.String, m_Initials, p_Initials, TAG_Initials, true);
  }

  public string getBeforeSurname() {
    return (string)getPrimalMember(System.TypeCode.String, m_BeforeSurname, null, true);
  }

  public bool hasBeforeSurname() {
    return hasMember(m_BeforeSurname);
  }

  public void setBeforeSurname(string p_BeforeSurname) {
    setPrimalMember(System.TypeCode.String, m_BeforeSurname, p_BeforeSurname, TAG_BeforeSurname, true);
  }

  public string getSuffix() {
    return (string)getPrimalMember(System.TypeCode.String, m_Suffix, null, true);
  }

  public bool hasSuffix() {
    return hasMember(m_Suffix);
  }

  public void setSuffix(string p_Suffix) {
    setPrimalMember(System.TypeCode.String, m_Suffix, p_Suffix, TAG_Suffix, true);
  }

  public string getSearchKey() {
    return (string)getPrimalMember(System.TypeCode.String, m_SearchKey, null, true);
  }

  public bool hasSearchKey() {
    return hasMember(m_SearchKey);
  }

  public void setSearchKey(string p_SearchKey) {
    setPrimalMember(System.TypeCode.String, m_SearchKey, p_SearchKey, TAG_SearchKey, true);
  }

  public string getSurname() {
    return (string)getPrimalMember(System.TypeCode.String, m_Surname, null, true);
  }

  public bool hasSurname() {
    return hasMember(m_Surname);
  }

  public void setSurname(string p_Surname) {
    setPrimalMember(System.TypeCode.String, m_Surname, p_Surname, TAG_Surname, true);
  }

  public string getFax() {
    return (string)getPrimalMember(System.TypeCode.String, m_Fax, null, true);
  }

  public bool hasFax() {
    return hasMember(m_Fax);
  }

  public void setFax(string p_Fax) {
    setPrimalMember(System.TypeCode.String, m_Fax, p_Fax, TAG_Fax, true);
  }

  public string getDirectDial() {
    return (string)getPrimalMember(System.TypeCode.String, m_DirectDial, null, true);
  }

  public bool hasDirectDial() {
    return hasMember(m_DirectDial);
  }

  public void setDirectDial(string p_DirectDial) {
    setPrimalMember(System.TypeCode.String, m_DirectDial, p_DirectDial, TAG_DirectDial, true);
  }

  public string getTelephone() {
    return (string)getPrimalMember(System.TypeCode.String, m_Telephone, null, true);
  }

  public bool hasTelephone() {
    return hasMember(m_Telephone);
  }

  public void setTelephone(string p_Telephone) {
    setPrimalMember(System.TypeCode.String, m_Telephone, p_Telephone, TAG_Telephone, true);
  }

  /// <summary>
  /// Uses the Double type code; as with the DateTime getter, the cast needs a boxed double.
  /// </summary>
  public double getFrontOfficeNumber() {
    return (double)getPrimalMember(System.TypeCode.Double, m_FrontOfficeNumber, null, true);
  }

  public bool hasFrontOfficeNumber() {
    return hasMember(m_FrontOfficeNumber);
  }

  public void setFrontOfficeNumber(double p_FrontOfficeNumber) {
    setPrimalMember(System.TypeCode.Double, m_FrontOfficeNumber, p_FrontOfficeNumber, TAG_FrontOfficeNumber, true);
  }

  /// <summary>
  /// Any static member access first runs the static constructor, so calling this guarantees
  /// registration has happened; ContactsManager calls it for that reason.
  /// </summary>
  public static System.Type initializeClass() {
    return System.Type.GetType(_TYPE_NAME);
  }
  /// <summary>
  /// Order matters here: tags and indices are assigned before registration reads them, and if the
  /// registerTagName calls ran first, each would see the static defaults, a null tag and index 0.
  /// </summary>
  static Contacts() {
    _TAG_NAME="tccom140";
    // Type.GetType with a short name resolves this global-namespace class from the calling
    // assembly; a null result would make the property access throw and fail type initialization.
    _TYPE_NAME=System.Type.GetType("Contacts").AssemblyQualifiedName;
    TAG_ContactCode="ccnt";
    TAG_FirstName="chrn";
    TAG_Language="clan";
    TAG_Title="ctit";
    TAG_DateLastModification="dtlm";
    TAG_EMail="info";
    TAG_Initials="init";
    TAG_BeforeSurname="inse";
    TAG_Suffix="post";
    TAG_SearchKey="seak";
    TAG_Surname="surn";
    TAG_Fax="tefx";
    TAG_DirectDial="teld";
    TAG_Telephone="telp";
    TAG_FrontOfficeNumber="xkey";
    m_ContactCode=0;
    m_FirstName=1;
    m_Language=2;
    m_Title=3;
    m_DateLastModification=4;
    m_EMail=5;
    m_Initials=6;
    m_BeforeSurname=7;
    m_Suffix=8;
    m_SearchKey=9;
    m_Surname=10;
    m_Fax=11;
    m_DirectDial=12;
    m_Telephone=13;
    m_FrontOfficeNumber=14;
    s_memberCount=15;
    s_vectorCount=0;
    s_typeCount=0;
    s_typeElements = new Type[s_typeCount];
    // Registers two names for the type, the record tag and the class name.
    setNames(System.Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "Contacts" });
    setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
    initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
    // Maps each tag to its slot index, one call per member; the two trailing -1 arguments are the
    // same in every call.
    registerTagName(_TYPE_NAME, TAG_ContactCode, m_ContactCode, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_FirstName, m_FirstName, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_Language, m_Language, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_Title, m_Title, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_DateLastModification, m_DateLastModification, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_EMail, m_EMail, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_Initials, m_Initials, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_BeforeSurname, m_BeforeSurname, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_Suffix, m_Suffix, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_SearchKey, m_SearchKey, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_Surname, m_Surname, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_Fax, m_Fax, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_DirectDial, m_DirectDial, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_Telephone, m_Telephone, -(1), -(1));
    registerTagName(_TYPE_NAME, TAG_FrontOfficeNumber, m_FrontOfficeNumber, -(1), -(1));
  }
}
