/*
 * Exposes one record with 49 fields as typed get, has and set methods over the generic member
 * storage that BusinessObject provides. Each field is identified by a slot index and a four-letter
 * tag. Getters call getPrimalMember with a TypeCode and the slot, then cast the object it returns.
 * Setters call setPrimalMember with the same TypeCode, slot and tag, and has-methods ask hasMember
 * about the slot. The static constructor registers the class names, an empty dependency list, the
 * member and vector counts, and one tag per slot before any method of the class runs. Slot
 * indices, tag strings and registration calls must stay in step, or a tag will address a different
 * slot than its accessors use.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual gives COM clients a dual class interface that includes every public get, has and set
/// method below, and its early-bound layout follows member order, so inserting or reordering public
/// methods changes that interface for compiled COM callers.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class PriceDiscountMatrices : BusinessObject {
    /// <summary>
    /// Record-level tag passed to setNames together with the class name and to initializeTypeInfo
    /// in the static constructor; it is public, so other code can refer to this record type by tag.
    /// </summary>
    public static String _TAG_NAME = "tdpcg030";
    /// <summary>
    /// The assembly-qualified name lets System.Type.GetType resolve this exact type in the static
    /// constructor and in initializeClass from any calling assembly; the same string is what the
    /// default constructor passes to the base and the key under which every tag is registered.
    /// </summary>
    static String _TYPE_NAME = typeof(PriceDiscountMatrices).AssemblyQualifiedName;
    /// <summary>
    /// Each TAG_ string is the external name of one field and is paired with the m_ index of the
    /// same suffix twice, in the field's setter and in its registerTagName call, so editing a tag
    /// here updates both uses, while pairing a tag with the wrong index would bind it to another
    /// field's slot.
    /// </summary>
    static String TAG_MatrixType = "maty";
    static String TAG_MatrixLevel = "malv";
    static String TAG_MatrixDefinition = "made";
    static String TAG_Sequence = "prse";
    static String TAG_GenericKey = "gnky";
    static String TAG_EffectiveDate = "efdt";
    static String TAG_ExpirationDate = "exdt";
    static String TAG_PriceBookOrigin = "pbor";
    static String TAG_PriceBook = "prbk";
    static String TAG_PriceFactor = "prfc";
    static String TAG_DiscountType = "dsty";
    static String TAG_DiscountPercentage = "dspr";
    static String TAG_DiscountAmount = "dsam";
    static String TAG_DiscountCode = "dsco";
    static String TAG_DiscountScheduleOrigin = "dsor";
    static String TAG_DiscountSchedule = "dssc";
    static String TAG_DiscountDeal = "dsdl";
    static String TAG_DiscountMethod = "dsmt";
    static String TAG_StopDiscounting = "stds";
    static String TAG_Determining = "dtrm";
    static String TAG_Eligible = "elgb";
    static String TAG_RateCode = "raco";
    static String TAG_Item = "item";
    static String TAG_ProductType = "prty";
    static String TAG_ProductLine = "prli";
    static String TAG_ProductClass = "prcl";
    static String TAG_Manufacturer = "manu";
    static String TAG_PriceGroup = "prgr";
    static String TAG_ItemGroup = "itgr";
    static String TAG_PriceCalculationOrigin = "pcor";
    static String TAG_SoldToPartner = "stbp";
    static String TAG_InvoiceToPartner = "itbp";
    static String TAG_SalesOrderType = "soty";
    static String TAG_PurchaseOrderType = "poty";
    static String TAG_SalesOffice = "soof";
    static String TAG_SalesOrderOrigin = "soor";
    static String TAG_PurchaseOrderOrigin = "poor";
    static String TAG_PriceList = "prls";
    static String TAG_PaymentMethod = "pame";
    static String TAG_TermsOfDelivery = "trde";
    static String TAG_SOBusinessPartnerForPricing = "bpso";
    static String TAG_POBusinessPartnerForPricing = "bppo";
    static String TAG_Area = "area";
    static String TAG_SoldToType = "stty";
    static String TAG_BuyFromType = "bfty";
    static String TAG_Currency = "ccur";
    static String TAG_BuyFromPartner = "bfbp";
    static String TAG_InvoiceFromPartner = "ifbp";
    /// <summary>
    /// Last of the 49 field tags; a new field needs its own tag, an m_ index, accessors, a
    /// registerTagName call and a larger s_memberCount, all kept consistent.
    /// </summary>
    static String TAG_PurchaseOffice = "poof";

    /// <summary>
    /// Slot indices run without gaps from 0 for MatrixType to 48 for PurchaseOffice, in the same
    /// order as the tags above; every accessor and registration call refers to a field only through
    /// its index here.
    /// </summary>
    static int m_MatrixType = 0;
    static int m_MatrixLevel = 1;
    static int m_MatrixDefinition = 2;
    static int m_Sequence = 3;
    static int m_GenericKey = 4;
    static int m_EffectiveDate = 5;
    static int m_ExpirationDate = 6;
    static int m_PriceBookOrigin = 7;
    static int m_PriceBook = 8;
    static int m_PriceFactor = 9;
    /// <summary>
    /// Indices are plain mutable statics, so their values at static construction are the ones
    /// registered; the accessors read the same fields on each call.
    /// </summary>
    static int m_DiscountType = 10;
    static int m_DiscountPercentage = 11;
    static int m_DiscountAmount = 12;
    static int m_DiscountCode = 13;
    static int m_DiscountScheduleOrigin = 14;
    static int m_DiscountSchedule = 15;
    static int m_DiscountDeal = 16;
    static int m_DiscountMethod = 17;
    static int m_StopDiscounting = 18;
    static int m_Determining = 19;
    static int m_Eligible = 20;
    static int m_RateCode = 21;
    static int m_Item = 22;
    static int m_ProductType = 23;
    static int m_ProductLine = 24;
    static int m_ProductClass = 25;
    static int m_Manufacturer = 26;
    static int m_PriceGroup = 27;
    static int m_ItemGroup = 28;
    static int m_PriceCalculationOrigin = 29;
    static int m_SoldToPartner = 30;
    static int m_InvoiceToPartner = 31;
    static int m_SalesOrderType = 32;
    static int m_PurchaseOrderType = 33;
    static int m_SalesOffice = 34;
    static int m_SalesOrderOrigin = 35;
    static int m_PurchaseOrderOrigin = 36;
    static int m_PriceList = 37;
    static int m_PaymentMethod = 38;
    static int m_TermsOfDelivery = 39;
    static int m_SOBusinessPartnerForPricing = 40;
    static int m_POBusinessPartnerForPricing = 41;
    static int m_Area = 42;
    static int m_SoldToType = 43;
    static int m_BuyFromType = 44;
    static int m_Currency = 45;
    static int m_BuyFromPartner = 46;
    static int m_InvoiceFromPartner = 47;
    /// <summary>
    /// Highest index is 48, which is why s_memberCount is 49; a field added after this one would
    /// take index 49 and the count would become 50.
    /// </summary>
    static int m_PurchaseOffice = 48;

    /// <summary>
    /// Slot count handed to initializeTypeInfo; with indices 0 to 48 it equals the highest index
    /// plus one, and any registered index at or above this count would fall outside the declared
    /// range.
    /// </summary>
    static int s_memberCount = 49;
    /// <summary>
    /// Passed to initializeTypeInfo as zero; every field in this class goes through the
    /// primal-member methods instead.
    /// </summary>
    static int s_vectorCount = 0;
    /// <summary>
    /// Sizes s_typeElements; zero means no dependent types are registered through setDependencies.
    /// </summary>
    static int s_typeCount = 0;
    /// <summary>
    /// Static field initializers run in textual order before the static constructor body, so
    /// s_typeCount already holds its value when this array is sized; the result is an empty array,
    /// passed to both setDependencies and initializeTypeInfo.
    /// </summary>
    static System.Type[] s_typeElements = new System.Type[s_typeCount];

    // Constructors
    public PriceDiscountMatrices() : base(_TYPE_NAME) {
    }

    /// <summary>
    /// Gives typed access to an object held as the generic base type by handing it to the base
    /// constructor; what is kept from bo is decided by the base class.
    /// </summary>
    public PriceDiscountMatrices(BusinessObject bo) : base(bo) {
    }

    /// <summary>
    /// Getters pass the field's TypeCode, its slot, null and true, then cast the returned object;
    /// an unbox cast to a value type needs exactly that boxed type, so a boxed Int32 in this slot
    /// would throw InvalidCastException instead of converting, and a null result would throw
    /// NullReferenceException.
    /// </summary>
    public byte getMatrixType() {
        return (byte) getPrimalMember(TypeCode.Byte, m_MatrixType, null, true);
    }

    /// <summary>
    /// Presence comes from hasMember on the same slot index the getter reads; since byte, int,
    /// float, double and DateTime getters unbox directly, checking this first is how a caller
    /// avoids reading a field that may be absent.
    /// </summary>
    public bool hasMatrixType() {
        return hasMember(m_MatrixType);
    }

    /// <summary>
    /// Setters pass the tag with the slot and the same TypeCode the getter uses, so a byte written
    /// here is read back by getMatrixType under the identical type code; the trailing true matches
    /// the getter's flag.
    /// </summary>
    public void setMatrixType(byte p_MatrixType) {
        setPrimalMember(TypeCode.Byte, m_MatrixType, p_MatrixType, TAG_MatrixType, true);
    }

    /// <summary>
    /// MatrixLevel follows the same byte pattern at slot 1; changing its TypeCode in only one of
    /// get or set would make the getter's unbox cast disagree with what the setter stored.
    /// </summary>
    public byte getMatrixLevel() {
        return (byte) getPrimalMember(TypeCode.Byte, m_MatrixLevel, null, true);
    }

    public bool hasMatrixLevel() {
        return hasMember(m_MatrixLevel);
    }

    public void setMatrixLevel(byte p_MatrixLevel) {
        setPrimalMember(TypeCode.Byte, m_MatrixLevel, p_MatrixLevel, TAG_MatrixLevel, true);
    }

    /// <summary>
    /// String getters use a reference cast, so unlike the value-type getters a null result passes
    /// through as null rather than throwing; this holds for every String field here.
    /// </summary>
    public String getMatrixDefinition() {
        return (String) getPrimalMember(TypeCode.String, m_MatrixDefinition, null, true);
    }

    public bool hasMatrixDefinition() {
        return hasMember(m_MatrixDefinition);
    }

    public void setMatrixDefinition(String p_MatrixDefinition) {
        setPrimalMember(TypeCode.String, m_MatrixDefinition, p_MatrixDefinition, TAG_MatrixDefinition, true);
    }

    /// <summary>
    /// Sequence is the only field stored under TypeCode.Int32, and its getter unboxes to int, so
    /// the stored boxed value must be an Int32, not a byte or long.
    /// </summary>
    public int getSequence() {
        return (int) getPrimalMember(TypeCode.Int32, m_Sequence, null, true);
    }

    public bool hasSequence() {
        return hasMember(m_Sequence);
    }

    public void setSequence(int p_Sequence) {
        setPrimalMember(TypeCode.Int32, m_Sequence, p_Sequence, TAG_Sequence, true);
    }

    public String getGenericKey() {
        return (String) getPrimalMember(TypeCode.String, m_GenericKey, null, true);
    }

    public bool hasGenericKey() {
        return hasMember(m_GenericKey);
    }

    public void setGenericKey(String p_GenericKey) {
        setPrimalMember(TypeCode.String, m_GenericKey, p_GenericKey, TAG_GenericKey, true);
    }

    /// <summary>
    /// DateTime is a value type, so both date getters follow the same unboxing rule as the byte
    /// getters and would throw on a null or differently typed result.
    /// </summary>
    public DateTime getEffectiveDate() {
        return (DateTime) getPrimalMember(TypeCode.DateTime, m_EffectiveDate, null, true);
    }

    public bool hasEffectiveDate() {
        return hasMember(m_EffectiveDate);
    }

    public void setEffectiveDate(DateTime p_EffectiveDate) {
        setPrimalMember(TypeCode.DateTime, m_EffectiveDate, p_EffectiveDate, TAG_EffectiveDate, true);
    }

    public DateTime getExpirationDate() {
        return (DateTime) getPrimalMember(TypeCode.DateTime, m_ExpirationDate, null, true);
    }

    public bool hasExpirationDate() {
        return hasMember(m_ExpirationDate);
    }

    public void setExpirationDate(DateTime p_ExpirationDate) {
        setPrimalMember(TypeCode.DateTime, m_ExpirationDate, p_ExpirationDate, TAG_ExpirationDate, true);
    }

    /// <summary>
    /// Every Origin field in this class (price book, discount schedule, price calculation, sales
    /// order and purchase order) is stored under TypeCode.Byte and exposed as a byte.
    /// </summary>
    public byte getPriceBookOrigin() {
        return (byte) getPrimalMember(TypeCode.Byte, m_PriceBookOrigin, null, true);
    }

    public bool hasPriceBookOrigin() {
        return hasMember(m_PriceBookOrigin);
    }

    public void setPriceBookOrigin(byte p_PriceBookOrigin) {
        setPrimalMember(TypeCode.Byte, m_PriceBookOrigin, p_PriceBookOrigin, TAG_PriceBookOrigin, true);
    }

    public String getPriceBook() {
        return (String) getPrimalMember(TypeCode.String, m_PriceBook, null, true);
    }

    public bool hasPriceBook() {
        return hasMember(m_PriceBook);
    }

    public void setPriceBook(String p_PriceBook) {
        setPrimalMember(TypeCode.String, m_PriceBook, p_PriceBook, TAG_PriceBook, true);
    }

    /// <summary>
    /// PriceFactor and DiscountPercentage use TypeCode.Single, so values pass through a 32-bit
    /// float; for example 0.1f is about 0.100000001, which matters when results are compared for
    /// equality.
    /// </summary>
    public float getPriceFactor() {
        return (float) getPrimalMember(TypeCode.Single, m_PriceFactor, null, true);
    }

    public bool hasPriceFactor() {
        return hasMember(m_PriceFactor);
    }

    public void setPriceFactor(float p_PriceFactor) {
        setPrimalMember(TypeCode.Single, m_PriceFactor, p_PriceFactor, TAG_PriceFactor, true);
    }

    public byte getDiscountType() {
        return (byte) getPrimalMember(TypeCode.Byte, m_DiscountType, null, true);
    }

    public bool hasDiscountType() {
        return hasMember(m_DiscountType);
    }

    public void setDiscountType(byte p_DiscountType) {
        setPrimalMember(TypeCode.Byte, m_DiscountType, p_DiscountType, TAG_DiscountType, true);
    }

    public float getDiscountPercentage() {
        return (float) getPrimalMember(TypeCode.Single, m_DiscountPercentage, null, true);
    }

    public bool hasDiscountPercentage() {
        return hasMember(m_DiscountPercentage);
    }

    public void setDiscountPercentage(float p_DiscountPercentage) {
        setPrimalMember(TypeCode.Single, m_DiscountPercentage, p_DiscountPercentage, TAG_DiscountPercentage, true);
    }

    /// <summary>
    /// DiscountAmount is the only field stored under TypeCode.Double, giving it more precision than
    /// the Single-typed factor and percentage fields.
    /// </summary>
    public double getDiscountAmount() {
        return (double) getPrimalMember(TypeCode.Double, m_DiscountAmount, null, true);
    }

    public bool hasDiscountAmount() {
        return hasMember(m_DiscountAmount);
    }

    public void setDiscountAmount(double p_DiscountAmount) {
        setPrimalMember(TypeCode.Double, m_DiscountAmount, p_DiscountAmount, TAG_DiscountAmount, true);
    }

    public String getDiscountCode() {
        return (String) getPrimalMember(TypeCode.String, m_DiscountCode, null, true);
    }

    public bool hasDiscountCode() {
        return hasMember(m_DiscountCode);
    }

    public void setDiscountCode(String p_DiscountCode) {
        setPrimalMember(TypeCode.String, m_DiscountCode, p_DiscountCode, TAG_DiscountCode, true);
    }

    public byte getDiscountScheduleOrigin() {
        return (byte) getPrimalMember(TypeCode.Byte, m_DiscountScheduleOrigin, null, true);
    }

    public bool hasDiscountScheduleOrigin() {
        return hasMember(m_DiscountScheduleOrigin);
    }

    public void setDiscountScheduleOrigin(byte p_DiscountScheduleOrigin) {
        setPrimalMember(TypeCode.Byte, m_DiscountScheduleOrigin, p_DiscountScheduleOrigin, TAG_DiscountScheduleOrigin, true);
    }

    public String getDiscountSchedule() {
        return (String) getPrimalMember(TypeCode.String, m_DiscountSchedule, null, true);
    }

    public bool hasDiscountSchedule() {
        return hasMember(m_DiscountSchedule);
    }

    public void setDiscountSchedule(String p_DiscountSchedule) {
        setPrimalMember(TypeCode.String, m_DiscountSchedule, p_DiscountSchedule, TAG_DiscountSchedule, true);
    }

    public String getDiscountDeal() {
        return (String) getPrimalMember(TypeCode.String, m_DiscountDeal, null, true);
    }

    public bool hasDiscountDeal() {
        return hasMember(m_DiscountDeal);
    }

    public void setDiscountDeal(String p_DiscountDeal) {
        setPrimalMember(TypeCode.String, m_DiscountDeal, p_DiscountDeal, TAG_DiscountDeal, true);
    }

    public byte getDiscountMethod() {
        return (byte) getPrimalMember(TypeCode.Byte, m_DiscountMethod, null, true);
    }

    public bool hasDiscountMethod() {
        return hasMember(m_DiscountMethod);
    }

    public void setDiscountMethod(byte p_DiscountMethod) {
        setPrimalMember(TypeCode.Byte, m_DiscountMethod, p_DiscountMethod, TAG_DiscountMethod, true);
    }

    /// <summary>
    /// StopDiscounting, Determining and Eligible are stored as bytes, not bool, so callers supply
    /// and interpret the numeric value themselves; the getter returns whatever byte was stored.
    /// </summary>
    public byte getStopDiscounting() {
        return (byte) getPrimalMember(TypeCode.Byte, m_StopDiscounting, null, true);
    }

    public bool hasStopDiscounting() {
        return hasMember(m_StopDiscounting);
    }

    public void setStopDiscounting(byte p_StopDiscounting) {
        setPrimalMember(TypeCode.Byte, m_StopDiscounting, p_StopDiscounting, TAG_StopDiscounting, true);
    }

    public byte getDetermining() {
        return (byte) getPrimalMember(TypeCode.Byte, m_Determining, null, true);
    }

    public bool hasDetermining() {
        return hasMember(m_Determining);
    }

    public void setDetermining(byte p_Determining) {
        setPrimalMember(TypeCode.Byte, m_Determining, p_Determining, TAG_Determining, true);
    }

    public byte getEligible() {
        return (byte) getPrimalMember(TypeCode.Byte, m_Eligible, null, true);
    }

    public bool hasEligible() {
        return hasMember(m_Eligible);
    }

    public void setEligible(byte p_Eligible) {
        setPrimalMember(TypeCode.Byte, m_Eligible, p_Eligible, TAG_Eligible, true);
    }

    public String getRateCode() {
        return (String) getPrimalMember(TypeCode.String, m_RateCode, null, true);
    }

    public bool hasRateCode() {
        return hasMember(m_RateCode);
    }

    public void setRateCode(String p_RateCode) {
        setPrimalMember(TypeCode.String, m_RateCode, p_RateCode, TAG_RateCode, true);
    }

    /// <summary>
    /// Item and the following product fields through ItemGroup (slots 22 to 28) are all strings and
    /// follow the reference-cast getter pattern.
    /// </summary>
    public String getItem() {
        return (String) getPrimalMember(TypeCode.String, m_Item, null, true);
    }

    public bool hasItem() {
        return hasMember(m_Item);
    }

    public void setItem(String p_Item) {
        setPrimalMember(TypeCode.String, m_Item, p_Item, TAG_Item, true);
    }

    public String getProductType() {
        return (String) getPrimalMember(TypeCode.String, m_ProductType, null, true);
    }

    public bool hasProductType() {
        return hasMember(m_ProductType);
    }

    public void setProductType(String p_ProductType) {
        setPrimalMember(TypeCode.String, m_ProductType, p_ProductType, TAG_ProductType, true);
    }

    public String getProductLine() {
        return (String) getPrimalMember(TypeCode.String, m_ProductLine, null, true);
    }

    public bool hasProductLine() {
        return hasMember(m_ProductLine);
    }

    public void setProductLine(String p_ProductLine) {
        setPrimalMember(TypeCode.String, m_ProductLine, p_ProductLine, TAG_ProductLine, true);
    }

    public String getProductClass() {
        return (String) getPrimalMember(TypeCode.String, m_ProductClass, null, true);
    }

    public bool hasProductClass() {
        return hasMember(m_ProductClass);
    }

    public void setProductClass(String p_ProductClass) {
        setPrimalMember(TypeCode.String, m_ProductClass, p_ProductClass, TAG_ProductClass, true);
    }

    public String getManufacturer() {
        return (String) getPrimalMember(TypeCode.String, m_Manufacturer, null, true);
    }

    public bool hasManufacturer() {
        return hasMember(m_Manufacturer);
    }

    public void setManufacturer(String p_Manufacturer) {
        setPrimalMember(TypeCode.String, m_Manufacturer, p_Manufacturer, TAG_Manufacturer, true);
    }

    public String getPriceGroup() {
        return (String) getPrimalMember(TypeCode.String, m_PriceGroup, null, true);
    }

    public bool hasPriceGroup() {
        return hasMember(m_PriceGroup);
    }

    public void setPriceGroup(String p_PriceGroup) {
        setPrimalMember(TypeCode.String, m_PriceGroup, p_PriceGroup, TAG_PriceGroup, true);
    }

    public String getItemGroup() {
        return (String) getPrimalMember(TypeCode.String, m_ItemGroup, null, true);
    }

    public bool hasItemGroup() {
        return hasMember(m_ItemGroup);
    }

    public void setItemGroup(String p_ItemGroup) {
        setPrimalMember(TypeCode.String, m_ItemGroup, p_ItemGroup, TAG_ItemGroup, true);
    }

    public byte getPriceCalculationOrigin() {
        return (byte) getPrimalMember(TypeCode.Byte, m_PriceCalculationOrigin, null, true);
    }

    public bool hasPriceCalculationOrigin() {
        return hasMember(m_PriceCalculationOrigin);
    }

    public void setPriceCalculationOrigin(byte p_PriceCalculationOrigin) {
        setPrimalMember(TypeCode.Byte, m_PriceCalculationOrigin, p_PriceCalculationOrigin, TAG_PriceCalculationOrigin, true);
    }

    /// <summary>
    /// Partner fields are plain strings in their own slots; no accessor here checks or links one
    /// partner field against another.
    /// </summary>
    public String getSoldToPartner() {
        return (String) getPrimalMember(TypeCode.String, m_SoldToPartner, null, true);
    }

    public bool hasSoldToPartner() {
        return hasMember(m_SoldToPartner);
    }

    public void setSoldToPartner(String p_SoldToPartner) {
        setPrimalMember(TypeCode.String, m_SoldToPartner, p_SoldToPartner, TAG_SoldToPartner, true);
    }

    public String getInvoiceToPartner() {
        return (String) getPrimalMember(TypeCode.String, m_InvoiceToPartner, null, true);
    }

    public bool hasInvoiceToPartner() {
        return hasMember(m_InvoiceToPartner);
    }

    public void setInvoiceToPartner(String p_InvoiceToPartner) {
        setPrimalMember(TypeCode.String, m_InvoiceToPartner, p_InvoiceToPartner, TAG_InvoiceToPartner, true);
    }

    public String getSalesOrderType() {
        return (String) getPrimalMember(TypeCode.String, m_SalesOrderType, null, true);
    }

    public bool hasSalesOrderType() {
        return hasMember(m_SalesOrderType);
    }

    public void setSalesOrderType(String p_SalesOrderType) {
        setPrimalMember(TypeCode.String, m_SalesOrderType, p_SalesOrderType, TAG_SalesOrderType, true);
    }

    public String getPurchaseOrderType() {
        return (String) getPrimalMember(TypeCode.String, m_PurchaseOrderType, null, true);
    }

    public bool hasPurchaseOrderType() {
        return hasMember(m_PurchaseOrderType);
    }

    public void setPurchaseOrderType(String p_PurchaseOrderType) {
        setPrimalMember(TypeCode.String, m_PurchaseOrderType, p_PurchaseOrderType, TAG_PurchaseOrderType, true);
    }

    public String getSalesOffice() {
        return (String) getPrimalMember(TypeCode.String, m_SalesOffice, null, true);
    }

    public bool hasSalesOffice() {
        return hasMember(m_SalesOffice);
    }

    public void setSalesOffice(String p_SalesOffice) {
        setPrimalMember(TypeCode.String, m_SalesOffice, p_SalesOffice, TAG_SalesOffice, true);
    }

    public byte getSalesOrderOrigin() {
        return (byte) getPrimalMember(TypeCode.Byte, m_SalesOrderOrigin, null, true);
    }

    public bool hasSalesOrderOrigin() {
        return hasMember(m_SalesOrderOrigin);
    }

    public void setSalesOrderOrigin(byte p_SalesOrderOrigin) {
        setPrimalMember(TypeCode.Byte, m_SalesOrderOrigin, p_SalesOrderOrigin, TAG_SalesOrderOrigin, true);
    }

    public byte getPurchaseOrderOrigin() {
        return (byte) getPrimalMember(TypeCode.Byte, m_PurchaseOrderOrigin, null, true);
    }

    public bool hasPurchaseOrderOrigin() {
        return hasMember(m_PurchaseOrderOrigin);
    }

    public void setPurchaseOrderOrigin(byte p_PurchaseOrderOrigin) {
        setPrimalMember(TypeCode.Byte, m_PurchaseOrderOrigin, p_PurchaseOrderOrigin, TAG_PurchaseOrderOrigin, true);
    }

    public String getPriceList() {
        return (String) getPrimalMember(TypeCode.String, m_PriceList, null, true);
    }

    public bool hasPriceList() {
        return hasMember(m_PriceList);
    }

    public void setPriceList(String p_PriceList) {
        setPrimalMember(TypeCode.String, m_PriceList, p_PriceList, TAG_PriceList, true);
    }

    public String getPaymentMethod() {
        return (String) getPrimalMember(TypeCode.String, m_PaymentMethod, null, true);
    }

    public bool hasPaymentMethod() {
        return hasMember(m_PaymentMethod);
    }

    public void setPaymentMethod(String p_PaymentMethod) {
        setPrimalMember(TypeCode.String, m_PaymentMethod, p_PaymentMethod, TAG_PaymentMethod, true);
    }

    public String getTermsOfDelivery() {
        return (String) getPrimalMember(TypeCode.String, m_TermsOfDelivery, null, true);
    }

    public bool hasTermsOfDelivery() {
        return hasMember(m_TermsOfDelivery);
    }

    public void setTermsOfDelivery(String p_TermsOfDelivery) {
        setPrimalMember(TypeCode.String, m_TermsOfDelivery, p_TermsOfDelivery, TAG_TermsOfDelivery, true);
    }

    /// <summary>
    /// The sales and purchase partner-for-pricing fields have separate slots 40 and 41 and separate
    /// tags, so each has its own presence check through hasMember.
    /// </summary>
    public String getSOBusinessPartnerForPricing() {
        return (String) getPrimalMember(TypeCode.String, m_SOBusinessPartnerForPricing, null, true);
    }

    public bool hasSOBusinessPartnerForPricing() {
        return hasMember(m_SOBusinessPartnerForPricing);
    }

    public void setSOBusinessPartnerForPricing(String p_SOBusinessPartnerForPricing) {
        setPrimalMember(TypeCode.String, m_SOBusinessPartnerForPricing, p_SOBusinessPartnerForPricing, TAG_SOBusinessPartnerForPricing, true);
    }

    public String getPOBusinessPartnerForPricing() {
        return (String) getPrimalMember(TypeCode.String, m_POBusinessPartnerForPricing, null, true);
    }

    public bool hasPOBusinessPartnerForPricing() {
        return hasMember(m_POBusinessPartnerForPricing);
    }

    public void setPOBusinessPartnerForPricing(String p_POBusinessPartnerForPricing) {
        setPrimalMember(TypeCode.String, m_POBusinessPartnerForPricing, p_POBusinessPartnerForPricing, TAG_POBusinessPartnerForPricing, true);
    }

    public String getArea() {
        return (String) getPrimalMember(TypeCode.String, m_Area, null, true);
    }

    public bool hasArea() {
        return hasMember(m_Area);
    }

    public void setArea(String p_Area) {
        setPrimalMember(TypeCode.String, m_Area, p_Area, TAG_Area, true);
    }

    public String getSoldToType() {
        return (String) getPrimalMember(TypeCode.String, m_SoldToType, null, true);
    }

    public bool hasSoldToType() {
        return hasMember(m_SoldToType);
    }

    public void setSoldToType(String p_SoldToType) {
        setPrimalMember(TypeCode.String, m_SoldToType, p_SoldToType, TAG_SoldToType, true);
    }

    public String getBuyFromType() {
        return (String) getPrimalMember(TypeCode.String, m_BuyFromType, null, true);
    }

    public bool hasBuyFromType() {
        return hasMember(m_BuyFromType);
    }

    public void setBuyFromType(String p_BuyFromType) {
        setPrimalMember(TypeCode.String, m_BuyFromType, p_BuyFromType, TAG_BuyFromType, true);
    }

    /// <summary>
    /// Currency is a string field like the others from slot 37 onward; its getter returns the
    /// stored string unchanged.
    /// </summary>
    public String getCurrency() {
        return (String) getPrimalMember(TypeCode.String, m_Currency, null, true);
    }

    public bool hasCurrency() {
        return hasMember(m_Currency);
    }

    public void setCurrency(String p_Currency) {
        setPrimalMember(TypeCode.String, m_Currency, p_Currency, TAG_Currency, true);
    }

    public String getBuyFromPartner() {
        return (String) getPrimalMember(TypeCode.String, m_BuyFromPartner, null, true);
    }

    public bool hasBuyFromPartner() {
        return hasMember(m_BuyFromPartner);
    }

    public void setBuyFromPartner(String p_BuyFromPartner) {
        setPrimalMember(TypeCode.String, m_BuyFromPartner, p_BuyFromPartner, TAG_BuyFromPartner, true);
    }

    public String getInvoiceFromPartner() {
        return (String) getPrimalMember(TypeCode.String, m_InvoiceFromPartner, null, true);
    }

    public bool hasInvoiceFromPartner() {
        return hasMember(m_InvoiceFromPartner);
    }

    public void setInvoiceFromPartner(String p_InvoiceFromPartner) {
        setPrimalMember(TypeCode.String, m_InvoiceFromPartner, p_InvoiceFromPartner, TAG_InvoiceFromPartner, true);
    }

    public String getPurchaseOffice() {
        return (String) getPrimalMember(TypeCode.String, m_PurchaseOffice, null, true);
    }

    public bool hasPurchaseOffice() {
        return hasMember(m_PurchaseOffice);
    }

    /// <summary>
    /// Setter for the highest slot, 48, which is the last index covered by s_memberCount.
    /// </summary>
    public void setPurchaseOffice(String p_PurchaseOffice) {
        setPrimalMember(TypeCode.String, m_PurchaseOffice, p_PurchaseOffice, TAG_PurchaseOffice, true);
    }

    /// <summary>
    /// Returns the type resolved from _TYPE_NAME; because the class declares an explicit static
    /// constructor, calling this static method first runs that constructor, so one call is enough
    /// to register names, type info and tags before any instance exists.
    /// </summary>
    public static System.Type initializeClass() {
        return System.Type.GetType(_TYPE_NAME);
    }

    // Initialize class metadata once
    static PriceDiscountMatrices() {
        // Register names
        setNames(System.Type.GetType(_TYPE_NAME), new String[] { _TAG_NAME, "PriceDiscountMatrices" });

        // Register dependent classes
        setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);

        // Initialize type information
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

        // Register tag names
        registerTagName(_TYPE_NAME, TAG_MatrixType, m_MatrixType, -1, -1);
        // Each call binds a tag to the slot its accessors use, under this class's type name, with
        // -1 and -1 as the last two arguments for every field; these calls come after
        // initializeTypeInfo, which has already received the member count of 49.
        registerTagName(_TYPE_NAME, TAG_MatrixLevel, m_MatrixLevel, -1, -1);
        registerTagName(_TYPE_NAME, TAG_MatrixDefinition, m_MatrixDefinition, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Sequence, m_Sequence, -1, -1);
        registerTagName(_TYPE_NAME, TAG_GenericKey, m_GenericKey, -1, -1);
        registerTagName(_TYPE_NAME, TAG_EffectiveDate, m_EffectiveDate, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ExpirationDate, m_ExpirationDate, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PriceBookOrigin, m_PriceBookOrigin, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PriceBook, m_PriceBook, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PriceFactor, m_PriceFactor, -1, -1);
        registerTagName(_TYPE_NAME, TAG_DiscountType, m_DiscountType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_DiscountPercentage, m_DiscountPercentage, -1, -1);
        registerTagName(_TYPE_NAME, TAG_DiscountAmount, m_DiscountAmount, -1, -1);
        registerTagName(_TYPE_NAME, TAG_DiscountCode, m_DiscountCode, -1, -1);
        // Calls follow index order, but each one names its index explicitly, so the binding
        // depends on the m_ values and not on the call's position.
        registerTagName(_TYPE_NAME, TAG_DiscountScheduleOrigin, m_DiscountScheduleOrigin, -1, -1);
        registerTagName(_TYPE_NAME, TAG_DiscountSchedule, m_DiscountSchedule, -1, -1);
        registerTagName(_TYPE_NAME, TAG_DiscountDeal, m_DiscountDeal, -1, -1);
        registerTagName(_TYPE_NAME, TAG_DiscountMethod, m_DiscountMethod, -1, -1);
        registerTagName(_TYPE_NAME, TAG_StopDiscounting, m_StopDiscounting, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Determining, m_Determining, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Eligible, m_Eligible, -1, -1);
        registerTagName(_TYPE_NAME, TAG_RateCode, m_RateCode, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Item, m_Item, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ProductType, m_ProductType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ProductLine, m_ProductLine, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ProductClass, m_ProductClass, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Manufacturer, m_Manufacturer, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PriceGroup, m_PriceGroup, -1, -1);
        registerTagName(_TYPE_NAME, TAG_ItemGroup, m_ItemGroup, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PriceCalculationOrigin, m_PriceCalculationOrigin, -1, -1);
        registerTagName(_TYPE_NAME, TAG_SoldToPartner, m_SoldToPartner, -1, -1);
        registerTagName(_TYPE_NAME, TAG_InvoiceToPartner, m_InvoiceToPartner, -1, -1);
        registerTagName(_TYPE_NAME, TAG_SalesOrderType, m_SalesOrderType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PurchaseOrderType, m_PurchaseOrderType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_SalesOffice, m_SalesOffice, -1, -1);
        registerTagName(_TYPE_NAME, TAG_SalesOrderOrigin, m_SalesOrderOrigin, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PurchaseOrderOrigin, m_PurchaseOrderOrigin, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PriceList, m_PriceList, -1, -1);
        registerTagName(_TYPE_NAME, TAG_PaymentMethod, m_PaymentMethod, -1, -1);
        registerTagName(_TYPE_NAME, TAG_TermsOfDelivery, m_TermsOfDelivery, -1, -1);
        registerTagName(_TYPE_NAME, TAG_SOBusinessPartnerForPricing, m_SOBusinessPartnerForPricing, -1, -1);
        registerTagName(_TYPE_NAME, TAG_POBusinessPartnerForPricing, m_POBusinessPartnerForPricing, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Area, m_Area, -1, -1);
        registerTagName(_TYPE_NAME, TAG_SoldToType, m_SoldToType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_BuyFromType, m_BuyFromType, -1, -1);
        registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
        registerTagName(_TYPE_NAME, TAG_BuyFromPartner, m_BuyFromPartner, -1, -1);
        registerTagName(_TYPE_NAME, TAG_InvoiceFromPartner, m_InvoiceFromPartner, -1, -1);
        // Last registration, for slot 48; the 49 calls cover indices 0 through 48 once each,
        // matching s_memberCount.
        registerTagName(_TYPE_NAME, TAG_PurchaseOffice, m_PurchaseOffice, -1, -1);
    }
};
