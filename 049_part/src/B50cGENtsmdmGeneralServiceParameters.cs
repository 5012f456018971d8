/*
 * Presents one stored settings record as typed objects built on the adapter's generic
 * business-object layer, along with a manager that fetches the record. GeneralServiceParameters
 * maps twenty numbered members to short tags. Two of those members are nested objects of the
 * three-value types costPriceByDistanceUnit and travelCostRate. Each type's static constructor
 * registers its names, member count, nested types and tag-to-index table with the base class
 * before any instance is used, and the parent makes its two nested types register first.
 * GeneralServiceParametersManager runs a one-row query and wraps the result as
 * GeneralServiceParameters, or returns null when the query returns nothing.
 */
using System;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual exposes every public member to COM clients in declaration order, so adding, removing or
/// reordering public members changes the interface layout those clients bind to.
/// </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]

public class costPriceByDistanceUnit : OpenWorld.Adapter.Boi.BusinessObject
{
    /// <summary>
    /// Element tag for this type; it equals the parent's TAG_costPriceByDistanceUnit ("cpdi"), so
    /// the two must change together.
    /// </summary>
    public static string _TAG_NAME = "cpdi";
    /// <summary>
    /// Type.GetType with a bare name searches only the calling assembly and the core library, so
    /// this class must stay in the global namespace of this assembly; if the lookup returns null,
    /// reading AssemblyQualifiedName throws and the type cannot initialize.
    /// </summary>
    static string _TYPE_NAME = System.Type.GetType("costPriceByDistanceUnit").AssemblyQualifiedName;

    /// <summary>
    /// Per-element tags; each one is registered in the static constructor against the index with
    /// the same suffix.
    /// </summary>
    static string TAG_costPriceByDistanceUnit_0 = "e0";
    static string TAG_costPriceByDistanceUnit_1 = "e1";
    static string TAG_costPriceByDistanceUnit_2 = "e2";

    /// <summary>
    /// Each index, from 0 to 2, is shared by one element's getter, has-check, setter and tag
    /// registration, and must stay below s_memberCount.
    /// </summary>
    static int m_costPriceByDistanceUnit_0 = 0;
    static int m_costPriceByDistanceUnit_1 = 1;
    static int m_costPriceByDistanceUnit_2 = 2;

    /// <summary>
    /// Must equal the number of member indices: 0, 1 and 2 give 3.
    /// </summary>
    static int s_memberCount = 3;
    static int s_vectorCount = 0;
    static int s_typeCount = 0;
    /// <summary>
    /// Static initializers run in textual order, so s_typeCount must be declared above this line;
    /// its value of 0 gives an empty array because this type has no nested object members.
    /// </summary>
    static System.Type[] s_typeElements = new System.Type[s_typeCount];

    /// <summary>
    /// Creates an empty instance of the registered type from the resolved type name.
    /// </summary>
    public costPriceByDistanceUnit()
        : base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps an existing generic object, as the parent's getCostPriceByDistanceUnit does with what
    /// it reads.
    /// </summary>
    public costPriceByDistanceUnit(OpenWorld.Adapter.Boi.BusinessObject bo)
        : base(bo)
    {
    }

    public double getCostPriceByDistanceUnit_0()
    {
        // The cast unboxes, so the stored value must be exactly a double; a null result would
        // throw here, and the has-check is the way to test for a value.
        return (double)getPrimalMember(System.TypeCode.Double, m_costPriceByDistanceUnit_0);
    }

    public bool hasCostPriceByDistanceUnit_0()
    {
        return hasMember(m_costPriceByDistanceUnit_0);
    }

    public void setCostPriceByDistanceUnit_0(double p_costPriceByDistanceUnit_0)
    {
        // Passes both index 0 and tag "e0", which must match the pair registered in the static
        // constructor.
        setPrimalMember(System.TypeCode.Double, m_costPriceByDistanceUnit_0, p_costPriceByDistanceUnit_0, TAG_costPriceByDistanceUnit_0);
    }

    public double getCostPriceByDistanceUnit_1()
    {
        return (double)getPrimalMember(System.TypeCode.Double, m_costPriceByDistanceUnit_1);
    }

    public bool hasCostPriceByDistanceUnit_1()
    {
        return hasMember(m_costPriceByDistanceUnit_1);
    }

