/*
 * Wraps records of the tccom130 table as business objects and reads them through two fixed
 * queries. Addresses reaches its 27 members only by slot index. Its static constructor gives each
 * slot a column tag and registers the layout with the BusinessObject base before any instance or
 * query uses it. AddressesIterator turns each raw object from a query iterator into an Addresses.
 * AddressesManager builds its show and list query specs once, forces the Addresses registration to
 * run, and binds caller arguments to the named query parameters.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;
using System.Globalization;


/// <summary>
/// Business Object: Addresses
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class Addresses : BusinessObject
{
	/// <summary>
	/// Table tag "tccom130", the same table that both AddressesManager queries read; it is also the
	/// first entry handed to setNames.
	/// </summary>
	public static string _TAG_NAME;	// <full qualified - structure name>;
	/// <summary>
	/// Assembly-qualified name of this class, set first in the static constructor; it is the type
	/// key for the base constructor and for every registration call.
	/// </summary>
	private static string _TYPE_NAME;

	// begin of generated code : structure members

	private static string TAG_AddressCode;
	/// <summary>
	/// Each TAG_ field holds the column tag of one member, for example TAG_Country = "ccty";
	/// setters and registerTagName pass it together with the matching slot index.
	/// </summary>
	private static string TAG_Country;
	private static string TAG_StateProvince;
	private static string TAG_DateLastModification;
	private static string TAG_GEOCode;
	private static string TAG_HouseNumber;
	private static string TAG_Internet;
	private static string TAG_EMail;
	private static string TAG_Name;
	private static string TAG_Address;
	private static string TAG_Address2;
	private static string TAG_City;
	private static string TAG_POBoxNumber;
	private static string TAG_ZIPCodePostalCode;
	private static string TAG_Fax;
	private static string TAG_Telephone;
	private static string TAG_TimeZone;
	private static string TAG_FrontOfficeNumber;
	private static string TAG_SearchKey;
	private static string TAG_TaxNumber;
	private static string TAG_Name2;
	private static string TAG_City2;
	private static string TAG_Telex;
	private static string TAG_Route;
	private static string TAG_VerificationDate;
	private static string TAG_AddressFormat;
	private static string TAG_CalendarCode;
	/// <summary>
	/// Each m_ field holds one member's slot index, assigned 0 to 26 in the static constructor;
	/// accessors address the member only by this index, so no two fields may share a value.
	/// </summary>
	private static int m_AddressCode;
	private static int m_Country;
	private static int m_StateProvince;
	private static int m_DateLastModification;
	private static int m_GEOCode;
	private static int m_HouseNumber;
	private static int m_Internet;
	private static int m_EMail;
	private static int m_Name;
	private static int m_Address;
	private static int m_Address2;
	private static int m_City;
	private static int m_POBoxNumber;
	private static int m_ZIPCodePostalCode;
	private static int m_Fax;
	private static int m_Telephone;
	private static int m_TimeZone;
	private static int m_FrontOfficeNumber;
	private static int m_SearchKey;
	private static int m_TaxNumber;
	private static int m_Name2;
	private static int m_City2;
	private static int m_Telex;
	private static int m_Route;
	private static int m_VerificationDate;
	private static int m_AddressFormat;
	private static int m_CalendarCode;

	// end of generated code

	private static int s_memberCount;
	/// <summary>
	/// Both counts are zero: no member is a vector or a nested business object, so the type list
	/// built from s_typeCount is an empty array.
	/// </summary>
	private static int s_vectorCount;
	private static int s_typeCount;
	private static Type[] s_typeElements;

	/// <summary>
	/// The runtime runs the static constructor before this constructor body, so _TYPE_NAME is
	/// already set when it reaches the base.
	/// </summary>
	public Addresses() : base(_TYPE_NAME) {}
	/// <summary>
	/// Wraps an existing BusinessObject; the iterator and the manager use it to type raw query
	/// results.
	/// </summary>
	public Addresses(BusinessObject bo) : base(bo) {}

	// begin of generated code : object methods

	public string getAddressCode() {
		// The TypeCode tells the base which type to hand back, and the cast then assumes that
		// type; every accessor in the class passes true as its last argument.
		return (string)getPrimalMember(TypeCode.String,m_AddressCode,null,true);
	}

	/// <summary>
	/// Presence test on the same slot that getAddressCode reads and setAddressCode writes.
	/// </summary>
	public bool hasAddressCode() {
		return hasMember(m_AddressCode);
	}

	public void setAddressCode(string p_AddressCode) {
		// Passes the value, the slot index and the column tag, so the base can store by index and
		// still refer to the column by name.
		setPrimalMember(TypeCode.String,m_AddressCode,p_AddressCode,TAG_AddressCode,true);
	}

	public string getCountry() {
		return (string)getPrimalMember(TypeCode.String,m_Country,null,true);
	}

	public bool hasCountry() {
		return hasMember(m_Country);
	}

	public void setCountry(string p_Country) {
		setPrimalMember(TypeCode.String,m_Country,p_Country,TAG_Country,true);
	}

	public string getStateProvince() {
		return (string)getPrimalMember(TypeCode.String,m_StateProvince,null,true);
	}

	public bool hasStateProvince() {
		return hasMember(m_StateProvince);
	}

	public void setStateProvince(string p_StateProvince) {
		setPrimalMember(TypeCode.String,m_StateProvince,p_StateProvince,TAG_StateProvince,true);
	}

	public DateTime getDateLastModification() {
		// This cast unboxes, so the object returned for this slot must be a boxed DateTime.
		return (DateTime)getPrimalMember(TypeCode.DateTime,m_DateLastModification,null,true);
	}

	public bool hasDateLastModification() {
		return hasMember(m_DateLastModification);
	}

	public void setDateLastModification(DateTime p_DateLastModification) {
		setPrimalMember(TypeCode.DateTime,m_DateLastModification,p_DateLastModification,TAG_DateLastModification,true);
	}

	public string getGEOCode() {
		return (string)getPrimalMember(TypeCode.String,m_GEOCode,null,true);
	}

	public bool hasGEOCode() {
		return hasMember(m_GEOCode);
	}

	public void setGEOCode(string p_GEOCode) {
		setPrimalMember(TypeCode.String,m_GEOCode,p_GEOCode,TAG_GEOCode,true);
	}

	public string getHouseNumber() {
		return (string)getPrimalMember(TypeCode.String,m_HouseNumber,null,true);
	}

	public bool hasHouseNumber() {
		return hasMember(m_HouseNumber);
	}

	public void setHouseNumber(string p_HouseNumber) {
		setPrimalMember(TypeCode.String,m_HouseNumber,p_HouseNumber,TAG_HouseNumber,true);
	}

	public string getInternet() {
		return (string)getPrimalMember(TypeCode.String,m_Internet,null,true);
	}

	public bool hasInternet() {
		return hasMember(m_Internet);
	}

	public void setInternet(string p_Internet) {
		setPrimalMember(TypeCode.String,m_Internet,p_Internet,TAG_Internet,true);
	}

	public string getEMail() {
		return (string)getPrimalMember(TypeCode.String,m_EMail,null,true);
	}

	public bool hasEMail() {
		return hasMember(m_EMail);
	}

	public void setEMail(string p_EMail) {
		setPrimalMember(TypeCode.String,m_EMail,p_EMail,TAG_EMail,true);
	}

	public string getName() {
		return (string)getPrimalMember(TypeCode.String,m_Name,null,true);
	}

	public bool hasName() {
		return hasMember(m_Name);
	}

	public void setName(string p_Name) {
		setPrimalMember(TypeCode.String,m_Name,p_Name,TAG_Name,true);
	}

	public string getAddress() {
		return (string)getPrimalMember(TypeCode.String,m_Address,null,true);
	}

	public bool hasAddress() {
		return hasMember(m_Address);
	}

	public void setAddress(string p_Address) {
		setPrimalMember(TypeCode.String,m_Address,p_Address,TAG_Address,true);
	}

	public string getAddress2() {
		return (string)getPrimalMember(TypeCode.String,m_Address2,null,true);
	}

	public bool hasAddress2() {
		return hasMember(m_Address2);
	}

	public void setAddress2(string p_Address2) {
		setPrimalMember(TypeCode.String,m_Address2,p_Address2,TAG_Address2,true);
	}

	public string getCity() {
		return (string)getPrimalMember(TypeCode.String,m_City,null,true);
	}

	public bool hasCity() {
		return hasMember(m_City);
	}

	public void setCity(string p_City) {
		setPrimalMember(TypeCode.String,m_City,p_City,TAG_City,true);
	}

	public string getPOBoxNumber() {
		return (string)getPrimalMember(TypeCode.String,m_POBoxNumber,null,true);
	}

	public bool hasPOBoxNumber() {
		return hasMember(m_POBoxNumber);
	}

	public void setPOBoxNumber(string p_POBoxNumber) {
		setPrimalMember(TypeCode.String,m_POBoxNumber,p_POBoxNumber,TAG_POBoxNumber,true);
	}

	public string getZIPCodePostalCode() {
		return (string)getPrimalMember(TypeCode.String,m_ZIPCodePostalCode,null,true);
	}

	public bool hasZIPCodePostalCode() {
		return hasMember(m_ZIPCodePostalCode);
	}

	public void setZIPCodePostalCode(string p_ZIPCodePostalCode) {
		setPrimalMember(TypeCode.String,m_ZIPCodePostalCode,p_ZIPCodePostalCode,TAG_ZIPCodePostalCode,true);
	}

	public string getFax() {
		return (string)getPrimalMember(TypeCode.String,m_Fax,null,true);
	}

	public bool hasFax() {
		return hasMember(m_Fax);
	}

	public void setFax(string p_Fax) {
		setPrimalMember(TypeCode.String,m_Fax,p_Fax,TAG_Fax,true);
	}

	public string getTelephone() {
		return (string)getPrimalMember(TypeCode.String,m_Telephone,null,true);
	}

	public bool hasTelephone() {
		return hasMember(m_Telephone);
	}

	public void setTelephone(string p_Telephone) {
		setPrimalMember(TypeCode.String,m_Telephone,p_Telephone,TAG_Telephone,true);
	}

	public string getTimeZone() {
		return (string)getPrimalMember(TypeCode.String,m_TimeZone,null,true);
	}

	public bool hasTimeZone() {
		return hasMember(m_TimeZone);
	}

	public void setTimeZone(string p_TimeZone) {
		setPrimalMember(TypeCode.String,m_TimeZone,p_TimeZone,TAG_TimeZone,true);
	}

	public double getFrontOfficeNumber() {
		// FrontOfficeNumber is the only double member; its tag "xkey" is the column that the list
		// query binds as "r8".
		return (double)getPrimalMember(TypeCode.Double,m_FrontOfficeNumber,null,true);
	}

	public bool hasFrontOfficeNumber() {
		return hasMember(m_FrontOfficeNumber);
	}

	public void setFrontOfficeNumber(double p_FrontOfficeNumber) {
		setPrimalMember(TypeCode.Double,m_FrontOfficeNumber,p_FrontOfficeNumber,TAG_FrontOfficeNumber,true);
	}

	public string getSearchKey() {
		// SearchKey and the members after it, slots 18 to 26, are not in the column lists of the
		// show and list queries in AddressesManager.
		return (string)getPrimalMember(TypeCode.String,m_SearchKey,null,true);
	}

	public bool hasSearchKey() {
		return hasMember(m_SearchKey);
	}

	public void setSearchKey(string p_SearchKey) {
		setPrimalMember(TypeCode.String,m_SearchKey,p_SearchKey,TAG_SearchKey,true);
	}

	public string getTaxNumber() {
		return (string)getPrimalMember(TypeCode.String,m_TaxNumber,null,true);
	}

	public bool hasTaxNumber() {
		return hasMember(m_TaxNumber);
	}

	public void setTaxNumber(string p_TaxNumber) {
		setPrimalMember(TypeCode.String,m_TaxNumber,p_TaxNumber,TAG_TaxNumber,true);
	}

	public string getName2() {
		return (string)getPrimalMember(TypeCode.String,m_Name2,null,true);
	}

	public bool hasName2() {
		return hasMember(m_Name2);
	}

	public void setName2(string p_Name2) {
		setPrimalMember(TypeCode.String,m_Name2,p_Name2,TAG_Name2,true);
	}

	public string getCity2() {
		return (string)getPrimalMember(TypeCode.String,m_City2,null,true);
	}

	public bool hasCity2() {
		return hasMember(m_City2);
	}

	public void setCity2(string p_City2) {
		setPrimalMember(TypeCode.String,m_City2,p_City2,TAG_City2,true);
	}

	public string getTelex() {
		return (string)getPrimalMember(TypeCode.String,m_Telex,null,true);
	}

	public bool hasTelex() {
		return hasMember(m_Telex);
	}

	public void setTelex(string p_Telex) {
		setPrimalMember(TypeCode.String,m_Telex,p_Telex,TAG_Telex,true);
	}

	public string getRoute() {
		return (string)getPrimalMember(TypeCode.String,m_Route,null,true);
	}

	public bool hasRoute() {
		return hasMember(m_Route);
	}

	public void setRoute(string p_Route) {
		setPrimalMember(TypeCode.String,m_Route,p_Route,TAG_Route,true);
	}

	public DateTime getVerificationDate() {
		return (DateTime)getPrimalMember(TypeCode.DateTime,m_VerificationDate,null,true);
	}

	public bool hasVerificationDate() {
		return hasMember(m_VerificationDate);
	}

	public void setVerificationDate(DateTime p_VerificationDate) {
		setPrimalMember(TypeCode.DateTime,m_VerificationDate,p_VerificationDate,TAG_VerificationDate,true);
	}

	public string getAddressFormat() {
		return (string)getPrimalMember(TypeCode.String,m_AddressFormat,null,true);
	}

	public bool hasAddressFormat() {
		return hasMember(m_AddressFormat);
	}

	public void setAddressFormat(string p_AddressFormat) {
		setPrimalMember(TypeCode.String,m_AddressFormat,p_AddressFormat,TAG_AddressFormat,true);
	}

	public string getCalendarCode() {
		return (string)getPrimalMember(TypeCode.String,m_CalendarCode,null,true);
	}

	public bool hasCalendarCode() {
		return hasMember(m_CalendarCode);
	}

	public void setCalendarCode(string p_CalendarCode) {
		setPrimalMember(TypeCode.String,m_CalendarCode,p_CalendarCode,TAG_CalendarCode,true);
	}

	// end of generated code

	public static Type initializeClass()
	{
		// Calling this static method forces the static constructor to run, so all registrations
		// exist before the returned Type is used.
		return Type.GetType(_TYPE_NAME);
	}

	/// <summary>
	/// Order matters here: _TYPE_NAME comes first because every later call keys on it; then tags
	/// and indices; then initializeTypeInfo; and only after that the per-member registerTagName
	/// calls.
	/// </summary>
	static Addresses() {

		_TAG_NAME = "tccom130";
		// A bare name passed to Type.GetType is looked up in the calling assembly, which finds
		// this class because it is in the global namespace. Keeping the qualified name lets later
		// lookups resolve it from anywhere.
		_TYPE_NAME = Type.GetType("Addresses").AssemblyQualifiedName;

		// begin of generated code : structure member initialisation

		TAG_AddressCode = "cadr";
		TAG_Country = "ccty";
		TAG_StateProvince = "cste";
		TAG_DateLastModification = "dtlm";
		TAG_GEOCode = "geoc";
		TAG_HouseNumber = "hono";
		TAG_Internet = "inet";
		TAG_EMail = "info";
		TAG_Name = "nama";
		TAG_Address = "namc";
		TAG_Address2 = "namd";
		TAG_City = "name";
		TAG_POBoxNumber = "pobn";
		TAG_ZIPCodePostalCode = "pstc";
		TAG_Fax = "tefx";
		TAG_Telephone = "telp";
		TAG_TimeZone = "tzid";
		TAG_FrontOfficeNumber = "xkey";
		TAG_SearchKey = "seak";
		TAG_TaxNumber = "fovn";
		TAG_Name2 = "namb";
		TAG_City2 = "namf";
		TAG_Telex = "telx";
		TAG_Route = "crte";
		TAG_VerificationDate = "lvdt";
		TAG_AddressFormat = "coaf";
		TAG_CalendarCode = "ccal";

		// Slots run 0 to 26 without gaps, in the same order as the tags above and, for slots 0 to
		// 17, as the query column lists.
		m_AddressCode = 0;
		m_Country = 1;
		m_StateProvince = 2;
		m_DateLastModification = 3;
		m_GEOCode = 4;
		m_HouseNumber = 5;
		m_Internet = 6;
		m_EMail = 7;
		m_Name = 8;
		m_Address = 9;
		m_Address2 = 10;
		m_City = 11;
		m_POBoxNumber = 12;
		m_ZIPCodePostalCode = 13;
		m_Fax = 14;
		m_Telephone = 15;
		m_TimeZone = 16;
		m_FrontOfficeNumber = 17;
		m_SearchKey = 18;
		m_TaxNumber = 19;
		m_Name2 = 20;
		m_City2 = 21;
		m_Telex = 22;
		m_Route = 23;
		m_VerificationDate = 24;
		m_AddressFormat = 25;
		m_CalendarCode = 26;

		// end of generated code

		s_memberCount = 27;
		// The s_memberCount just above must be one more than the highest slot, 26 + 1 = 27, so
		// adding a member means raising it.
		s_vectorCount = 0;
		s_typeCount = 0;
		s_typeElements = new Type[s_typeCount];

		// tell the classes about their real structure

		setNames(Type.GetType(_TYPE_NAME),new string[2] { _TAG_NAME, "Addresses"});
		// setNames gets the table tag and the class name as a two-element array; setDependencies
		// gets the empty type list.
		setDependencies(Type.GetType(_TYPE_NAME),s_typeElements);
		// Receives the counts set just above, so they must be final before this call.
		initializeTypeInfo(_TYPE_NAME,_TAG_NAME,s_memberCount,s_vectorCount,s_typeElements,false);

		// begin of generated code : structure member type registration

		registerTagName(_TYPE_NAME,TAG_AddressCode,m_AddressCode, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Country,m_Country, -1, -1);
		registerTagName(_TYPE_NAME,TAG_StateProvince,m_StateProvince, -1, -1);
		registerTagName(_TYPE_NAME,TAG_DateLastModification,m_DateLastModification, -1, -1);
		registerTagName(_TYPE_NAME,TAG_GEOCode,m_GEOCode, -1, -1);
		registerTagName(_TYPE_NAME,TAG_HouseNumber,m_HouseNumber, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Internet,m_Internet, -1, -1);
		registerTagName(_TYPE_NAME,TAG_EMail,m_EMail, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Name,m_Name, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Address,m_Address, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Address2,m_Address2, -1, -1);
		registerTagName(_TYPE_NAME,TAG_City,m_City, -1, -1);
		registerTagName(_TYPE_NAME,TAG_POBoxNumber,m_POBoxNumber, -1, -1);
		registerTagName(_TYPE_NAME,TAG_ZIPCodePostalCode,m_ZIPCodePostalCode, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Fax,m_Fax, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Telephone,m_Telephone, -1, -1);
		registerTagName(_TYPE_NAME,TAG_TimeZone,m_TimeZone, -1, -1);
		registerTagName(_TYPE_NAME,TAG_FrontOfficeNumber,m_FrontOfficeNumber, -1, -1);
		registerTagName(_TYPE_NAME,TAG_SearchKey,m_SearchKey, -1, -1);
		registerTagName(_TYPE_NAME,TAG_TaxNumber,m_TaxNumber, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Name2,m_Name2, -1, -1);
		registerTagName(_TYPE_NAME,TAG_City2,m_City2, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Telex,m_Telex, -1, -1);
		registerTagName(_TYPE_NAME,TAG_Route,m_Route, -1, -1);
		registerTagName(_TYPE_NAME,TAG_VerificationDate,m_VerificationDate, -1, -1);
		registerTagName(_TYPE_NAME,TAG_AddressFormat,m_AddressFormat, -1, -1);
		registerTagName(_TYPE_NAME,TAG_CalendarCode,m_CalendarCode, -1, -1);

		// end of generated code

	}

}

/// <summary>
/// Forwards to the adapter iterator and only types its elements as Addresses; AutoDual exposes the
/// class to COM as a dual interface.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class AddressesIterator
{
    private OpenWorld.Adapter.Boi.Iterator m_impl;

    public AddressesIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
    {
        // Stored as given; every method below calls through it.
        m_impl = pImpl;
    }

    public bool hasMoreElements() {
        return m_impl.hasMoreElements();
    }
    public Addresses nextElement()  {
        // Each call wraps the next raw object in a new Addresses, so the caller should test
        // hasMoreElements first.
        return new Addresses (m_impl.nextElement());
    }
    public void setFetchSize (int iSize) {
        // Passes the fetch size through unchanged.
        m_impl.setFetchSize (iSize);
    }
}

/// <summary>
/// BOI manager: AddressesManager
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class AddressesManager : BusinessObjectManager
{
	/// <summary>
	/// Calls initializeClass for its side effect, running the Addresses static constructor, and
	/// ignores the Type it returns.
	/// </summary>
	protected override Type[] getBusinessObjectTypes()
	{
            Addresses.initializeClass();
            return s_businessObjectTypes;
	}

	/// <summary>
	/// Resolved once when the class initializes and holds only the Addresses type.
	/// </summary>
	private static Type[] s_businessObjectTypes = new Type[1] { Type.GetType("Addresses")};

	public AddressesManager() {
	}

	// Methods

	public Addresses show(string p_AddressCode) 
	{
		// Binds the single argument to :AddressCode and returns null when the query yields no
		// object.
		BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_show,new string[] {p_AddressCode});
		return bo != null ? new Addresses(bo) : null;
	}

	public void addShow(string p_AddressCode) 
	{
		// Hands the same spec and argument array to addBaanSqlQuery and returns nothing.
		addBaanSqlQuery(s_bsq_show,new string[] {p_AddressCode});
	}

	public AddressesIterator list(string p_FromAddressCode, string p_ToAddressCode, double p_FromFrontOfficeNumber, double p_ToFrontOfficeNumber) 
	{
		// Arguments follow the parameter spec order. Doubles use invariant formatting, so 1234.5
		// becomes "1234.5" and not "1234,5" under a culture that writes a decimal comma.
		return new AddressesIterator(baanSqlQueryIterator(s_bsq_list,new string[] { p_FromAddressCode, p_ToAddressCode, p_FromFrontOfficeNumber.ToString(NumberFormatInfo.InvariantInfo), p_ToFrontOfficeNumber.ToString(NumberFormatInfo.InvariantInfo) }));
	}

	public void addList(string p_FromAddressCode, string p_ToAddressCode, double p_FromFrontOfficeNumber, double p_ToFrontOfficeNumber) 
	{
		// Builds exactly the same argument array as list.
		addBaanSqlQuery(s_bsq_list,new string[] { p_FromAddressCode, p_ToAddressCode, p_FromFrontOfficeNumber.ToString(NumberFormatInfo.InvariantInfo), p_ToFrontOfficeNumber.ToString(NumberFormatInfo.InvariantInfo) });
	}

	/// <summary>
	/// Both specs are built once in the static constructor and are only read afterwards.
	/// </summary>
	private static  BaanSqlQuerySpec s_bsq_show;
	private static  BaanSqlQuerySpec s_bsq_list;

	static AddressesManager() {

		BaanSqlQueryLayoutSpec layout;

		BaanSqlQueryParameterSpec[] parameters;
		layout = null;
		// Selects the columns for slots 0 to 17 in slot order and matches _index1 against the
		// address code.
		s_bsq_show = new BaanSqlQuerySpec ("select tccom130.cadr,tccom130.ccty,tccom130.cste,tccom130.dtlm,tccom130.geoc,tccom130.hono,tccom130.inet,tccom130.info,tccom130.nama,tccom130.namc,tccom130.namd,tccom130.name,tccom130.pobn,tccom130.pstc,tccom130.tefx,tccom130.telp,tccom130.tzid,tccom130.xkey from tccom130 where tccom130._index1 = {:AddressCode}"
,"show"
                                               
,layout
                                               
,Type.GetType("Addresses")
        );
		// A single parameter, named like the placeholder, typed string and tied to tccom130.cadr.
		parameters = new BaanSqlQueryParameterSpec[1];

		parameters[0] = new BaanSqlQueryParameterSpec("AddressCode","string","tccom130.cadr");
		s_bsq_show.setParameters(parameters);

		layout = null;
		// The _index5 bounds put the front-office number first and the address code second; for
		// example list("A", "Z", 1, 5) gives the bounds {1, "A"} and {5, "Z"}.
		s_bsq_list = new BaanSqlQuerySpec ("select tccom130.cadr,tccom130.ccty,tccom130.cste,tccom130.dtlm,tccom130.geoc,tccom130.hono,tccom130.inet,tccom130.info,tccom130.nama,tccom130.namc,tccom130.namd,tccom130.name,tccom130.pobn,tccom130.pstc,tccom130.tefx,tccom130.telp,tccom130.tzid,tccom130.xkey from tccom130 where tccom130._index5 inrange {:FromFrontOfficeNumber,:FromAddressCode} and {:ToFrontOfficeNumber,:ToAddressCode}"
,"list"
                                               
,layout
                                               
,Type.GetType("Addresses")
        );
		// Four parameters, in the same order as the value arrays built in list and addList.
		parameters = new BaanSqlQueryParameterSpec[4];

		parameters[0] = new BaanSqlQueryParameterSpec("FromAddressCode","string","tccom130.cadr");
		parameters[1] = new BaanSqlQueryParameterSpec("ToAddressCode","string","tccom130.cadr");
		// "r8" matches the double arguments, which list formats before binding.
		parameters[2] = new BaanSqlQueryParameterSpec("FromFrontOfficeNumber","r8","tccom130.xkey");
		parameters[3] = new BaanSqlQueryParameterSpec("ToFrontOfficeNumber","r8","tccom130.xkey");
		s_bsq_list.setParameters(parameters);

	}

}
