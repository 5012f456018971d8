/*
 * Builds and runs two fixed queries against table tdpcg021 and returns their rows as
 * DiscountSchedules. List selects the rows whose four-part index key lies between a From key and a
 * To key, while Show fetches rows matching the same four columns exactly. The static constructor
 * binds each query's named parameters to a type string and a column. The public methods turn their
 * arguments into a string array in that same order and hand it to the base class, which either
 * runs the query or, through the add methods, passes it to addBaanSqlQuery.
 */
using System;
using System.Globalization;
using System.Xml.XPath;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

  [ClassInterface(ClassInterfaceType.AutoDual)]
  public class DiscountSchedulesManager : BusinessObjectManager
  {
    private static Type[] s_businessObjectTypes
                 = new Type[] {
      typeof(DiscountSchedules)
    };
    /// <summary>
    /// Both bounds name the same four key parts in the same order; keep them matched with the From
    /// and To parameter specs set in the static constructor.
    /// </summary>
    private static BaanSqlQuerySpec s_bsq_List
                  = new BaanSqlQuerySpec(
                        "select tdpcg021.* from tdpcg021 where tdpcg021._index1 inrange {:FromDiscountScheduleOrigin,:FromDiscountScheduleCode,:FromCurrency,:FromBreakQuantityValue} and {:ToDiscountScheduleOrigin,:ToDiscountScheduleCode,:ToCurrency,:ToBreakQuantityValue}",
                        "List",
                        null,
                        typeof(DiscountSchedules)
                  );
    /// <summary>
    /// Matches on the same four columns that bound List, each one by equality.
    /// </summary>
    private static BaanSqlQuerySpec s_bsq_Show
                  = new BaanSqlQuerySpec(
                        "select tdpcg021.* from tdpcg021 where tdpcg021.dsor = :ThisDiscountScheduleOrigin and tdpcg021.dssc = :ThisDiscountScheduleCode and tdpcg021.curn = :ThisCurrency and tdpcg021.bval = :ThisBreakQuantityValue",
                        "Show",
                        null,
                        typeof(DiscountSchedules)
                  );

    static DiscountSchedulesManager()
    {
        // The type strings follow the argument types: ui1 for the Byte origin, string for code and
        // currency, and r8 for the Double break quantity. The specs are listed in From/To pairs,
        // which is also the order in which List and addList build their value arrays.
        s_bsq_List.setParameters(
            new BaanSqlQueryParameterSpec[] {
                new BaanSqlQueryParameterSpec("FromDiscountScheduleOrigin", "ui1", "tdpcg021.dsor"),
                new BaanSqlQueryParameterSpec("ToDiscountScheduleOrigin", "ui1", "tdpcg021.dsor"),
                new BaanSqlQueryParameterSpec("FromDiscountScheduleCode", "string", "tdpcg021.dssc"),
                new BaanSqlQueryParameterSpec("ToDiscountScheduleCode", "string", "tdpcg021.dssc"),
                new BaanSqlQueryParameterSpec("FromCurrency", "string", "tdpcg021.curn"),
                new BaanSqlQueryParameterSpec("ToCurrency", "string", "tdpcg021.curn"),
                new BaanSqlQueryParameterSpec("FromBreakQuantityValue", "r8", "tdpcg021.bval"),
                new BaanSqlQueryParameterSpec("ToBreakQuantityValue", "r8", "tdpcg021.bval")
            });
        s_bsq_Show.setParameters(
            new BaanSqlQueryParameterSpec[] {
                new BaanSqlQueryParameterSpec("ThisDiscountScheduleOrigin", "ui1", "tdpcg021.dsor"),
                new BaanSqlQueryParameterSpec("ThisDiscountScheduleCode", "string", "tdpcg021.dssc"),
                new BaanSqlQueryParameterSpec("ThisCurrency", "string", "tdpcg021.curn"),
                new BaanSqlQueryParameterSpec("ThisBreakQuantityValue", "r8", "tdpcg021.bval")
            });
    }

    public DiscountSchedulesManager()
    {
    }

    public DiscountSchedulesIterator List(
        System.Byte    p_FromDiscountScheduleOrigin,
        System.Byte    p_ToDiscountScheduleOrigin,
        System.String    p_FromDiscountScheduleCode,
        System.String    p_ToDiscountScheduleCode,
        System.String    p_FromCurrency,
        System.String    p_ToCurrency,
        System.Double    p_FromBreakQuantityValue,
        System.Double    p_ToBreakQuantityValue
    ) 
    {
        // Values follow the spec order, From then To for each column, not the order of the
        // placeholders in the query text. Doubles use the invariant culture, so 2.5 is sent as
        // "2.5" even where the current culture would write "2,5".
        string[]    l_paramValues
        = new string[] {
            p_FromDiscountScheduleOrigin.ToString(),
            p_ToDiscountScheduleOrigin.ToString(),
            p_FromDiscountScheduleCode,
            p_ToDiscountScheduleCode,
            p_FromCurrency,
            p_ToCurrency,
            p_FromBreakQuantityValue.ToString(NumberFormatInfo.InvariantInfo),
            p_ToBreakQuantityValue.ToString(NumberFormatInfo.InvariantInfo)
        };
        // The base iterator is wrapped so that callers get typed elements, read through
        // hasMoreElements and nextElement.
        return new DiscountSchedulesIterator(
            baanSqlQueryIterator(s_bsq_List, l_paramValues)
        );
    }

    public void addList(
        System.Byte    p_FromDiscountScheduleOrigin,
        System.Byte    p_ToDiscountScheduleOrigin,
        System.String    p_FromDiscountScheduleCode,
        System.String    p_ToDiscountScheduleCode,
        System.String    p_FromCurrency,
        System.String    p_ToCurrency,
        System.Double    p_FromBreakQuantityValue,
        System.Double    p_ToBreakQuantityValue
    )
    {
        string[]    l_paramValues
        = new string[] {
            p_FromDiscountScheduleOrigin.ToString(),
            p_ToDiscountScheduleOrigin.ToString(),
            p_FromDiscountScheduleCode,
            p_ToDiscountScheduleCode,
            p_FromCurrency,
            p_ToCurrency,
            p_FromBreakQuantityValue.ToString(NumberFormatInfo.InvariantInfo),
            p_ToBreakQuantityValue.ToString(NumberFormatInfo.InvariantInfo)
        };
        // Builds the same values as List, but hands them to addBaanSqlQuery and returns nothing
        // here.
        addBaanSqlQuery(s_bsq_List, l_paramValues);
    }

    public DiscountSchedules Show(
        System.Byte    p_ThisDiscountScheduleOrigin,
        System.String    p_ThisDiscountScheduleCode,
        System.String    p_ThisCurrency,
        System.Double    p_ThisBreakQuantityValue
    ) 
    {
        // Byte.ToString, the strings as given and the invariant-culture Double fill the four This
        // parameters in spec order.
        string[]    l_paramValues
        = new string[] {
            p_ThisDiscountScheduleOrigin.ToString(),
            p_ThisDiscountScheduleCode,
            p_ThisCurrency,
            p_ThisBreakQuantityValue.ToString(NumberFormatInfo.InvariantInfo)
        };
        BusinessObject    l_bo 
        = baanSqlQueryBusinessObject(s_bsq_Show, l_paramValues);
        // A null result is passed on as null; otherwise the base object is wrapped through the
        // copy constructor.
        return (l_bo != null ? new DiscountSchedules(l_bo) : null);
    }

    public void addShow(
        System.Byte    p_ThisDiscountScheduleOrigin,
        System.String    p_ThisDiscountScheduleCode,
        System.String    p_ThisCurrency,
        System.Double    p_ThisBreakQuantityValue
    )
    {
        string[]    l_paramValues
        = new string[] {
            p_ThisDiscountScheduleOrigin.ToString(),
            p_ThisDiscountScheduleCode,
            p_ThisCurrency,
            p_ThisBreakQuantityValue.ToString(NumberFormatInfo.InvariantInfo)
        };
        // Like addList, this hands the Show query and its values to addBaanSqlQuery without
        // returning a record.
        addBaanSqlQuery(s_bsq_Show, l_paramValues);
    }

    /// <summary>
    /// Calls initializeClass first, so that the DiscountSchedules static constructor has registered
    /// its names and tags before the base class receives the type list.
    /// </summary>
    protected override Type[] getBusinessObjectTypes()
    {
            // force initialization of depending classes by using
      // type objects of those classes
      DiscountSchedules.initializeClass();

    // return the business object types to use
    return s_businessObjectTypes;
  }
  }