    public void setCostPriceByDistanceUnit_1(double p_costPriceByDistanceUnit_1)
    {
        setPrimalMember(System.TypeCode.Double, m_costPriceByDistanceUnit_1, p_costPriceByDistanceUnit_1, TAG_costPriceByDistanceUnit_1);
    }

    public double getCostPriceByDistanceUnit_2()
    {
        return (double)getPrimalMember(System.TypeCode.Double, m_costPriceByDistanceUnit_2);
    }

    public bool hasCostPriceByDistanceUnit_2()
    {
        return hasMember(m_costPriceByDistanceUnit_2);
    }

    public void setCostPriceByDistanceUnit_2(double p_costPriceByDistanceUnit_2)
    {
        setPrimalMember(System.TypeCode.Double, m_costPriceByDistanceUnit_2, p_costPriceByDistanceUnit_2, TAG_costPriceByDistanceUnit_2);
    }

    /// <summary>
    /// Referencing any static member first runs the static constructor, so calling this makes sure
    /// the type is registered before it is used; the parent's static constructor relies on this.
    /// </summary>
    public static System.Type initializeClass()
    {
        return System.Type.GetType(_TYPE_NAME);
    }

    /// <summary>
    /// Runs once before the type is first used: it sets names, then dependencies (none here), then
    /// type info, then one tag per index.
    /// </summary>
    static costPriceByDistanceUnit()
    {
        // The name string must stay equal to the class name that the _TYPE_NAME lookup uses.
        setNames(System.Type.GetType(_TYPE_NAME), _TAG_NAME, "costPriceByDistanceUnit");
        setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        // Sets 3 members and 0 vectors; the final false is also passed by travelCostRate, while
        // GeneralServiceParameters passes true.
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
        // Registers tag e0 for index 0, e1 for index 1 and e2 for index 2.
        registerTagName(_TYPE_NAME, TAG_costPriceByDistanceUnit_0, m_costPriceByDistanceUnit_0);
        registerTagName(_TYPE_NAME, TAG_costPriceByDistanceUnit_1, m_costPriceByDistanceUnit_1);
        registerTagName(_TYPE_NAME, TAG_costPriceByDistanceUnit_2, m_costPriceByDistanceUnit_2);
    }
}

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]

public class GeneralServiceParameters : OpenWorld.Adapter.Boi.BusinessObject
{
    /// <summary>
    /// Matches the table named in GeneralServiceParametersManager's query.
    /// </summary>
    public static string _TAG_NAME = "tsmdm000";
    /// <summary>
    /// The same bare-name lookup rule as in the nested types applies: the class must be resolvable
    /// from this assembly's global namespace.
    /// </summary>
    static string _TYPE_NAME = System.Type.GetType("GeneralServiceParameters").AssemblyQualifiedName;

    /// <summary>
    /// Each tag is registered against the index with the same name below; "cpdi" and "trac" match
    /// the _TAG_NAME of the two nested types.
    /// </summary>
    static string TAG_currency = "ccur";
    static string TAG_costPriceByDistanceUnit = "cpdi";
    static string TAG_CTIImplemented = "ctii";
    static string TAG_engineeringRevisionsActive = "erac";
    static string TAG_engineeringRevisionsOnDocuments = "erdc";
    static string TAG_keyPad = "kpad";
    static string TAG_sequenceNumber = "seqn";
    static string TAG_skillI = "skla";
    static string TAG_skillII = "sklb";
    static string TAG_skillIII = "sklc";
    static string TAG_salesPriceByDistanceUnit = "spdi";
    static string TAG_salesPricesSearchMethod = "spsm";
    static string TAG_travelCostRate = "trac";
    static string TAG_travelSalesRate = "tras";
    static string TAG_travelingCostMethod = "trmd";
    static string TAG_distanceUnit = "undi";
    static string TAG_laborRateTimeUnit = "unlr";
    static string TAG_timeDurationUnit = "untd";
    static string TAG_baseTimeUnitHour = "untm";
    static string TAG_useServiceAreas = "usar";

