/*
 * Maps rows of the tcmcs008 table onto a typed business object with seven columns, and provides
 * queries that fetch those rows. CurrencyRates keeps each column in a numbered slot. Its static
 * constructor registers the type name, member count and tag-to-slot map with BusinessObject.
 * CurrencyRatesManager builds two parameterized query specs once. It binds caller arguments as
 * strings, converting dates with DateTime2String, and then either runs a query at once or queues
 * it with addBaanSqlQuery. List results come back through CurrencyRatesIterator, and a Show result
 * comes back as one CurrencyRates or null.
 */
using System;
using OpenWorld.Adapter.Boi;

//--------------------------------------
// Interface   CurrencyRates
//--------------------------------------
 
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CurrencyRates : BusinessObject
{
    /// <summary>
    /// Table tag for this type; the manager's query text names the same table with the literal
    /// tcmcs008.
    /// </summary>
    public static String _TAG_NAME = "tcmcs008";
    /// <summary>
    /// Assembly-qualified name used as the key for every static registration call and passed to the
    /// base constructor of new instances.
    /// </summary>
    private static String _TYPE_NAME = typeof(CurrencyRates).AssemblyQualifiedName;

    /// <summary>
    /// Column tags; the manager's parameter specs refer to the same columns as tcmcs008.bcur,
    /// tcmcs008.ccur, tcmcs008.rtyp and tcmcs008.stdt.
    /// </summary>
    private static String TAG_CurrencyBase = "bcur";
    private static String TAG_Currency = "ccur";
    private static String TAG_ExchangeRateType = "rtyp";
    private static String TAG_EffectiveDate = "stdt";
    private static String TAG_CurrencyRate = "rate";
    private static String TAG_RateFactor = "ratf";
    private static String TAG_ExpressInBaseCurrency = "excb";
    /// <summary>
    /// Slot indexes 0 to 6, one per column. Each is paired with its tag in the static constructor,
    /// and all stay below the member count of 7.
    /// </summary>
    private static int m_CurrencyBase = 0, m_Currency = 1, m_ExchangeRateType = 2, m_EffectiveDate = 3, m_CurrencyRate = 4, m_RateFactor = 5, m_ExpressInBaseCurrency = 6;
    /// <summary>
    /// No vector members and no nested business object types, so s_typeElements below is an empty
    /// array.
    /// </summary>
    private static int s_memberCount = 7, s_vectorCount = 0, s_typeCount = 0;
    private static Type[] s_typeElements = new Type[s_typeCount];
    /// <summary>
    /// Creates an empty object of this registered type, whose slots are filled through the setters.
    /// </summary>
    public CurrencyRates() : base(_TYPE_NAME)
    {
    }
    /// <summary>
    /// Wraps an existing BusinessObject, as the iterator and the manager's Show do with query
    /// results.
    /// </summary>
    public CurrencyRates(BusinessObject bo) : base(bo)
    {
    }

    /// <summary>
    /// Each column has a get/has/set triple sharing one TypeCode and slot index; the getter's cast
    /// has to agree with the TypeCode the setter stores under.
    /// </summary>
    public String getCurrencyBase() { return (String) getPrimalMember(TypeCode.String, m_CurrencyBase, null, true); }
    public bool hasCurrencyBase() { return hasMember(m_CurrencyBase); }
    public void setCurrencyBase(String p_CurrencyBase) { setPrimalMember(TypeCode.String, m_CurrencyBase, p_CurrencyBase, TAG_CurrencyBase, true); }
    public String getCurrency() { return (String) getPrimalMember(TypeCode.String, m_Currency, null, true); }
    public bool hasCurrency() { return hasMember(m_Currency); }
    public void setCurrency(String p_Currency) { setPrimalMember(TypeCode.String, m_Currency, p_Currency, TAG_Currency, true); }
    public String getExchangeRateType() { return (String) getPrimalMember(TypeCode.String, m_ExchangeRateType, null, true); }
    public bool hasExchangeRateType() { return hasMember(m_ExchangeRateType); }
    public void setExchangeRateType(String p_ExchangeRateType) { setPrimalMember(TypeCode.String, m_ExchangeRateType, p_ExchangeRateType, TAG_ExchangeRateType, true); }
    /// <summary>
    /// DateTime column, bound as the fourth key part in both manager queries.
    /// </summary>
    public DateTime getEffectiveDate() { return (DateTime) getPrimalMember(TypeCode.DateTime, m_EffectiveDate, null, true); }
    public bool hasEffectiveDate() { return hasMember(m_EffectiveDate); }
    public void setEffectiveDate(DateTime p_EffectiveDate) { setPrimalMember(TypeCode.DateTime, m_EffectiveDate, p_EffectiveDate, TAG_EffectiveDate, true); }
    public Double getCurrencyRate() { return (Double) getPrimalMember(TypeCode.Double, m_CurrencyRate, null, true); }
    public bool hasCurrencyRate() { return hasMember(m_CurrencyRate); }
    public void setCurrencyRate(Double p_CurrencyRate) { setPrimalMember(TypeCode.Double, m_CurrencyRate, p_CurrencyRate, TAG_CurrencyRate, true); }
    /// <summary>
    /// The currency rate is stored as a Double and its factor separately as an Int32.
    /// </summary>
    public Int32 getRateFactor() { return (Int32) getPrimalMember(TypeCode.Int32, m_RateFactor, null, true); }
    public bool hasRateFactor() { return hasMember(m_RateFactor); }
    public void setRateFactor(Int32 p_RateFactor) { setPrimalMember(TypeCode.Int32, m_RateFactor, p_RateFactor, TAG_RateFactor, true); }
    public Byte getExpressInBaseCurrency() { return (Byte) getPrimalMember(TypeCode.Byte, m_ExpressInBaseCurrency, null, true); }
    public bool hasExpressInBaseCurrency() { return hasMember(m_ExpressInBaseCurrency); }
    public void setExpressInBaseCurrency(Byte p_ExpressInBaseCurrency) { setPrimalMember(TypeCode.Byte, m_ExpressInBaseCurrency, p_ExpressInBaseCurrency, TAG_ExpressInBaseCurrency, true); }

    /// <summary>
    /// Runs once per type, registering names, dependencies and type info first, then mapping each
    /// tag to its slot; the -1 arguments are the same for every column.
    /// </summary>
    static CurrencyRates()
    {
        Type businessObjectType = Type.GetType(_TYPE_NAME);
        BusinessObject.setNames(businessObjectType, new String[] { _TAG_NAME, "CurrencyRates" });
        BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_CurrencyBase, m_CurrencyBase, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ExchangeRateType, m_ExchangeRateType, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_EffectiveDate, m_EffectiveDate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_CurrencyRate, m_CurrencyRate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_RateFactor, m_RateFactor, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ExpressInBaseCurrency, m_ExpressInBaseCurrency, -1, -1);
    }

    /**
     * Call this method when you want the CurrencyRates class
     * to be initialized. If you do not call this method, the class
     * CurrencyRates will still be initialized some time before an
     * instance is actually constructed.
     */
    public static Type initializeClass()
    {
        // Returns the Type looked up by the registered assembly-qualified name.
        return Type.GetType(_TYPE_NAME);
    }
}

