/*
 * Wraps one record of the tcemm170 adapter type as a typed, COM-visible object. Each column has a
 * fixed integer index and a four-letter tag, and each has a get, a has and a set method. These
 * pass the index, a TypeCode and, for sets, the tag to the inherited BusinessObject member
 * storage. The static constructor registers the type name, the member count and every tag-to-index
 * pair with the base class before any instance is built, so the indices used by the accessors must
 * match that registration. Instances are either created empty from the type name or wrap an
 * existing BusinessObject handed back by CompaniesManager or CompaniesIterator.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual makes COM generate a dual class interface over all public members, so COM clients call
/// the get/has/set methods directly; adding, removing or reordering public members changes the
/// layout of that interface.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class Companies : BusinessObject {

  /// <summary>
  /// The external name of this type, registered in the static constructor next to the class name;
  /// the same text is used as the table name in the queries that CompaniesManager builds.
  /// </summary>
  public static string _TAG_NAME = "tcemm170";
  /// <summary>
  /// Type.GetType with an unqualified name finds Companies because it is declared in the global
  /// namespace of the calling assembly; if it were moved into a namespace the lookup would return
  /// null, and reading AssemblyQualifiedName would throw during type initialization.
  /// </summary>
  private static string _TYPE_NAME = System.Type.GetType("Companies").AssemblyQualifiedName;
  /// <summary>
  /// Each TAG_ value is passed to setPrimalMember by its setter and paired with the m_ index of the
  /// same name in the static constructor, so the two must stay matched one to one.
  /// </summary>
  private static string TAG_Company = "comp";
  private static string TAG_Description = "desc";
  private static string TAG_CompanyType = "ctyp";
  private static string TAG_CurrencySystem = "csys";
  private static string TAG_LocalCurrency = "fcua";
  private static string TAG_CurrencyType = "ctya";
  private static string TAG_LogisticCurrency = "lcur";
  private static string TAG_ReportingCurrency1 = "fcub";
  private static string TAG_CurrencyType2 = "ctyb";
  private static string TAG_ReportingCurrency2 = "fcuc";
  private static string TAG_CurrencyType3 = "ctyc";
  private static string TAG_CreditLimitCurrency = "clcu";
  private static string TAG_ExchangeRateTypePurchase = "expu";
  private static string TAG_ExchangeRateTypeSales = "exsa";
  private static string TAG_ExchangeRateTypeEUTransactions = "exeu";
  private static string TAG_CalendarCode = "ccal";
  private static string TAG_Date = "date";
  private static string TAG_TimeZoneCode = "tzid";
  private static string TAG_EuroCurrency = "euro";
  /// <summary>
  /// Member indices run from 0 to 18 without gaps, in the same order as the tags; each index is
  /// registered against exactly one tag, so no two properties may share a value.
  /// </summary>
  private static int m_Company = 0;
  private static int m_Description = 1;
  private static int m_CompanyType = 2;
  private static int m_CurrencySystem = 3;
  private static int m_LocalCurrency = 4;
  private static int m_CurrencyType = 5;
  private static int m_LogisticCurrency = 6;
  private static int m_ReportingCurrency1 = 7;
  private static int m_CurrencyType2 = 8;
  private static int m_ReportingCurrency2 = 9;
  private static int m_CurrencyType3 = 10;
  private static int m_CreditLimitCurrency = 11;
  private static int m_ExchangeRateTypePurchase = 12;
  private static int m_ExchangeRateTypeSales = 13;
  private static int m_ExchangeRateTypeEUTransactions = 14;
  private static int m_CalendarCode = 15;
  private static int m_Date = 16;
  private static int m_TimeZoneCode = 17;
  private static int m_EuroCurrency = 18;
  /// <summary>
  /// Must equal the number of m_ indices, here 19 for indices 0 through 18, because it is handed to
  /// initializeTypeInfo. Adding a member means adding an index, a tag, three accessors and a
  /// registerTagName call, and raising this count.
  /// </summary>
  private static int s_memberCount = 19;
  /// <summary>
  /// No vector members and no dependent business object types are declared, so both counts are 0.
  /// </summary>
  private static int s_vectorCount = 0;
  private static int s_typeCount = 0;
  /// <summary>
  /// Static field initializers run in textual order, so s_typeCount is already set when this array
  /// is sized; with a count of 0 the array is empty. The same empty array goes to setDependencies
  /// and initializeTypeInfo.
  /// </summary>
  private static Type[] s_typeElements = new Type[s_typeCount];

  /// <summary>
  /// Creates an empty object of this type from its assembly-qualified name; C# guarantees the
  /// static constructor has run before the first instance is created.
  /// </summary>
  public Companies() : base(_TYPE_NAME) { }

  /// <summary>
  /// Wraps a BusinessObject returned by a query, as done by CompaniesIterator.nextElement and
  /// CompaniesManager.Show.
  /// </summary>
  public Companies(BusinessObject bo) : base(bo) { }

  /// <summary>
  /// Value-type getters unbox the result, so the stored object must be exactly a boxed Int16: any
  /// other boxed type throws InvalidCastException and a null result throws NullReferenceException.
  /// </summary>
  public short getCompany() {
    return (short) (object) getPrimalMember(TypeCode.Int16, m_Company, null, true);
  }

  /// <summary>
  /// Passes only the index, so it stays consistent with getCompany and setCompany only while all
  /// three use m_Company.
  /// </summary>
  public bool hasCompany() {
    return hasMember(m_Company);
  }
  
  /// <summary>
  /// The value is boxed and sent with TypeCode.Int16 and its tag; that TypeCode has to agree with
  /// the short unboxing in getCompany.
  /// </summary>
  public void setCompany(short p_Company) {
    setPrimalMember(TypeCode.Int16, m_Company, (object) p_Company, TAG_Company, true);
  }

  /// <summary>
  /// For a string member the cast lets a null result through unchanged, unlike the short, byte and
  /// DateTime getters.
  /// </summary>
  public string getDescription() {
    return (string) (object) getPrimalMember(TypeCode.String, m_Description, null, true);
  }

  public bool hasDescription() {
    return hasMember(m_Description);
  }
  
  public void setDescription(string p_Description) {
    setPrimalMember(TypeCode.String, m_Description, (object) p_Description, TAG_Description, true);
  }

  /// <summary>
  /// CompanyType, CurrencySystem and the three CurrencyType members are carried as Byte, so these
  /// setters cannot take a value above 255.
  /// </summary>
  public byte getCompanyType() {
    return (byte) (object) getPrimalMember(TypeCode.Byte, m_CompanyType, null, true);
  }

  public bool hasCompanyType() {
    return hasMember(m_CompanyType);
  }
  
  public void setCompanyType(byte p_CompanyType) {
    setPrimalMember(TypeCode.Byte, m_CompanyType, (object) p_CompanyType, TAG_CompanyType, true);
  }

  public byte getCurrencySystem() {
    return (byte) (object) getPrimalMember(TypeCode.Byte, m_CurrencySystem, null, true);
  }

  public bool hasCurrencySystem() {
    return hasMember(m_CurrencySystem);
  }
  
  public void setCurrencySystem(byte p_CurrencySystem) {
    setPrimalMember(TypeCode.Byte, m_CurrencySystem, (object) p_CurrencySystem, TAG_CurrencySystem, true);
  }

  /// <summary>
  /// Currency members are plain strings; no code in this class checks their content or length.
  /// </summary>
  public string getLocalCurrency() {
    return (string) (object) getPrimalMember(TypeCode.String, m_LocalCurrency, null, true);
  }

  public bool hasLocalCurrency() {
    return hasMember(m_LocalCurrency);
  }
  
  public void setLocalCurrency(string p_LocalCurrency) {
    setPrimalMember(TypeCode.String, m_LocalCurrency, (object) p_LocalCurrency, TAG_LocalCurrency, true);
  }

  public byte getCurrencyType() {
    return (byte) (object) getPrimalMember(TypeCode.Byte, m_CurrencyType, null, true);
  }

  public bool hasCurrencyType() {
    return hasMember(m_CurrencyType);
  }
  
  public void setCurrencyType(byte p_CurrencyType) {
    setPrimalMember(TypeCode.Byte, m_CurrencyType, (object) p_CurrencyType, TAG_CurrencyType, true);
  }

  public string getLogisticCurrency() {
    return (string) (object) getPrimalMember(TypeCode.String, m_LogisticCurrency, null, true);
  }

  public bool hasLogisticCurrency() {
    return hasMember(m_LogisticCurrency);
  }
  
  public void setLogisticCurrency(string p_LogisticCurrency) {
    setPrimalMember(TypeCode.String, m_LogisticCurrency, (object) p_LogisticCurrency, TAG_LogisticCurrency, true);
  }

  public string getReportingCurrency1() {
    return (string) (object) getPrimalMember(TypeCode.String, m_ReportingCurrency1, null, true);
  }

  public bool hasReportingCurrency1() {
    return hasMember(m_ReportingCurrency1);
  }
  
  public void setReportingCurrency1(string p_ReportingCurrency1) {
    setPrimalMember(TypeCode.String, m_ReportingCurrency1, (object) p_ReportingCurrency1, TAG_ReportingCurrency1, true);
  }

  public byte getCurrencyType2() {
    return (byte) (object) getPrimalMember(TypeCode.Byte, m_CurrencyType2, null, true);
  }

  public bool hasCurrencyType2() {
    return hasMember(m_CurrencyType2);
  }
  
  public void setCurrencyType2(byte p_CurrencyType2) {
    setPrimalMember(TypeCode.Byte, m_CurrencyType2, (object) p_CurrencyType2, TAG_CurrencyType2, true);
  }

  public string getReportingCurrency2() {
    return (string) (object) getPrimalMember(TypeCode.String, m_ReportingCurrency2, null, true);
  }

  public bool hasReportingCurrency2() {
    return hasMember(m_ReportingCurrency2);
  }
  
  public void setReportingCurrency2(string p_ReportingCurrency2) {
    setPrimalMember(TypeCode.String, m_ReportingCurrency2, (object) p_ReportingCurrency2, TAG_ReportingCurrency2, true);
  }

  public byte getCurrencyType3() {
    return (byte) (object) getPrimalMember(TypeCode.Byte, m_CurrencyType3, null, true);
  }

  public bool hasCurrencyType3() {
    return hasMember(m_CurrencyType3);
  }
  
  public void setCurrencyType3(byte p_CurrencyType3) {
    setPrimalMember(TypeCode.Byte, m_CurrencyType3, (object) p_CurrencyType3, TAG_CurrencyType3, true);
  }

  public string getCreditLimitCurrency() {
    return (string) (object) getPrimalMember(TypeCode.String, m_CreditLimitCurrency, null, true);
  }

  public bool hasCreditLimitCurrency() {
    return hasMember(m_CreditLimitCurrency);
  }
  
  public void setCreditLimitCurrency(string p_CreditLimitCurrency) {
    setPrimalMember(TypeCode.String, m_CreditLimitCurrency, (object) p_CreditLimitCurrency, TAG_CreditLimitCurrency, true);
  }

  public string getExchangeRateTypePurchase() {
    return (string) (object) getPrimalMember(TypeCode.String, m_ExchangeRateTypePurchase, null, true);
  }

  public bool hasExchangeRateTypePurchase() {
    return hasMember(m_ExchangeRateTypePurchase);
  }
  
  public void setExchangeRateTypePurchase(string p_ExchangeRateTypePurchase) {
    setPrimalMember(TypeCode.String, m_ExchangeRateTypePurchase, (object) p_ExchangeRateTypePurchase, TAG_ExchangeRateTypePurchase, true);
  }

  public string getExchangeRateTypeSales() {
    return (string) (object) getPrimalMember(TypeCode.String, m_ExchangeRateTypeSales, null, true);
  }

  public bool hasExchangeRateTypeSales() {
    return hasMember(m_ExchangeRateTypeSales);
  }
  
  public void setExchangeRateTypeSales(string p_ExchangeRateTypeSales) {
    setPrimalMember(TypeCode.String, m_ExchangeRateTypeSales, (object) p_ExchangeRateTypeSales, TAG_ExchangeRateTypeSales, true);
  }

  public string getExchangeRateTypeEUTransactions() {
    return (string) (object) getPrimalMember(TypeCode.String, m_ExchangeRateTypeEUTransactions, null, true);
  }

  public bool hasExchangeRateTypeEUTransactions() {
    return hasMember(m_ExchangeRateTypeEUTransactions);
  }
  
  public void setExchangeRateTypeEUTransactions(string p_ExchangeRateTypeEUTransactions) {
    setPrimalMember(TypeCode.String, m_ExchangeRateTypeEUTransactions, (object) p_ExchangeRateTypeEUTransactions, TAG_ExchangeRateTypeEUTransactions, true);
  }

  public string getCalendarCode() {
    return (string) (object) getPrimalMember(TypeCode.String, m_CalendarCode, null, true);
  }

  public bool hasCalendarCode() {
    return hasMember(m_CalendarCode);
  }
  
  public void setCalendarCode(string p_CalendarCode) {
    setPrimalMember(TypeCode.String, m_CalendarCode, (object) p_CalendarCode, TAG_CalendarCode, true);
  }

  /// <summary>
  /// DateTime is a value type, so like getCompany this unboxes and requires exactly a boxed
  /// DateTime; the value is returned as stored, with no adjustment using TimeZoneCode.
  /// </summary>
  public DateTime getDate() {
    return (DateTime) (object) getPrimalMember(TypeCode.DateTime, m_Date, null, true);
  }

  public bool hasDate() {
    return hasMember(m_Date);
  }
  
  /// <summary>
  /// Sent with TypeCode.DateTime so that the unboxing in getDate matches what is stored under
  /// m_Date.
  /// </summary>
  public void setDate(DateTime p_Date) {
    setPrimalMember(TypeCode.DateTime, m_Date, (object) p_Date, TAG_Date, true);
  }

  public string getTimeZoneCode() {
    return (string) (object) getPrimalMember(TypeCode.String, m_TimeZoneCode, null, true);
  }

  public bool hasTimeZoneCode() {
    return hasMember(m_TimeZoneCode);
  }
  
  public void setTimeZoneCode(string p_TimeZoneCode) {
    setPrimalMember(TypeCode.String, m_TimeZoneCode, (object) p_TimeZoneCode, TAG_TimeZoneCode, true);
  }

  public string getEuroCurrency() {
    return (string) (object) getPrimalMember(TypeCode.String, m_EuroCurrency, null, true);
  }

  public bool hasEuroCurrency() {
    return hasMember(m_EuroCurrency);
  }
  
  public void setEuroCurrency(string p_EuroCurrency) {
    setPrimalMember(TypeCode.String, m_EuroCurrency, (object) p_EuroCurrency, TAG_EuroCurrency, true);
  }

  /// <summary>
  /// Returns the Type found by name. Calling any static method first forces the static constructor
  /// to run, which is why CompaniesManager.getBusinessObjectTypes calls this before returning its
  /// type list.
  /// </summary>
  public static Type initializeClass() {
    return Type.GetType(_TYPE_NAME);
  }

  /// <summary>
  /// Runs once, before the type is first used. It passes the tag and class name to setNames, the
  /// empty dependency list to setDependencies, and the member and vector counts to
  /// initializeTypeInfo. It then maps each tag to its index; the two -1 arguments are the same for
  /// every member.
  /// </summary>
  static Companies() {
    setNames(Type.GetType(_TYPE_NAME), new String[] {_TAG_NAME, "Companies"});
    setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
    initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
    // Each call pairs a TAG_ value with the m_ index its accessors use, in index order from 0.
    registerTagName(_TYPE_NAME, TAG_Company, m_Company, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CompanyType, m_CompanyType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CurrencySystem, m_CurrencySystem, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LocalCurrency, m_LocalCurrency, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CurrencyType, m_CurrencyType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LogisticCurrency, m_LogisticCurrency, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ReportingCurrency1, m_ReportingCurrency1, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CurrencyType2, m_CurrencyType2, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ReportingCurrency2, m_ReportingCurrency2, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CurrencyType3, m_CurrencyType3, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CreditLimitCurrency, m_CreditLimitCurrency, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ExchangeRateTypePurchase, m_ExchangeRateTypePurchase, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ExchangeRateTypeSales, m_ExchangeRateTypeSales, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ExchangeRateTypeEUTransactions, m_ExchangeRateTypeEUTransactions, -1, -1);
    registerTagName(_TYPE_NAME, TAG_CalendarCode, m_CalendarCode, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Date, m_Date, -1, -1);
    registerTagName(_TYPE_NAME, TAG_TimeZoneCode, m_TimeZoneCode, -1, -1);
    // Last registration, at index 18, one below s_memberCount.
    registerTagName(_TYPE_NAME, TAG_EuroCurrency, m_EuroCurrency, -1, -1);
  }

}