    /// <summary>
    /// Indices run from 0 to 19 in the same order as the tags; they must stay unique and below
    /// s_memberCount.
    /// </summary>
    static int m_currency = 0;
    static int m_costPriceByDistanceUnit = 1;
    /// <summary>
    /// Slot in s_typeElements that holds this member's nested type; slot 0 is set to
    /// costPriceByDistanceUnit in the static constructor, and this value is passed with the tag
    /// registration.
    /// </summary>
    static int c_costPriceByDistanceUnit = 0;
    static int m_CTIImplemented = 2;
    static int m_engineeringRevisionsActive = 3;
    static int m_engineeringRevisionsOnDocuments = 4;
    static int m_keyPad = 5;
    static int m_sequenceNumber = 6;
    static int m_skillI = 7;
    static int m_skillII = 8;
    static int m_skillIII = 9;
    static int m_salesPriceByDistanceUnit = 10;
    static int m_salesPricesSearchMethod = 11;
    static int m_travelCostRate = 12;
    /// <summary>
    /// Slot 1 in s_typeElements, which the static constructor sets to travelCostRate.
    /// </summary>
    static int c_travelCostRate = 1;
    static int m_travelSalesRate = 13;
    static int m_travelingCostMethod = 14;
    static int m_distanceUnit = 15;
    static int m_laborRateTimeUnit = 16;
    static int m_timeDurationUnit = 17;
    static int m_baseTimeUnitHour = 18;
    static int m_useServiceAreas = 19;

    /// <summary>
    /// Equals the number of member indices: 0 through 19 give 20.
    /// </summary>
    static int s_memberCount = 20;
    static int s_vectorCount = 0;
    /// <summary>
    /// Two nested types create slots 0 and 1; adding another nested member means raising this count
    /// and giving it its own c_ slot.
    /// </summary>
    static int s_typeCount = 2;
    /// <summary>
    /// Created with length 2 because s_typeCount is initialized first; the static constructor fills
    /// both slots before any registration reads the array.
    /// </summary>
    static System.Type[] s_typeElements = new System.Type[s_typeCount];

    public GeneralServiceParameters()
        : base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps a generic object, as the manager's show does with the query result.
    /// </summary>
    public GeneralServiceParameters(OpenWorld.Adapter.Boi.BusinessObject bo)
        : base(bo)
    {
    }

    public string getCurrency()
    {
        // A string cast is a reference conversion, so a null result passes through as null,
        // whereas the byte, short and double getters unbox and throw on null.
        return (string)getPrimalMember(System.TypeCode.String, m_currency);
    }

    public bool hasCurrency()
    {
        return hasMember(m_currency);
    }

    public void setCurrency(string p_currency)
    {
        setPrimalMember(System.TypeCode.String, m_currency, p_currency, TAG_currency);
    }

    public costPriceByDistanceUnit getCostPriceByDistanceUnit()
    {
        // Nested members come back as generic objects; each call builds a new wrapper around a
        // non-null result and passes null on as null.
        OpenWorld.Adapter.Boi.BusinessObject returnBo = getMemberElement(m_costPriceByDistanceUnit);
        if (returnBo != null)
            return new costPriceByDistanceUnit(returnBo);
        return null;
    }

    public bool hasCostPriceByDistanceUnit()
    {
        return hasMember(m_costPriceByDistanceUnit);
    }

    public void setCostPriceByDistanceUnit(costPriceByDistanceUnit p_costPriceByDistanceUnit)
    {
        // Nested members are stored without a tag argument; their tag and type slot were tied to
        // this index at registration.
        setMemberBusinessElement(m_costPriceByDistanceUnit, p_costPriceByDistanceUnit);
    }

    public byte getCTIImplemented()
    {
        // Unboxing needs the stored value to be exactly a byte, to match the TypeCode passed here.
        return (byte)getPrimalMember(System.TypeCode.Byte, m_CTIImplemented);
    }

    public bool hasCTIImplemented()
    {
        return hasMember(m_CTIImplemented);
    }

    public void setCTIImplemented(byte p_CTIImplemented)
    {
        setPrimalMember(System.TypeCode.Byte, m_CTIImplemented, p_CTIImplemented, TAG_CTIImplemented);
    }

