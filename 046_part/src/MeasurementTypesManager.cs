/*
 * Declares two queries over table tsspc011, each joining tcibd001 through the ttyp column to fetch
 * a description under the alias tcibd001dsca, and runs them for callers. List selects a key range
 * and returns an iterator of MeasurementTypes, while Show selects one key and returns a single
 * object or null. addList and addShow give the same query and arguments to addBaanSqlQuery and
 * return nothing. The static constructor attaches the parameter definitions to both queries.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class MeasurementTypesManager : BusinessObjectManager
{
    /// <summary>
    /// Lists the one type this manager produces; getBusinessObjectTypes returns this array.
    /// </summary>
    private static System.Type[] s_businessObjectTypes = {
        // Fill here all types to manage.
        System.Type.GetType("MeasurementTypes")
    };

    private static BaanSqlQuerySpec s_bsq_List = 
    new BaanSqlQuerySpec(
        "select tsspc011.*" +
        ",tcibd001.dsca:tcibd001dsca" +
        " from" +
        " tsspc011" +
        ",tcibd001" +
        " where" +
        " tsspc011._index1 inrange {:FromMeasurementType} and {:ToMeasurementType}" +
        " and tsspc011.ttyp refers to tcibd001.item unref clear",
        "List",
        null, 
        System.Type.GetType("MeasurementTypes"));

    /// <summary>
    /// s_bsq_Show is declared further down, but all static field initializers run before this
    /// constructor body, so it is already built when its parameters are set here.
    /// </summary>
    static MeasurementTypesManager()
    {
       // These two specs are in the same order as the argument arrays that List and addList build:
       // the from value first, then the to value.
       s_bsq_List.setParameters(
            new BaanSqlQueryParameterSpec [] {
           new BaanSqlQueryParameterSpec (
                "FromMeasurementType", 
                "string", 
                "tsspc011.cmea"), 
           new BaanSqlQueryParameterSpec (
                "ToMeasurementType", 
                "string", 
                "tsspc011.cmea")});

       s_bsq_Show.setParameters(
            new BaanSqlQueryParameterSpec [] {
           new BaanSqlQueryParameterSpec (
                "ThisMeasurementType", 
                "string", 
                "tsspc011.cmea")});
    }

    public MeasurementTypesManager() : base ()
    {
    }

    // Method for list functions

    public MeasurementTypesIterator List (
        System.String p_FromMeasurementType, 
        System.String p_ToMeasurementType)
    {
        return new MeasurementTypesIterator(baanSqlQueryIterator(s_bsq_List, new System.Object [] 
        { 
            p_FromMeasurementType, 
            p_ToMeasurementType
        }));
    }

    // Method for list functions

    public void addList (
        System.String p_FromMeasurementType, 
        System.String p_ToMeasurementType)
    {
        addBaanSqlQuery(s_bsq_List, new System.Object [] 
        { 
            p_FromMeasurementType, 
            p_ToMeasurementType
        });
    }

    // static BAAN SQL

    private static BaanSqlQuerySpec s_bsq_Show = 
    new BaanSqlQuerySpec(
        "select tsspc011.*" +
        ",tcibd001.dsca:tcibd001dsca" +
        " from" +
        " tsspc011" +
        ",tcibd001" +
        " where" +
        " tsspc011.cmea = :ThisMeasurementType" +
        " and tsspc011.ttyp refers to tcibd001.item unref clear",
        "Show",
        null, 
        System.Type.GetType("MeasurementTypes"));

    // Method for s_bsq_Show

    public MeasurementTypes Show (
        System.String p_ThisMeasurementType)
    {
        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, new System.Object [] 
        { 
            p_ThisMeasurementType
        });

        // A null result from the single-object query is returned as null rather than wrapped.
        return (null == bo) ? null : new MeasurementTypes(bo);
    }

    // add method for s_bsq_Show

    public void addShow (
        System.String p_ThisMeasurementType)
    {
        addBaanSqlQuery(s_bsq_Show, new System.Object [] 
        { 
            p_ThisMeasurementType
        });
    }
    // Implementation of factory method for BusinessObject:

    protected override System.Type [] getBusinessObjectTypes()
    {
        // Register types statically as referenced
        MeasurementTypes.initializeClass();

        return s_businessObjectTypes;
    }
}
