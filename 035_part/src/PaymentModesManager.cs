/*
 * Runs the two tsmdm035 queries for payment modes: List selects a range of modes, and Show fetches
 * the row matching one mode. Each query spec is built once in a static field and given its named
 * parameters in the static constructor, then reused. The public methods supply argument values in
 * the same order as those parameters and wrap the results as PaymentModes.
 */
using OpenWorld.Adapter.Boi;
using System;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class PaymentModesManager : BusinessObjectManager
{
    private static Type[] s_businessObjectTypes = new Type[1] {Type.GetType("PaymentModes")};
    /// <summary>
    /// The range is tested against _index1, while both bounds are declared below as strings tied to
    /// the mpay column.
    /// </summary>
    private static BaanSqlQuerySpec s_bsq_List = new BaanSqlQuerySpec("select tsmdm035.* from tsmdm035 where tsmdm035._index1 inrange {:FromPaymentMode} and {:ToPaymentMode}", "List", null, Type.GetType("PaymentModes"));
    private static BaanSqlQuerySpec s_bsq_Show = new BaanSqlQuerySpec("select tsmdm035.* from tsmdm035 where tsmdm035.mpay = :ThisPaymentMode", "Show", null, Type.GetType("PaymentModes"));

    static PaymentModesManager()
    {
        s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[2]
        {
            new BaanSqlQueryParameterSpec("FromPaymentMode", "string", "tsmdm035.mpay"),
            new BaanSqlQueryParameterSpec("ToPaymentMode", "string", "tsmdm035.mpay")
        });
        s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[1]
        {
            new BaanSqlQueryParameterSpec("ThisPaymentMode", "string", "tsmdm035.mpay")
        });
    }

    public PaymentModesManager()
    {
    }

    public PaymentModesIterator List(string p_FromPaymentMode, string p_ToPaymentMode)
    {
        // Values bind by position, so the From value must come first to match FromPaymentMode.
        return new PaymentModesIterator(baanSqlQueryIterator(s_bsq_List, (object[])new string[2]
        {
            p_FromPaymentMode,
            p_ToPaymentMode
        }));
    }

    public void addList(string p_FromPaymentMode, string p_ToPaymentMode)
    {
        addBaanSqlQuery(s_bsq_List, (object[])new string[2]
        {
            p_FromPaymentMode,
            p_ToPaymentMode
        });
    }

    public PaymentModes Show(string p_ThisPaymentMode)
    {
        BusinessObject businessObject = baanSqlQueryBusinessObject(s_bsq_Show, (object[])new string[1]
        {
            p_ThisPaymentMode
        });
        // When the query yields no object, the caller gets null rather than a wrapper around null.
        return businessObject != null ? new PaymentModes(businessObject) : null;
    }

    public void addShow(string p_ThisPaymentMode)
    {
        addBaanSqlQuery(s_bsq_Show, (object[])new string[1]
        {
            p_ThisPaymentMode
        });
    }

    protected override Type[] getBusinessObjectTypes()
    {
        // Calling a static method forces the PaymentModes static constructor to run, so its tag
        // registration is done before the manager hands out the type.
        PaymentModes.initializeClass();
        return s_businessObjectTypes;
    }
}
