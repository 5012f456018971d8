/*
 * Gives typed access to one order record kept in the generic member storage of BusinessObject,
 * with 69 members addressed by slot index. The static constructor runs first. It builds the
 * assembly-qualified type name and assigns a wire tag to each member. It then resolves the two
 * nested element types and registers names, dependencies, sizes and one tag-to-slot binding per
 * member with BusinessObject. After that, each get, has and set method forwards to the base class
 * with a fixed slot index. Scalar members also pass a TypeCode, and setters pass their tag. The
 * two nested members, CurrencyRateSales and RateFactor, are read and written as whole business
 * objects instead.
 */
using System;
using OpenWorld.Adapter.Boi;
/// <summary>
///Class ServiceOrders
///</summary>
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceOrders : BusinessObject {
    /// <summary>
    ///_TAG_NAME
    ///</summary>
    public static string _TAG_NAME = "tssoc200";
    /// <summary>
    /// Holds the assembly-qualified name of this class, set as the first step of the static
    /// constructor. It is the key every registration call uses, the argument the parameterless
    /// constructor hands to the base, and the string initializeClass resolves back into a Type. If
    /// any registration used a different string, the tag bindings and the constructor would point
    /// at different type entries.
    /// </summary>
    private static string _TYPE_NAME;
    /// <summary>
    /// Each TAG_ field holds the wire name of one member. All are assigned in the static
    /// constructor before any registration reads them. A scalar member uses its tag twice: once in
    /// its registerTagName call and again in its setter. Renaming a tag therefore means changing
    /// the one assignment, and both uses follow automatically.
    /// </summary>
    private static string TAG_Blocked;
    private static string TAG_SoldToBusinessPartner;
    private static string TAG_OrderDate;
    private static string TAG_ServiceOrder;
    private static string TAG_OrderStatus;
    private static string TAG_ShipToBusinessPartner;
    private static string TAG_SoldToBusinessPartnerName;
    private static string TAG_Configuration;
    private static string TAG_LocationAddress;
    private static string TAG_Project;
    private static string TAG_ServiceCenter;
    private static string TAG_ServiceArea;
    private static string TAG_ServiceEngineer;
    private static string TAG_ServiceCar;
    private static string TAG_Interrupted;
    private static string TAG_InterruptionReason;
    private static string TAG_OrderDuration;
    private static string TAG_TravelDuration;
    private static string TAG_PlannedStartTime;
    private static string TAG_PlannedFinishTime;
    private static string TAG_PlannedEarliestStartTime;
    private static string TAG_PlannedLatestFinishTime;
    private static string TAG_Overtime;
    private static string TAG_Appointment;
    /// <summary>
    /// Like every tag, this one is read in two places, its registerTagName call and
    /// setRescheduleWithDetailSRP. Both read this same field, so the binding and the setter cannot
    /// drift apart.
    /// </summary>
    private static string TAG_RescheduleWithDetailSRP;
    private static string TAG_ActualTravelStartTime;
    private static string TAG_ExecutionStartTime;
    private static string TAG_ExecutionFinishTime;
    private static string TAG_ServiceOrderCostingSheet;
    private static string TAG_SalesRepresentativeInside;
    private static string TAG_LineOfBusiness;
    private static string TAG_SalesPriceList;
    private static string TAG_TermsOfPayment;
    private static string TAG_LatePaymentSurcharge;
    private static string TAG_Currency;
    /// <summary>
    /// This tag and TAG_RateFactor are the only tags that never appear in a setter. Their members
    /// are nested objects, and setMemberBusinessElement takes no tag, so these strings reach the
    /// base only through registerTagName.
    /// </summary>
    private static string TAG_CurrencyRateSales;
    private static string TAG_RateFactor;
    private static string TAG_RateDate;
    private static string TAG_RateType;
    private static string TAG_RateMethod;
    private static string TAG_Country;
    private static string TAG_Tax;
    private static string TAG_TaxCode;
    private static string TAG_ServiceContract;
    private static string TAG_ServiceOrderQuotation;
    private static string TAG_TotalInvoice;
    private static string TAG_SoldToAddress;
    private static string TAG_SoldToContact;
    private static string TAG_Initials;
    private static string TAG_FirstName;
    private static string TAG_BeforeSurname;
    private static string TAG_Surname;
    private static string TAG_ReferenceA;
    private static string TAG_ReferenceB;
    private static string TAG_InvoiceToBusinessPartner;
    private static string TAG_InvoiceToAddress;
    private static string TAG_InvoiceToContact;
    private static string TAG_PayFromBusinessPartner;
    private static string TAG_PayFromAddress;
    private static string TAG_PayFromContact;
    private static string TAG_ShipToAddress;
    private static string TAG_ShipToContact;
    private static string TAG_CancelReason;
    private static string TAG_CancelDate;
    private static string TAG_LastUpdated;
    private static string TAG_EmergencyOrder;
    private static string TAG_PageFrequency;
    private static string TAG_DispatchTime;
    private static string TAG_OrderReleaseTime;
    /// <summary>
    /// The m_ fields are slot indices into the base class storage, numbered 0 to 68 without gaps in
    /// declaration order. Each get, has and set trio and its registerTagName call share one slot.
    /// Because these are static field initializers, C# runs them before the static constructor
    /// body, so the values are already set when registration reads them.
    /// </summary>
    private static int m_Blocked = 0;
    private static int m_SoldToBusinessPartner = 1;
    private static int m_OrderDate = 2;
    /// <summary>
    /// Slot 3 is the ServiceOrder member. Its getter, has method, setter and the fourth
    /// registerTagName call all read this one field, so changing the number here moves all four
    /// together.
    /// </summary>
    private static int m_ServiceOrder = 3;
    private static int m_OrderStatus = 4;
    private static int m_ShipToBusinessPartner = 5;
    private static int m_SoldToBusinessPartnerName = 6;
    private static int m_Configuration = 7;
    private static int m_LocationAddress = 8;
    private static int m_Project = 9;
    private static int m_ServiceCenter = 10;
    private static int m_ServiceArea = 11;
    private static int m_ServiceEngineer = 12;
    private static int m_ServiceCar = 13;
    private static int m_Interrupted = 14;
    private static int m_InterruptionReason = 15;
    private static int m_OrderDuration = 16;
    private static int m_TravelDuration = 17;
    private static int m_PlannedStartTime = 18;
    private static int m_PlannedFinishTime = 19;
    private static int m_PlannedEarliestStartTime = 20;
    private static int m_PlannedLatestFinishTime = 21;
    private static int m_Overtime = 22;
    private static int m_Appointment = 23;
    private static int m_RescheduleWithDetailSRP = 24;
    private static int m_ActualTravelStartTime = 25;
    private static int m_ExecutionStartTime = 26;
    private static int m_ExecutionFinishTime = 27;
    private static int m_ServiceOrderCostingSheet = 28;
    private static int m_SalesRepresentativeInside = 29;
    private static int m_LineOfBusiness = 30;
    private static int m_SalesPriceList = 31;
    private static int m_TermsOfPayment = 32;
    private static int m_LatePaymentSurcharge = 33;
    /// <summary>
    /// Slot 34 holds the currency code as a plain string. The two nested members follow it at slots
    /// 35 and 36.
    /// </summary>
    private static int m_Currency = 34;
    /// <summary>
    /// Slot 35 holds a nested business object rather than a scalar value. For that reason its
    /// accessors use getMemberElement and setMemberBusinessElement instead of the primal calls.
    /// </summary>
    private static int m_CurrencyRateSales = 35;
    /// <summary>
    /// Position of CurrencyRateSales inside s_typeElements. It is passed as the last argument of
    /// this member's registerTagName call and must equal the array slot the static constructor
    /// fills with CurrencyRateSales.initializeClass(), which is 0.
    /// </summary>
    private static int c_CurrencyRateSales = 0;
    private static int m_RateFactor = 36;
    /// <summary>
    /// Position of RateFactor inside s_typeElements, which is 1. It must match the slot filled with
    /// RateFactor.initializeClass(), just as c_CurrencyRateSales matches slot 0.
    /// </summary>
    private static int c_RateFactor = 1;
    private static int m_RateDate = 37;
    private static int m_RateType = 38;
    private static int m_RateMethod = 39;
    private static int m_Country = 40;
    private static int m_Tax = 41;
    private static int m_TaxCode = 42;
    private static int m_ServiceContract = 43;
    private static int m_ServiceOrderQuotation = 44;
    private static int m_TotalInvoice = 45;
    private static int m_SoldToAddress = 46;
    private static int m_SoldToContact = 47;
    private static int m_Initials = 48;
    private static int m_FirstName = 49;
    private static int m_BeforeSurname = 50;
    private static int m_Surname = 51;
    private static int m_ReferenceA = 52;
    private static int m_ReferenceB = 53;
    private static int m_InvoiceToBusinessPartner = 54;
    private static int m_InvoiceToAddress = 55;
    private static int m_InvoiceToContact = 56;
    private static int m_PayFromBusinessPartner = 57;
    private static int m_PayFromAddress = 58;
    private static int m_PayFromContact = 59;
    private static int m_ShipToAddress = 60;
    private static int m_ShipToContact = 61;
    private static int m_CancelReason = 62;
    private static int m_CancelDate = 63;
    private static int m_LastUpdated = 64;
    private static int m_EmergencyOrder = 65;
    private static int m_PageFrequency = 66;
    private static int m_DispatchTime = 67;
    /// <summary>
    /// Slot 68 is the highest index in use, which fixes s_memberCount at 69.
    /// </summary>
    private static int m_OrderReleaseTime = 68;
    /// <summary>
    /// Member count given to initializeTypeInfo. It equals the highest slot plus one: 68 + 1 = 69.
    /// A new member would take index 69 and require raising this count to 70, or its slot would
    /// fall outside the declared size.
    /// </summary>
    private static int s_memberCount = 69;
    /// <summary>
    /// Vector count given to initializeTypeInfo. It is zero here, and no accessor in this class
    /// returns or accepts an array or collection.
    /// </summary>
    private static int s_vectorCount = 0;
    /// <summary>
    /// Length of s_typeElements, one entry per nested element type. The two entries are
    /// CurrencyRateSales at position 0 and RateFactor at position 1, matching the c_ indices.
    /// </summary>
    private static int s_typeCount = 2;
    /// <summary>
    /// Array of the Type objects of the nested element types. The static constructor allocates and
    /// fills it, then passes it both to setDependencies and to initializeTypeInfo.
    /// </summary>
    private static System.Type[] s_typeElements;
    /// <summary>
    ///ServiceOrders
    ///</summary>
    public ServiceOrders() : 
            base(_TYPE_NAME) {
    }
    /// <summary>
    ///ServiceOrders
    ///</summary>
    public ServiceOrders(BusinessObject bo) : 
            base(bo) {
    }
    /// <summary>
    ///getBlocked
    ///</summary>
    public byte getBlocked() {
        // Reads slot 0 as a Byte and unboxes the returned object to byte. The TypeCode and the
        // cast must agree, because C# unboxing requires the exact boxed type. For example, a boxed
        // int would throw InvalidCastException here. The null and true arguments are the same in
        // every primal getter of this class.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_Blocked, null, true)));
    }
    /// <summary>
    ///hasBlocked
    ///</summary>
    public bool hasBlocked() {
        // Reports whether slot 0 holds a value. The getter returns a plain byte and has no null
        // result, so this is the separate way to ask about presence before reading.
        return base.hasMember(m_Blocked);
    }
    /// <summary>
    ///setBlocked
    ///</summary>
    public void setBlocked(byte p_Blocked) {
        // Stores the byte in slot 0 under TAG_Blocked, the same tag bound to slot 0 during
        // registration. The boolean true is passed by every primal setter, matching the true
        // passed by the getters.
        base.setPrimalMember(System.TypeCode.Byte, m_Blocked, p_Blocked, TAG_Blocked, true);
    }
    /// <summary>
    ///getSoldToBusinessPartner
    ///</summary>
    public string getSoldToBusinessPartner() {
        // String getters cast rather than unbox. If the base returned null for this slot, the
        // result would simply be null. The byte, double, int and DateTime getters would instead
        // throw NullReferenceException when unboxing null.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_SoldToBusinessPartner, null, true)));
    }
    /// <summary>
    ///hasSoldToBusinessPartner
    ///</summary>
    public bool hasSoldToBusinessPartner() {
        // Presence check for slot 1, the same index the getter and setter use.
        return base.hasMember(m_SoldToBusinessPartner);
    }
    /// <summary>
    ///setSoldToBusinessPartner
    ///</summary>
    public void setSoldToBusinessPartner(string p_SoldToBusinessPartner) {
        // Writes slot 1 with TypeCode.String. The getter reads slot 1 with the same TypeCode, so
        // the pair stays consistent.
        base.setPrimalMember(System.TypeCode.String, m_SoldToBusinessPartner, p_SoldToBusinessPartner, TAG_SoldToBusinessPartner, true);
    }
    /// <summary>
    ///getOrderDate
    ///</summary>
    public System.DateTime getOrderDate() {
        // Unboxes slot 2 to System.DateTime. This works only while setOrderDate keeps storing with
        // TypeCode.DateTime, the same pairing rule as for the byte members.
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_OrderDate, null, true)));
    }
    /// <summary>
    ///hasOrderDate
    ///</summary>
    public bool hasOrderDate() {
        return base.hasMember(m_OrderDate);
    }
    /// <summary>
    ///setOrderDate
    ///</summary>
    public void setOrderDate(System.DateTime p_OrderDate) {
        // Stores the DateTime in slot 2 with TAG_OrderDate. A DateTime is a value type, so it is
        // passed boxed as an object.
        base.setPrimalMember(System.TypeCode.DateTime, m_OrderDate, p_OrderDate, TAG_OrderDate, true);
    }
    /// <summary>
    ///getServiceOrder
    ///</summary>
    public string getServiceOrder() {
        // Reads slot 3 as a string, with the same null behaviour as the other string getters.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ServiceOrder, null, true)));
    }
    /// <summary>
    ///hasServiceOrder
    ///</summary>
    public bool hasServiceOrder() {
        return base.hasMember(m_ServiceOrder);
    }
    /// <summary>
    ///setServiceOrder
    ///</summary>
    public void setServiceOrder(string p_ServiceOrder) {
        // Writes slot 3 under TAG_ServiceOrder, the tag the static constructor binds to slot 3 in
        // its fourth registration.
        base.setPrimalMember(System.TypeCode.String, m_ServiceOrder, p_ServiceOrder, TAG_ServiceOrder, true);
    }
    /// <summary>
    ///getOrderStatus
    ///</summary>
    public byte getOrderStatus() {
        // Slot 4 is read as a byte. Any value other than 0 to 255 cannot appear here, because the
        // setter only accepts a byte.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_OrderStatus, null, true)));
    }
    /// <summary>
    ///hasOrderStatus
    ///</summary>
    public bool hasOrderStatus() {
        return base.hasMember(m_OrderStatus);
    }
    /// <summary>
    ///setOrderStatus
    ///</summary>
    public void setOrderStatus(byte p_OrderStatus) {
        // Writes slot 4. The byte parameter type limits the stored range to 0 to 255 before the
        // base is called.
        base.setPrimalMember(System.TypeCode.Byte, m_OrderStatus, p_OrderStatus, TAG_OrderStatus, true);
    }
    /// <summary>
    ///getShipToBusinessPartner
    ///</summary>
    public string getShipToBusinessPartner() {
        // Slot 5 holds a string. The getter, hasShipToBusinessPartner and the setter all use
        // m_ShipToBusinessPartner.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ShipToBusinessPartner, null, true)));
    }
    /// <summary>
    ///hasShipToBusinessPartner
    ///</summary>
    public bool hasShipToBusinessPartner() {
        return base.hasMember(m_ShipToBusinessPartner);
    }
    /// <summary>
    ///setShipToBusinessPartner
    ///</summary>
    public void setShipToBusinessPartner(string p_ShipToBusinessPartner) {
        base.setPrimalMember(System.TypeCode.String, m_ShipToBusinessPartner, p_ShipToBusinessPartner, TAG_ShipToBusinessPartner, true);
    }
    /// <summary>
    ///getSoldToBusinessPartnerName
    ///</summary>
    public string getSoldToBusinessPartnerName() {
        // Slot 6 is read as a string. Its tag is the one long lowercase word among the tags, but
        // it is used exactly like the short ones.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_SoldToBusinessPartnerName, null, true)));
    }
    /// <summary>
    ///hasSoldToBusinessPartnerName
    ///</summary>
    public bool hasSoldToBusinessPartnerName() {
        return base.hasMember(m_SoldToBusinessPartnerName);
    }
    /// <summary>
    ///setSoldToBusinessPartnerName
    ///</summary>
    public void setSoldToBusinessPartnerName(string p_SoldToBusinessPartnerName) {
        base.setPrimalMember(System.TypeCode.String, m_SoldToBusinessPartnerName, p_SoldToBusinessPartnerName, TAG_SoldToBusinessPartnerName, true);
    }
    /// <summary>
    ///getConfiguration
    ///</summary>
    public string getConfiguration() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_Configuration, null, true)));
    }
    /// <summary>
    ///hasConfiguration
    ///</summary>
    public bool hasConfiguration() {
        return base.hasMember(m_Configuration);
    }
    /// <summary>
    ///setConfiguration
    ///</summary>
    public void setConfiguration(string p_Configuration) {
        base.setPrimalMember(System.TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration, true);
    }
    /// <summary>
    ///getLocationAddress
    ///</summary>
    public string getLocationAddress() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_LocationAddress, null, true)));
    }
    /// <summary>
    ///hasLocationAddress
    ///</summary>
    public bool hasLocationAddress() {
        return base.hasMember(m_LocationAddress);
    }
    /// <summary>
    ///setLocationAddress
    ///</summary>
    public void setLocationAddress(string p_LocationAddress) {
        base.setPrimalMember(System.TypeCode.String, m_LocationAddress, p_LocationAddress, TAG_LocationAddress, true);
    }
    /// <summary>
    ///getProject
    ///</summary>
    public string getProject() {
        // Slot 9, read with TypeCode.String like the other reference-code members.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_Project, null, true)));
    }
    /// <summary>
    ///hasProject
    ///</summary>
    public bool hasProject() {
        return base.hasMember(m_Project);
    }
    /// <summary>
    ///setProject
    ///</summary>
    public void setProject(string p_Project) {
        base.setPrimalMember(System.TypeCode.String, m_Project, p_Project, TAG_Project, true);
    }
    /// <summary>
    ///getServiceCenter
    ///</summary>
    public string getServiceCenter() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ServiceCenter, null, true)));
    }
    /// <summary>
    ///hasServiceCenter
    ///</summary>
    public bool hasServiceCenter() {
        return base.hasMember(m_ServiceCenter);
    }
    /// <summary>
    ///setServiceCenter
    ///</summary>
    public void setServiceCenter(string p_ServiceCenter) {
        base.setPrimalMember(System.TypeCode.String, m_ServiceCenter, p_ServiceCenter, TAG_ServiceCenter, true);
    }
    /// <summary>
    ///getServiceArea
    ///</summary>
    public string getServiceArea() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ServiceArea, null, true)));
    }
    /// <summary>
    ///hasServiceArea
    ///</summary>
    public bool hasServiceArea() {
        return base.hasMember(m_ServiceArea);
    }
    /// <summary>
    ///setServiceArea
    ///</summary>
    public void setServiceArea(string p_ServiceArea) {
        base.setPrimalMember(System.TypeCode.String, m_ServiceArea, p_ServiceArea, TAG_ServiceArea, true);
    }
    /// <summary>
    ///getServiceEngineer
    ///</summary>
    public string getServiceEngineer() {
        // Slot 12 is read as a string, with a null result passing through the cast unchanged.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ServiceEngineer, null, true)));
    }
    /// <summary>
    ///hasServiceEngineer
    ///</summary>
    public bool hasServiceEngineer() {
        return base.hasMember(m_ServiceEngineer);
    }
    /// <summary>
    ///setServiceEngineer
    ///</summary>
    public void setServiceEngineer(string p_ServiceEngineer) {
        base.setPrimalMember(System.TypeCode.String, m_ServiceEngineer, p_ServiceEngineer, TAG_ServiceEngineer, true);
    }
    /// <summary>
    ///getServiceCar
    ///</summary>
    public string getServiceCar() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ServiceCar, null, true)));
    }
    /// <summary>
    ///hasServiceCar
    ///</summary>
    public bool hasServiceCar() {
        return base.hasMember(m_ServiceCar);
    }
    /// <summary>
    ///setServiceCar
    ///</summary>
    public void setServiceCar(string p_ServiceCar) {
        base.setPrimalMember(System.TypeCode.String, m_ServiceCar, p_ServiceCar, TAG_ServiceCar, true);
    }
    /// <summary>
    ///getInterrupted
    ///</summary>
    public byte getInterrupted() {
        // Slot 14 is another byte member and follows the same unboxing rule as getBlocked.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_Interrupted, null, true)));
    }
    /// <summary>
    ///hasInterrupted
    ///</summary>
    public bool hasInterrupted() {
        return base.hasMember(m_Interrupted);
    }
    /// <summary>
    ///setInterrupted
    ///</summary>
    public void setInterrupted(byte p_Interrupted) {
        base.setPrimalMember(System.TypeCode.Byte, m_Interrupted, p_Interrupted, TAG_Interrupted, true);
    }
    /// <summary>
    ///getInterruptionReason
    ///</summary>
    public string getInterruptionReason() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_InterruptionReason, null, true)));
    }
    /// <summary>
    ///hasInterruptionReason
    ///</summary>
    public bool hasInterruptionReason() {
        return base.hasMember(m_InterruptionReason);
    }
    /// <summary>
    ///setInterruptionReason
    ///</summary>
    public void setInterruptionReason(string p_InterruptionReason) {
        // Writes slot 15 under TAG_InterruptionReason as a string. It is independent of the byte
        // in slot 14, and nothing here sets or checks one based on the other.
        base.setPrimalMember(System.TypeCode.String, m_InterruptionReason, p_InterruptionReason, TAG_InterruptionReason, true);
    }
    /// <summary>
    ///getOrderDuration
    ///</summary>
    public double getOrderDuration() {
        // Reads slot 16 with TypeCode.Double and unboxes to double. The getter and
        // setOrderDuration must both keep TypeCode.Double, or the unboxing throws.
        return ((double)(base.getPrimalMember(System.TypeCode.Double, m_OrderDuration, null, true)));
    }
    /// <summary>
    ///hasOrderDuration
    ///</summary>
    public bool hasOrderDuration() {
        return base.hasMember(m_OrderDuration);
    }
    /// <summary>
    ///setOrderDuration
    ///</summary>
    public void setOrderDuration(double p_OrderDuration) {
        // Stores a double in slot 16. It is boxed as double, which is what the getter expects.
        base.setPrimalMember(System.TypeCode.Double, m_OrderDuration, p_OrderDuration, TAG_OrderDuration, true);
    }
    /// <summary>
    ///getTravelDuration
    ///</summary>
    public double getTravelDuration() {
        // Slot 17, also a double member, with the same pairing as OrderDuration.
        return ((double)(base.getPrimalMember(System.TypeCode.Double, m_TravelDuration, null, true)));
    }
    /// <summary>
    ///hasTravelDuration
    ///</summary>
    public bool hasTravelDuration() {
        return base.hasMember(m_TravelDuration);
    }
    /// <summary>
    ///setTravelDuration
    ///</summary>
    public void setTravelDuration(double p_TravelDuration) {
        base.setPrimalMember(System.TypeCode.Double, m_TravelDuration, p_TravelDuration, TAG_TravelDuration, true);
    }
    /// <summary>
    ///getPlannedStartTime
    ///</summary>
    public System.DateTime getPlannedStartTime() {
        // Slot 18 holds a DateTime. The four planned times use slots 18 to 21 in order, and
        // nothing here checks how those values relate to each other.
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_PlannedStartTime, null, true)));
    }
    /// <summary>
    ///hasPlannedStartTime
    ///</summary>
    public bool hasPlannedStartTime() {
        return base.hasMember(m_PlannedStartTime);
    }
    /// <summary>
    ///setPlannedStartTime
    ///</summary>
    public void setPlannedStartTime(System.DateTime p_PlannedStartTime) {
        base.setPrimalMember(System.TypeCode.DateTime, m_PlannedStartTime, p_PlannedStartTime, TAG_PlannedStartTime, true);
    }
    /// <summary>
    ///getPlannedFinishTime
    ///</summary>
    public System.DateTime getPlannedFinishTime() {
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_PlannedFinishTime, null, true)));
    }
    /// <summary>
    ///hasPlannedFinishTime
    ///</summary>
    public bool hasPlannedFinishTime() {
        return base.hasMember(m_PlannedFinishTime);
    }
    /// <summary>
    ///setPlannedFinishTime
    ///</summary>
    public void setPlannedFinishTime(System.DateTime p_PlannedFinishTime) {
        // Writes slot 19. No check compares this value to slot 18, so a finish before the start is
        // stored as given.
        base.setPrimalMember(System.TypeCode.DateTime, m_PlannedFinishTime, p_PlannedFinishTime, TAG_PlannedFinishTime, true);
    }
    /// <summary>
    ///getPlannedEarliestStartTime
    ///</summary>
    public System.DateTime getPlannedEarliestStartTime() {
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_PlannedEarliestStartTime, null, true)));
    }
    /// <summary>
    ///hasPlannedEarliestStartTime
    ///</summary>
    public bool hasPlannedEarliestStartTime() {
        return base.hasMember(m_PlannedEarliestStartTime);
    }
    /// <summary>
    ///setPlannedEarliestStartTime
    ///</summary>
    public void setPlannedEarliestStartTime(System.DateTime p_PlannedEarliestStartTime) {
        base.setPrimalMember(System.TypeCode.DateTime, m_PlannedEarliestStartTime, p_PlannedEarliestStartTime, TAG_PlannedEarliestStartTime, true);
    }
    /// <summary>
    ///getPlannedLatestFinishTime
    ///</summary>
    public System.DateTime getPlannedLatestFinishTime() {
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_PlannedLatestFinishTime, null, true)));
    }
    /// <summary>
    ///hasPlannedLatestFinishTime
    ///</summary>
    public bool hasPlannedLatestFinishTime() {
        return base.hasMember(m_PlannedLatestFinishTime);
    }
    /// <summary>
    ///setPlannedLatestFinishTime
    ///</summary>
    public void setPlannedLatestFinishTime(System.DateTime p_PlannedLatestFinishTime) {
        base.setPrimalMember(System.TypeCode.DateTime, m_PlannedLatestFinishTime, p_PlannedLatestFinishTime, TAG_PlannedLatestFinishTime, true);
    }
    /// <summary>
    ///getOvertime
    ///</summary>
    public byte getOvertime() {
        // Byte member at slot 22, unboxed exactly as in getBlocked.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_Overtime, null, true)));
    }
    /// <summary>
    ///hasOvertime
    ///</summary>
    public bool hasOvertime() {
        return base.hasMember(m_Overtime);
    }
    /// <summary>
    ///setOvertime
    ///</summary>
    public void setOvertime(byte p_Overtime) {
        base.setPrimalMember(System.TypeCode.Byte, m_Overtime, p_Overtime, TAG_Overtime, true);
    }
    /// <summary>
    ///getAppointment
    ///</summary>
    public byte getAppointment() {
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_Appointment, null, true)));
    }
    /// <summary>
    ///hasAppointment
    ///</summary>
    public bool hasAppointment() {
        return base.hasMember(m_Appointment);
    }
    /// <summary>
    ///setAppointment
    ///</summary>
    public void setAppointment(byte p_Appointment) {
        base.setPrimalMember(System.TypeCode.Byte, m_Appointment, p_Appointment, TAG_Appointment, true);
    }
    /// <summary>
    ///getRescheduleWithDetailSRP
    ///</summary>
    public byte getRescheduleWithDetailSRP() {
        // Slot 24, read as a byte.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_RescheduleWithDetailSRP, null, true)));
    }
    /// <summary>
    ///hasRescheduleWithDetailSRP
    ///</summary>
    public bool hasRescheduleWithDetailSRP() {
        return base.hasMember(m_RescheduleWithDetailSRP);
    }
    /// <summary>
    ///setRescheduleWithDetailSRP
    ///</summary>
    public void setRescheduleWithDetailSRP(byte p_RescheduleWithDetailSRP) {
        base.setPrimalMember(System.TypeCode.Byte, m_RescheduleWithDetailSRP, p_RescheduleWithDetailSRP, TAG_RescheduleWithDetailSRP, true);
    }
    /// <summary>
    ///getActualTravelStartTime
    ///</summary>
    public System.DateTime getActualTravelStartTime() {
        // Slot 25 is the first of three DateTime members at slots 25, 26 and 27, each read with
        // TypeCode.DateTime.
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_ActualTravelStartTime, null, true)));
    }
    /// <summary>
    ///hasActualTravelStartTime
    ///</summary>
    public bool hasActualTravelStartTime() {
        return base.hasMember(m_ActualTravelStartTime);
    }
    /// <summary>
    ///setActualTravelStartTime
    ///</summary>
    public void setActualTravelStartTime(System.DateTime p_ActualTravelStartTime) {
        base.setPrimalMember(System.TypeCode.DateTime, m_ActualTravelStartTime, p_ActualTravelStartTime, TAG_ActualTravelStartTime, true);
    }
    /// <summary>
    ///getExecutionStartTime
    ///</summary>
    public System.DateTime getExecutionStartTime() {
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_ExecutionStartTime, null, true)));
    }
    /// <summary>
    ///hasExecutionStartTime
    ///</summary>
    public bool hasExecutionStartTime() {
        return base.hasMember(m_ExecutionStartTime);
    }
    /// <summary>
    ///setExecutionStartTime
    ///</summary>
    public void setExecutionStartTime(System.DateTime p_ExecutionStartTime) {
        base.setPrimalMember(System.TypeCode.DateTime, m_ExecutionStartTime, p_ExecutionStartTime, TAG_ExecutionStartTime, true);
    }
    /// <summary>
    ///getExecutionFinishTime
    ///</summary>
    public System.DateTime getExecutionFinishTime() {
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_ExecutionFinishTime, null, true)));
    }
    /// <summary>
    ///hasExecutionFinishTime
    ///</summary>
    public bool hasExecutionFinishTime() {
        return base.hasMember(m_ExecutionFinishTime);
    }
    /// <summary>
    ///setExecutionFinishTime
    ///</summary>
    public void setExecutionFinishTime(System.DateTime p_ExecutionFinishTime) {
        // Writes slot 27. Like the other setters, it does no validation and passes the value
        // straight to the base.
        base.setPrimalMember(System.TypeCode.DateTime, m_ExecutionFinishTime, p_ExecutionFinishTime, TAG_ExecutionFinishTime, true);
    }
    /// <summary>
    ///getServiceOrderCostingSheet
    ///</summary>
    public string getServiceOrderCostingSheet() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ServiceOrderCostingSheet, null, true)));
    }
    /// <summary>
    ///hasServiceOrderCostingSheet
    ///</summary>
    public bool hasServiceOrderCostingSheet() {
        return base.hasMember(m_ServiceOrderCostingSheet);
    }
    /// <summary>
    ///setServiceOrderCostingSheet
    ///</summary>
    public void setServiceOrderCostingSheet(string p_ServiceOrderCostingSheet) {
        base.setPrimalMember(System.TypeCode.String, m_ServiceOrderCostingSheet, p_ServiceOrderCostingSheet, TAG_ServiceOrderCostingSheet, true);
    }
    /// <summary>
    ///getSalesRepresentativeInside
    ///</summary>
    public string getSalesRepresentativeInside() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_SalesRepresentativeInside, null, true)));
    }
    /// <summary>
    ///hasSalesRepresentativeInside
    ///</summary>
    public bool hasSalesRepresentativeInside() {
        return base.hasMember(m_SalesRepresentativeInside);
    }
    /// <summary>
    ///setSalesRepresentativeInside
    ///</summary>
    public void setSalesRepresentativeInside(string p_SalesRepresentativeInside) {
        base.setPrimalMember(System.TypeCode.String, m_SalesRepresentativeInside, p_SalesRepresentativeInside, TAG_SalesRepresentativeInside, true);
    }
    /// <summary>
    ///getLineOfBusiness
    ///</summary>
    public string getLineOfBusiness() {
        // Slot 30, read as a string.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_LineOfBusiness, null, true)));
    }
    /// <summary>
    ///hasLineOfBusiness
    ///</summary>
    public bool hasLineOfBusiness() {
        return base.hasMember(m_LineOfBusiness);
    }
    /// <summary>
    ///setLineOfBusiness
    ///</summary>
    public void setLineOfBusiness(string p_LineOfBusiness) {
        base.setPrimalMember(System.TypeCode.String, m_LineOfBusiness, p_LineOfBusiness, TAG_LineOfBusiness, true);
    }
    /// <summary>
    ///getSalesPriceList
    ///</summary>
    public string getSalesPriceList() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_SalesPriceList, null, true)));
    }
    /// <summary>
    ///hasSalesPriceList
    ///</summary>
    public bool hasSalesPriceList() {
        return base.hasMember(m_SalesPriceList);
    }
    /// <summary>
    ///setSalesPriceList
    ///</summary>
    public void setSalesPriceList(string p_SalesPriceList) {
        base.setPrimalMember(System.TypeCode.String, m_SalesPriceList, p_SalesPriceList, TAG_SalesPriceList, true);
    }
    /// <summary>
    ///getTermsOfPayment
    ///</summary>
    public string getTermsOfPayment() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_TermsOfPayment, null, true)));
    }
    /// <summary>
    ///hasTermsOfPayment
    ///</summary>
    public bool hasTermsOfPayment() {
        return base.hasMember(m_TermsOfPayment);
    }
    /// <summary>
    ///setTermsOfPayment
    ///</summary>
    public void setTermsOfPayment(string p_TermsOfPayment) {
        base.setPrimalMember(System.TypeCode.String, m_TermsOfPayment, p_TermsOfPayment, TAG_TermsOfPayment, true);
    }
    /// <summary>
    ///getLatePaymentSurcharge
    ///</summary>
    public string getLatePaymentSurcharge() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_LatePaymentSurcharge, null, true)));
    }
    /// <summary>
    ///hasLatePaymentSurcharge
    ///</summary>
    public bool hasLatePaymentSurcharge() {
        return base.hasMember(m_LatePaymentSurcharge);
    }
    /// <summary>
    ///setLatePaymentSurcharge
    ///</summary>
    public void setLatePaymentSurcharge(string p_LatePaymentSurcharge) {
        base.setPrimalMember(System.TypeCode.String, m_LatePaymentSurcharge, p_LatePaymentSurcharge, TAG_LatePaymentSurcharge, true);
    }
    /// <summary>
    ///getCurrency
    ///</summary>
    public string getCurrency() {
        // Slot 34 is read as a string. This is a separate member from the nested CurrencyRateSales
        // object at slot 35.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_Currency, null, true)));
    }
    /// <summary>
    ///hasCurrency
    ///</summary>
    public bool hasCurrency() {
        return base.hasMember(m_Currency);
    }
    /// <summary>
    ///setCurrency
    ///</summary>
    public void setCurrency(string p_Currency) {
        base.setPrimalMember(System.TypeCode.String, m_Currency, p_Currency, TAG_Currency, true);
    }
    /// <summary>
    ///getCurrencyRateSales
    ///</summary>
    public CurrencyRateSales getCurrencyRateSales() {
        // A nested member is fetched as a whole BusinessObject with getMemberElement, not through
        // getPrimalMember, since slot 35 holds an element rather than a scalar.
        BusinessObject obj = base.getMemberElement(m_CurrencyRateSales);
        // Only a non-null result is wrapped, so an absent element gives null to the caller instead
        // of a wrapper around nothing.
        if ((obj != null)) {
            // A new CurrencyRateSales is constructed on each call. Two calls therefore return two
            // distinct wrapper objects, and callers should not compare them by reference.
            return new CurrencyRateSales(obj);
        }
        else {
            // A null result is returned when slot 35 has no element.
            return null;
        }
    }
    /// <summary>
    ///hasCurrencyRateSales
    ///</summary>
    public bool hasCurrencyRateSales() {
        // Presence test for slot 35. It uses the same hasMember call as the scalar members.
        return base.hasMember(m_CurrencyRateSales);
    }
    /// <summary>
    ///setCurrencyRateSales
    ///</summary>
    public void setCurrencyRateSales(CurrencyRateSales p_CurrencyRateSales) {
        // Stores the wrapper object in slot 35. No tag or TypeCode is passed. The tag link for
        // this slot comes only from the registration that names c_CurrencyRateSales.
        base.setMemberBusinessElement(m_CurrencyRateSales, p_CurrencyRateSales);
    }
    /// <summary>
    ///getRateFactor
    ///</summary>
    public RateFactor getRateFactor() {
        // The same pattern as getCurrencyRateSales, applied to slot 36: fetch the element, then
        // wrap it.
        BusinessObject obj = base.getMemberElement(m_RateFactor);
        if ((obj != null)) {
            // Wraps the fetched object in a new RateFactor each time, so each call returns a fresh
            // wrapper.
            return new RateFactor(obj);
        }
        else {
            // A null result is returned when slot 36 holds no element.
            return null;
        }
    }
    /// <summary>
    ///hasRateFactor
    ///</summary>
    public bool hasRateFactor() {
        return base.hasMember(m_RateFactor);
    }
    /// <summary>
    ///setRateFactor
    ///</summary>
    public void setRateFactor(RateFactor p_RateFactor) {
        // Writes the RateFactor element into slot 36 without a tag. The binding of slot 36 to
        // s_typeElements[1] is made only in the registration call.
        base.setMemberBusinessElement(m_RateFactor, p_RateFactor);
    }
    /// <summary>
    ///getRateDate
    ///</summary>
    public System.DateTime getRateDate() {
        // Slot 37 is a scalar DateTime, unlike the nested members at slots 35 and 36 just before
        // it.
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_RateDate, null, true)));
    }
    /// <summary>
    ///hasRateDate
    ///</summary>
    public bool hasRateDate() {
        return base.hasMember(m_RateDate);
    }
    /// <summary>
    ///setRateDate
    ///</summary>
    public void setRateDate(System.DateTime p_RateDate) {
        base.setPrimalMember(System.TypeCode.DateTime, m_RateDate, p_RateDate, TAG_RateDate, true);
    }
    /// <summary>
    ///getRateType
    ///</summary>
    public string getRateType() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_RateType, null, true)));
    }
    /// <summary>
    ///hasRateType
    ///</summary>
    public bool hasRateType() {
        return base.hasMember(m_RateType);
    }
    /// <summary>
    ///setRateType
    ///</summary>
    public void setRateType(string p_RateType) {
        base.setPrimalMember(System.TypeCode.String, m_RateType, p_RateType, TAG_RateType, true);
    }
    /// <summary>
    ///getRateMethod
    ///</summary>
    public byte getRateMethod() {
        // Slot 39 is read as a byte.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_RateMethod, null, true)));
    }
    /// <summary>
    ///hasRateMethod
    ///</summary>
    public bool hasRateMethod() {
        return base.hasMember(m_RateMethod);
    }
    /// <summary>
    ///setRateMethod
    ///</summary>
    public void setRateMethod(byte p_RateMethod) {
        base.setPrimalMember(System.TypeCode.Byte, m_RateMethod, p_RateMethod, TAG_RateMethod, true);
    }
    /// <summary>
    ///getCountry
    ///</summary>
    public string getCountry() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_Country, null, true)));
    }
    /// <summary>
    ///hasCountry
    ///</summary>
    public bool hasCountry() {
        return base.hasMember(m_Country);
    }
    /// <summary>
    ///setCountry
    ///</summary>
    public void setCountry(string p_Country) {
        base.setPrimalMember(System.TypeCode.String, m_Country, p_Country, TAG_Country, true);
    }
    /// <summary>
    ///getTax
    ///</summary>
    public byte getTax() {
        // Slot 41 is a byte member and follows the same unboxing rule as the other byte getters.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_Tax, null, true)));
    }
    /// <summary>
    ///hasTax
    ///</summary>
    public bool hasTax() {
        return base.hasMember(m_Tax);
    }
    /// <summary>
    ///setTax
    ///</summary>
    public void setTax(byte p_Tax) {
        base.setPrimalMember(System.TypeCode.Byte, m_Tax, p_Tax, TAG_Tax, true);
    }
    /// <summary>
    ///getTaxCode
    ///</summary>
    public string getTaxCode() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_TaxCode, null, true)));
    }
    /// <summary>
    ///hasTaxCode
    ///</summary>
    public bool hasTaxCode() {
        return base.hasMember(m_TaxCode);
    }
    /// <summary>
    ///setTaxCode
    ///</summary>
    public void setTaxCode(string p_TaxCode) {
        base.setPrimalMember(System.TypeCode.String, m_TaxCode, p_TaxCode, TAG_TaxCode, true);
    }
    /// <summary>
    ///getServiceContract
    ///</summary>
    public string getServiceContract() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ServiceContract, null, true)));
    }
    /// <summary>
    ///hasServiceContract
    ///</summary>
    public bool hasServiceContract() {
        return base.hasMember(m_ServiceContract);
    }
    /// <summary>
    ///setServiceContract
    ///</summary>
    public void setServiceContract(string p_ServiceContract) {
        base.setPrimalMember(System.TypeCode.String, m_ServiceContract, p_ServiceContract, TAG_ServiceContract, true);
    }
    /// <summary>
    ///getServiceOrderQuotation
    ///</summary>
    public string getServiceOrderQuotation() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ServiceOrderQuotation, null, true)));
    }
    /// <summary>
    ///hasServiceOrderQuotation
    ///</summary>
    public bool hasServiceOrderQuotation() {
        return base.hasMember(m_ServiceOrderQuotation);
    }
    /// <summary>
    ///setServiceOrderQuotation
    ///</summary>
    public void setServiceOrderQuotation(string p_ServiceOrderQuotation) {
        base.setPrimalMember(System.TypeCode.String, m_ServiceOrderQuotation, p_ServiceOrderQuotation, TAG_ServiceOrderQuotation, true);
    }
    /// <summary>
    ///getTotalInvoice
    ///</summary>
    public byte getTotalInvoice() {
        // Slot 45 is read as a byte.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_TotalInvoice, null, true)));
    }
    /// <summary>
    ///hasTotalInvoice
    ///</summary>
    public bool hasTotalInvoice() {
        return base.hasMember(m_TotalInvoice);
    }
    /// <summary>
    ///setTotalInvoice
    ///</summary>
    public void setTotalInvoice(byte p_TotalInvoice) {
        base.setPrimalMember(System.TypeCode.Byte, m_TotalInvoice, p_TotalInvoice, TAG_TotalInvoice, true);
    }
    /// <summary>
    ///getSoldToAddress
    ///</summary>
    public string getSoldToAddress() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_SoldToAddress, null, true)));
    }
    /// <summary>
    ///hasSoldToAddress
    ///</summary>
    public bool hasSoldToAddress() {
        return base.hasMember(m_SoldToAddress);
    }
    /// <summary>
    ///setSoldToAddress
    ///</summary>
    public void setSoldToAddress(string p_SoldToAddress) {
        base.setPrimalMember(System.TypeCode.String, m_SoldToAddress, p_SoldToAddress, TAG_SoldToAddress, true);
    }
    /// <summary>
    ///getSoldToContact
    ///</summary>
    public string getSoldToContact() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_SoldToContact, null, true)));
    }
    /// <summary>
    ///hasSoldToContact
    ///</summary>
    public bool hasSoldToContact() {
        return base.hasMember(m_SoldToContact);
    }
    /// <summary>
    ///setSoldToContact
    ///</summary>
    public void setSoldToContact(string p_SoldToContact) {
        base.setPrimalMember(System.TypeCode.String, m_SoldToContact, p_SoldToContact, TAG_SoldToContact, true);
    }
    /// <summary>
    ///getInitials
    ///</summary>
    public string getInitials() {
        // Slots 48 to 51 are four separate string members, read independently. This class builds
        // no combined value from them.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_Initials, null, true)));
    }
    /// <summary>
    ///hasInitials
    ///</summary>
    public bool hasInitials() {
        return base.hasMember(m_Initials);
    }
    /// <summary>
    ///setInitials
    ///</summary>
    public void setInitials(string p_Initials) {
        base.setPrimalMember(System.TypeCode.String, m_Initials, p_Initials, TAG_Initials, true);
    }
    /// <summary>
    ///getFirstName
    ///</summary>
    public string getFirstName() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_FirstName, null, true)));
    }
    /// <summary>
    ///hasFirstName
    ///</summary>
    public bool hasFirstName() {
        return base.hasMember(m_FirstName);
    }
    /// <summary>
    ///setFirstName
    ///</summary>
    public void setFirstName(string p_FirstName) {
        base.setPrimalMember(System.TypeCode.String, m_FirstName, p_FirstName, TAG_FirstName, true);
    }
    /// <summary>
    ///getBeforeSurname
    ///</summary>
    public string getBeforeSurname() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_BeforeSurname, null, true)));
    }
    /// <summary>
    ///hasBeforeSurname
    ///</summary>
    public bool hasBeforeSurname() {
        return base.hasMember(m_BeforeSurname);
    }
    /// <summary>
    ///setBeforeSurname
    ///</summary>
    public void setBeforeSurname(string p_BeforeSurname) {
        base.setPrimalMember(System.TypeCode.String, m_BeforeSurname, p_BeforeSurname, TAG_BeforeSurname, true);
    }
    /// <summary>
    ///getSurname
    ///</summary>
    public string getSurname() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_Surname, null, true)));
    }
    /// <summary>
    ///hasSurname
    ///</summary>
    public bool hasSurname() {
        return base.hasMember(m_Surname);
    }
    /// <summary>
    ///setSurname
    ///</summary>
    public void setSurname(string p_Surname) {
        // Writes slot 51. Its tag is the only one that starts with a capital letter, and tags are
        // passed exactly as written.
        base.setPrimalMember(System.TypeCode.String, m_Surname, p_Surname, TAG_Surname, true);
    }
    /// <summary>
    ///getReferenceA
    ///</summary>
    public string getReferenceA() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ReferenceA, null, true)));
    }
    /// <summary>
    ///hasReferenceA
    ///</summary>
    public bool hasReferenceA() {
        return base.hasMember(m_ReferenceA);
    }
    /// <summary>
    ///setReferenceA
    ///</summary>
    public void setReferenceA(string p_ReferenceA) {
        base.setPrimalMember(System.TypeCode.String, m_ReferenceA, p_ReferenceA, TAG_ReferenceA, true);
    }
    /// <summary>
    ///getReferenceB
    ///</summary>
    public string getReferenceB() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ReferenceB, null, true)));
    }
    /// <summary>
    ///hasReferenceB
    ///</summary>
    public bool hasReferenceB() {
        return base.hasMember(m_ReferenceB);
    }
    /// <summary>
    ///setReferenceB
    ///</summary>
    public void setReferenceB(string p_ReferenceB) {
        base.setPrimalMember(System.TypeCode.String, m_ReferenceB, p_ReferenceB, TAG_ReferenceB, true);
    }
    /// <summary>
    ///getInvoiceToBusinessPartner
    ///</summary>
    public string getInvoiceToBusinessPartner() {
        // Slots 54 to 59 are six more string members, each with its own slot and tag.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_InvoiceToBusinessPartner, null, true)));
    }
    /// <summary>
    ///hasInvoiceToBusinessPartner
    ///</summary>
    public bool hasInvoiceToBusinessPartner() {
        return base.hasMember(m_InvoiceToBusinessPartner);
    }
    /// <summary>
    ///setInvoiceToBusinessPartner
    ///</summary>
    public void setInvoiceToBusinessPartner(string p_InvoiceToBusinessPartner) {
        base.setPrimalMember(System.TypeCode.String, m_InvoiceToBusinessPartner, p_InvoiceToBusinessPartner, TAG_InvoiceToBusinessPartner, true);
    }
    /// <summary>
    ///getInvoiceToAddress
    ///</summary>
    public string getInvoiceToAddress() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_InvoiceToAddress, null, true)));
    }
    /// <summary>
    ///hasInvoiceToAddress
    ///</summary>
    public bool hasInvoiceToAddress() {
        return base.hasMember(m_InvoiceToAddress);
    }
    /// <summary>
    ///setInvoiceToAddress
    ///</summary>
    public void setInvoiceToAddress(string p_InvoiceToAddress) {
        base.setPrimalMember(System.TypeCode.String, m_InvoiceToAddress, p_InvoiceToAddress, TAG_InvoiceToAddress, true);
    }
    /// <summary>
    ///getInvoiceToContact
    ///</summary>
    public string getInvoiceToContact() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_InvoiceToContact, null, true)));
    }
    /// <summary>
    ///hasInvoiceToContact
    ///</summary>
    public bool hasInvoiceToContact() {
        return base.hasMember(m_InvoiceToContact);
    }
    /// <summary>
    ///setInvoiceToContact
    ///</summary>
    public void setInvoiceToContact(string p_InvoiceToContact) {
        base.setPrimalMember(System.TypeCode.String, m_InvoiceToContact, p_InvoiceToContact, TAG_InvoiceToContact, true);
    }
    /// <summary>
    ///getPayFromBusinessPartner
    ///</summary>
    public string getPayFromBusinessPartner() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_PayFromBusinessPartner, null, true)));
    }
    /// <summary>
    ///hasPayFromBusinessPartner
    ///</summary>
    public bool hasPayFromBusinessPartner() {
        return base.hasMember(m_PayFromBusinessPartner);
    }
    /// <summary>
    ///setPayFromBusinessPartner
    ///</summary>
    public void setPayFromBusinessPartner(string p_PayFromBusinessPartner) {
        base.setPrimalMember(System.TypeCode.String, m_PayFromBusinessPartner, p_PayFromBusinessPartner, TAG_PayFromBusinessPartner, true);
    }
    /// <summary>
    ///getPayFromAddress
    ///</summary>
    public string getPayFromAddress() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_PayFromAddress, null, true)));
    }
    /// <summary>
    ///hasPayFromAddress
    ///</summary>
    public bool hasPayFromAddress() {
        return base.hasMember(m_PayFromAddress);
    }
    /// <summary>
    ///setPayFromAddress
    ///</summary>
    public void setPayFromAddress(string p_PayFromAddress) {
        base.setPrimalMember(System.TypeCode.String, m_PayFromAddress, p_PayFromAddress, TAG_PayFromAddress, true);
    }
    /// <summary>
    ///getPayFromContact
    ///</summary>
    public string getPayFromContact() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_PayFromContact, null, true)));
    }
    /// <summary>
    ///hasPayFromContact
    ///</summary>
    public bool hasPayFromContact() {
        return base.hasMember(m_PayFromContact);
    }
    /// <summary>
    ///setPayFromContact
    ///</summary>
    public void setPayFromContact(string p_PayFromContact) {
        base.setPrimalMember(System.TypeCode.String, m_PayFromContact, p_PayFromContact, TAG_PayFromContact, true);
    }
    /// <summary>
    ///getShipToAddress
    ///</summary>
    public string getShipToAddress() {
        // Slot 60, read as a string. Its partner value, the ship-to business partner, sits far
        // away at slot 5.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ShipToAddress, null, true)));
    }
    /// <summary>
    ///hasShipToAddress
    ///</summary>
    public bool hasShipToAddress() {
        return base.hasMember(m_ShipToAddress);
    }
    /// <summary>
    ///setShipToAddress
    ///</summary>
    public void setShipToAddress(string p_ShipToAddress) {
        base.setPrimalMember(System.TypeCode.String, m_ShipToAddress, p_ShipToAddress, TAG_ShipToAddress, true);
    }
    /// <summary>
    ///getShipToContact
    ///</summary>
    public string getShipToContact() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_ShipToContact, null, true)));
    }
    /// <summary>
    ///hasShipToContact
    ///</summary>
    public bool hasShipToContact() {
        return base.hasMember(m_ShipToContact);
    }
    /// <summary>
    ///setShipToContact
    ///</summary>
    public void setShipToContact(string p_ShipToContact) {
        base.setPrimalMember(System.TypeCode.String, m_ShipToContact, p_ShipToContact, TAG_ShipToContact, true);
    }
    /// <summary>
    ///getCancelReason
    ///</summary>
    public string getCancelReason() {
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_CancelReason, null, true)));
    }
    /// <summary>
    ///hasCancelReason
    ///</summary>
    public bool hasCancelReason() {
        return base.hasMember(m_CancelReason);
    }
    /// <summary>
    ///setCancelReason
    ///</summary>
    public void setCancelReason(string p_CancelReason) {
        base.setPrimalMember(System.TypeCode.String, m_CancelReason, p_CancelReason, TAG_CancelReason, true);
    }
    /// <summary>
    ///getCancelDate
    ///</summary>
    public string getCancelDate() {
        // Slot 63 uses TypeCode.String and casts to string, so this member is carried as text. It
        // is not a DateTime like OrderDate, and setCancelDate must keep passing a string.
        return ((string)(base.getPrimalMember(System.TypeCode.String, m_CancelDate, null, true)));
    }
    /// <summary>
    ///hasCancelDate
    ///</summary>
    public bool hasCancelDate() {
        return base.hasMember(m_CancelDate);
    }
    /// <summary>
    ///setCancelDate
    ///</summary>
    public void setCancelDate(string p_CancelDate) {
        // Stores a string under TAG_CancelDate, matching the String TypeCode the getter reads.
        base.setPrimalMember(System.TypeCode.String, m_CancelDate, p_CancelDate, TAG_CancelDate, true);
    }
    /// <summary>
    ///getLastUpdated
    ///</summary>
    public System.DateTime getLastUpdated() {
        // Slot 64 is read as a DateTime with the usual unboxing rule.
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_LastUpdated, null, true)));
    }
    /// <summary>
    ///hasLastUpdated
    ///</summary>
    public bool hasLastUpdated() {
        return base.hasMember(m_LastUpdated);
    }
    /// <summary>
    ///setLastUpdated
    ///</summary>
    public void setLastUpdated(System.DateTime p_LastUpdated) {
        base.setPrimalMember(System.TypeCode.DateTime, m_LastUpdated, p_LastUpdated, TAG_LastUpdated, true);
    }
    /// <summary>
    ///getEmergencyOrder
    ///</summary>
    public byte getEmergencyOrder() {
        // Slot 65 is read as a byte.
        return ((byte)(base.getPrimalMember(System.TypeCode.Byte, m_EmergencyOrder, null, true)));
    }
    /// <summary>
    ///hasEmergencyOrder
    ///</summary>
    public bool hasEmergencyOrder() {
        return base.hasMember(m_EmergencyOrder);
    }
    /// <summary>
    ///setEmergencyOrder
    ///</summary>
    public void setEmergencyOrder(byte p_EmergencyOrder) {
        base.setPrimalMember(System.TypeCode.Byte, m_EmergencyOrder, p_EmergencyOrder, TAG_EmergencyOrder, true);
    }
    /// <summary>
    ///getPageFrequency
    ///</summary>
    public int getPageFrequency() {
        // This is the only member read with TypeCode.Int32, unboxing slot 66 to int. The setter
        // must keep TypeCode.Int32, since a boxed long or short would not unbox to int.
        return ((int)(base.getPrimalMember(System.TypeCode.Int32, m_PageFrequency, null, true)));
    }
    /// <summary>
    ///hasPageFrequency
    ///</summary>
    public bool hasPageFrequency() {
        return base.hasMember(m_PageFrequency);
    }
    /// <summary>
    ///setPageFrequency
    ///</summary>
    public void setPageFrequency(int p_PageFrequency) {
        // Stores the int in slot 66 with TypeCode.Int32, matching the getter.
        base.setPrimalMember(System.TypeCode.Int32, m_PageFrequency, p_PageFrequency, TAG_PageFrequency, true);
    }
    /// <summary>
    ///getDispatchTime
    ///</summary>
    public System.DateTime getDispatchTime() {
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_DispatchTime, null, true)));
    }
    /// <summary>
    ///hasDispatchTime
    ///</summary>
    public bool hasDispatchTime() {
        return base.hasMember(m_DispatchTime);
    }
    /// <summary>
    ///setDispatchTime
    ///</summary>
    public void setDispatchTime(System.DateTime p_DispatchTime) {
        base.setPrimalMember(System.TypeCode.DateTime, m_DispatchTime, p_DispatchTime, TAG_DispatchTime, true);
    }
    /// <summary>
    ///getOrderReleaseTime
    ///</summary>
    public System.DateTime getOrderReleaseTime() {
        // Slot 68 is the last index. It is the reason s_memberCount is 69.
        return ((System.DateTime)(base.getPrimalMember(System.TypeCode.DateTime, m_OrderReleaseTime, null, true)));
    }
    /// <summary>
    ///hasOrderReleaseTime
    ///</summary>
    public bool hasOrderReleaseTime() {
        return base.hasMember(m_OrderReleaseTime);
    }
    /// <summary>
    ///setOrderReleaseTime
    ///</summary>
    public void setOrderReleaseTime(System.DateTime p_OrderReleaseTime) {
        // Writes slot 68, the highest member slot.
        base.setPrimalMember(System.TypeCode.DateTime, m_OrderReleaseTime, p_OrderReleaseTime, TAG_OrderReleaseTime, true);
    }
    /// <summary>
    ///initializeClass
    ///</summary>
    public static System.Type initializeClass() {
        // Turns the stored assembly-qualified name back into a Type. Calling this static method
        // first triggers the static constructor, so the type is fully registered before its Type
        // is returned. This is how another class's static constructor could list ServiceOrders as
        // a dependency, in the same way this class calls CurrencyRateSales.initializeClass().
        return System.Type.GetType(_TYPE_NAME);
    }
    /// <summary>
    /// Runs once, before the first instance or static member is used. Its order matters: the type
    /// name comes first, then the tags, then the dependency types, and only then the registration
    /// calls that read all three. The static field initializers, including the m_ indices and the
    /// counts, have already run.
    /// </summary>
    static ServiceOrders() {
        // Type.GetType with a bare name finds this class because it sits in the global namespace
        // of the calling assembly. AssemblyQualifiedName then adds the assembly identity, so later
        // Type.GetType(_TYPE_NAME) calls resolve this class by its full name.
        _TYPE_NAME = System.Type.GetType("ServiceOrders").AssemblyQualifiedName;
        // Tags must be assigned here before the registerTagName calls below. A tag still null at
        // registration would bind null to its slot.
        TAG_Blocked = "blyn";
        TAG_SoldToBusinessPartner = "ofbp";
        TAG_OrderDate = "ordt";
        TAG_ServiceOrder = "orno";
        TAG_OrderStatus = "osta";
        TAG_ShipToBusinessPartner = "stbp";
        TAG_SoldToBusinessPartnerName = "soldtobusinesspartnername";
        TAG_Configuration = "ccfg";
        TAG_LocationAddress = "lcad";
        TAG_Project = "cprj";
        TAG_ServiceCenter = "cwoc";
        TAG_ServiceArea = "csar";
        TAG_ServiceEngineer = "emno";
        TAG_ServiceCar = "ccar";
        TAG_Interrupted = "ityn";
        TAG_InterruptionReason = "crit";
        TAG_OrderDuration = "ordu";
        TAG_TravelDuration = "tvdu";
        TAG_PlannedStartTime = "pstm";
        TAG_PlannedFinishTime = "pftm";
        TAG_PlannedEarliestStartTime = "estm";
        TAG_PlannedLatestFinishTime = "lftm";
        TAG_Overtime = "otim";
        TAG_Appointment = "appo";
        TAG_RescheduleWithDetailSRP = "rsrp";
        TAG_ActualTravelStartTime = "tstm";
        TAG_ExecutionStartTime = "astm";
        TAG_ExecutionFinishTime = "aftm";
        TAG_ServiceOrderCostingSheet = "cosh";
        TAG_SalesRepresentativeInside = "crep";
        TAG_LineOfBusiness = "cbrn";
        TAG_SalesPriceList = "cplt";
        TAG_TermsOfPayment = "cpay";
        TAG_LatePaymentSurcharge = "ccrs";
        TAG_Currency = "ccur";
        // This tag and the next belong to the nested members. They are used only by the
        // registrations at slots 35 and 36.
        TAG_CurrencyRateSales = "rats";
        TAG_RateFactor = "ratf";
        TAG_RateDate = "rtdt";
        TAG_RateType = "rtyp";
        TAG_RateMethod = "fcrt";
        TAG_Country = "ccty";
        TAG_Tax = "txyn";
        TAG_TaxCode = "cvat";
        TAG_ServiceContract = "csco";
        TAG_ServiceOrderQuotation = "csqu";
        TAG_TotalInvoice = "tinv";
        TAG_SoldToAddress = "ofad";
        TAG_SoldToContact = "ofcn";
        TAG_Initials = "initials";
        TAG_FirstName = "firstname";
        TAG_BeforeSurname = "beforesurname";
        TAG_Surname = "Surname";
        TAG_ReferenceA = "refa";
        TAG_ReferenceB = "refb";
        TAG_InvoiceToBusinessPartner = "itbp";
        TAG_InvoiceToAddress = "itad";
        TAG_InvoiceToContact = "itcn";
        TAG_PayFromBusinessPartner = "pfbp";
        TAG_PayFromAddress = "pfad";
        TAG_PayFromContact = "pfcn";
        TAG_ShipToAddress = "stad";
        TAG_ShipToContact = "stcn";
        TAG_CancelReason = "cdis";
        TAG_CancelDate = "cadt";
        TAG_LastUpdated = "lutd";
        TAG_EmergencyOrder = "emer";
        TAG_PageFrequency = "minu";
        TAG_DispatchTime = "ract";
        TAG_OrderReleaseTime = "orrt";
        // Sized from s_typeCount (2). Adding a nested type without raising the count would make
        // the next index assignment throw IndexOutOfRangeException.
        s_typeElements = new System.Type[s_typeCount];
        // Filling slot 0 calls CurrencyRateSales.initializeClass(), which runs that class's static
        // initialization first. Slot 0 must stay paired with c_CurrencyRateSales.
        s_typeElements[0] = CurrencyRateSales.initializeClass();
        // Slot 1, paired with c_RateFactor. Swapping these two lines without swapping the c_
        // values would bind each nested member to the other's type.
        s_typeElements[1] = RateFactor.initializeClass();
        // Registers two names for this Type: the wire tag name held in _TAG_NAME and the literal
        // class name.
        BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new string[] {
                    _TAG_NAME,
                    "ServiceOrders"});
        // Declares the nested element types this Type depends on, using the array just filled.
        BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        // Sets up the type entry with 69 members, 0 vectors and the two element types. It runs
        // before any registerTagName call, so each later call targets an entry that already
        // exists.
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        // The first of 69 tag bindings, linking TAG_Blocked to slot 0. Scalar members pass -1 in
        // both trailing positions.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Blocked, m_Blocked, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_SoldToBusinessPartner, m_SoldToBusinessPartner, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_OrderDate, m_OrderDate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceOrder, m_ServiceOrder, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_OrderStatus, m_OrderStatus, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ShipToBusinessPartner, m_ShipToBusinessPartner, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_SoldToBusinessPartnerName, m_SoldToBusinessPartnerName, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_LocationAddress, m_LocationAddress, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Project, m_Project, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceCenter, m_ServiceCenter, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceArea, m_ServiceArea, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceEngineer, m_ServiceEngineer, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceCar, m_ServiceCar, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Interrupted, m_Interrupted, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_InterruptionReason, m_InterruptionReason, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_OrderDuration, m_OrderDuration, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_TravelDuration, m_TravelDuration, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedStartTime, m_PlannedStartTime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedFinishTime, m_PlannedFinishTime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedEarliestStartTime, m_PlannedEarliestStartTime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedLatestFinishTime, m_PlannedLatestFinishTime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Overtime, m_Overtime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Appointment, m_Appointment, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_RescheduleWithDetailSRP, m_RescheduleWithDetailSRP, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ActualTravelStartTime, m_ActualTravelStartTime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ExecutionStartTime, m_ExecutionStartTime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ExecutionFinishTime, m_ExecutionFinishTime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceOrderCostingSheet, m_ServiceOrderCostingSheet, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_SalesRepresentativeInside, m_SalesRepresentativeInside, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_LineOfBusiness, m_LineOfBusiness, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_SalesPriceList, m_SalesPriceList, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_TermsOfPayment, m_TermsOfPayment, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_LatePaymentSurcharge, m_LatePaymentSurcharge, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
        // The nested member registration: it passes c_CurrencyRateSales (0) as the last argument,
        // which ties slot 35 to s_typeElements[0], the CurrencyRateSales type.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_CurrencyRateSales, m_CurrencyRateSales, -1, c_CurrencyRateSales);
        // Ties slot 36 to s_typeElements[1] through c_RateFactor. Only this call and the previous
        // one pass a value other than -1 in the last position.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_RateFactor, m_RateFactor, -1, c_RateFactor);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_RateDate, m_RateDate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_RateType, m_RateType, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_RateMethod, m_RateMethod, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Country, m_Country, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Tax, m_Tax, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_TaxCode, m_TaxCode, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceContract, m_ServiceContract, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceOrderQuotation, m_ServiceOrderQuotation, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_TotalInvoice, m_TotalInvoice, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_SoldToAddress, m_SoldToAddress, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_SoldToContact, m_SoldToContact, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Initials, m_Initials, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_FirstName, m_FirstName, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_BeforeSurname, m_BeforeSurname, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Surname, m_Surname, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ReferenceA, m_ReferenceA, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ReferenceB, m_ReferenceB, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_InvoiceToBusinessPartner, m_InvoiceToBusinessPartner, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_InvoiceToAddress, m_InvoiceToAddress, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_InvoiceToContact, m_InvoiceToContact, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PayFromBusinessPartner, m_PayFromBusinessPartner, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PayFromAddress, m_PayFromAddress, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PayFromContact, m_PayFromContact, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ShipToAddress, m_ShipToAddress, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ShipToContact, m_ShipToContact, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_CancelReason, m_CancelReason, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_CancelDate, m_CancelDate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_LastUpdated, m_LastUpdated, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_EmergencyOrder, m_EmergencyOrder, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PageFrequency, m_PageFrequency, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_DispatchTime, m_DispatchTime, -1, -1);
        // The last of the 69 registrations, one for each slot from 0 to 68, which matches
        // s_memberCount. A new member needs its own line here as well as its tag assignment above.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_OrderReleaseTime, m_OrderReleaseTime, -1, -1);
    }
}