    public byte getEngineeringRevisionsActive()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_engineeringRevisionsActive);
    }

    public bool hasEngineeringRevisionsActive()
    {
        return hasMember(m_engineeringRevisionsActive);
    }

    public void setEngineeringRevisionsActive(byte p_engineeringRevisionsActive)
    {
        setPrimalMember(System.TypeCode.Byte, m_engineeringRevisionsActive, p_engineeringRevisionsActive, TAG_engineeringRevisionsActive);
    }

    public byte getEngineeringRevisionsOnDocuments()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_engineeringRevisionsOnDocuments);
    }

    public bool hasEngineeringRevisionsOnDocuments()
    {
        return hasMember(m_engineeringRevisionsOnDocuments);
    }

    public void setEngineeringRevisionsOnDocuments(byte p_engineeringRevisionsOnDocuments)
    {
        setPrimalMember(System.TypeCode.Byte, m_engineeringRevisionsOnDocuments, p_engineeringRevisionsOnDocuments, TAG_engineeringRevisionsOnDocuments);
    }

    public byte getKeyPad()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_keyPad);
    }

    public bool hasKeyPad()
    {
        return hasMember(m_keyPad);
    }

    public void setKeyPad(byte p_keyPad)
    {
        setPrimalMember(System.TypeCode.Byte, m_keyPad, p_keyPad, TAG_keyPad);
    }

    public short getSequenceNumber()
    {
        // Stored as Int16; unboxing to any other numeric type would fail, so the cast and the
        // TypeCode must both stay short.
        return (short)getPrimalMember(System.TypeCode.Int16, m_sequenceNumber);
    }

    public bool hasSequenceNumber()
    {
        return hasMember(m_sequenceNumber);
    }

    public void setSequenceNumber(short p_sequenceNumber)
    {
        setPrimalMember(System.TypeCode.Int16, m_sequenceNumber, p_sequenceNumber, TAG_sequenceNumber);
    }

    public byte getSkillI()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_skillI);
    }

    public bool hasSkillI()
    {
        return hasMember(m_skillI);
    }

    public void setSkillI(byte p_skillI)
    {
        setPrimalMember(System.TypeCode.Byte, m_skillI, p_skillI, TAG_skillI);
    }

    public byte getSkillII()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_skillII);
    }

    public bool hasSkillII()
    {
        return hasMember(m_skillII);
    }

    public void setSkillII(byte p_skillII)
    {
        setPrimalMember(System.TypeCode.Byte, m_skillII, p_skillII, TAG_skillII);
    }

    public byte getSkillIII()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_skillIII);
    }

    public bool hasSkillIII()
    {
        return hasMember(m_skillIII);
    }

    public void setSkillIII(byte p_skillIII)
    {
        setPrimalMember(System.TypeCode.Byte, m_skillIII, p_skillIII, TAG_skillIII);
    }

    public double getSalesPriceByDistanceUnit()
    {
        // A single double, whereas the cost price counterpart is the nested three-value
        // costPriceByDistanceUnit.
        return (double)getPrimalMember(System.TypeCode.Double, m_salesPriceByDistanceUnit);
    }

    public bool hasSalesPriceByDistanceUnit()
    {
        return hasMember(m_salesPriceByDistanceUnit);
    }

    public void setSalesPriceByDistanceUnit(double p_salesPriceByDistanceUnit)
    {
        setPrimalMember(System.TypeCode.Double, m_salesPriceByDistanceUnit, p_salesPriceByDistanceUnit, TAG_salesPriceByDistanceUnit);
    }

    public byte getSalesPricesSearchMethod()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_salesPricesSearchMethod);
    }

    public bool hasSalesPricesSearchMethod()
    {
        return hasMember(m_salesPricesSearchMethod);
    }

    public void setSalesPricesSearchMethod(byte p_salesPricesSearchMethod)
    {
        setPrimalMember(System.TypeCode.Byte, m_salesPricesSearchMethod, p_salesPricesSearchMethod, TAG_salesPricesSearchMethod);
    }

    public travelCostRate getTravelCostRate()
    {
        // Uses the same wrap-or-null pattern as getCostPriceByDistanceUnit, with travelCostRate.
        OpenWorld.Adapter.Boi.BusinessObject returnBo = getMemberElement(m_travelCostRate);
        if (returnBo != null)
            return new travelCostRate(returnBo);
        return null;
    }

    public bool hasTravelCostRate()
    {
        return hasMember(m_travelCostRate);
    }

    public void setTravelCostRate(travelCostRate p_travelCostRate)
    {
        // Stored as a nested element through the c_travelCostRate slot registered in the static
        // constructor.
        setMemberBusinessElement(m_travelCostRate, p_travelCostRate);
    }

    public double getTravelSalesRate()
    {
        // A single double, whereas travelCostRate is a nested element of three doubles.
        return (double)getPrimalMember(System.TypeCode.Double, m_travelSalesRate);
    }

    public bool hasTravelSalesRate()
    {
        return hasMember(m_travelSalesRate);
    }

    public void setTravelSalesRate(double p_travelSalesRate)
    {
        setPrimalMember(System.TypeCode.Double, m_travelSalesRate, p_travelSalesRate, TAG_travelSalesRate);
    }

    public byte getTravelingCostMethod()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_travelingCostMethod);
    }

    public bool hasTravelingCostMethod()
    {
        return hasMember(m_travelingCostMethod);
    }

    public void setTravelingCostMethod(byte p_travelingCostMethod)
    {
        setPrimalMember(System.TypeCode.Byte, m_travelingCostMethod, p_travelingCostMethod, TAG_travelingCostMethod);
    }

    public string getDistanceUnit()
    {
        // The unit members are strings, so, as with getCurrency, a null result passes through
        // without an exception.
        return (string)getPrimalMember(System.TypeCode.String, m_distanceUnit);
    }

    public bool hasDistanceUnit()
    {
        return hasMember(m_distanceUnit);
    }

    public void setDistanceUnit(string p_distanceUnit)
    {
        setPrimalMember(System.TypeCode.String, m_distanceUnit, p_distanceUnit, TAG_distanceUnit);
    }

    public string getLaborRateTimeUnit()
    {
        return (string)getPrimalMember(System.TypeCode.String, m_laborRateTimeUnit);
    }

    public bool hasLaborRateTimeUnit()
    {
        return hasMember(m_laborRateTimeUnit);
    }

    public void setLaborRateTimeUnit(string p_laborRateTimeUnit)
    {
        setPrimalMember(System.TypeCode.String, m_laborRateTimeUnit, p_laborRateTimeUnit, TAG_laborRateTimeUnit);
    }

    public string getTimeDurationUnit()
    {
        return (string)getPrimalMember(System.TypeCode.String, m_timeDurationUnit);
    }

    public bool hasTimeDurationUnit()
    {
        return hasMember(m_timeDurationUnit);
    }

    public void setTimeDurationUnit(string p_timeDurationUnit)
    {
        setPrimalMember(System.TypeCode.String, m_timeDurationUnit, p_timeDurationUnit, TAG_timeDurationUnit);
    }

    public string getBaseTimeUnitHour()
    {
        return (string)getPrimalMember(System.TypeCode.String, m_baseTimeUnitHour);
    }

    public bool hasBaseTimeUnitHour()
    {
        return hasMember(m_baseTimeUnitHour);
    }

    public void setBaseTimeUnitHour(string p_baseTimeUnitHour)
    {
        setPrimalMember(System.TypeCode.String, m_baseTimeUnitHour, p_baseTimeUnitHour, TAG_baseTimeUnitHour);
    }

    public byte getUseServiceAreas()
    {
        return (byte)getPrimalMember(System.TypeCode.Byte, m_useServiceAreas);
    }

    public bool hasUseServiceAreas()
    {
        return hasMember(m_useServiceAreas);
    }

    public void setUseServiceAreas(byte p_useServiceAreas)
    {
        setPrimalMember(System.TypeCode.Byte, m_useServiceAreas, p_useServiceAreas, TAG_useServiceAreas);
    }

    /// <summary>
    /// Called by GeneralServiceParametersManager to force this type's static constructor to run.
    /// </summary>
    public static System.Type initializeClass()
    {
        return System.Type.GetType(_TYPE_NAME);
    }

    /// <summary>
    /// The slots are filled first: calling the nested types' initializeClass runs their static
    /// constructors, and setDependencies and initializeTypeInfo then read both slots. Reversing
    /// that order would pass null slots.
    /// </summary>
    static GeneralServiceParameters()
    {
        s_typeElements[0] = costPriceByDistanceUnit.initializeClass();
        s_typeElements[1] = travelCostRate.initializeClass();
        setNames(System.Type.GetType(_TYPE_NAME), _TAG_NAME, "GeneralServiceParameters");
        setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        // Sets 20 members, 0 vectors and 2 nested types; this is the only type here that passes
        // true.
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        registerTagName(_TYPE_NAME, TAG_currency, m_currency);
        // Nested members use the longer overload, passing -1 and their s_typeElements slot; plain
        // members use the three-argument form.
        registerTagName(_TYPE_NAME, TAG_costPriceByDistanceUnit, m_costPriceByDistanceUnit, -1, c_costPriceByDistanceUnit);
        registerTagName(_TYPE_NAME, TAG_CTIImplemented, m_CTIImplemented);
        registerTagName(_TYPE_NAME, TAG_engineeringRevisionsActive, m_engineeringRevisionsActive);
        registerTagName(_TYPE_NAME, TAG_engineeringRevisionsOnDocuments, m_engineeringRevisionsOnDocuments);
        registerTagName(_TYPE_NAME, TAG_keyPad, m_keyPad);
        registerTagName(_TYPE_NAME, TAG_sequenceNumber, m_sequenceNumber);
        registerTagName(_TYPE_NAME, TAG_skillI, m_skillI);
        registerTagName(_TYPE_NAME, TAG_skillII, m_skillII);
        registerTagName(_TYPE_NAME, TAG_skillIII, m_skillIII);
        registerTagName(_TYPE_NAME, TAG_salesPriceByDistanceUnit, m_salesPriceByDistanceUnit);
        registerTagName(_TYPE_NAME, TAG_salesPricesSearchMethod, m_salesPricesSearchMethod);
        registerTagName(_TYPE_NAME, TAG_travelCostRate, m_travelCostRate, -1, c_travelCostRate);
        registerTagName(_TYPE_NAME, TAG_travelSalesRate, m_travelSalesRate);
        registerTagName(_TYPE_NAME, TAG_travelingCostMethod, m_travelingCostMethod);
        registerTagName(_TYPE_NAME, TAG_distanceUnit, m_distanceUnit);
        registerTagName(_TYPE_NAME, TAG_laborRateTimeUnit, m_laborRateTimeUnit);
        registerTagName(_TYPE_NAME, TAG_timeDurationUnit, m_timeDurationUnit);
        registerTagName(_TYPE_NAME, TAG_baseTimeUnitHour, m_baseTimeUnitHour);
        registerTagName(_TYPE_NAME, TAG_useServiceAreas, m_useServiceAreas);
    }
}

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]

