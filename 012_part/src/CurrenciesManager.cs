/*
 * Builds two query specs over the tcmcs002 table once, in the static constructor, and every
 * instance shares them. List runs the range query with two currency codes and wraps the resulting
 * iterator. Show runs the single-currency query and wraps the one result, or returns null. addList
 * and addShow give the same spec and arguments to addBaanSqlQuery instead of running the query at
 * once. getBusinessObjectTypes makes sure Currencies is registered before it reports that type.
 */
using System;

using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CurrenciesManager : BusinessObjectManager 
{
    // Class member variables -------------------------------------------------
    new private static Type[] s_businessObjectTypes = new Type[] { typeof(Currencies) };
    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_List;
    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show;

    // Constructors -----------------------------------------------------------
    public CurrenciesManager() : base()
    {
    }

    // Static constructor
    static CurrenciesManager()
    {
        {

            BusinessObjectManager.BaanSqlQueryParameterSpec[] parameterSpecs;
            // The List spec filters on _index1 between the two named placeholders. Each
            // placeholder name must match a parameter spec declared below.
            s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec(
                    "select tcmcs002.* from tcmcs002 where tcmcs002._index1 inrange {:FromCurrency} and {:ToCurrency}",
                    "List",
                    null,
                    typeof(Currencies));
            // Both parameters are strings bound to column tcmcs002.ccur. The From-then-To order
            // matches the order of the values that List and addList pass.
            parameterSpecs = new BusinessObjectManager.BaanSqlQueryParameterSpec[2];
            parameterSpecs[0] = new BusinessObjectManager.BaanSqlQueryParameterSpec("FromCurrency", "string", "tcmcs002.ccur");
            parameterSpecs[1] = new BusinessObjectManager.BaanSqlQueryParameterSpec("ToCurrency", "string", "tcmcs002.ccur");
            s_bsq_List.setParameters(parameterSpecs);
        }
        {

            BusinessObjectManager.BaanSqlQueryParameterSpec[] parameterSpecs;
            s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec(
                    "select tcmcs002.* from tcmcs002 where tcmcs002.ccur = :ThisCurrency",
                    "Show",
                    null,
                    typeof(Currencies));
            parameterSpecs = new BusinessObjectManager.BaanSqlQueryParameterSpec[1];
            // Show compares ccur directly with ThisCurrency.
            parameterSpecs[0] = new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisCurrency", "string", "tcmcs002.ccur");
            s_bsq_Show.setParameters(parameterSpecs);
        }
    }
    //-------------------------------------------------------------------------
    public CurrenciesIterator List(String p_FromCurrency, String p_ToCurrency)
    {
        // For example, List("EUR", "USD") passes { "EUR", "USD" } in that order, and each
        // nextElement call wraps one fetched object in a Currencies.
        return new CurrenciesIterator(  
                    baanSqlQueryIterator(
                        s_bsq_List, 
                        new System.Object[] { p_FromCurrency, p_ToCurrency }));
    }
    //-------------------------------------------------------------------------
    public void addList(String p_FromCurrency, String p_ToCurrency)
    {
        // Takes the same arguments as List but returns nothing.
        addBaanSqlQuery(s_bsq_List, new System.Object[] { p_FromCurrency, p_ToCurrency } );
    }
    //-------------------------------------------------------------------------
    public Currencies Show(String p_ThisCurrency)
    {
        BusinessObject o = baanSqlQueryBusinessObject(s_bsq_Show, new Object[] { p_ThisCurrency } );
        // A null result from the base call is returned as null, not wrapped.
        return o != null ? new Currencies(o) : null;
    }
    //-------------------------------------------------------------------------
    public void addShow(String p_ThisCurrency)
    {
        addBaanSqlQuery(s_bsq_Show, new System.Object[] { p_ThisCurrency } );
    }
    //-------------------------------------------------------------------------
    protected override Type[] getBusinessObjectTypes() {
        // Forces the Currencies static constructor to run, so its tag registrations exist before
        // the type list is used.
        Currencies.initializeClass();
        return s_businessObjectTypes;
    }
}
