/*
 * Runs the one range query defined for ServiceCenters records, either as an iterator or added to
 * the base manager's queue. The static constructor builds the query spec and its two parameter
 * specs once.
 */
using System;
using System.Linq;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceCentersManager : BusinessObjectManager
{
    private static Type[] s_businessObjectTypes;
    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list;
    public ServiceCentersManager()
        : base()
    {
    }

    public ServiceCentersIterator list(String p_FromServiceCentersCode, String p_ToServiceCentersCode)
    {
        // Values are bound by position: index 0 fills {:FromServiceCentersCode} and index 1 fills
        // {:ToServiceCentersCode}, matching the order of parameterSpecs.
        return new ServiceCentersIterator(baanSqlQueryIterator(ServiceCentersManager.s_bsq_list, new String[2]
		{
			p_FromServiceCentersCode,
			p_ToServiceCentersCode
		}));
    }

    public void addList(String p_FromServiceCentersCode, String p_ToServiceCentersCode)
    {
        // Hands the same spec and values to addBaanSqlQuery and returns nothing, instead of
        // wrapping the result in an iterator as list does.
        addBaanSqlQuery(ServiceCentersManager.s_bsq_list, new String[2]
		{
			p_FromServiceCentersCode,
			p_ToServiceCentersCode
		});
    }

    protected override Type[] getBusinessObjectTypes()
    {
        // Forces ServiceCenters' static constructor to register the type before the manager's type
        // list is used.
        ServiceCenters.initializeClass();
        return ServiceCentersManager.s_businessObjectTypes;
    }

    static ServiceCentersManager()
    {
        ServiceCentersManager.s_businessObjectTypes = new Type[1]
		{
			Type.GetType("ServiceCenters")
		};
        BusinessObjectManager.BaanSqlQueryLayoutSpec layoutSpec = null;
        // Selects every column of tsmdm100 plus three joined columns under aliases matching
        // ServiceCenters' Description, Address and CalendarCode tags. Rows are limited by the code
        // range, and the join uses the shared cwoc column. The layout spec is null.
        ServiceCentersManager.s_bsq_list = new BusinessObjectManager.BaanSqlQuerySpec("select tsmdm100.*,tcmcs065.dsca:deptdescription,tcmcs065.cadr:deptaddress, tcmcs065.ccal:calendarcode from tsmdm100,tcmcs065 where tsmdm100._index1 inrange {:FromServiceCentersCode} and {:ToServiceCentersCode} and tsmdm100.cwoc refers to tcmcs065.cwoc unref clear", "list", layoutSpec, Type.GetType("ServiceCenters"));
        // Both parameters are strings bound to tsmdm100.cwoc, whose tag "cwoc" is the
        // ServiceCentersCode member; the names must match the placeholders in the select text.
        BusinessObjectManager.BaanSqlQueryParameterSpec[] parameterSpecs = new BusinessObjectManager.BaanSqlQueryParameterSpec[2]
		{
			new BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceCentersCode", "string", "tsmdm100.cwoc"),
			new BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceCentersCode", "string", "tsmdm100.cwoc")
		};
        ServiceCentersManager.s_bsq_list.setParameters(parameterSpecs);
    }
}