public class GeneralServiceParametersManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
    /// <summary>
    /// The one type this manager returns; it is resolved by bare name, as in the business-object
    /// classes.
    /// </summary>
    static System.Type[] s_businessObjectTypes = new System.Type[]{System.Type.GetType("GeneralServiceParameters") };

    /// <summary>
    /// Built once in the static constructor and shared by show and addShow.
    /// </summary>
    static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_show;

    static GeneralServiceParametersManager()
    {
        // No layout spec is used, so null is passed to the query spec.
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryLayoutSpec layoutSpec = null;
        // Selects every column of a single row from tsmdm000, names the query "show" and maps the
        // row to GeneralServiceParameters.
        s_bsq_show = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tsmdm000.* from tsmdm000 as set with 1 rows",
                                                                                       "show",
                                                                                       layoutSpec,
                                                                                       System.Type.GetType("GeneralServiceParameters"));
    }

    public GeneralServiceParametersManager()
    {
    }

    public GeneralServiceParameters show()
    {
        // The query has no placeholders, so the argument array is empty.
        string[] parameters = {};
        OpenWorld.Adapter.Boi.BusinessObject returnBo = baanSqlQueryBusinessObject(s_bsq_show,
                                                                                   parameters);
        // A null result from the query is returned as null; otherwise it is wrapped in the typed
        // class.
        if (returnBo != null)
            return new GeneralServiceParameters(returnBo);
        return null;
    }

    /// <summary>
    /// Hands the same query spec to the base manager through addBaanSqlQuery and returns nothing,
    /// unlike show.
    /// </summary>
    public void addShow()
    {
        string[] parameters = {};
        addBaanSqlQuery(s_bsq_show,
                        parameters);
    }

    /// <summary>
    /// initializeClass is called only for its side effect: running the static constructors of this
    /// type and its two nested types before the base manager uses the returned array. Its return
    /// value is discarded.
    /// </summary>
    protected override System.Type[] getBusinessObjectTypes()
    {
        GeneralServiceParameters.initializeClass();
        return s_businessObjectTypes;
    }
}

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]

