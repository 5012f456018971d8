/*
 * Gives a record of thirty-five typed values, mostly strings with a few bytes and doubles, a get,
 * has and set method each on top of the inherited business object storage. Each value pairs an
 * integer index (the m_ fields, 0 to 34) with a tag string (the TAG_ fields). Getters and has
 * methods reach the base class by index alone, and setters also pass the tag. The static
 * constructor runs once before first use and registers the type name, an empty dependency list,
 * the member count and every tag-to-index pair. Instances are either created empty from the type
 * name or wrapped around an existing BusinessObject, which is how ConfigurationsIterator builds
 * each element.
 */
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual makes COM interop generate a dual class interface that exposes every public method
/// here, so renaming, adding or reordering public members changes the interface COM clients bind
/// to.
/// </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class Configurations : OpenWorld.Adapter.Boi.BusinessObject
{
  //Constructor
  public static string _TAG_NAME = "tscfg220";
  /// <summary>
  /// Set once by the static field initializers, by looking the class up under its simple name,
  /// which resolves because Configurations is declared in no namespace; the resulting
  /// assembly-qualified name is the key handed to the base constructor and to every registration
  /// call in the static constructor.
  /// </summary>
  private static string _TYPE_NAME = System.Type.GetType("Configurations").AssemblyQualifiedName;
  /// <summary>
  /// Creates an empty object of this registered type by handing the assembly-qualified type name to
  /// the base class; the runtime has already run the static constructor, and so the registrations,
  /// before the first instance is built.
  /// </summary>
  public Configurations ()
    : base(_TYPE_NAME)
  { }
  /// <summary>
  /// Wraps a BusinessObject that already exists so its stored values become readable through the
  /// typed accessors below; ConfigurationsIterator builds each element it returns this way.
  /// </summary>
  public Configurations(BusinessObject bo): base (bo)
  {}
  //member variables
  
  private static string TAG_Configuration = "ccfg";
  /// <summary>
  /// Every getter follows this pattern: it asks the base class for the member at index
  /// m_Configuration with the expected type code, passing null and true for the last two arguments,
  /// then casts the returned object; for strings a null result passes through the cast as null.
  /// </summary>
  public string getConfiguration(){
    return (string)getPrimalMember(System.TypeCode.String, m_Configuration, null, true);
    }
    
    /// <summary>
    /// Reports presence through hasMember using the index alone, with no type code or tag involved.
    /// </summary>
    public bool hasConfiguration(){
    return hasMember(m_Configuration);
    }
    
    /// <summary>
    /// Every setter passes the type code, the index, the new value and the tag together; a setter
    /// wired to another member's index or tag would write under a pairing the static constructor
    /// never registered.
    /// </summary>
    public void setConfiguration(string p_Configuration){
    setPrimalMember(System.TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration, true);
    }
  private static string TAG_Description = "desc";
  public string getDescription(){
    return (string)getPrimalMember(System.TypeCode.String, m_Description, null, true);
    }
    
    public bool hasDescription(){
    return hasMember(m_Description);
    }
    
    public void setDescription(string p_Description){
    setPrimalMember(System.TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }
  private static string TAG_SearchArgument = "sear";
  public string getSearchArgument(){
    return (string)getPrimalMember(System.TypeCode.String, m_SearchArgument, null, true);
    }
    
    public bool hasSearchArgument(){
    return hasMember(m_SearchArgument);
    }
    
    public void setSearchArgument(string p_SearchArgument){
    setPrimalMember(System.TypeCode.String, m_SearchArgument, p_SearchArgument, TAG_SearchArgument, true);
    }
  private static string TAG_StatisticalData = "msdt";
  public string getStatisticalData(){
    return (string)getPrimalMember(System.TypeCode.String, m_StatisticalData, null, true);
    }
    
    public bool hasStatisticalData(){
    return hasMember(m_StatisticalData);
    }
    
    public void setStatisticalData(string p_StatisticalData){
    setPrimalMember(System.TypeCode.String, m_StatisticalData, p_StatisticalData, TAG_StatisticalData, true);
    }
  /// <summary>
  /// Handled as a string with TypeCode.String despite its name, so no date parsing or format check
  /// happens here and the value passes through as given.
  /// </summary>
  private static string TAG_EndDatePreventiveMaintenance = "medt";
  public string getEndDatePreventiveMaintenance(){
    return (string)getPrimalMember(System.TypeCode.String, m_EndDatePreventiveMaintenance, null, true);
    }
    
    public bool hasEndDatePreventiveMaintenance(){
    return hasMember(m_EndDatePreventiveMaintenance);
    }
    
    public void setEndDatePreventiveMaintenance(string p_EndDatePreventiveMaintenance){
    setPrimalMember(System.TypeCode.String, m_EndDatePreventiveMaintenance, p_EndDatePreventiveMaintenance, TAG_EndDatePreventiveMaintenance, true);
    }
  private static string TAG_ServiceCenter = "cwoc";
  public string getServiceCenter(){
    return (string)getPrimalMember(System.TypeCode.String, m_ServiceCenter, null, true);
    }
    
    public bool hasServiceCenter(){
    return hasMember(m_ServiceCenter);
    }
    
    public void setServiceCenter(string p_ServiceCenter){
    setPrimalMember(System.TypeCode.String, m_ServiceCenter, p_ServiceCenter, TAG_ServiceCenter, true);
    }
  private static string TAG_ServiceArea = "csar";
  public string getServiceArea(){
    return (string)getPrimalMember(System.TypeCode.String, m_ServiceArea, null, true);
    }
    
    public bool hasServiceArea(){
    return hasMember(m_ServiceArea);
    }
    
    public void setServiceArea(string p_ServiceArea){
    setPrimalMember(System.TypeCode.String, m_ServiceArea, p_ServiceArea, TAG_ServiceArea, true);
    }
  private static string TAG_ResponsibleEngineer = "tecr";
  public string getResponsibleEngineer(){
    return (string)getPrimalMember(System.TypeCode.String, m_ResponsibleEngineer, null, true);
    }
    
    public bool hasResponsibleEngineer(){
    return hasMember(m_ResponsibleEngineer);
    }
    
    public void setResponsibleEngineer(string p_ResponsibleEngineer){
    setPrimalMember(System.TypeCode.String, m_ResponsibleEngineer, p_ResponsibleEngineer, TAG_ResponsibleEngineer, true);
    }
  private static string TAG_PreferredEngineer1 = "teca";
  public string getPreferredEngineer1(){
    return (string)getPrimalMember(System.TypeCode.String, m_PreferredEngineer1, null, true);
    }
    
    public bool hasPreferredEngineer1(){
    return hasMember(m_PreferredEngineer1);
    }
    
    public void setPreferredEngineer1(string p_PreferredEngineer1){
    setPrimalMember(System.TypeCode.String, m_PreferredEngineer1, p_PreferredEngineer1, TAG_PreferredEngineer1, true);
    }
  private static string TAG_PreferredEngineer2 = "tecb";
  public string getPreferredEngineer2(){
    return (string)getPrimalMember(System.TypeCode.String, m_PreferredEngineer2, null, true);
    }
    
    public bool hasPreferredEngineer2(){
    return hasMember(m_PreferredEngineer2);
    }
    
    public void setPreferredEngineer2(string p_PreferredEngineer2){
    setPrimalMember(System.TypeCode.String, m_PreferredEngineer2, p_PreferredEngineer2, TAG_PreferredEngineer2, true);
    }
  private static string TAG_UsageClass = "cusc";
  public string getUsageClass(){
    return (string)getPrimalMember(System.TypeCode.String, m_UsageClass, null, true);
    }
    
    public bool hasUsageClass(){
    return hasMember(m_UsageClass);
    }
    
    public void setUsageClass(string p_UsageClass){
    setPrimalMember(System.TypeCode.String, m_UsageClass, p_UsageClass, TAG_UsageClass, true);
    }
  private static string TAG_Warranty = "cwte";
  public string getWarranty(){
    return (string)getPrimalMember(System.TypeCode.String, m_Warranty, null, true);
    }
    
    public bool hasWarranty(){
    return hasMember(m_Warranty);
    }
    
    public void setWarranty(string p_Warranty){
    setPrimalMember(System.TypeCode.String, m_Warranty, p_Warranty, TAG_Warranty, true);
    }
  private static string TAG_Owner = "ownr";
  /// <summary>
  /// Byte and double getters unbox the returned object, so unlike the string getters a null result
  /// throws NullReferenceException and a boxed value of any other type throws InvalidCastException
  /// instead of yielding a default.
  /// </summary>
  public byte getOwner(){
    return (byte)getPrimalMember(System.TypeCode.Byte, m_Owner, null, true);
    }
    
    public bool hasOwner(){
    return hasMember(m_Owner);
    }
    
    /// <summary>
    /// The byte is boxed when passed as an object, and TypeCode.Byte here matches the Byte code and
    /// byte cast used in getOwner.
    /// </summary>
    public void setOwner(byte p_Owner){
    setPrimalMember(System.TypeCode.Byte, m_Owner, p_Owner, TAG_Owner, true);
    }
  private static string TAG_SoldToBusinessPartner = "ofbp";
  public string getSoldToBusinessPartner(){
    return (string)getPrimalMember(System.TypeCode.String, m_SoldToBusinessPartner, null, true);
    }
    
    public bool hasSoldToBusinessPartner(){
    return hasMember(m_SoldToBusinessPartner);
    }
    
    public void setSoldToBusinessPartner(string p_SoldToBusinessPartner){
    setPrimalMember(System.TypeCode.String, m_SoldToBusinessPartner, p_SoldToBusinessPartner, TAG_SoldToBusinessPartner, true);
    }
  /// <summary>
  /// Tags differ in length and form; each is passed unchanged to setPrimalMember and
  /// registerTagName.
  /// </summary>
  private static string TAG_SoldToBusinessPartnerName = "soldtobusinesspartnername";
  public string getSoldToBusinessPartnerName(){
    return (string)getPrimalMember(System.TypeCode.String, m_SoldToBusinessPartnerName, null, true);
    }
    
    public bool hasSoldToBusinessPartnerName(){
    return hasMember(m_SoldToBusinessPartnerName);
    }
    
    public void setSoldToBusinessPartnerName(string p_SoldToBusinessPartnerName){
    setPrimalMember(System.TypeCode.String, m_SoldToBusinessPartnerName, p_SoldToBusinessPartnerName, TAG_SoldToBusinessPartnerName, true);
    }
  private static string TAG_ContactPerson = "ccnt";
  public string getContactPerson(){
    return (string)getPrimalMember(System.TypeCode.String, m_ContactPerson, null, true);
    }
    
    public bool hasContactPerson(){
    return hasMember(m_ContactPerson);
    }
    
    public void setContactPerson(string p_ContactPerson){
    setPrimalMember(System.TypeCode.String, m_ContactPerson, p_ContactPerson, TAG_ContactPerson, true);
    }
  private static string TAG_Initials = "initials";
  public string getInitials(){
    return (string)getPrimalMember(System.TypeCode.String, m_Initials, null, true);
    }
    
    public bool hasInitials(){
    return hasMember(m_Initials);
    }
    
    public void setInitials(string p_Initials){
    setPrimalMember(System.TypeCode.String, m_Initials, p_Initials, TAG_Initials, true);
    }
  private static string TAG_FirstName = "firstname";
  public string getFirstName(){
    return (string)getPrimalMember(System.TypeCode.String, m_FirstName, null, true);
    }
    
    public bool hasFirstName(){
    return hasMember(m_FirstName);
    }
    
    public void setFirstName(string p_FirstName){
    setPrimalMember(System.TypeCode.String, m_FirstName, p_FirstName, TAG_FirstName, true);
    }
  private static string TAG_BeforeSurname = "beforesurname";
  public string getBeforeSurname(){
    return (string)getPrimalMember(System.TypeCode.String, m_BeforeSurname, null, true);
    }
    
    public bool hasBeforeSurname(){
    return hasMember(m_BeforeSurname);
    }
    
    public void setBeforeSurname(string p_BeforeSurname){
    setPrimalMember(System.TypeCode.String, m_BeforeSurname, p_BeforeSurname, TAG_BeforeSurname, true);
    }
  private static string TAG_Surname = "surname";
  public string getSurname(){
    return (string)getPrimalMember(System.TypeCode.String, m_Surname, null, true);
    }
    
    public bool hasSurname(){
    return hasMember(m_Surname);
    }
    
    public void setSurname(string p_Surname){
    setPrimalMember(System.TypeCode.String, m_Surname, p_Surname, TAG_Surname, true);
    }
  private static string TAG_LocationAddress = "cadr";
  public string getLocationAddress(){
    return (string)getPrimalMember(System.TypeCode.String, m_LocationAddress, null, true);
    }
    
    public bool hasLocationAddress(){
    return hasMember(m_LocationAddress);
    }
    
    public void setLocationAddress(string p_LocationAddress){
    setPrimalMember(System.TypeCode.String, m_LocationAddress, p_LocationAddress, TAG_LocationAddress, true);
    }
  private static string TAG_SoldToAddress = "ccor";
  public string getSoldToAddress(){
    return (string)getPrimalMember(System.TypeCode.String, m_SoldToAddress, null, true);
    }
    
    public bool hasSoldToAddress(){
    return hasMember(m_SoldToAddress);
    }
    
    public void setSoldToAddress(string p_SoldToAddress){
    setPrimalMember(System.TypeCode.String, m_SoldToAddress, p_SoldToAddress, TAG_SoldToAddress, true);
    }
  private static string TAG_DistanceZone = "czon";
  public string getDistanceZone(){
    return (string)getPrimalMember(System.TypeCode.String, m_DistanceZone, null, true);
    }
    
    public bool hasDistanceZone(){
    return hasMember(m_DistanceZone);
    }
    
    public void setDistanceZone(string p_DistanceZone){
    setPrimalMember(System.TypeCode.String, m_DistanceZone, p_DistanceZone, TAG_DistanceZone, true);
    }
  private static string TAG_TravelDistance = "dist";
  /// <summary>
  /// Same unboxing rule as getOwner with TypeCode.Double; a boxed float or int does not unbox to
  /// double, so it would throw here rather than convert.
  /// </summary>
  public double getTravelDistance(){
    return (double)getPrimalMember(System.TypeCode.Double, m_TravelDistance, null, true);
    }
    
    public bool hasTravelDistance(){
    return hasMember(m_TravelDistance);
    }
    
    /// <summary>
    /// Stores the double under TAG_TravelDistance at index 23, with the same Double type code the
    /// getter expects.
    /// </summary>
    public void setTravelDistance(double p_TravelDistance){
    setPrimalMember(System.TypeCode.Double, m_TravelDistance, p_TravelDistance, TAG_TravelDistance, true);
    }
  private static string TAG_TravelingTime = "trti";
  public double getTravelingTime(){
    return (double)getPrimalMember(System.TypeCode.Double, m_TravelingTime, null, true);
    }
    
    public bool hasTravelingTime(){
    return hasMember(m_TravelingTime);
    }
    
    public void setTravelingTime(double p_TravelingTime){
    setPrimalMember(System.TypeCode.Double, m_TravelingTime, p_TravelingTime, TAG_TravelingTime, true);
    }
  private static string TAG_ExtraInformation = "plan";
  public string getExtraInformation(){
    return (string)getPrimalMember(System.TypeCode.String, m_ExtraInformation, null, true);
    }
    
    public bool hasExtraInformation(){
    return hasMember(m_ExtraInformation);
    }
    
    public void setExtraInformation(string p_ExtraInformation){
    setPrimalMember(System.TypeCode.String, m_ExtraInformation, p_ExtraInformation, TAG_ExtraInformation, true);
    }
  private static string TAG_CallOutCharge = "ccha";
  public double getCallOutCharge(){
    return (double)getPrimalMember(System.TypeCode.Double, m_CallOutCharge, null, true);
    }
    
    public bool hasCallOutCharge(){
    return hasMember(m_CallOutCharge);
    }
    
    /// <summary>
    /// A double argument is boxed as a double, so the type the value carries agrees with the cast
    /// in getCallOutCharge.
    /// </summary>
    public void setCallOutCharge(double p_CallOutCharge){
    setPrimalMember(System.TypeCode.Double, m_CallOutCharge, p_CallOutCharge, TAG_CallOutCharge, true);
    }
  private static string TAG_Currency = "ccur";
  public string getCurrency(){
    return (string)getPrimalMember(System.TypeCode.String, m_Currency, null, true);
    }
    
    public bool hasCurrency(){
    return hasMember(m_Currency);
    }
    
    public void setCurrency(string p_Currency){
    setPrimalMember(System.TypeCode.String, m_Currency, p_Currency, TAG_Currency, true);
    }
  /// <summary>
  /// Has its own tag and index 28, separate from SearchArgument at index 2, so the two search
  /// values are read and written independently.
  /// </summary>
  private static string TAG_SearchArgumentWorkSiteAddress = "wsts";
  public string getSearchArgumentWorkSiteAddress(){
    return (string)getPrimalMember(System.TypeCode.String, m_SearchArgumentWorkSiteAddress, null, true);
    }
    
    public bool hasSearchArgumentWorkSiteAddress(){
    return hasMember(m_SearchArgumentWorkSiteAddress);
    }
    
    public void setSearchArgumentWorkSiteAddress(string p_SearchArgumentWorkSiteAddress){
    setPrimalMember(System.TypeCode.String, m_SearchArgumentWorkSiteAddress, p_SearchArgumentWorkSiteAddress, TAG_SearchArgumentWorkSiteAddress, true);
    }
  private static string TAG_Modem = "mdnr";
  public string getModem(){
    return (string)getPrimalMember(System.TypeCode.String, m_Modem, null, true);
    }
    
    public bool hasModem(){
    return hasMember(m_Modem);
    }
    
    public void setModem(string p_Modem){
    setPrimalMember(System.TypeCode.String, m_Modem, p_Modem, TAG_Modem, true);
    }
  private static string TAG_WorkCenter = "cpwc";
  public string getWorkCenter(){
    return (string)getPrimalMember(System.TypeCode.String, m_WorkCenter, null, true);
    }
    
    public bool hasWorkCenter(){
    return hasMember(m_WorkCenter);
    }
    
    public void setWorkCenter(string p_WorkCenter){
    setPrimalMember(System.TypeCode.String, m_WorkCenter, p_WorkCenter, TAG_WorkCenter, true);
    }
  private static string TAG_Calendar = "ccal";
  public string getCalendar(){
    return (string)getPrimalMember(System.TypeCode.String, m_Calendar, null, true);
    }
    
    public bool hasCalendar(){
    return hasMember(m_Calendar);
    }
    
    public void setCalendar(string p_Calendar){
    setPrimalMember(System.TypeCode.String, m_Calendar, p_Calendar, TAG_Calendar, true);
    }
  private static string TAG_ConfigurationPriority = "prio";
  /// <summary>
  /// Priority and PageAllowed are bytes, so the compiler limits their setters to values 0 to 255
  /// and their getters unbox the same way getOwner does.
  /// </summary>
  public byte getConfigurationPriority(){
    return (byte)getPrimalMember(System.TypeCode.Byte, m_ConfigurationPriority, null, true);
    }
    
    public bool hasConfigurationPriority(){
    return hasMember(m_ConfigurationPriority);
    }
    
    public void setConfigurationPriority(byte p_ConfigurationPriority){
    setPrimalMember(System.TypeCode.Byte, m_ConfigurationPriority, p_ConfigurationPriority, TAG_ConfigurationPriority, true);
    }
  private static string TAG_PageAllowed = "page";
  /// <summary>
  /// Same byte unboxing as getOwner.
  /// </summary>
  public byte getPageAllowed(){
    return (byte)getPrimalMember(System.TypeCode.Byte, m_PageAllowed, null, true);
    }
    
    public bool hasPageAllowed(){
    return hasMember(m_PageAllowed);
    }
    
    public void setPageAllowed(byte p_PageAllowed){
    setPrimalMember(System.TypeCode.Byte, m_PageAllowed, p_PageAllowed, TAG_PageAllowed, true);
    }
  private static string TAG_LaborRate = "clrt";
  /// <summary>
  /// Kept as a string rather than a number, so unlike CallOutCharge there is no unboxing and a null
  /// result comes back as null instead of throwing.
  /// </summary>
  public string getLaborRate(){
    return (string)getPrimalMember(System.TypeCode.String, m_LaborRate, null, true);
    }
    
    public bool hasLaborRate(){
    return hasMember(m_LaborRate);
    }
    
    public void setLaborRate(string p_LaborRate){
    setPrimalMember(System.TypeCode.String, m_LaborRate, p_LaborRate, TAG_LaborRate, true);
    }
  /// <summary>
  /// Member indexes run contiguously from 0 to 34 in accessor declaration order; each is used by
  /// its get, has and set methods and by exactly one registerTagName call, so two members given the
  /// same number would be indistinguishable to the base calls.
  /// </summary>
  private static int m_Configuration = 0;
  private static int m_Description = 1;
  private static int m_SearchArgument = 2;
  private static int m_StatisticalData = 3;
  private static int m_EndDatePreventiveMaintenance = 4;
  private static int m_ServiceCenter = 5;
  private static int m_ServiceArea = 6;
  private static int m_ResponsibleEngineer = 7;
  private static int m_PreferredEngineer1 = 8;
  private static int m_PreferredEngineer2 = 9;
  private static int m_UsageClass = 10;
  private static int m_Warranty = 11;
  private static int m_Owner = 12;
  private static int m_SoldToBusinessPartner = 13;
  private static int m_SoldToBusinessPartnerName = 14;
  private static int m_ContactPerson = 15;
  private static int m_Initials = 16;
  private static int m_FirstName = 17;
  private static int m_BeforeSurname = 18;
  private static int m_Surname = 19;
  private static int m_LocationAddress = 20;
  private static int m_SoldToAddress = 21;
  private static int m_DistanceZone = 22;
  private static int m_TravelDistance = 23;
  private static int m_TravelingTime = 24;
  private static int m_ExtraInformation = 25;
  private static int m_CallOutCharge = 26;
  private static int m_Currency = 27;
  private static int m_SearchArgumentWorkSiteAddress = 28;
  private static int m_Modem = 29;
  private static int m_WorkCenter = 30;
  private static int m_Calendar = 31;
  private static int m_ConfigurationPriority = 32;
  private static int m_PageAllowed = 33;
  private static int m_LaborRate = 34;

  /// <summary>
  /// Thirty-five members, one more than the highest index 34; a new member would take index 35 and
  /// this count, passed to initializeTypeInfo, would rise with it.
  /// </summary>
  private static int s_memberCount = 35;
  /// <summary>
  /// No vector members are declared here, and every registerTagName call below passes -1 in both
  /// trailing arguments.
  /// </summary>
  private static int s_vectorCount = 0;
  /// <summary>
  /// s_typeElements is sized from this value, which is already set when its initializer runs
  /// because static field initializers execute in textual order; with 0 the array is empty.
  /// </summary>
  private static int s_typeCount = 0;
  /// <summary>
  /// The empty Type array goes both to setDependencies and to initializeTypeInfo, so this type
  /// lists no element or dependency types.
  /// </summary>
  private static System.Type[] s_typeElements
                                 = new System.Type[s_typeCount];
//member functions
  public static System.Type initializeClass()
  {
    // at this point this function is a noop, but you must
    // call it since it is the basic assumption for all classes
    return System.Type.GetType(_TYPE_NAME);
  }
  /// <summary>
  /// Runs once, before the first instance is created or any static member is used, so calling the
  /// public static initializeClass, which only reads _TYPE_NAME, is enough to force this
  /// registration. Every static field above is already initialized when this body starts, since
  /// field initializers run before the static constructor body.
  /// </summary>
  static Configurations()
  {
    // Registers two names for the type, _TAG_NAME first and then the class name.
    setNames(System.Type.GetType(_TYPE_NAME), new string[] {_TAG_NAME,
      "Configurations"});
    // Passes the empty s_typeElements array as the dependency list.
    setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);

    // Declares the type's shape to the base layer, 35 members, 0 vectors and no element types,
    // ahead of the per-member tag registrations that follow.
    initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount,
                          s_vectorCount, s_typeElements, true);
      // One call per member maps its tag to its index; the thirty-five calls cover indexes 0
      // through 34 once each, matching s_memberCount.
      registerTagName(_TYPE_NAME,TAG_Configuration,m_Configuration,-1,-1);
      registerTagName(_TYPE_NAME,TAG_Description,m_Description,-1,-1);
      registerTagName(_TYPE_NAME,TAG_SearchArgument,m_SearchArgument,-1,-1);
      registerTagName(_TYPE_NAME,TAG_StatisticalData,m_StatisticalData,-1,-1);
      registerTagName(_TYPE_NAME,TAG_EndDatePreventiveMaintenance,m_EndDatePreventiveMaintenance,-1,-1);
      registerTagName(_TYPE_NAME,TAG_ServiceCenter,m_ServiceCenter,-1,-1);
      registerTagName(_TYPE_NAME,TAG_ServiceArea,m_ServiceArea,-1,-1);
      registerTagName(_TYPE_NAME,TAG_ResponsibleEngineer,m_ResponsibleEngineer,-1,-1);
      registerTagName(_TYPE_NAME,TAG_PreferredEngineer1,m_PreferredEngineer1,-1,-1);
      registerTagName(_TYPE_NAME,TAG_PreferredEngineer2,m_PreferredEngineer2,-1,-1);
      registerTagName(_TYPE_NAME,TAG_UsageClass,m_UsageClass,-1,-1);
      registerTagName(_TYPE_NAME,TAG_Warranty,m_Warranty,-1,-1);
      registerTagName(_TYPE_NAME,TAG_Owner,m_Owner,-1,-1);
      registerTagName(_TYPE_NAME,TAG_SoldToBusinessPartner,m_SoldToBusinessPartner,-1,-1);
      registerTagName(_TYPE_NAME,TAG_SoldToBusinessPartnerName,m_SoldToBusinessPartnerName,-1,-1);
      registerTagName(_TYPE_NAME,TAG_ContactPerson,m_ContactPerson,-1,-1);
      registerTagName(_TYPE_NAME,TAG_Initials,m_Initials,-1,-1);
      registerTagName(_TYPE_NAME,TAG_FirstName,m_FirstName,-1,-1);
      registerTagName(_TYPE_NAME,TAG_BeforeSurname,m_BeforeSurname,-1,-1);
      registerTagName(_TYPE_NAME,TAG_Surname,m_Surname,-1,-1);
      registerTagName(_TYPE_NAME,TAG_LocationAddress,m_LocationAddress,-1,-1);
      registerTagName(_TYPE_NAME,TAG_SoldToAddress,m_SoldToAddress,-1,-1);
      registerTagName(_TYPE_NAME,TAG_DistanceZone,m_DistanceZone,-1,-1);
      registerTagName(_TYPE_NAME,TAG_TravelDistance,m_TravelDistance,-1,-1);
      registerTagName(_TYPE_NAME,TAG_TravelingTime,m_TravelingTime,-1,-1);
      registerTagName(_TYPE_NAME,TAG_ExtraInformation,m_ExtraInformation,-1,-1);
      registerTagName(_TYPE_NAME,TAG_CallOutCharge,m_CallOutCharge,-1,-1);
      registerTagName(_TYPE_NAME,TAG_Currency,m_Currency,-1,-1);
      registerTagName(_TYPE_NAME,TAG_SearchArgumentWorkSiteAddress,m_SearchArgumentWorkSiteAddress,-1,-1);
      registerTagName(_TYPE_NAME,TAG_Modem,m_Modem,-1,-1);
      registerTagName(_TYPE_NAME,TAG_WorkCenter,m_WorkCenter,-1,-1);
      registerTagName(_TYPE_NAME,TAG_Calendar,m_Calendar,-1,-1);
      registerTagName(_TYPE_NAME,TAG_ConfigurationPriority,m_ConfigurationPriority,-1,-1);
      registerTagName(_TYPE_NAME,TAG_PageAllowed,m_PageAllowed,-1,-1);
      // Last registration, index 34; a new member needs its own call here alongside its new index
      // and tag fields.
      registerTagName(_TYPE_NAME,TAG_LaborRate,m_LaborRate,-1,-1);
  }
}