//--------------------------------------
// Interface   CurrencyRatesIterator
//--------------------------------------

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CurrencyRatesIterator
{
    /// <summary>
    /// Underlying untyped iterator; this class only adds the CurrencyRates wrapping.
    /// </summary>
    private Iterator m_impl;

    public CurrencyRatesIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }

    public Boolean hasMoreElements()
    {
        return m_impl.hasMoreElements();
    }

    public CurrencyRates nextElement()
    {
        // Each element is wrapped in a new CurrencyRates object.
        return new CurrencyRates(m_impl.nextElement());
    }

    public void setFetchSize(Int32 iSize)
    {
        // Fetch size is passed straight to the underlying iterator.
        m_impl.setFetchSize(iSize);
    }
}

//--------------------------------------
// Interface   CurrencyRatesManager
//--------------------------------------
    
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CurrencyRatesManager : BusinessObjectManager
{
    /// <summary>
    /// The only business object type this manager reports.
    /// </summary>
    private static Type[] s_businessObjectTypes = new Type[] { typeof(CurrencyRates) };

    private static BaanSqlQuerySpec s_bsq_List;

    private static BaanSqlQuerySpec s_bsq_Show;

    static CurrencyRatesManager()
    {
        // Range query on _index1, bounded by the four key parts base currency, currency, rate type
        // and effective date, with From and To tuples.
        s_bsq_List = new BaanSqlQuerySpec("select tcmcs008.* from tcmcs008 where tcmcs008._index1 inrange {:FromCurrencyBase,:FromCurrency,:FromExchangeRateType,:FromEffectiveDate} and {:ToCurrencyBase,:ToCurrency,:ToExchangeRateType,:ToEffectiveDate}", "List", null, typeof(CurrencyRates));
        // Parameters are declared in From/To pairs per column, which differs from their order in
        // the query text; List and addList supply values in this declared order.
        s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[] {
          new BaanSqlQueryParameterSpec("FromCurrencyBase", "string", "tcmcs008.bcur"), 
          new BaanSqlQueryParameterSpec("ToCurrencyBase", "string", "tcmcs008.bcur"), 
          new BaanSqlQueryParameterSpec("FromCurrency", "string", "tcmcs008.ccur"), 
          new BaanSqlQueryParameterSpec("ToCurrency", "string", "tcmcs008.ccur"), 
          new BaanSqlQueryParameterSpec("FromExchangeRateType", "string", "tcmcs008.rtyp"), 
          new BaanSqlQueryParameterSpec("ToExchangeRateType", "string", "tcmcs008.rtyp"), 
          new BaanSqlQueryParameterSpec("FromEffectiveDate", "dateTime", "tcmcs008.stdt"), 
          new BaanSqlQueryParameterSpec("ToEffectiveDate", "dateTime", "tcmcs008.stdt")});

        // Exact lookup matching all four key columns.
        s_bsq_Show = new BaanSqlQuerySpec("select tcmcs008.* from tcmcs008 where tcmcs008.bcur = :ThisCurrencyBase and tcmcs008.ccur = :ThisCurrency and tcmcs008.rtyp = :ThisExchangeRateType and tcmcs008.stdt = :ThisEffectiveDate", "Show", null, typeof(CurrencyRates));
        s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[] {
          new BaanSqlQueryParameterSpec("ThisCurrencyBase", "string", "tcmcs008.bcur"), 
          new BaanSqlQueryParameterSpec("ThisCurrency", "string", "tcmcs008.ccur"), 
          new BaanSqlQueryParameterSpec("ThisExchangeRateType", "string", "tcmcs008.rtyp"), 
          new BaanSqlQueryParameterSpec("ThisEffectiveDate", "dateTime", "tcmcs008.stdt")});
    }

    public CurrencyRatesManager()
    {
    }

    public CurrencyRatesIterator List(String p_FromCurrencyBase, String p_ToCurrencyBase, String p_FromCurrency, String p_ToCurrency, String p_FromExchangeRateType, String p_ToExchangeRateType, DateTime p_FromEffectiveDate, DateTime p_ToEffectiveDate)
    {
        // Dates are converted with DateTime2String because every bound value is passed as a
        // string; the array follows the setParameters order above.
        return new CurrencyRatesIterator(baanSqlQueryIterator(s_bsq_List, new String[] { p_FromCurrencyBase, p_ToCurrencyBase, p_FromCurrency, p_ToCurrency, p_FromExchangeRateType, p_ToExchangeRateType, DateTime2String(p_FromEffectiveDate), DateTime2String(p_ToEffectiveDate) }));
    }

    public void addList( String p_FromCurrencyBase, String p_ToCurrencyBase, String p_FromCurrency, String p_ToCurrency, String p_FromExchangeRateType, String p_ToExchangeRateType, DateTime p_FromEffectiveDate, DateTime p_ToEffectiveDate)
    {
        // Queues the List query with the same bound values instead of running it now.
        addBaanSqlQuery(s_bsq_List, new String[] { p_FromCurrencyBase, p_ToCurrencyBase, p_FromCurrency, p_ToCurrency, p_FromExchangeRateType, p_ToExchangeRateType, DateTime2String(p_FromEffectiveDate), DateTime2String(p_ToEffectiveDate) });
    }
    public CurrencyRates Show(String p_ThisCurrencyBase, String p_ThisCurrency, String p_ThisExchangeRateType, DateTime p_ThisEffectiveDate)
    {
        // Runs the Show query and returns its single result as a BusinessObject.
        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, new String[] { p_ThisCurrencyBase, p_ThisCurrency, p_ThisExchangeRateType, DateTime2String(p_ThisEffectiveDate) });
        // A null result means no row matched, and it is returned as null rather than wrapped.
        return bo==null?null:new CurrencyRates(bo);
    }

    public void addShow( String p_ThisCurrencyBase, String p_ThisCurrency, String p_ThisExchangeRateType, DateTime p_ThisEffectiveDate)
    {
        // Queues the Show query with the same four bound values.
        addBaanSqlQuery(s_bsq_Show, new String[] { p_ThisCurrencyBase, p_ThisCurrency, p_ThisExchangeRateType, DateTime2String(p_ThisEffectiveDate) });
    }

    protected override Type[] getBusinessObjectTypes()
    {
        // Calls CurrencyRates.initializeClass before reporting the type list.
        CurrencyRates.initializeClass();
        return s_businessObjectTypes;
    }
}