public class travelCostRate : OpenWorld.Adapter.Boi.BusinessObject
{
    /// <summary>
    /// Element tag for this type; it equals the parent's TAG_travelCostRate ("trac"), so the two
    /// must change together.
    /// </summary>
    public static string _TAG_NAME = "trac";
    /// <summary>
    /// The bare-name lookup requires this class to stay in this assembly's global namespace.
    /// </summary>
    static string _TYPE_NAME = System.Type.GetType("travelCostRate").AssemblyQualifiedName;

    static string TAG_travelCostRate_0 = "e0";
    static string TAG_travelCostRate_1 = "e1";
    static string TAG_travelCostRate_2 = "e2";

    /// <summary>
    /// Each index, from 0 to 2, pairs with the tag of the same suffix and must stay below
    /// s_memberCount.
    /// </summary>
    static int m_travelCostRate_0 = 0;
    static int m_travelCostRate_1 = 1;
    static int m_travelCostRate_2 = 2;

    static int s_memberCount = 3;
    static int s_vectorCount = 0;
    static int s_typeCount = 0;
    /// <summary>
    /// Empty because s_typeCount is 0; this type has no nested members.
    /// </summary>
    static System.Type[] s_typeElements = new System.Type[s_typeCount];

    public travelCostRate()
        : base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Used by the parent's getTravelCostRate to wrap what it reads.
    /// </summary>
    public travelCostRate(OpenWorld.Adapter.Boi.BusinessObject bo)
        : base(bo)
    {
    }

