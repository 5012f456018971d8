/*
 * Wraps a generic business object so that one sold-to business partner record is held as eighteen
 * numbered members. The static constructor registers the type with the base class once: its names,
 * an empty dependency list, the member and vector counts, and then one tag string bound to each
 * member index. Each member gets a get, has and set method that forwards to the base class's
 * primal-member calls with that member's TypeCode and index, and the setter also passes the tag.
 * The tag strings equal the column names or aliases selected by the queries in
 * SoldToBusinessPartnersManager, which is how query rows line up with these members.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual gives COM clients a dual interface generated from this class's public methods, so
/// renaming, adding or reordering them changes what COM callers bind to.
/// </summary>
[ClassInterface( ClassInterfaceType.AutoDual )]
public class SoldToBusinessPartners : BusinessObject
{
  /// <summary>
  /// Resolved from the bare class name, which works because the class sits in the global namespace.
  /// The assembly-qualified form is the key that every registration call and the default
  /// constructor pass. Static field initializers run before the static constructor body, so this is
  /// already set when that body uses it.
  /// </summary>
  private static string    _TYPE_NAME                    = Type.GetType("SoldToBusinessPartners").AssemblyQualifiedName;
  /// <summary>
  /// Public, unlike the other tags; it is also the main table named first in the manager's queries,
  /// whose own columns appear there as tccom110.ofbp, tccom110.cadr and so on.
  /// </summary>
  public  static string    _TAG_NAME                     = "tccom110";
  /// <summary>
  /// Columns from the main table are tagged by bare column name (ofbp), while joined columns use
  /// the alias given in the select, so tccom100.nama is selected as tccom100nama and is registered
  /// under that alias.
  /// </summary>
  private static string    TAG_BusinessPartner           = "ofbp";
  private static string    TAG_Name                      = "tccom100nama";
  private static string    TAG_BusinessPartnerStatus     = "tccom100prst";
  private static string    TAG_Address                   = "cadr";
  private static string    TAG_Calendar                  = "ccal";
  private static string    TAG_ContactCode               = "tccom100ccnt";
  private static string    TAG_CustomerPriority          = "prio";
  private static string    TAG_LastCreditReviewDate      = "tccom112dlcr";
  private static string    TAG_CreditRating              = "tccom112crat";
  private static string    TAG_SoldToBPType              = "cbtp";
  private static string    TAG_InvoiceTo                 = "itbp";
  private static string    TAG_PricingBP                 = "bppr";
  private static string    TAG_SalesPriceList            = "cpls";
  private static string    TAG_PaymentMethod             = "tccom112paym";
  private static string    TAG_TermsOfDelivery           = "cdec";
  private static string    TAG_Area                      = "creg";
  private static string    TAG_Currency                  = "tccom112ccur";
  private static string    TAG_Tax                       = "tccom112cvyn";
  /// <summary>
  /// Member indices 0 to 17, one per tag and in the same order as the registrations; each get, has
  /// and set method reaches its member only through this index.
  /// </summary>
  private static int       m_BusinessPartner             = 0;
  private static int       m_Name                        = 1;
  private static int       m_BusinessPartnerStatus       = 2;
  private static int       m_Address                     = 3;
  private static int       m_Calendar                    = 4;
  private static int       m_ContactCode                 = 5;
  private static int       m_CustomerPriority            = 6;
  private static int       m_LastCreditReviewDate        = 7;
  private static int       m_CreditRating                = 8;
  private static int       m_SoldToBPType                = 9;
  private static int       m_InvoiceTo                   = 10;
  private static int       m_PricingBP                   = 11;
  private static int       m_SalesPriceList              = 12;
  private static int       m_PaymentMethod               = 13;
  private static int       m_TermsOfDelivery             = 14;
  private static int       m_Area                        = 15;
  private static int       m_Currency                    = 16;
  private static int       m_Tax                         = 17;

  /// <summary>
  /// Must agree with the indices above: 18 covers 0 to 17, so adding a member means a new tag,
  /// index 18, a new registerTagName line and a count of 19.
  /// </summary>
  private static int      s_memberCount                  = 18;
  private static int      s_vectorCount                  = 0;
  private static int      s_typeCount                    = 0;
  /// <summary>
  /// Created with length s_typeCount, which is 0, so the type declares no element types and
  /// setDependencies receives an empty array.
  /// </summary>
  private static Type[]   s_typeElements                 = new Type[s_typeCount];

  /// <summary>
  /// Runs once, before the first use of the type, and every call in it keys on _TYPE_NAME, the same
  /// string the default constructor hands to the base.
  /// </summary>
  static SoldToBusinessPartners()
  {
    Type t = Type.GetType(_TYPE_NAME);
    // Passes both the table tag and the plain class name as the names for this type.
    setNames( t, new string [] { _TAG_NAME, "SoldToBusinessPartners" } );
    setDependencies( Type.GetType(_TYPE_NAME), s_typeElements );
    // Passes 18 members, 0 vectors and the empty element array built above.
    initializeTypeInfo( _TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true );
    // Each line binds one tag to its index, for example ofbp to 0 and tccom112cvyn to 17, with the
    // same two -1 arguments on every line.
    registerTagName( _TYPE_NAME, TAG_BusinessPartner,        m_BusinessPartner,        -1, -1 );
    registerTagName( _TYPE_NAME, TAG_Name,                   m_Name,                   -1, -1 );
    registerTagName( _TYPE_NAME, TAG_BusinessPartnerStatus,  m_BusinessPartnerStatus,  -1, -1 );
    registerTagName( _TYPE_NAME, TAG_Address,                m_Address,                -1, -1 );
    registerTagName( _TYPE_NAME, TAG_Calendar,               m_Calendar,               -1, -1 );
    registerTagName( _TYPE_NAME, TAG_ContactCode,            m_ContactCode,            -1, -1 );
    registerTagName( _TYPE_NAME, TAG_CustomerPriority,       m_CustomerPriority,       -1, -1 );
    registerTagName( _TYPE_NAME, TAG_LastCreditReviewDate,   m_LastCreditReviewDate,   -1, -1 );
    registerTagName( _TYPE_NAME, TAG_CreditRating,           m_CreditRating,           -1, -1 );
    registerTagName( _TYPE_NAME, TAG_SoldToBPType,           m_SoldToBPType,           -1, -1 );
    registerTagName( _TYPE_NAME, TAG_InvoiceTo,              m_InvoiceTo,              -1, -1 );
    registerTagName( _TYPE_NAME, TAG_PricingBP,              m_PricingBP,              -1, -1 );
    registerTagName( _TYPE_NAME, TAG_SalesPriceList,         m_SalesPriceList,         -1, -1 );
    registerTagName( _TYPE_NAME, TAG_PaymentMethod,          m_PaymentMethod,          -1, -1 );
    registerTagName( _TYPE_NAME, TAG_TermsOfDelivery,        m_TermsOfDelivery,        -1, -1 );
    registerTagName( _TYPE_NAME, TAG_Area,                   m_Area,                   -1, -1 );
    registerTagName( _TYPE_NAME, TAG_Currency,               m_Currency,               -1, -1 );
    registerTagName( _TYPE_NAME, TAG_Tax,                    m_Tax,                    -1, -1 );
  }

  /// <summary>
  /// Calling any static member runs the static constructor first if it has not yet run, so this
  /// both returns the type and ensures its registrations exist; the manager calls it for that
  /// reason.
  /// </summary>
  static public Type  initializeClass()
  {
    return( Type.GetType(_TYPE_NAME) );
  }

  /// <summary>
  /// Builds an empty record keyed by the qualified type name, to be filled through the setters.
  /// </summary>
  public SoldToBusinessPartners() : base( _TYPE_NAME ) {}

  /// <summary>
  /// Wraps an object already produced by the base layer; the iterator and the manager's Show use
  /// this to turn query results into this type.
  /// </summary>
  public SoldToBusinessPartners( BusinessObject bo ) : base( bo ) {}

  /// <summary>
  /// Fetches member 0 as TypeCode.String; if the base returns null, the string cast yields null
  /// without throwing.
  /// </summary>
  public  string    getBusinessPartner()
  {
    return( (string) getPrimalMember( TypeCode.String , m_BusinessPartner, null, true ) );
  }

  /// <summary>
  /// Lets callers test for the member before reading it, which matters most for the byte and
  /// DateTime getters below.
  /// </summary>
  public  bool      hasBusinessPartner()
  {
    return( hasMember( m_BusinessPartner ) );
  }

  /// <summary>
  /// The value is boxed and passed together with its tag and index, so it is written under the same
  /// name the queries select.
  /// </summary>
  public  void      setBusinessPartner( string p_BusinessPartner )
  {
    setPrimalMember( TypeCode.String , m_BusinessPartner, (object) p_BusinessPartner, TAG_BusinessPartner, true );
  }

  public  string    getName()
  {
    return( (string) getPrimalMember( TypeCode.String , m_Name, null, true ) );
  }

  public  bool      hasName()
  {
    return( hasMember( m_Name ) );
  }

  public  void      setName( string p_Name )
  {
    setPrimalMember( TypeCode.String , m_Name, (object) p_Name, TAG_Name, true );
  }

  /// <summary>
  /// Unlike the string getters, this unboxing cast throws NullReferenceException if the base
  /// returns null and InvalidCastException if it returns a boxed value of another type, so check
  /// hasBusinessPartnerStatus first when the member may be absent.
  /// </summary>
  public  byte      getBusinessPartnerStatus()
  {
    return( (byte) getPrimalMember( TypeCode.Byte , m_BusinessPartnerStatus, null, true ) );
  }

  public  bool      hasBusinessPartnerStatus()
  {
    return( hasMember( m_BusinessPartnerStatus ) );
  }

  public  void      setBusinessPartnerStatus( byte p_BusinessPartnerStatus )
  {
    // The byte is passed boxed with TypeCode.Byte, the same code the getter asks for.
    setPrimalMember( TypeCode.Byte , m_BusinessPartnerStatus, (object) p_BusinessPartnerStatus, TAG_BusinessPartnerStatus, true );
  }

  public  string    getAddress()
  {
    return( (string) getPrimalMember( TypeCode.String , m_Address, null, true ) );
  }

  public  bool      hasAddress()
  {
    return( hasMember( m_Address ) );
  }

  public  void      setAddress( string p_Address )
  {
    setPrimalMember( TypeCode.String , m_Address, (object) p_Address, TAG_Address, true );
  }

  public  string    getCalendar()
  {
    return( (string) getPrimalMember( TypeCode.String , m_Calendar, null, true ) );
  }

  public  bool      hasCalendar()
  {
    return( hasMember( m_Calendar ) );
  }

  public  void      setCalendar( string p_Calendar )
  {
    setPrimalMember( TypeCode.String , m_Calendar, (object) p_Calendar, TAG_Calendar, true );
  }

  public  string    getContactCode()
  {
    return( (string) getPrimalMember( TypeCode.String , m_ContactCode, null, true ) );
  }

  public  bool      hasContactCode()
  {
    return( hasMember( m_ContactCode ) );
  }

  public  void      setContactCode( string p_ContactCode )
  {
    setPrimalMember( TypeCode.String , m_ContactCode, (object) p_ContactCode, TAG_ContactCode, true );
  }

  /// <summary>
  /// Same unboxing rule as getBusinessPartnerStatus: a null from the base throws here.
  /// </summary>
  public  byte      getCustomerPriority()
  {
    return( (byte) getPrimalMember( TypeCode.Byte , m_CustomerPriority, null, true ) );
  }

  public  bool      hasCustomerPriority()
  {
    return( hasMember( m_CustomerPriority ) );
  }

  public  void      setCustomerPriority( byte p_CustomerPriority )
  {
    setPrimalMember( TypeCode.Byte , m_CustomerPriority, (object) p_CustomerPriority, TAG_CustomerPriority, true );
  }

  /// <summary>
  /// DateTime is a value type, so a null from the base throws on unboxing; test
  /// hasLastCreditReviewDate first.
  /// </summary>
  public  DateTime  getLastCreditReviewDate()
  {
    return( (DateTime) getPrimalMember( TypeCode.DateTime , m_LastCreditReviewDate, null, true ) );
  }

  public  bool      hasLastCreditReviewDate()
  {
    return( hasMember( m_LastCreditReviewDate ) );
  }

  public  void      setLastCreditReviewDate( DateTime p_LastCreditReviewDate )
  {
    // DateTime cannot be null, so this setter always passes a boxed date and never a null value.
    setPrimalMember( TypeCode.DateTime , m_LastCreditReviewDate, (object) p_LastCreditReviewDate, TAG_LastCreditReviewDate, true );
  }

  /// <summary>
  /// Read through the alias tccom112crat, a column of the second joined table rather than of the
  /// main one.
  /// </summary>
  public  string    getCreditRating()
  {
    return( (string) getPrimalMember( TypeCode.String , m_CreditRating, null, true ) );
  }

  public  bool      hasCreditRating()
  {
    return( hasMember( m_CreditRating ) );
  }

  public  void      setCreditRating( string p_CreditRating )
  {
    setPrimalMember( TypeCode.String , m_CreditRating, (object) p_CreditRating, TAG_CreditRating, true );
  }

  public  string    getSoldToBPType()
  {
    return( (string) getPrimalMember( TypeCode.String , m_SoldToBPType, null, true ) );
  }

  public  bool      hasSoldToBPType()
  {
    return( hasMember( m_SoldToBPType ) );
  }

  public  void      setSoldToBPType( string p_SoldToBPType )
  {
    setPrimalMember( TypeCode.String , m_SoldToBPType, (object) p_SoldToBPType, TAG_SoldToBPType, true );
  }

  /// <summary>
  /// Read from the itbp column of the main table, as a plain string.
  /// </summary>
  public  string    getInvoiceTo()
  {
    return( (string) getPrimalMember( TypeCode.String , m_InvoiceTo, null, true ) );
  }

  public  bool      hasInvoiceTo()
  {
    return( hasMember( m_InvoiceTo ) );
  }

  public  void      setInvoiceTo( string p_InvoiceTo )
  {
    setPrimalMember( TypeCode.String , m_InvoiceTo, (object) p_InvoiceTo, TAG_InvoiceTo, true );
  }

  public  string    getPricingBP()
  {
    return( (string) getPrimalMember( TypeCode.String , m_PricingBP, null, true ) );
  }

  public  bool      hasPricingBP()
  {
    return( hasMember( m_PricingBP ) );
  }

  public  void      setPricingBP( string p_PricingBP )
  {
    setPrimalMember( TypeCode.String , m_PricingBP, (object) p_PricingBP, TAG_PricingBP, true );
  }

  public  string    getSalesPriceList()
  {
    return( (string) getPrimalMember( TypeCode.String , m_SalesPriceList, null, true ) );
  }

  public  bool      hasSalesPriceList()
  {
    return( hasMember( m_SalesPriceList ) );
  }

  public  void      setSalesPriceList( string p_SalesPriceList )
  {
    setPrimalMember( TypeCode.String , m_SalesPriceList, (object) p_SalesPriceList, TAG_SalesPriceList, true );
  }

  /// <summary>
  /// Like the credit rating, read through a tccom112 alias, here tccom112paym.
  /// </summary>
  public  string    getPaymentMethod()
  {
    return( (string) getPrimalMember( TypeCode.String , m_PaymentMethod, null, true ) );
  }

  public  bool      hasPaymentMethod()
  {
    return( hasMember( m_PaymentMethod ) );
  }

  public  void      setPaymentMethod( string p_PaymentMethod )
  {
    setPrimalMember( TypeCode.String , m_PaymentMethod, (object) p_PaymentMethod, TAG_PaymentMethod, true );
  }

  public  string    getTermsOfDelivery()
  {
    return( (string) getPrimalMember( TypeCode.String , m_TermsOfDelivery, null, true ) );
  }

  public  bool      hasTermsOfDelivery()
  {
    return( hasMember( m_TermsOfDelivery ) );
  }

  public  void      setTermsOfDelivery( string p_TermsOfDelivery )
  {
    setPrimalMember( TypeCode.String , m_TermsOfDelivery, (object) p_TermsOfDelivery, TAG_TermsOfDelivery, true );
  }

  public  string    getArea()
  {
    return( (string) getPrimalMember( TypeCode.String , m_Area, null, true ) );
  }

  public  bool      hasArea()
  {
    return( hasMember( m_Area ) );
  }

  public  void      setArea( string p_Area )
  {
    setPrimalMember( TypeCode.String , m_Area, (object) p_Area, TAG_Area, true );
  }

  /// <summary>
  /// Read through tccom112ccur and returned as a string, with no conversion.
  /// </summary>
  public  string    getCurrency()
  {
    return( (string) getPrimalMember( TypeCode.String , m_Currency, null, true ) );
  }

  public  bool      hasCurrency()
  {
    return( hasMember( m_Currency ) );
  }

  public  void      setCurrency( string p_Currency )
  {
    setPrimalMember( TypeCode.String , m_Currency, (object) p_Currency, TAG_Currency, true );
  }

  /// <summary>
  /// Third byte member, read through the alias tccom112cvyn; a null from the base throws here as
  /// with the other byte getters.
  /// </summary>
  public  byte      getTax()
  {
    return( (byte) getPrimalMember( TypeCode.Byte , m_Tax, null, true ) );
  }

  public  bool      hasTax()
  {
    return( hasMember( m_Tax ) );
  }

  public  void      setTax( byte p_Tax )
  {
    // Uses TypeCode.Byte to match getTax, so the value set here is read back with the same type.
    setPrimalMember( TypeCode.Byte , m_Tax, (object) p_Tax, TAG_Tax, true );
  }

}
