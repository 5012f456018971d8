/*
 * Builds the list range query over tsmdm105, keyed by service area. It either returns the rows as
 * a ServiceAreasIterator at once or hands the query to addBaanSqlQuery.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceAreasManager : BusinessObjectManager
{
    private static System.Type[] s_businessObjectTypes = new System.Type[]
    {System.Type.GetType("ServiceAreas")};
    /// <summary>
    /// The two placeholders are filled by name from the parameters set in the static constructor,
    /// both string-typed and tied to tsmdm105.csar.
    /// </summary>
    private static BaanSqlQuerySpec s_bsq_list
        = new BaanSqlQuerySpec("select tsmdm105.* from tsmdm105 where tsmdm105._index1 inrange {:FromServiceArea} and {:ToServiceArea}", "list", null, System.Type.GetType("ServiceAreas"));

    public ServiceAreasManager() : base()
    { }

    public ServiceAreasIterator list(String p_FromServiceArea, String p_ToServiceArea)
    {
        String[] arguments
            = { p_FromServiceArea, p_ToServiceArea };
        // Argument order must match the parameter order: from value first, then to value.
        return new ServiceAreasIterator(baanSqlQueryIterator(s_bsq_list, arguments));
    }

    public void addList(String p_FromServiceArea, String p_ToServiceArea)
    {
        String[] arguments
            = { p_FromServiceArea, p_ToServiceArea };
        addBaanSqlQuery(s_bsq_list, arguments);
    }

    protected override System.Type[] getBusinessObjectTypes()
    {
        // Forces ServiceAreas' static constructor to run, so its tags are registered before the
        // type reaches the base.
        ServiceAreas.initializeClass();
        return s_businessObjectTypes;
    }

    static ServiceAreasManager()
    {
        s_bsq_list.setParameters(new BaanSqlQueryParameterSpec[] {
                    new BaanSqlQueryParameterSpec("FromServiceArea", "string", "tsmdm105.csar"),
                    new BaanSqlQueryParameterSpec("ToServiceArea", "string", "tsmdm105.csar"),});

    }
}
