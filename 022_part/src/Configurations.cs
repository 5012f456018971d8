/*
 * Maps a flat record of 24 scalar members, each to a short tag code, and gives the type a tag of
 * its own. Every member has a getter, a has-check and a setter that pass the member's index to the
 * BusinessObject base, along with the System.TypeCode of its C# type. Twenty-one members are
 * strings, including both contract dates, while Distance, TravelTime and CallOutCharge are
 * doubles. Getters pass a null tag and setters pass the member's TAG_ string. The static
 * constructor registers names, counts and all 24 tags by index, and passes true as the last
 * argument of initializeTypeInfo.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual makes COM generate a dual class interface from the public members, so COM clients can
/// call the get, has and set methods too. Reordering or removing public members changes that
/// interface.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class Configurations : BusinessObject
{
	/// <summary>
	/// _TAG_NAME is public and is the first name passed to setNames and initializeTypeInfo. The
	/// class name itself is registered as the second name.
	/// </summary>
	public static string _TAG_NAME = "tscfg220";
	/// <summary>
	/// Resolving by bare class name works only while Configurations stays in the global namespace
	/// of its assembly. A null result would make AssemblyQualifiedName throw inside the type
	/// initializer.
	/// </summary>
	private static string _TYPE_NAME = System.Type.GetType("Configurations").AssemblyQualifiedName;
	/// <summary>
	/// Tag codes are kept exactly as written. Each one pairs with the m_ index of the same suffix
	/// in the registerTagName calls, so changing a tag changes the name registered for that index.
	/// </summary>
	private static string TAG_Configuration = "ccfg";
	private static string TAG_ConfigurationDescription = "desc";
	private static string TAG_SoldToBusinessPartner = "ofbp";
	private static string TAG_BusinessPartnerDescription = "tccom100nama";
	private static string TAG_ServiceCenter = "cwoc";
	private static string TAG_ServiceCenterDescription = "tcmcs065dsca";
	private static string TAG_ServiceArea = "csar";
	private static string TAG_ResponsibleEngineer = "tecr";
	private static string TAG_ContactPerson = "ccnt";
	private static string TAG_LocationAddress = "cadr";
	private static string TAG_BusinessPartnerPostalAddress = "ccor";
	private static string TAG_PreferredEngineer1 = "teca";
	private static string TAG_PreferredEngineer2 = "tecb";
	private static string TAG_Contract = "tsctm300csco";
	private static string TAG_ContractDescription = "tsctm300desc";
	private static string TAG_ContractEffectiveDate = "tsctm300efdt";
	private static string TAG_ContractExpiryDate = "tsctm300exdt";
	private static string TAG_ContractTemplate = "tsctm300ccte";
	private static string TAG_LaborRate = "clrt";
	private static string TAG_DistanceZone = "czon";
	private static string TAG_Distance = "dist";
	private static string TAG_TravelTime = "trti";
	private static string TAG_CallOutCharge = "ccha";
	private static string TAG_Currency = "ccur";
	/// <summary>
	/// Indices run from 0 to 23 with no gap, in the same order as the TAG_ fields. Each index is
	/// used by one getter, one has-check, one setter and one registerTagName call.
	/// </summary>
	private static int m_Configuration = 0;
	private static int m_ConfigurationDescription = 1;
	private static int m_SoldToBusinessPartner = 2;
	private static int m_BusinessPartnerDescription = 3;
	private static int m_ServiceCenter = 4;
	private static int m_ServiceCenterDescription = 5;
	private static int m_ServiceArea = 6;
	private static int m_ResponsibleEngineer = 7;
	private static int m_ContactPerson = 8;
	private static int m_LocationAddress = 9;
	private static int m_BusinessPartnerPostalAddress = 10;
	private static int m_PreferredEngineer1 = 11;
	private static int m_PreferredEngineer2 = 12;
	private static int m_Contract = 13;
	private static int m_ContractDescription = 14;
	private static int m_ContractEffectiveDate = 15;
	private static int m_ContractExpiryDate = 16;
	private static int m_ContractTemplate = 17;
	private static int m_LaborRate = 18;
	private static int m_DistanceZone = 19;
	private static int m_Distance = 20;
	private static int m_TravelTime = 21;
	private static int m_CallOutCharge = 22;
	private static int m_Currency = 23;

	/// <summary>
	/// Equals 24, one past the highest index, m_Currency. A new member would take index 24, raise
	/// this to 25, and need its own TAG_ field, accessors and registerTagName line.
	/// </summary>
	private static int s_memberCount = 24;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	/// <summary>
	/// Declared after s_typeCount, so the textual-order static initializer sees 0 and creates an
	/// empty array. No member here is another business object, and the static constructor fills no
	/// slot.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	/// <summary>
	/// The parameterless constructor hands the assembly-qualified type name to the base. The other
	/// constructor passes an existing BusinessObject to base(bo), the same pattern BaanErrorDoc
	/// uses to hand out typed elements.
	/// </summary>
	public Configurations() : base(_TYPE_NAME){}
	public Configurations(BusinessObject bo) : base(bo){}
	/// <summary>
	/// Configuration uses tag ccfg, the same member tag that ConfigurationsKeyFields registers as
	/// its only member.
	/// </summary>
	public string getConfiguration()  { return (string)base.getPrimalMember(System.TypeCode.String, m_Configuration, (string) null, true); }
	/// <summary>
	/// Asks the base, by the same index 0, whether the member is present, so a caller can check
	/// presence before calling the getter.
	/// </summary>
	public bool hasConfiguration()  { return base.hasMember(m_Configuration); }
	public void setConfiguration(string p_Configuration)  { base.setPrimalMember(System.TypeCode.String, m_Configuration, p_Configuration, (string) TAG_Configuration, true); }
	public string getConfigurationDescription()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ConfigurationDescription, (string) null, true); }
	public bool hasConfigurationDescription()  { return base.hasMember(m_ConfigurationDescription); }
	public void setConfigurationDescription(string p_ConfigurationDescription)  { base.setPrimalMember(System.TypeCode.String, m_ConfigurationDescription, p_ConfigurationDescription, (string) TAG_ConfigurationDescription, true); }
	public string getSoldToBusinessPartner()  { return (string)base.getPrimalMember(System.TypeCode.String, m_SoldToBusinessPartner, (string) null, true); }
	public bool hasSoldToBusinessPartner()  { return base.hasMember(m_SoldToBusinessPartner); }
	public void setSoldToBusinessPartner(string p_SoldToBusinessPartner)  { base.setPrimalMember(System.TypeCode.String, m_SoldToBusinessPartner, p_SoldToBusinessPartner, (string) TAG_SoldToBusinessPartner, true); }
	public string getBusinessPartnerDescription()  { return (string)base.getPrimalMember(System.TypeCode.String, m_BusinessPartnerDescription, (string) null, true); }
	public bool hasBusinessPartnerDescription()  { return base.hasMember(m_BusinessPartnerDescription); }
	public void setBusinessPartnerDescription(string p_BusinessPartnerDescription)  { base.setPrimalMember(System.TypeCode.String, m_BusinessPartnerDescription, p_BusinessPartnerDescription, (string) TAG_BusinessPartnerDescription, true); }
	public string getServiceCenter()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ServiceCenter, (string) null, true); }
	public bool hasServiceCenter()  { return base.hasMember(m_ServiceCenter); }
	public void setServiceCenter(string p_ServiceCenter)  { base.setPrimalMember(System.TypeCode.String, m_ServiceCenter, p_ServiceCenter, (string) TAG_ServiceCenter, true); }
	public string getServiceCenterDescription()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ServiceCenterDescription, (string) null, true); }
	public bool hasServiceCenterDescription()  { return base.hasMember(m_ServiceCenterDescription); }
	public void setServiceCenterDescription(string p_ServiceCenterDescription)  { base.setPrimalMember(System.TypeCode.String, m_ServiceCenterDescription, p_ServiceCenterDescription, (string) TAG_ServiceCenterDescription, true); }
	public string getServiceArea()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ServiceArea, (string) null, true); }
	public bool hasServiceArea()  { return base.hasMember(m_ServiceArea); }
	public void setServiceArea(string p_ServiceArea)  { base.setPrimalMember(System.TypeCode.String, m_ServiceArea, p_ServiceArea, (string) TAG_ServiceArea, true); }
	public string getResponsibleEngineer()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ResponsibleEngineer, (string) null, true); }
	public bool hasResponsibleEngineer()  { return base.hasMember(m_ResponsibleEngineer); }
	public void setResponsibleEngineer(string p_ResponsibleEngineer)  { base.setPrimalMember(System.TypeCode.String, m_ResponsibleEngineer, p_ResponsibleEngineer, (string) TAG_ResponsibleEngineer, true); }
	public string getContactPerson()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ContactPerson, (string) null, true); }
	public bool hasContactPerson()  { return base.hasMember(m_ContactPerson); }
	public void setContactPerson(string p_ContactPerson)  { base.setPrimalMember(System.TypeCode.String, m_ContactPerson, p_ContactPerson, (string) TAG_ContactPerson, true); }
	public string getLocationAddress()  { return (string)base.getPrimalMember(System.TypeCode.String, m_LocationAddress, (string) null, true); }
	public bool hasLocationAddress()  { return base.hasMember(m_LocationAddress); }
	public void setLocationAddress(string p_LocationAddress)  { base.setPrimalMember(System.TypeCode.String, m_LocationAddress, p_LocationAddress, (string) TAG_LocationAddress, true); }
	public string getBusinessPartnerPostalAddress()  { return (string)base.getPrimalMember(System.TypeCode.String, m_BusinessPartnerPostalAddress, (string) null, true); }
	public bool hasBusinessPartnerPostalAddress()  { return base.hasMember(m_BusinessPartnerPostalAddress); }
	public void setBusinessPartnerPostalAddress(string p_BusinessPartnerPostalAddress)  { base.setPrimalMember(System.TypeCode.String, m_BusinessPartnerPostalAddress, p_BusinessPartnerPostalAddress, (string) TAG_BusinessPartnerPostalAddress, true); }
	/// <summary>
	/// PreferredEngineer1 and PreferredEngineer2 are independent members at indices 11 and 12, tags
	/// teca and tecb. Each accessor uses only its own index.
	/// </summary>
	public string getPreferredEngineer1()  { return (string)base.getPrimalMember(System.TypeCode.String, m_PreferredEngineer1, (string) null, true); }
	public bool hasPreferredEngineer1()  { return base.hasMember(m_PreferredEngineer1); }
	public void setPreferredEngineer1(string p_PreferredEngineer1)  { base.setPrimalMember(System.TypeCode.String, m_PreferredEngineer1, p_PreferredEngineer1, (string) TAG_PreferredEngineer1, true); }
	public string getPreferredEngineer2()  { return (string)base.getPrimalMember(System.TypeCode.String, m_PreferredEngineer2, (string) null, true); }
	public bool hasPreferredEngineer2()  { return base.hasMember(m_PreferredEngineer2); }
	public void setPreferredEngineer2(string p_PreferredEngineer2)  { base.setPrimalMember(System.TypeCode.String, m_PreferredEngineer2, p_PreferredEngineer2, (string) TAG_PreferredEngineer2, true); }
	/// <summary>
	/// Contract and its description, two dates and template sit at indices 13 to 17, each under its
	/// own tag.
	/// </summary>
	public string getContract()  { return (string)base.getPrimalMember(System.TypeCode.String, m_Contract, (string) null, true); }
	public bool hasContract()  { return base.hasMember(m_Contract); }
	public void setContract(string p_Contract)  { base.setPrimalMember(System.TypeCode.String, m_Contract, p_Contract, (string) TAG_Contract, true); }
	public string getContractDescription()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ContractDescription, (string) null, true); }
	public bool hasContractDescription()  { return base.hasMember(m_ContractDescription); }
	public void setContractDescription(string p_ContractDescription)  { base.setPrimalMember(System.TypeCode.String, m_ContractDescription, p_ContractDescription, (string) TAG_ContractDescription, true); }
	/// <summary>
	/// Contract dates are held as strings under TypeCode.String, so these accessors neither parse
	/// nor check a date format.
	/// </summary>
	public string getContractEffectiveDate()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ContractEffectiveDate, (string) null, true); }
	public bool hasContractEffectiveDate()  { return base.hasMember(m_ContractEffectiveDate); }
	public void setContractEffectiveDate(string p_ContractEffectiveDate)  { base.setPrimalMember(System.TypeCode.String, m_ContractEffectiveDate, p_ContractEffectiveDate, (string) TAG_ContractEffectiveDate, true); }
	public string getContractExpiryDate()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ContractExpiryDate, (string) null, true); }
	public bool hasContractExpiryDate()  { return base.hasMember(m_ContractExpiryDate); }
	public void setContractExpiryDate(string p_ContractExpiryDate)  { base.setPrimalMember(System.TypeCode.String, m_ContractExpiryDate, p_ContractExpiryDate, (string) TAG_ContractExpiryDate, true); }
	public string getContractTemplate()  { return (string)base.getPrimalMember(System.TypeCode.String, m_ContractTemplate, (string) null, true); }
	public bool hasContractTemplate()  { return base.hasMember(m_ContractTemplate); }
	public void setContractTemplate(string p_ContractTemplate)  { base.setPrimalMember(System.TypeCode.String, m_ContractTemplate, p_ContractTemplate, (string) TAG_ContractTemplate, true); }
	/// <summary>
	/// LaborRate is stored as a string, although CallOutCharge below is a double.
	/// </summary>
	public string getLaborRate()  { return (string)base.getPrimalMember(System.TypeCode.String, m_LaborRate, (string) null, true); }
	public bool hasLaborRate()  { return base.hasMember(m_LaborRate); }
	public void setLaborRate(string p_LaborRate)  { base.setPrimalMember(System.TypeCode.String, m_LaborRate, p_LaborRate, (string) TAG_LaborRate, true); }
	public string getDistanceZone()  { return (string)base.getPrimalMember(System.TypeCode.String, m_DistanceZone, (string) null, true); }
	public bool hasDistanceZone()  { return base.hasMember(m_DistanceZone); }
	public void setDistanceZone(string p_DistanceZone)  { base.setPrimalMember(System.TypeCode.String, m_DistanceZone, p_DistanceZone, (string) TAG_DistanceZone, true); }
	/// <summary>
	/// Distance, TravelTime and CallOutCharge are the only double members. If the type changes, the
	/// getter cast, the setter parameter and TypeCode.Double must change together.
	/// </summary>
	public double getDistance()  { return (double)base.getPrimalMember(System.TypeCode.Double, m_Distance, (string) null, true); }
	public bool hasDistance()  { return base.hasMember(m_Distance); }
	public void setDistance(double p_Distance)  { base.setPrimalMember(System.TypeCode.Double, m_Distance, p_Distance, (string) TAG_Distance, true); }
	public double getTravelTime()  { return (double)base.getPrimalMember(System.TypeCode.Double, m_TravelTime, (string) null, true); }
	public bool hasTravelTime()  { return base.hasMember(m_TravelTime); }
	public void setTravelTime(double p_TravelTime)  { base.setPrimalMember(System.TypeCode.Double, m_TravelTime, p_TravelTime, (string) TAG_TravelTime, true); }
	public double getCallOutCharge()  { return (double)base.getPrimalMember(System.TypeCode.Double, m_CallOutCharge, (string) null, true); }
	public bool hasCallOutCharge()  { return base.hasMember(m_CallOutCharge); }
	public void setCallOutCharge(double p_CallOutCharge)  { base.setPrimalMember(System.TypeCode.Double, m_CallOutCharge, p_CallOutCharge, (string) TAG_CallOutCharge, true); }
	/// <summary>
	/// Currency is a separate string member, and the double CallOutCharge carries no currency of
	/// its own in these accessors.
	/// </summary>
	public string getCurrency()  { return (string)base.getPrimalMember(System.TypeCode.String, m_Currency, (string) null, true); }
	public bool hasCurrency()  { return base.hasMember(m_Currency); }
	public void setCurrency(string p_Currency)  { base.setPrimalMember(System.TypeCode.String, m_Currency, p_Currency, (string) TAG_Currency, true); }
	/// <summary>
	/// Any call to this static method first runs the static constructor, so callers get the Type
	/// only after its registration is done.
	/// </summary>
	public static System.Type initializeClass() { return System.Type.GetType(_TYPE_NAME); }
	static Configurations()
	{

		// Registers both the tag name tscfg220 and the class name Configurations for this Type.
		setNames(System.Type.GetType(_TYPE_NAME), new string[]{_TAG_NAME, "Configurations"});

		// Passes the empty s_typeElements, so no dependent business object types are declared.
		setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);

		// Passes true as the final flag, where BaanErrorDoc, BaanErrorStructure and
		// ConfigurationsKeyFields pass false.
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, 
		s_typeElements, true);
		// Scalar members pass -1 for both trailing arguments, where the vector member in
		// BaanErrorDoc passes its v_ and c_ indices. Each tag must pair with the same index that
		// its accessors use.
		registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ConfigurationDescription, m_ConfigurationDescription, -1, -1);
		registerTagName(_TYPE_NAME, TAG_SoldToBusinessPartner, m_SoldToBusinessPartner, -1, -1);
		registerTagName(_TYPE_NAME, TAG_BusinessPartnerDescription, m_BusinessPartnerDescription, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ServiceCenter, m_ServiceCenter, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ServiceCenterDescription, m_ServiceCenterDescription, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ServiceArea, m_ServiceArea, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ResponsibleEngineer, m_ResponsibleEngineer, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ContactPerson, m_ContactPerson, -1, -1);
		registerTagName(_TYPE_NAME, TAG_LocationAddress, m_LocationAddress, -1, -1);
		registerTagName(_TYPE_NAME, TAG_BusinessPartnerPostalAddress, m_BusinessPartnerPostalAddress, -1, -1);
		registerTagName(_TYPE_NAME, TAG_PreferredEngineer1, m_PreferredEngineer1, -1, -1);
		registerTagName(_TYPE_NAME, TAG_PreferredEngineer2, m_PreferredEngineer2, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Contract, m_Contract, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ContractDescription, m_ContractDescription, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ContractEffectiveDate, m_ContractEffectiveDate, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ContractExpiryDate, m_ContractExpiryDate, -1, -1);
		registerTagName(_TYPE_NAME, TAG_ContractTemplate, m_ContractTemplate, -1, -1);
		registerTagName(_TYPE_NAME, TAG_LaborRate, m_LaborRate, -1, -1);
		registerTagName(_TYPE_NAME, TAG_DistanceZone, m_DistanceZone, -1, -1);
		// The three double members are registered in index order like the rest. registerTagName
		// takes no TypeCode; only the accessors pass one.
		registerTagName(_TYPE_NAME, TAG_Distance, m_Distance, -1, -1);
		registerTagName(_TYPE_NAME, TAG_TravelTime, m_TravelTime, -1, -1);
		registerTagName(_TYPE_NAME, TAG_CallOutCharge, m_CallOutCharge, -1, -1);
		// The last registration uses index 23, which is s_memberCount minus 1.
		registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
	}

}
