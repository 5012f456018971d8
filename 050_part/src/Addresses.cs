/*
 * Exposes an adapter-library BusinessObject of the tccom130 type as 27 typed members. Each member
 * has a get, a has and a set method that pass a fixed member index and a type code to the
 * BusinessObject base, and the setters also pass a tag string. The static constructor runs before
 * any of these methods. It registers the type, declares 27 members with no vector or element
 * types, and binds each tag to its index. A member's index, tag, type code and registration line
 * must therefore change together. Instances come from the parameterless constructor or from
 * wrapping objects returned by AddressesManager queries.
 */
using System;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual exposes every public member below to COM clients through a generated dual interface, so
/// renaming, removing or reordering these methods changes that interface for existing clients.
/// </summary>
[System.Runtime.InteropServices.ClassInterfaceAttribute(
    System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class Addresses : BusinessObject
{
    /// <summary>
    /// Creates an empty object typed by _TYPE_NAME; C# runs the static constructor before the first
    /// instance is built, so the type and its tags are already registered here.
    /// </summary>
    public Addresses() : base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps an object already produced by the adapter, as AddressesManager.show and
    /// AddressesIterator.nextElement do with query results; the accessors below then work on
    /// whatever that object holds.
    /// </summary>
    public Addresses(BusinessObject bo)
      : base(bo)
    {
    }

    /// <summary>
    /// Every getter passes its m_ index, its type code, a null argument and isRequired true, then
    /// casts the result; casting a null result to string gives null without throwing. Example:
    /// getAddressCode reads index 0.
    /// </summary>
    public string getAddressCode() { return (string)getPrimalMember(TypeCode.String, m_AddressCode, 
        null, /*isRequired=*/true); }
    /// <summary>
    /// Asks the base about index 0, the same index that getAddressCode and setAddressCode use.
    /// </summary>
    public bool hasAddressCode() { return hasMember(m_AddressCode); }
    /// <summary>
    /// Setters pass both the index and the tag; here they are 0 and TAG_AddressCode, the same pair
    /// that the static constructor gives to registerTagName.
    /// </summary>
    public void setAddressCode(string p_AddressCode) {
        setPrimalMember(TypeCode.String, m_AddressCode,
        p_AddressCode, TAG_AddressCode, /*isRequired=*/true); }
    public string getCalendarCode() { return (string)getPrimalMember(TypeCode.String, m_CalendarCode, 
        null, /*isRequired=*/true); }
    public bool hasCalendarCode() { return hasMember(m_CalendarCode); }
    public void setCalendarCode(string p_CalendarCode) {
        setPrimalMember(TypeCode.String, m_CalendarCode,
        p_CalendarCode, TAG_CalendarCode, /*isRequired=*/true); }
    public string getCountry() { return (string)getPrimalMember(TypeCode.String, m_Country, 
        null, /*isRequired=*/true); }
    public bool hasCountry() { return hasMember(m_Country); }
    public void setCountry(string p_Country) {
        setPrimalMember(TypeCode.String, m_Country,
        p_Country, TAG_Country, /*isRequired=*/true); }
    public string getCddressFormat() { return (string)getPrimalMember(TypeCode.String, m_CddressFormat, 
        null, /*isRequired=*/true); }
    public bool hasCddressFormat() { return hasMember(m_CddressFormat); }
    public void setCddressFormat(string p_CddressFormat) {
        setPrimalMember(TypeCode.String, m_CddressFormat,
        p_CddressFormat, TAG_CddressFormat, /*isRequired=*/true); }
    public string getRoute() { return (string)getPrimalMember(TypeCode.String, m_Route, 
        null, /*isRequired=*/true); }
    public bool hasRoute() { return hasMember(m_Route); }
    public void setRoute(string p_Route) {
        setPrimalMember(TypeCode.String, m_Route,
        p_Route, TAG_Route, /*isRequired=*/true); }
    public string getStateProvince() { return (string)getPrimalMember(TypeCode.String, m_StateProvince, 
        null, /*isRequired=*/true); }
    public bool hasStateProvince() { return hasMember(m_StateProvince); }
    public void setStateProvince(string p_StateProvince) {
        setPrimalMember(TypeCode.String, m_StateProvince,
        p_StateProvince, TAG_StateProvince, /*isRequired=*/true); }
    /// <summary>
    /// The DateTime cast unboxes the returned object, so a null result throws
    /// NullReferenceException here instead of giving a default value; the type code must stay
    /// TypeCode.DateTime to match setDateLastModification.
    /// </summary>
    public DateTime getDateLastModification() { return (DateTime)getPrimalMember(TypeCode.DateTime, m_DateLastModification, 
        null, /*isRequired=*/true); }
    public bool hasDateLastModification() { return hasMember(m_DateLastModification); }
    /// <summary>
    /// The DateTime argument is boxed into setPrimalMember's value parameter under index 6 and
    /// TAG_DateLastModification, the pair registered for this member.
    /// </summary>
    public void setDateLastModification(DateTime p_DateLastModification) {
        setPrimalMember(TypeCode.DateTime, m_DateLastModification,
        p_DateLastModification, TAG_DateLastModification, /*isRequired=*/true); }
    public string getTaxNumber() { return (string)getPrimalMember(TypeCode.String, m_TaxNumber, 
        null, /*isRequired=*/true); }
    public bool hasTaxNumber() { return hasMember(m_TaxNumber); }
    public void setTaxNumber(string p_TaxNumber) {
        setPrimalMember(TypeCode.String, m_TaxNumber,
        p_TaxNumber, TAG_TaxNumber, /*isRequired=*/true); }
    public string getGEOCode() { return (string)getPrimalMember(TypeCode.String, m_GEOCode, 
        null, /*isRequired=*/true); }
    public bool hasGEOCode() { return hasMember(m_GEOCode); }
    public void setGEOCode(string p_GEOCode) {
        setPrimalMember(TypeCode.String, m_GEOCode,
        p_GEOCode, TAG_GEOCode, /*isRequired=*/true); }
    public string getHouseNumber() { return (string)getPrimalMember(TypeCode.String, m_HouseNumber, 
        null, /*isRequired=*/true); }
    public bool hasHouseNumber() { return hasMember(m_HouseNumber); }
    public void setHouseNumber(string p_HouseNumber) {
        setPrimalMember(TypeCode.String, m_HouseNumber,
        p_HouseNumber, TAG_HouseNumber, /*isRequired=*/true); }
    public string getInternet() { return (string)getPrimalMember(TypeCode.String, m_Internet, 
        null, /*isRequired=*/true); }
    public bool hasInternet() { return hasMember(m_Internet); }
    public void setInternet(string p_Internet) {
        setPrimalMember(TypeCode.String, m_Internet,
        p_Internet, TAG_Internet, /*isRequired=*/true); }
    public string getEMail() { return (string)getPrimalMember(TypeCode.String, m_EMail, 
        null, /*isRequired=*/true); }
    public bool hasEMail() { return hasMember(m_EMail); }
    public void setEMail(string p_EMail) {
        setPrimalMember(TypeCode.String, m_EMail,
        p_EMail, TAG_EMail, /*isRequired=*/true); }
    /// <summary>
    /// This is the second DateTime member, index 12, and it unboxes the same way as
    /// getDateLastModification.
    /// </summary>
    public DateTime getVerificationDate() { return (DateTime)getPrimalMember(TypeCode.DateTime, m_VerificationDate, 
        null, /*isRequired=*/true); }
    public bool hasVerificationDate() { return hasMember(m_VerificationDate); }
    public void setVerificationDate(DateTime p_VerificationDate) {
        setPrimalMember(TypeCode.DateTime, m_VerificationDate,
        p_VerificationDate, TAG_VerificationDate, /*isRequired=*/true); }
    public string getName() { return (string)getPrimalMember(TypeCode.String, m_Name, 
        null, /*isRequired=*/true); }
    public bool hasName() { return hasMember(m_Name); }
    public void setName(string p_Name) {
        setPrimalMember(TypeCode.String, m_Name,
        p_Name, TAG_Name, /*isRequired=*/true); }
    public string getName2() { return (string)getPrimalMember(TypeCode.String, m_Name2, 
        null, /*isRequired=*/true); }
    public bool hasName2() { return hasMember(m_Name2); }
    public void setName2(string p_Name2) {
        setPrimalMember(TypeCode.String, m_Name2,
        p_Name2, TAG_Name2, /*isRequired=*/true); }
    public string getAddress() { return (string)getPrimalMember(TypeCode.String, m_Address, 
        null, /*isRequired=*/true); }
    public bool hasAddress() { return hasMember(m_Address); }
    public void setAddress(string p_Address) {
        setPrimalMember(TypeCode.String, m_Address,
        p_Address, TAG_Address, /*isRequired=*/true); }
    public string getAddress2() { return (string)getPrimalMember(TypeCode.String, m_Address2, 
        null, /*isRequired=*/true); }
    public bool hasAddress2() { return hasMember(m_Address2); }
    public void setAddress2(string p_Address2) {
        setPrimalMember(TypeCode.String, m_Address2,
        p_Address2, TAG_Address2, /*isRequired=*/true); }
    public string getCity() { return (string)getPrimalMember(TypeCode.String, m_City, 
        null, /*isRequired=*/true); }
    public bool hasCity() { return hasMember(m_City); }
    public void setCity(string p_City) {
        setPrimalMember(TypeCode.String, m_City,
        p_City, TAG_City, /*isRequired=*/true); }
    public string getCity2() { return (string)getPrimalMember(TypeCode.String, m_City2, 
        null, /*isRequired=*/true); }
    public bool hasCity2() { return hasMember(m_City2); }
    public void setCity2(string p_City2) {
        setPrimalMember(TypeCode.String, m_City2,
        p_City2, TAG_City2, /*isRequired=*/true); }
    public string getPOBoxNumber() { return (string)getPrimalMember(TypeCode.String, m_POBoxNumber, 
        null, /*isRequired=*/true); }
    public bool hasPOBoxNumber() { return hasMember(m_POBoxNumber); }
    public void setPOBoxNumber(string p_POBoxNumber) {
        setPrimalMember(TypeCode.String, m_POBoxNumber,
        p_POBoxNumber, TAG_POBoxNumber, /*isRequired=*/true); }
    public string getZIPCodePostalCode() { return (string)getPrimalMember(TypeCode.String, m_ZIPCodePostalCode, 
        null, /*isRequired=*/true); }
    public bool hasZIPCodePostalCode() { return hasMember(m_ZIPCodePostalCode); }
    public void setZIPCodePostalCode(string p_ZIPCodePostalCode) {
        setPrimalMember(TypeCode.String, m_ZIPCodePostalCode,
        p_ZIPCodePostalCode, TAG_ZIPCodePostalCode, /*isRequired=*/true); }
    public string getSearchKey() { return (string)getPrimalMember(TypeCode.String, m_SearchKey, 
        null, /*isRequired=*/true); }
    public bool hasSearchKey() { return hasMember(m_SearchKey); }
    public void setSearchKey(string p_SearchKey) {
        setPrimalMember(TypeCode.String, m_SearchKey,
        p_SearchKey, TAG_SearchKey, /*isRequired=*/true); }
    public string getFax() { return (string)getPrimalMember(TypeCode.String, m_Fax, 
        null, /*isRequired=*/true); }
    public bool hasFax() { return hasMember(m_Fax); }
    public void setFax(string p_Fax) {
        setPrimalMember(TypeCode.String, m_Fax,
        p_Fax, TAG_Fax, /*isRequired=*/true); }
    public string getTelephone() { return (string)getPrimalMember(TypeCode.String, m_Telephone, 
        null, /*isRequired=*/true); }
    public bool hasTelephone() { return hasMember(m_Telephone); }
    public void setTelephone(string p_Telephone) {
        setPrimalMember(TypeCode.String, m_Telephone,
        p_Telephone, TAG_Telephone, /*isRequired=*/true); }
    public string getTelex() { return (string)getPrimalMember(TypeCode.String, m_Telex, 
        null, /*isRequired=*/true); }
    public bool hasTelex() { return hasMember(m_Telex); }
    public void setTelex(string p_Telex) {
        setPrimalMember(TypeCode.String, m_Telex,
        p_Telex, TAG_Telex, /*isRequired=*/true); }
    public string getTimeZone() { return (string)getPrimalMember(TypeCode.String, m_TimeZone, 
        null, /*isRequired=*/true); }
    public bool hasTimeZone() { return hasMember(m_TimeZone); }
    public void setTimeZone(string p_TimeZone) {
        setPrimalMember(TypeCode.String, m_TimeZone,
        p_TimeZone, TAG_TimeZone, /*isRequired=*/true); }
    /// <summary>
    /// This is the only double member, index 26. The unboxing cast succeeds only if the stored
    /// value is a boxed double; a boxed int or decimal would throw InvalidCastException rather than
    /// convert.
    /// </summary>
    public double getFrontOfficeNumber() { return (double)getPrimalMember(TypeCode.Double, m_FrontOfficeNumber, 
        null, /*isRequired=*/true); }
    public bool hasFrontOfficeNumber() { return hasMember(m_FrontOfficeNumber); }
    /// <summary>
    /// Index 26 is the last index, one less than s_memberCount.
    /// </summary>
    public void setFrontOfficeNumber(double p_FrontOfficeNumber) {
        setPrimalMember(TypeCode.Double, m_FrontOfficeNumber,
        p_FrontOfficeNumber, TAG_FrontOfficeNumber, /*isRequired=*/true); }
    /// <summary>
    /// Calling this static method forces the static constructor, and so all type and tag
    /// registration, to run first; AddressesManager.getBusinessObjectTypes calls it for that effect
    /// and ignores the returned Type.
    /// </summary>
    public static Type initializeClass()
    {
        return Type.GetType(_TYPE_NAME);
    }
    /// <summary>
    /// This equals the table named in AddressesManager's query texts, and it is the first of the
    /// two names passed to setNames.
    /// </summary>
    public static string _TAG_NAME = "tccom130";
    /// <summary>
    /// Type.GetType resolves the simple name in the calling assembly because the class has no
    /// namespace; if it returned null, AssemblyQualifiedName would throw and the type initializer
    /// would fail.
    /// </summary>
    private static string _TYPE_NAME = Type.GetType("Addresses").AssemblyQualifiedName;

    /// <summary>
    /// The setters pass these tags, and the static constructor binds each one to its index;
    /// TAG_AddressCode is also the column that AddressesManager's parameters refer to.
    /// </summary>
    private static string TAG_AddressCode = "cadr";
    private static string TAG_CalendarCode = "ccal";
    private static string TAG_Country = "ccty";
    private static string TAG_CddressFormat = "coaf";
    private static string TAG_Route = "crte";
    private static string TAG_StateProvince = "cste";
    private static string TAG_DateLastModification = "dtlm";
    private static string TAG_TaxNumber = "fovn";
    private static string TAG_GEOCode = "geoc";
    private static string TAG_HouseNumber = "hono";
    private static string TAG_Internet = "inet";
    private static string TAG_EMail = "info";
    private static string TAG_VerificationDate = "lvdt";
    private static string TAG_Name = "nama";
    private static string TAG_Name2 = "namb";
    private static string TAG_Address = "namc";
    private static string TAG_Address2 = "namd";
    private static string TAG_City = "name";
    private static string TAG_City2 = "namf";
    private static string TAG_POBoxNumber = "pobn";
    private static string TAG_ZIPCodePostalCode = "pstc";
    private static string TAG_SearchKey = "seak";
    private static string TAG_Fax = "tefx";
    private static string TAG_Telephone = "telp";
    private static string TAG_Telex = "telx";
    private static string TAG_TimeZone = "tzid";
    private static string TAG_FrontOfficeNumber = "xkey";

    /// <summary>
    /// The member indices run from 0 to 26 and are all distinct, one per tag; getters, has checks,
    /// setters and registerTagName all look members up by these numbers, so a new member needs the
    /// next free index.
    /// </summary>
    private static int m_AddressCode = 0;
    private static int m_CalendarCode = 1;
    private static int m_Country = 2;
    private static int m_CddressFormat = 3;
    private static int m_Route = 4;
    private static int m_StateProvince = 5;
    private static int m_DateLastModification = 6;
    private static int m_TaxNumber = 7;
    private static int m_GEOCode = 8;
    private static int m_HouseNumber = 9;
    private static int m_Internet = 10;
    private static int m_EMail = 11;
    private static int m_VerificationDate = 12;
    private static int m_Name = 13;
    private static int m_Name2 = 14;
    private static int m_Address = 15;
    private static int m_Address2 = 16;
    private static int m_City = 17;
    private static int m_City2 = 18;
    private static int m_POBoxNumber = 19;
    private static int m_ZIPCodePostalCode = 20;
    private static int m_SearchKey = 21;
    private static int m_Fax = 22;
    private static int m_Telephone = 23;
    private static int m_Telex = 24;
    private static int m_TimeZone = 25;
    private static int m_FrontOfficeNumber = 26;

    /// <summary>
    /// This equals the 27 m_ indices above and is passed to initializeTypeInfo, so it must grow
    /// with every added member.
    /// </summary>
    private static int s_memberCount = 27;
    /// <summary>
    /// No vector members and no element types are declared, so every member is registered as a
    /// plain value.
    /// </summary>
    private static int s_vectorCount = 0;
    private static int s_typeCount = 0;
    /// <summary>
    /// The array has length 0 because s_typeCount is initialized first in textual order; the same
    /// empty array goes to setDependencies and initializeTypeInfo.
    /// </summary>
    private static Type[] s_typeElements = new Type[s_typeCount];

    /// <summary>
    /// The three setup calls (names, dependencies, type info with the counts) come before the 27
    /// registerTagName calls.
    /// </summary>
    static Addresses()
    {
        // Registers two names for the type: the tag name and the class name.
        setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "Addresses" });        
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        // Passes 27 members, 0 vectors and the empty element-type array, with generatedInfo false.
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount,
            s_vectorCount, s_typeElements, /*generatedInfo*/false);
        // Each call binds one tag to its m_ index for this type. Index and typeRef are -1 because
        // with no vectors and no element types there is no position to give. Example:
        // TAG_Telephone is bound to 23, the index that getTelephone and setTelephone use.
        registerTagName(_TYPE_NAME, TAG_AddressCode, m_AddressCode, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_CalendarCode, m_CalendarCode, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Country, m_Country, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_CddressFormat, m_CddressFormat, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Route, m_Route, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_StateProvince, m_StateProvince, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_DateLastModification, m_DateLastModification, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_TaxNumber, m_TaxNumber, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_GEOCode, m_GEOCode, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_HouseNumber, m_HouseNumber, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Internet, m_Internet, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_EMail, m_EMail, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_VerificationDate, m_VerificationDate, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Name, m_Name, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Name2, m_Name2, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Address, m_Address, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Address2, m_Address2, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_City, m_City, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_City2, m_City2, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_POBoxNumber, m_POBoxNumber, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_ZIPCodePostalCode, m_ZIPCodePostalCode, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_SearchKey, m_SearchKey, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Fax, m_Fax, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Telephone, m_Telephone, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_Telex, m_Telex, /*index*/-1, /*typeRef*/-1);
        registerTagName(_TYPE_NAME, TAG_TimeZone, m_TimeZone, /*index*/-1, /*typeRef*/-1);
        // This is the last of the 27 registrations; a new member needs its own line here as well
        // as its tag, index and accessors.
        registerTagName(_TYPE_NAME, TAG_FrontOfficeNumber, m_FrontOfficeNumber, /*index*/-1, /*typeRef*/-1);
    }
}