    public double getTravelCostRate_0()
    {
        // The cast unboxes, so the value stored at index 0 must be exactly a double.
        return (double)getPrimalMember(System.TypeCode.Double, m_travelCostRate_0);
    }

    public bool hasTravelCostRate_0()
    {
        return hasMember(m_travelCostRate_0);
    }

    public void setTravelCostRate_0(double p_travelCostRate_0)
    {
        setPrimalMember(System.TypeCode.Double, m_travelCostRate_0, p_travelCostRate_0, TAG_travelCostRate_0);
    }

    public double getTravelCostRate_1()
    {
        return (double)getPrimalMember(System.TypeCode.Double, m_travelCostRate_1);
    }

    public bool hasTravelCostRate_1()
    {
        return hasMember(m_travelCostRate_1);
    }

    public void setTravelCostRate_1(double p_travelCostRate_1)
    {
        setPrimalMember(System.TypeCode.Double, m_travelCostRate_1, p_travelCostRate_1, TAG_travelCostRate_1);
    }

    public double getTravelCostRate_2()
    {
        return (double)getPrimalMember(System.TypeCode.Double, m_travelCostRate_2);
    }

    public bool hasTravelCostRate_2()
    {
        return hasMember(m_travelCostRate_2);
    }

    public void setTravelCostRate_2(double p_travelCostRate_2)
    {
        setPrimalMember(System.TypeCode.Double, m_travelCostRate_2, p_travelCostRate_2, TAG_travelCostRate_2);
    }

    /// <summary>
    /// Referencing this runs the static constructor first, which the parent's static constructor
    /// relies on.
    /// </summary>
    public static System.Type initializeClass()
    {
        return System.Type.GetType(_TYPE_NAME);
    }

    static travelCostRate()
    {
        setNames(System.Type.GetType(_TYPE_NAME), _TAG_NAME, "travelCostRate");
        setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        // Passes false, as costPriceByDistanceUnit does, with 3 members and no vectors.
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
        // Registers tag e0 for index 0, e1 for index 1 and e2 for index 2, matching the setters'
        // tag arguments.
        registerTagName(_TYPE_NAME, TAG_travelCostRate_0, m_travelCostRate_0);
        registerTagName(_TYPE_NAME, TAG_travelCostRate_1, m_travelCostRate_1);
        registerTagName(_TYPE_NAME, TAG_travelCostRate_2, m_travelCostRate_2);
    }
}
