/*
 * Runs two fixed queries against table tcibd003 and returns the results as ConversionFactors. List
 * reads rows whose first index falls between two four-part bounds, and Show reads the rows
 * matching all four key fields exactly. The specs and their parameter lists are built once in the
 * static constructor and shared by every manager instance. Each public method packs its arguments
 * into a string array in the same order as the parameter specs. The add variants pass that array
 * to addBaanSqlQuery and return nothing.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConversionFactorsManager : BusinessObjectManager
{
    private static Type[] s_businessObjectTypes;
    private static BaanSqlQuerySpec s_bsq_List;
    private static BaanSqlQuerySpec s_bsq_Show;

    static ConversionFactorsManager()
    {
        BaanSqlQueryLayoutSpec tableSpecs;
        BaanSqlQueryParameterSpec[] parameterSpecs;

        // The only type this manager produces, handed out through getBusinessObjectTypes.
        s_businessObjectTypes = new Type[] {Type.GetType("ConversionFactors") };

        tableSpecs = null;
        // The lower bound is the tuple of From values and the upper bound the tuple of To values,
        // in item, item group, base unit, unit order.
        s_bsq_List = new BaanSqlQuerySpec("select tcibd003.* from tcibd003 where tcibd003._index1 inrange {:FromItem,:FromItemGroup,:FromBaseUnit,:FromUnit} and {:ToItem,:ToItemGroup,:ToBaseUnit,:ToUnit}", "List", tableSpecs, Type.GetType("ConversionFactors"));
        // Listed as From/To pairs per field; List and addList build their value arrays in exactly
        // this order, so reordering one without the other mixes up the bounds.
        parameterSpecs = new BaanSqlQueryParameterSpec[]
       {
         new BaanSqlQueryParameterSpec("FromItem", "string", "tcibd003.item"),
         new BaanSqlQueryParameterSpec("ToItem", "string", "tcibd003.item"),
         new BaanSqlQueryParameterSpec("FromItemGroup", "string", "tcibd003.citg"),
         new BaanSqlQueryParameterSpec("ToItemGroup", "string", "tcibd003.citg"),
         new BaanSqlQueryParameterSpec("FromBaseUnit", "string", "tcibd003.basu"),
         new BaanSqlQueryParameterSpec("ToBaseUnit", "string", "tcibd003.basu"),
         new BaanSqlQueryParameterSpec("FromUnit", "string", "tcibd003.unit"),
         new BaanSqlQueryParameterSpec("ToUnit", "string", "tcibd003.unit")
       };
       s_bsq_List.setParameters(parameterSpecs);

        tableSpecs = null;
        // Requires an exact match on all four key fields, unlike the range used by List.
        s_bsq_Show = new BaanSqlQuerySpec("select tcibd003.* from tcibd003 where tcibd003.item = :ThisItem and tcibd003.citg = :ThisItemGroup and tcibd003.basu = :ThisBaseUnit and tcibd003.unit = :ThisUnit", "Show", tableSpecs, Type.GetType("ConversionFactors"));
        parameterSpecs = new BaanSqlQueryParameterSpec[]
       {
         new BaanSqlQueryParameterSpec("ThisItem", "string", "tcibd003.item"),
         new BaanSqlQueryParameterSpec("ThisItemGroup", "string", "tcibd003.citg"),
         new BaanSqlQueryParameterSpec("ThisBaseUnit", "string", "tcibd003.basu"),
         new BaanSqlQueryParameterSpec("ThisUnit", "string", "tcibd003.unit")
       };
       s_bsq_Show.setParameters(parameterSpecs);
    }

    public ConversionFactorsManager() {}

    public ConversionFactorsIterator List(string p_FromItem, string p_ToItem, string p_FromItemGroup, string p_ToItemGroup, string p_FromBaseUnit, string p_ToBaseUnit, string p_FromUnit, string p_ToUnit)
    {
        return new ConversionFactorsIterator(baanSqlQueryIterator(s_bsq_List, new string[] { p_FromItem,  p_ToItem,  p_FromItemGroup,  p_ToItemGroup,  p_FromBaseUnit,  p_ToBaseUnit,  p_FromUnit,  p_ToUnit }));
    }

    public void addList(string p_FromItem, string p_ToItem, string p_FromItemGroup, string p_ToItemGroup, string p_FromBaseUnit, string p_ToBaseUnit, string p_FromUnit, string p_ToUnit)
    {
        addBaanSqlQuery(s_bsq_List, new string[] {p_FromItem,  p_ToItem,  p_FromItemGroup,  p_ToItemGroup,  p_FromBaseUnit,  p_ToBaseUnit,  p_FromUnit,  p_ToUnit});
    }

    public ConversionFactors Show(string p_ThisItem, string p_ThisItemGroup, string p_ThisBaseUnit, string p_ThisUnit)
    {
        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, new string[] {p_ThisItem,  p_ThisItemGroup,  p_ThisBaseUnit,  p_ThisUnit});
        // A query that yields no object gives null rather than an empty wrapper.
        return !ReferenceEquals(bo, null) ? new ConversionFactors(bo) : null;
    }

    public void addShow(string p_ThisItem, string p_ThisItemGroup, string p_ThisBaseUnit, string p_ThisUnit)
    {
        addBaanSqlQuery(s_bsq_Show, new string[] {p_ThisItem,  p_ThisItemGroup,  p_ThisBaseUnit,  p_ThisUnit});
    }

    protected override Type[] getBusinessObjectTypes()
    {
        // Forces ConversionFactors to register its members before its type is returned for use.
        ConversionFactors.initializeClass();
        return s_businessObjectTypes;
    }
}
