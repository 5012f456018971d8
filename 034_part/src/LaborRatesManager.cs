/*
 * Prepares two query specs once at class load: List over a range of labor-rate keys and Show for
 * one key, each with string parameters tied to tsmdm010.clrt. Public methods pack their arguments
 * into a string array in parameter order, then either run the query (an iterator for List, a
 * single record or null for Show) or hand it to addBaanSqlQuery. getBusinessObjectTypes makes sure
 * LaborRates has registered its tags before reporting the types.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// LaborRates (tsmdm010)
/// </summary>
[ClassInterface (ClassInterfaceType.AutoDual)]
public class LaborRatesManager : BusinessObjectManager
{
    private static Type[] s_businessObjectTypes = new Type[]{typeof(LaborRates)};

    private static BaanSqlQuerySpec s_bsq_List;

    private static BaanSqlQuerySpec s_bsq_Show;

    static LaborRatesManager()
    {
        BaanSqlQueryLayoutSpec layout;
        BaanSqlQueryParameterSpec[] parameters;

        layout = null;
        // The selected columns follow the same order as the LaborRates slots 0 to 3.
        s_bsq_List = new BaanSqlQuerySpec(
        "select tsmdm010.clrt,tsmdm010.desc,tsmdm010.wrns,tsmdm010.ccur from tsmdm010 where tsmdm010._index1 inrange {:FromLaborRate} and {:ToLaborRate}",
        "List", layout, typeof(LaborRates));
        // Array order must match the placeholder order: From first, then To.
        parameters = new BaanSqlQueryParameterSpec [2];
        parameters[0] = new BaanSqlQueryParameterSpec("FromLaborRate", "string", "tsmdm010.clrt");
        parameters[1] = new BaanSqlQueryParameterSpec("ToLaborRate", "string", "tsmdm010.clrt");
        s_bsq_List.setParameters(parameters);

        layout = null;
        s_bsq_Show = new BaanSqlQuerySpec(
        "select tsmdm010.clrt, tsmdm010.desc, tsmdm010.wrns, tsmdm010.ccur from tsmdm010 where tsmdm010.clrt = :ThisLaborRate",
        "Show", layout, typeof(LaborRates));
        parameters = new BaanSqlQueryParameterSpec [1];
        parameters[0] = new BaanSqlQueryParameterSpec("ThisLaborRate", "string", "tsmdm010.clrt");
        s_bsq_Show.setParameters(parameters);
    }

    public LaborRatesManager() : base()
    {
    }

    public LaborRatesIterator List(System.String p_FromLaborRate, System.String p_ToLaborRate)
    {
        // Index 0 and 1 must line up with the List spec's parameters.
        System.String[] data = new System.String[2];
        data[0] = p_FromLaborRate;
        data[1] = p_ToLaborRate;
        return new LaborRatesIterator(baanSqlQueryIterator(s_bsq_List, data));
    }

    public void addList(System.String p_FromLaborRate, System.String p_ToLaborRate)
    {
        System.String[] data = new System.String[2];
        data[0] = p_FromLaborRate;
        data[1] = p_ToLaborRate;
        // Passes the same spec and values to addBaanSqlQuery; nothing is returned here.
        addBaanSqlQuery(s_bsq_List, data);
    }

    public LaborRates Show(System.String p_ThisLaborRate)
    {
        System.String[] data = new System.String[1];
        data[0] = p_ThisLaborRate;
        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, data);
        // Null when the query yields no object, otherwise the base object is wrapped.
        return bo == null ? null : new LaborRates(bo);
    }

    public void addShow(System.String p_ThisLaborRate)
    {
        System.String[] data = new System.String[1];
        data[0] = p_ThisLaborRate;
        addBaanSqlQuery(s_bsq_Show, data);
    }

    protected override Type[] getBusinessObjectTypes()
    {
        // Called for its side effect of running the LaborRates static constructor.
        LaborRates.initializeClass();
        return s_businessObjectTypes;
    }
}
