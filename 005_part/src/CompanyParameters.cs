/*
 * Defines a business object that holds one flat record of company-level settings on top of the
 * BusinessObject base from the adapter library. Every setting has an index from 0 to 34 and a
 * short tag string. The static constructor assigns both, registers the type, and then maps each
 * tag to its index, all before any instance can be built. For a setting, the get, has and set
 * methods pass the same index and a TypeCode to the base class's generic member storage, and the
 * getter casts the returned object back. UpdateStatus is the one entry whose presence is tested by
 * tag through hasAttribute instead of by index through hasMember.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual makes the runtime generate a class interface that exposes every public method here to
/// COM clients, with both late and early binding. The layout of that interface follows the public
/// members, so renaming, reordering or removing a public method changes what those clients see.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class CompanyParameters : BusinessObject {
    /// <summary>
    /// The tag for the whole type, set in the static constructor. It is passed to setNames and
    /// initializeTypeInfo as the type's own tag.
    /// </summary>
    public static string _TAG_NAME;

    /// <summary>
    /// The assembly-qualified name of this class. It is the key for every base-class registration
    /// call, and the parameterless constructor hands it to the base.
    /// </summary>
    private static string _TYPE_NAME;
    /// <summary>
    /// Each TAG_ field holds the tag for one setting. Setters pass it along with the value, and
    /// registerTagName pairs it with the matching index. All of these fields stay null until the
    /// static constructor assigns them.
    /// </summary>
    private static string TAG_CompanyNumber;
    private static string TAG_TravelCostMethod;
    private static string TAG_Currency;
    private static string TAG_DistanceUnit;
    private static string TAG_SalesRateForMileage;
    private static string TAG_SalesRateForTravelTime;
    private static string TAG_SalesPriceSearchMethod;
    private static string TAG_TimeDurationUnit;
    private static string TAG_BaseTimeUnitForHour;
    private static string TAG_LaborRateTimeUnit;
    private static string TAG_CostingByDistance;
    private static string TAG_CostingByTravelTime;
    private static string TAG_LaborRateSearchPath1;
    private static string TAG_LaborRateSearchPath2;
    private static string TAG_LaborRateSearchPath3;
    private static string TAG_LaborRateSearchPath4;
    private static string TAG_LaborRateSearchPath5;
    private static string TAG_LaborRateSearchPath6;
    private static string TAG_DiscountFromPriceBook;
    private static string TAG_BreakType;
    private static string TAG_DefaultSalesPriceBook;
    private static string TAG_DefaultServicePriceBook;
    private static string TAG_SalesPriceDateType;
    private static string TAG_SalesMatrixForManualDefinition;
    private static string TAG_PriceControl;
    private static string TAG_NumberOfDiscountLevels;
    private static string TAG_Level1DiscountControl;
    private static string TAG_Level2DiscountControl;
    private static string TAG_Level3DiscountControl;
    private static string TAG_Level4DiscountControl;
    private static string TAG_Level5DiscountControl;
    private static string TAG_ReferenceCurrencyOfTheCompany;
    private static string TAG_ConsolidateTravelCost;
    private static string TAG_DiscountPolicy;
    private static string TAG_UpdateStatus;

    /// <summary>
    /// Despite the m_ prefix, these are static and shared by all instances. Each holds the storage
    /// slot of one setting, from 0 to 34 in declaration order. The values must stay distinct and
    /// below s_memberCount.
    /// </summary>
    private static int m_CompanyNumber;
    private static int m_TravelCostMethod;
    private static int m_Currency;
    private static int m_DistanceUnit;
    private static int m_SalesRateForMileage;
    private static int m_SalesRateForTravelTime;
    private static int m_SalesPriceSearchMethod;
    private static int m_TimeDurationUnit;
    private static int m_BaseTimeUnitForHour;
    private static int m_LaborRateTimeUnit;
    private static int m_CostingByDistance;
    private static int m_CostingByTravelTime;
    private static int m_LaborRateSearchPath1;
    private static int m_LaborRateSearchPath2;
    private static int m_LaborRateSearchPath3;
    private static int m_LaborRateSearchPath4;
    private static int m_LaborRateSearchPath5;
    private static int m_LaborRateSearchPath6;
    private static int m_DiscountFromPriceBook;
    private static int m_BreakType;
    private static int m_DefaultSalesPriceBook;
    private static int m_DefaultServicePriceBook;
    private static int m_SalesPriceDateType;
    private static int m_SalesMatrixForManualDefinition;
    private static int m_PriceControl;
    private static int m_NumberOfDiscountLevels;
    private static int m_Level1DiscountControl;
    private static int m_Level2DiscountControl;
    private static int m_Level3DiscountControl;
    private static int m_Level4DiscountControl;
    private static int m_Level5DiscountControl;
    private static int m_ReferenceCurrencyOfTheCompany;
    private static int m_ConsolidateTravelCost;
    private static int m_DiscountPolicy;
    private static int m_UpdateStatus;

    /// <summary>
    /// The total number of member slots. It is one more than the highest index, 34, and is passed
    /// to initializeTypeInfo.
    /// </summary>
    private static int s_memberCount;
    /// <summary>
    /// Set to zero in the static constructor and passed to initializeTypeInfo together with the
    /// member count.
    /// </summary>
    private static int s_vectorCount;
    /// <summary>
    /// Sets the length of s_typeElements. It is zero here, so that array is empty.
    /// </summary>
    private static int s_typeCount;

    /// <summary>
    /// Handed to both setDependencies and initializeTypeInfo. It is created in the static
    /// constructor with length s_typeCount, so it is an empty array rather than null.
    /// </summary>
    private static Type[] s_typeElements;

    /// <summary>
    /// C# runs the static constructor before this body, so _TYPE_NAME is already filled in when it
    /// reaches the base constructor.
    /// </summary>
    public CompanyParameters() : base(_TYPE_NAME) {}
    /// <summary>
    /// Builds an instance from an existing BusinessObject by passing it to the base constructor.
    /// Nothing here checks that bo was created for this type, and the accessors below read it by
    /// these fixed indices.
    /// </summary>
    public CompanyParameters(BusinessObject bo) : base(bo) {}

    /// <summary>
    /// This is the only Int16 setting. The getter passes its type code, its slot 0, a null tag and
    /// true, then unboxes the returned object. An unboxing cast succeeds only on a boxed value of
    /// exactly Int16, so the TypeCode and the cast must change together. hasCompanyNumber tests the
    /// same slot 0.
    /// </summary>
    public Int16 getCompanyNumber() { return (Int16)getPrimalMember(TypeCode.Int16, m_CompanyNumber, null, true); }
    public bool hasCompanyNumber()  { return hasMember(m_CompanyNumber); }
    public void setCompanyNumber(Int16 p_CompanyNumber) { setPrimalMember(TypeCode.Int16, m_CompanyNumber, p_CompanyNumber, TAG_CompanyNumber, true); }

    /// <summary>
    /// Byte settings follow the same three-method shape, using TypeCode.Byte and a byte cast. The
    /// setter takes a byte, so the caller's value is limited to 0 through 255.
    /// </summary>
    public byte getTravelCostMethod() { return (byte)getPrimalMember(TypeCode.Byte, m_TravelCostMethod, null, true); }
    public bool hasTravelCostMethod()  { return hasMember(m_TravelCostMethod); }
    public void setTravelCostMethod(byte p_TravelCostMethod) { setPrimalMember(TypeCode.Byte, m_TravelCostMethod, p_TravelCostMethod, TAG_TravelCostMethod, true); }

    /// <summary>
    /// For string settings, the cast of a null object to string yields null rather than throwing.
    /// The value-type getters have no such fallback.
    /// </summary>
    public string getCurrency() { return (string)getPrimalMember(TypeCode.String, m_Currency, null, true); }
    public bool hasCurrency()  { return hasMember(m_Currency); }
    public void setCurrency(string p_Currency) { setPrimalMember(TypeCode.String, m_Currency, p_Currency, TAG_Currency, true); }

    public string getDistanceUnit() { return (string)getPrimalMember(TypeCode.String, m_DistanceUnit, null, true); }
    public bool hasDistanceUnit()  { return hasMember(m_DistanceUnit); }
    public void setDistanceUnit(string p_DistanceUnit) { setPrimalMember(TypeCode.String, m_DistanceUnit, p_DistanceUnit, TAG_DistanceUnit, true); }

    /// <summary>
    /// The two double settings use the same shape with TypeCode.Double. Writing a float or int
    /// through the object path and then reading it here would fail the unboxing cast.
    /// </summary>
    public double getSalesRateForMileage() { return (double)getPrimalMember(TypeCode.Double, m_SalesRateForMileage, null, true); }
    public bool hasSalesRateForMileage()  { return hasMember(m_SalesRateForMileage); }
    public void setSalesRateForMileage(double p_SalesRateForMileage) { setPrimalMember(TypeCode.Double, m_SalesRateForMileage, p_SalesRateForMileage, TAG_SalesRateForMileage, true); }

    public double getSalesRateForTravelTime() { return (double)getPrimalMember(TypeCode.Double, m_SalesRateForTravelTime, null, true); }
    public bool hasSalesRateForTravelTime()  { return hasMember(m_SalesRateForTravelTime); }
    public void setSalesRateForTravelTime(double p_SalesRateForTravelTime) { setPrimalMember(TypeCode.Double, m_SalesRateForTravelTime, p_SalesRateForTravelTime, TAG_SalesRateForTravelTime, true); }

    public byte getSalesPriceSearchMethod() { return (byte)getPrimalMember(TypeCode.Byte, m_SalesPriceSearchMethod, null, true); }
    public bool hasSalesPriceSearchMethod()  { return hasMember(m_SalesPriceSearchMethod); }
    public void setSalesPriceSearchMethod(byte p_SalesPriceSearchMethod) { setPrimalMember(TypeCode.Byte, m_SalesPriceSearchMethod, p_SalesPriceSearchMethod, TAG_SalesPriceSearchMethod, true); }

    public string getTimeDurationUnit() { return (string)getPrimalMember(TypeCode.String, m_TimeDurationUnit, null, true); }
    public bool hasTimeDurationUnit()  { return hasMember(m_TimeDurationUnit); }
    public void setTimeDurationUnit(string p_TimeDurationUnit) { setPrimalMember(TypeCode.String, m_TimeDurationUnit, p_TimeDurationUnit, TAG_TimeDurationUnit, true); }

    public string getBaseTimeUnitForHour() { return (string)getPrimalMember(TypeCode.String, m_BaseTimeUnitForHour, null, true); }
    public bool hasBaseTimeUnitForHour()  { return hasMember(m_BaseTimeUnitForHour); }
    public void setBaseTimeUnitForHour(string p_BaseTimeUnitForHour) { setPrimalMember(TypeCode.String, m_BaseTimeUnitForHour, p_BaseTimeUnitForHour, TAG_BaseTimeUnitForHour, true); }

    public string getLaborRateTimeUnit() { return (string)getPrimalMember(TypeCode.String, m_LaborRateTimeUnit, null, true); }
    public bool hasLaborRateTimeUnit()  { return hasMember(m_LaborRateTimeUnit); }
    public void setLaborRateTimeUnit(string p_LaborRateTimeUnit) { setPrimalMember(TypeCode.String, m_LaborRateTimeUnit, p_LaborRateTimeUnit, TAG_LaborRateTimeUnit, true); }

    /// <summary>
    /// Slots 10 and 11 are byte settings that are separate from the travel-cost method in slot 1.
    /// No code in this class ties their values together.
    /// </summary>
    public byte getCostingByDistance() { return (byte)getPrimalMember(TypeCode.Byte, m_CostingByDistance, null, true); }
    public bool hasCostingByDistance()  { return hasMember(m_CostingByDistance); }
    public void setCostingByDistance(byte p_CostingByDistance) { setPrimalMember(TypeCode.Byte, m_CostingByDistance, p_CostingByDistance, TAG_CostingByDistance, true); }

    public byte getCostingByTravelTime() { return (byte)getPrimalMember(TypeCode.Byte, m_CostingByTravelTime, null, true); }
    public bool hasCostingByTravelTime()  { return hasMember(m_CostingByTravelTime); }
    public void setCostingByTravelTime(byte p_CostingByTravelTime) { setPrimalMember(TypeCode.Byte, m_CostingByTravelTime, p_CostingByTravelTime, TAG_CostingByTravelTime, true); }

    /// <summary>
    /// The six search-path settings sit in consecutive slots 12 to 17, with tags sea1 to sea6. Each
    /// one is read and written on its own; nothing here keeps them ordered or unique.
    /// </summary>
    public byte getLaborRateSearchPath1() { return (byte)getPrimalMember(TypeCode.Byte, m_LaborRateSearchPath1, null, true); }
    public bool hasLaborRateSearchPath1()  { return hasMember(m_LaborRateSearchPath1); }
    public void setLaborRateSearchPath1(byte p_LaborRateSearchPath1) { setPrimalMember(TypeCode.Byte, m_LaborRateSearchPath1, p_LaborRateSearchPath1, TAG_LaborRateSearchPath1, true); }

    public byte getLaborRateSearchPath2() { return (byte)getPrimalMember(TypeCode.Byte, m_LaborRateSearchPath2, null, true); }
    public bool hasLaborRateSearchPath2()  { return hasMember(m_LaborRateSearchPath2); }
    public void setLaborRateSearchPath2(byte p_LaborRateSearchPath2) { setPrimalMember(TypeCode.Byte, m_LaborRateSearchPath2, p_LaborRateSearchPath2, TAG_LaborRateSearchPath2, true); }

    public byte getLaborRateSearchPath3() { return (byte)getPrimalMember(TypeCode.Byte, m_LaborRateSearchPath3, null, true); }
    public bool hasLaborRateSearchPath3()  { return hasMember(m_LaborRateSearchPath3); }
    public void setLaborRateSearchPath3(byte p_LaborRateSearchPath3) { setPrimalMember(TypeCode.Byte, m_LaborRateSearchPath3, p_LaborRateSearchPath3, TAG_LaborRateSearchPath3, true); }

    public byte getLaborRateSearchPath4() { return (byte)getPrimalMember(TypeCode.Byte, m_LaborRateSearchPath4, null, true); }
    public bool hasLaborRateSearchPath4()  { return hasMember(m_LaborRateSearchPath4); }
    public void setLaborRateSearchPath4(byte p_LaborRateSearchPath4) { setPrimalMember(TypeCode.Byte, m_LaborRateSearchPath4, p_LaborRateSearchPath4, TAG_LaborRateSearchPath4, true); }

    public byte getLaborRateSearchPath5() { return (byte)getPrimalMember(TypeCode.Byte, m_LaborRateSearchPath5, null, true); }
    public bool hasLaborRateSearchPath5()  { return hasMember(m_LaborRateSearchPath5); }
    public void setLaborRateSearchPath5(byte p_LaborRateSearchPath5) { setPrimalMember(TypeCode.Byte, m_LaborRateSearchPath5, p_LaborRateSearchPath5, TAG_LaborRateSearchPath5, true); }

    public byte getLaborRateSearchPath6() { return (byte)getPrimalMember(TypeCode.Byte, m_LaborRateSearchPath6, null, true); }
    public bool hasLaborRateSearchPath6()  { return hasMember(m_LaborRateSearchPath6); }
    public void setLaborRateSearchPath6(byte p_LaborRateSearchPath6) { setPrimalMember(TypeCode.Byte, m_LaborRateSearchPath6, p_LaborRateSearchPath6, TAG_LaborRateSearchPath6, true); }

    public byte getDiscountFromPriceBook() { return (byte)getPrimalMember(TypeCode.Byte, m_DiscountFromPriceBook, null, true); }
    public bool hasDiscountFromPriceBook()  { return hasMember(m_DiscountFromPriceBook); }
    public void setDiscountFromPriceBook(byte p_DiscountFromPriceBook) { setPrimalMember(TypeCode.Byte, m_DiscountFromPriceBook, p_DiscountFromPriceBook, TAG_DiscountFromPriceBook, true); }

    public byte getBreakType() { return (byte)getPrimalMember(TypeCode.Byte, m_BreakType, null, true); }
    public bool hasBreakType()  { return hasMember(m_BreakType); }
    public void setBreakType(byte p_BreakType) { setPrimalMember(TypeCode.Byte, m_BreakType, p_BreakType, TAG_BreakType, true); }

    /// <summary>
    /// Slots 20 and 21 are string settings. Like every setter here, these pass the caller's value
    /// straight to setPrimalMember without validation.
    /// </summary>
    public string getDefaultSalesPriceBook() { return (string)getPrimalMember(TypeCode.String, m_DefaultSalesPriceBook, null, true); }
    public bool hasDefaultSalesPriceBook()  { return hasMember(m_DefaultSalesPriceBook); }
    public void setDefaultSalesPriceBook(string p_DefaultSalesPriceBook) { setPrimalMember(TypeCode.String, m_DefaultSalesPriceBook, p_DefaultSalesPriceBook, TAG_DefaultSalesPriceBook, true); }

    public string getDefaultServicePriceBook() { return (string)getPrimalMember(TypeCode.String, m_DefaultServicePriceBook, null, true); }
    public bool hasDefaultServicePriceBook()  { return hasMember(m_DefaultServicePriceBook); }
    public void setDefaultServicePriceBook(string p_DefaultServicePriceBook) { setPrimalMember(TypeCode.String, m_DefaultServicePriceBook, p_DefaultServicePriceBook, TAG_DefaultServicePriceBook, true); }

    public byte getSalesPriceDateType() { return (byte)getPrimalMember(TypeCode.Byte, m_SalesPriceDateType, null, true); }
    public bool hasSalesPriceDateType()  { return hasMember(m_SalesPriceDateType); }
    public void setSalesPriceDateType(byte p_SalesPriceDateType) { setPrimalMember(TypeCode.Byte, m_SalesPriceDateType, p_SalesPriceDateType, TAG_SalesPriceDateType, true); }

    public string getSalesMatrixForManualDefinition() { return (string)getPrimalMember(TypeCode.String, m_SalesMatrixForManualDefinition, null, true); }
    public bool hasSalesMatrixForManualDefinition()  { return hasMember(m_SalesMatrixForManualDefinition); }
    public void setSalesMatrixForManualDefinition(string p_SalesMatrixForManualDefinition) { setPrimalMember(TypeCode.String, m_SalesMatrixForManualDefinition, p_SalesMatrixForManualDefinition, TAG_SalesMatrixForManualDefinition, true); }

    public byte getPriceControl() { return (byte)getPrimalMember(TypeCode.Byte, m_PriceControl, null, true); }
    public bool hasPriceControl()  { return hasMember(m_PriceControl); }
    public void setPriceControl(byte p_PriceControl) { setPrimalMember(TypeCode.Byte, m_PriceControl, p_PriceControl, TAG_PriceControl, true); }

    /// <summary>
    /// The level count in slot 25 is stored independently of the five level controls in slots 26 to
    /// 30. Nothing in this class limits how many of those controls are set to match the count.
    /// </summary>
    public byte getNumberOfDiscountLevels() { return (byte)getPrimalMember(TypeCode.Byte, m_NumberOfDiscountLevels, null, true); }
    public bool hasNumberOfDiscountLevels()  { return hasMember(m_NumberOfDiscountLevels); }
    public void setNumberOfDiscountLevels(byte p_NumberOfDiscountLevels) { setPrimalMember(TypeCode.Byte, m_NumberOfDiscountLevels, p_NumberOfDiscountLevels, TAG_NumberOfDiscountLevels, true); }

    public byte getLevel1DiscountControl() { return (byte)getPrimalMember(TypeCode.Byte, m_Level1DiscountControl, null, true); }
    public bool hasLevel1DiscountControl()  { return hasMember(m_Level1DiscountControl); }
    public void setLevel1DiscountControl(byte p_Level1DiscountControl) { setPrimalMember(TypeCode.Byte, m_Level1DiscountControl, p_Level1DiscountControl, TAG_Level1DiscountControl, true); }

    public byte getLevel2DiscountControl() { return (byte)getPrimalMember(TypeCode.Byte, m_Level2DiscountControl, null, true); }
    public bool hasLevel2DiscountControl()  { return hasMember(m_Level2DiscountControl); }
    public void setLevel2DiscountControl(byte p_Level2DiscountControl) { setPrimalMember(TypeCode.Byte, m_Level2DiscountControl, p_Level2DiscountControl, TAG_Level2DiscountControl, true); }

    public byte getLevel3DiscountControl() { return (byte)getPrimalMember(TypeCode.Byte, m_Level3DiscountControl, null, true); }
    public bool hasLevel3DiscountControl()  { return hasMember(m_Level3DiscountControl); }
    public void setLevel3DiscountControl(byte p_Level3DiscountControl) { setPrimalMember(TypeCode.Byte, m_Level3DiscountControl, p_Level3DiscountControl, TAG_Level3DiscountControl, true); }

    public byte getLevel4DiscountControl() { return (byte)getPrimalMember(TypeCode.Byte, m_Level4DiscountControl, null, true); }
    public bool hasLevel4DiscountControl()  { return hasMember(m_Level4DiscountControl); }
    public void setLevel4DiscountControl(byte p_Level4DiscountControl) { setPrimalMember(TypeCode.Byte, m_Level4DiscountControl, p_Level4DiscountControl, TAG_Level4DiscountControl, true); }

    public byte getLevel5DiscountControl() { return (byte)getPrimalMember(TypeCode.Byte, m_Level5DiscountControl, null, true); }
    public bool hasLevel5DiscountControl()  { return hasMember(m_Level5DiscountControl); }
    public void setLevel5DiscountControl(byte p_Level5DiscountControl) { setPrimalMember(TypeCode.Byte, m_Level5DiscountControl, p_Level5DiscountControl, TAG_Level5DiscountControl, true); }

    /// <summary>
    /// A string setting held in slot 31. It is separate from the Currency setting in slot 2, and
    /// each has its own tag and its own slot.
    /// </summary>
    public string getReferenceCurrencyOfTheCompany() { return (string)getPrimalMember(TypeCode.String, m_ReferenceCurrencyOfTheCompany, null, true); }
    public bool hasReferenceCurrencyOfTheCompany()  { return hasMember(m_ReferenceCurrencyOfTheCompany); }
    public void setReferenceCurrencyOfTheCompany(string p_ReferenceCurrencyOfTheCompany) { setPrimalMember(TypeCode.String, m_ReferenceCurrencyOfTheCompany, p_ReferenceCurrencyOfTheCompany, TAG_ReferenceCurrencyOfTheCompany, true); }

    public byte getConsolidateTravelCost() { return (byte)getPrimalMember(TypeCode.Byte, m_ConsolidateTravelCost, null, true); }
    public bool hasConsolidateTravelCost()  { return hasMember(m_ConsolidateTravelCost); }
    public void setConsolidateTravelCost(byte p_ConsolidateTravelCost) { setPrimalMember(TypeCode.Byte, m_ConsolidateTravelCost, p_ConsolidateTravelCost, TAG_ConsolidateTravelCost, true); }

    /// <summary>
    /// The last of the index-tested settings, in slot 33. After this point only UpdateStatus
    /// remains, and it follows a different path.
    /// </summary>
    public byte getDiscountPolicy() { return (byte)getPrimalMember(TypeCode.Byte, m_DiscountPolicy, null, true); }
    public bool hasDiscountPolicy()  { return hasMember(m_DiscountPolicy); }
    public void setDiscountPolicy(byte p_DiscountPolicy) { setPrimalMember(TypeCode.Byte, m_DiscountPolicy, p_DiscountPolicy, TAG_DiscountPolicy, true); }

    /// <summary>
    /// Unlike every other getter, this one passes its tag instead of null and false instead of
    /// true, and it reads an Int32. Its presence is checked with hasAttribute, so it goes through
    /// the base class's attribute handling.
    /// </summary>
    public int getUpdateStatus() { return (int)getPrimalMember(TypeCode.Int32, m_UpdateStatus, TAG_UpdateStatus, false); }
    /// <summary>
    /// The setter also passes false, which keeps writes on the same path the getter reads from.
    /// Changing only one side would make the two calls disagree.
    /// </summary>
    public void setUpdateStatus(int p_UpdateStatus) { setPrimalMember(TypeCode.Int32, m_UpdateStatus, p_UpdateStatus, TAG_UpdateStatus, false); }
    /// <summary>
    /// This tests presence by the tag string, not by slot 34. So it depends on TAG_UpdateStatus
    /// matching the name used when the attribute was written.
    /// </summary>
    public bool hasUpdateStatus() { return hasAttribute(TAG_UpdateStatus); }

    /// <summary>
    /// Calling any static member forces the static constructor to run first. Calling this method
    /// therefore completes the type registration, then returns the Type resolved from the stored
    /// assembly-qualified name.
    /// </summary>
    public static Type initializeClass() {
        return Type.GetType(_TYPE_NAME);
    }

    #region Static constructor
    //The following is a static constructor of this class.
    //--------------------------------------------------
    static CompanyParameters() {

        // The root tag, shared by setNames and initializeTypeInfo.
        _TAG_NAME = "tccom000";
        // Type.GetType with a plain name finds this class only because it has no namespace and
        // sits in the calling assembly. If it were moved into a namespace, the call would return
        // null. Reading AssemblyQualifiedName would then throw, and the type would fail to
        // initialize on every later use.
        _TYPE_NAME = Type.GetType("CompanyParameters").AssemblyQualifiedName;

        // The tags are assigned before the registration calls further down because registerTagName
        // reads these fields. A tag left unassigned would be registered as null.
        TAG_CompanyNumber = "ncmp";
        TAG_TravelCostMethod = "trmd";
        TAG_Currency = "ccur";
        TAG_DistanceUnit = "undi";
        TAG_SalesRateForMileage = "spdi";
        TAG_SalesRateForTravelTime = "tras";
        TAG_SalesPriceSearchMethod = "spsm";
        TAG_TimeDurationUnit = "untd";
        TAG_BaseTimeUnitForHour = "untm";
        TAG_LaborRateTimeUnit = "unlr";
        TAG_CostingByDistance = "trml";
        TAG_CostingByTravelTime = "trtm";
        TAG_LaborRateSearchPath1 = "sea1";
        TAG_LaborRateSearchPath2 = "sea2";
        TAG_LaborRateSearchPath3 = "sea3";
        TAG_LaborRateSearchPath4 = "sea4";
        TAG_LaborRateSearchPath5 = "sea5";
        TAG_LaborRateSearchPath6 = "sea6";
        TAG_DiscountFromPriceBook = "dfpb";
        TAG_BreakType = "brty";
        TAG_DefaultSalesPriceBook = "sdpb";
        TAG_DefaultServicePriceBook = "sspb";
        TAG_SalesPriceDateType = "spdt";
        TAG_SalesMatrixForManualDefinition = "smmd";
        TAG_PriceControl = "sprc";
        TAG_NumberOfDiscountLevels = "nmdl";
        TAG_Level1DiscountControl = "slv1";
        TAG_Level2DiscountControl = "slv2";
        TAG_Level3DiscountControl = "slv3";
        TAG_Level4DiscountControl = "slv4";
        TAG_Level5DiscountControl = "slv5";
        TAG_ReferenceCurrencyOfTheCompany = "lcur";
        TAG_ConsolidateTravelCost = "ctcs";
        TAG_DiscountPolicy = "dipy";
        // This tag is spelled out in full, unlike the four-character tags above. It is the exact
        // string that getUpdateStatus, setUpdateStatus and hasUpdateStatus pass, so all three must
        // keep using this field.
        TAG_UpdateStatus = "UpdateStatus";

        // Each index ties one setting's three methods to one storage slot. For example, m_Currency
        // is set to 2 below, so getCurrency, hasCurrency and setCurrency all address slot 2, and
        // registerTagName maps tag ccur to 2.
        m_CompanyNumber = 0;
        m_TravelCostMethod = 1;
        m_Currency = 2;
        m_DistanceUnit = 3;
        m_SalesRateForMileage = 4;
        m_SalesRateForTravelTime = 5;
        m_SalesPriceSearchMethod = 6;
        m_TimeDurationUnit = 7;
        m_BaseTimeUnitForHour = 8;
        m_LaborRateTimeUnit = 9;
        m_CostingByDistance = 10;
        m_CostingByTravelTime = 11;
        m_LaborRateSearchPath1 = 12;
        m_LaborRateSearchPath2 = 13;
        m_LaborRateSearchPath3 = 14;
        m_LaborRateSearchPath4 = 15;
        m_LaborRateSearchPath5 = 16;
        m_LaborRateSearchPath6 = 17;
        m_DiscountFromPriceBook = 18;
        m_BreakType = 19;
        m_DefaultSalesPriceBook = 20;
        m_DefaultServicePriceBook = 21;
        m_SalesPriceDateType = 22;
        m_SalesMatrixForManualDefinition = 23;
        m_PriceControl = 24;
        m_NumberOfDiscountLevels = 25;
        m_Level1DiscountControl = 26;
        m_Level2DiscountControl = 27;
        m_Level3DiscountControl = 28;
        m_Level4DiscountControl = 29;
        m_Level5DiscountControl = 30;
        m_ReferenceCurrencyOfTheCompany = 31;
        m_ConsolidateTravelCost = 32;
        m_DiscountPolicy = 33;
        // UpdateStatus still receives slot 34 and is registered under it, even though its has
        // method looks it up by tag.
        m_UpdateStatus = 34;

        // The count must cover indices 0 to 34, which is 35 slots. Adding a setting means giving
        // it index 35, raising this to 36, and adding its tag, accessors and registerTagName line.
        s_memberCount = 35;
        // No vector members are declared, so zero is passed on to initializeTypeInfo.
        s_vectorCount = 0;
        s_typeCount = 0;

        // A zero-length array is created because s_typeCount is 0. The later calls receive an
        // empty array rather than null.
        s_typeElements = new Type[s_typeCount];

        // Registers the resolved Type with its root tag and its plain class name before any
        // dependency or member information is given.
        setNames(Type.GetType(_TYPE_NAME), _TAG_NAME, "CompanyParameters");
        // Passes the empty dependency array for this type.
        setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        // Hands over the member count, vector count, dependency array and a true flag. This call
        // comes after setNames and setDependencies and before any tag is mapped to a slot.
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

        // Each setting gets one registerTagName call that pairs its tag with its slot. There are
        // 35 calls, one per index from 0 to 34, in index order.
        registerTagName(_TYPE_NAME, TAG_CompanyNumber, m_CompanyNumber);
        registerTagName(_TYPE_NAME, TAG_TravelCostMethod, m_TravelCostMethod);
        registerTagName(_TYPE_NAME, TAG_Currency, m_Currency);
        registerTagName(_TYPE_NAME, TAG_DistanceUnit, m_DistanceUnit);
        registerTagName(_TYPE_NAME, TAG_SalesRateForMileage, m_SalesRateForMileage);
        registerTagName(_TYPE_NAME, TAG_SalesRateForTravelTime, m_SalesRateForTravelTime);
        registerTagName(_TYPE_NAME, TAG_SalesPriceSearchMethod, m_SalesPriceSearchMethod);
        registerTagName(_TYPE_NAME, TAG_TimeDurationUnit, m_TimeDurationUnit);
        registerTagName(_TYPE_NAME, TAG_BaseTimeUnitForHour, m_BaseTimeUnitForHour);
        registerTagName(_TYPE_NAME, TAG_LaborRateTimeUnit, m_LaborRateTimeUnit);
        registerTagName(_TYPE_NAME, TAG_CostingByDistance, m_CostingByDistance);
        registerTagName(_TYPE_NAME, TAG_CostingByTravelTime, m_CostingByTravelTime);
        registerTagName(_TYPE_NAME, TAG_LaborRateSearchPath1, m_LaborRateSearchPath1);
        registerTagName(_TYPE_NAME, TAG_LaborRateSearchPath2, m_LaborRateSearchPath2);
        registerTagName(_TYPE_NAME, TAG_LaborRateSearchPath3, m_LaborRateSearchPath3);
        registerTagName(_TYPE_NAME, TAG_LaborRateSearchPath4, m_LaborRateSearchPath4);
        registerTagName(_TYPE_NAME, TAG_LaborRateSearchPath5, m_LaborRateSearchPath5);
        registerTagName(_TYPE_NAME, TAG_LaborRateSearchPath6, m_LaborRateSearchPath6);
        registerTagName(_TYPE_NAME, TAG_DiscountFromPriceBook, m_DiscountFromPriceBook);
        registerTagName(_TYPE_NAME, TAG_BreakType, m_BreakType);
        registerTagName(_TYPE_NAME, TAG_DefaultSalesPriceBook, m_DefaultSalesPriceBook);
        registerTagName(_TYPE_NAME, TAG_DefaultServicePriceBook, m_DefaultServicePriceBook);
        registerTagName(_TYPE_NAME, TAG_SalesPriceDateType, m_SalesPriceDateType);
        registerTagName(_TYPE_NAME, TAG_SalesMatrixForManualDefinition, m_SalesMatrixForManualDefinition);
        registerTagName(_TYPE_NAME, TAG_PriceControl, m_PriceControl);
        registerTagName(_TYPE_NAME, TAG_NumberOfDiscountLevels, m_NumberOfDiscountLevels);
        registerTagName(_TYPE_NAME, TAG_Level1DiscountControl, m_Level1DiscountControl);
        registerTagName(_TYPE_NAME, TAG_Level2DiscountControl, m_Level2DiscountControl);
        registerTagName(_TYPE_NAME, TAG_Level3DiscountControl, m_Level3DiscountControl);
        registerTagName(_TYPE_NAME, TAG_Level4DiscountControl, m_Level4DiscountControl);
        registerTagName(_TYPE_NAME, TAG_Level5DiscountControl, m_Level5DiscountControl);
        registerTagName(_TYPE_NAME, TAG_ReferenceCurrencyOfTheCompany, m_ReferenceCurrencyOfTheCompany);
        registerTagName(_TYPE_NAME, TAG_ConsolidateTravelCost, m_ConsolidateTravelCost);
        registerTagName(_TYPE_NAME, TAG_DiscountPolicy, m_DiscountPolicy);
        // This is the last mapping. Because it runs inside the static constructor, the full tag
        // table is in place before any constructor or accessor of this class can execute.
        registerTagName(_TYPE_NAME, TAG_UpdateStatus, m_UpdateStatus);
    }
    #endregion
}
