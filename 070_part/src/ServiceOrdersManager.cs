/*
 * Runs four fixed Baan SQL queries against tssoc200 and returns the results as ServiceOrders
 * objects or as a ServiceOrdersIterator over them. Each query is a static BaanSqlQuerySpec, built
 * once and given its named parameters in the static constructor, so all instances share the same
 * specs. Each query has a pair of public methods. One calls baanSqlQueryBusinessObject or
 * baanSqlQueryIterator and wraps the result. The other passes the same spec and arguments to
 * addBaanSqlQuery and returns nothing. Arguments always travel as a string array, so byte status
 * bounds are converted with ToString first.
 */
using System;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceOrdersManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
    /// <summary>
    /// Resolved by simple name, so Type.GetType searches only the calling assembly and the core
    /// library, and yields null if no ServiceOrders type is found there.
    /// </summary>
    private static Type[] s_businessObjectTypes = new Type[] { Type.GetType("ServiceOrders") };
    /// <summary>
    /// Fetches six columns of the tssoc200 row whose _index1 equals the ServiceOrder argument.
    /// </summary>
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_show = 
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tssoc200.orno, tssoc200.ordt, tssoc200.osta, tssoc200.blyn, tssoc200.ofbp, tssoc200.stbp from tssoc200 where tssoc200._index1  = {:ServiceOrder }", "show", null, Type.GetType("ServiceOrders"));
    /// <summary>
    /// Selects every tssoc200 column for orders in the From/To range on _index1. It adds the
    /// tccom100 name and four tccom140 fields under the aliases after each colon, joined through
    /// ofbp and ofcn.
    /// </summary>
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_listServiceOrders = 
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tssoc200.*,tccom100.nama:soldtobusinesspartnername,tccom140.init:initials,tccom140.chrn:firstname,tccom140.inse:beforesurname,tccom140.surn:Surname   from tssoc200,tccom100,tccom140 where tssoc200._index1 inrange {:FromServiceOrder} and {:ToServiceOrder} and tssoc200.ofbp refers to tccom100.bpid unref clear and tssoc200.ofcn refers to tccom140.ccnt unref clear", "listServiceOrders", null, Type.GetType("ServiceOrders"));
    /// <summary>
    /// Returns the same six columns as s_bsq_show but ranges over _index6, whose bounds pair an
    /// order status with an order number, status first.
    /// </summary>
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_list = 
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tssoc200.orno, tssoc200.ordt, tssoc200.osta, tssoc200.blyn, tssoc200.ofbp, tssoc200.stbp from tssoc200 where tssoc200._index6 inrange { :FromOrderStatus, :FromServiceOrder } and { :ToOrderStatus, :ToServiceOrder }", "list", null, Type.GetType("ServiceOrders"));
    /// <summary>
    /// Uses the joined columns of s_bsq_listServiceOrders with the _index6 status-and-order range
    /// of s_bsq_list.
    /// </summary>
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_listServiceOrdersWithStatus = 
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tssoc200.*,tccom100.nama:soldtobusinesspartnername,tccom140.init:initials,tccom140.chrn:firstname,tccom140.inse:beforesurname,tccom140.surn:Surname   from tssoc200,tccom100,tccom140 where tssoc200._index6 inrange { :FromOrderStatus, :FromServiceOrder } and { :ToOrderStatus, :ToServiceOrder } and tssoc200.ofbp refers to tccom100.bpid unref clear and tssoc200.ofcn refers to tccom140.ccnt unref clear", "listServiceOrdersWithStatus", null, Type.GetType("ServiceOrders"));
    
    /// <summary>
    /// Field initializers run before this body, so every spec already exists when its parameters
    /// are attached. Each parameter maps a name to a type tag and a tssoc200 column, and the
    /// argument arrays built below follow the same order.
    /// </summary>
    static ServiceOrdersManager()
    {
        s_bsq_show.setParameters(new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] { new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ServiceOrder", "string", "tssoc200.orno") });
        s_bsq_listServiceOrders.setParameters(new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] { new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceOrder", "string", "tssoc200.orno"), new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceOrder", "string", "tssoc200.orno") });
        s_bsq_list.setParameters(new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] { new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceOrder", "string", "tssoc200.orno"), new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceOrder", "string", "tssoc200.orno"), new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromOrderStatus", "ui1", "tssoc200.osta"), new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToOrderStatus", "ui1", "tssoc200.osta") });
        s_bsq_listServiceOrdersWithStatus.setParameters(new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] { new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceOrder", "string", "tssoc200.orno"), new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceOrder", "string", "tssoc200.orno"), new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromOrderStatus", "ui1", "tssoc200.osta"), new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToOrderStatus", "ui1", "tssoc200.osta") });
    }
    
    public ServiceOrdersManager() : base() {}
    
    /// <summary>
    /// When the query yields no business object, this returns null rather than an empty wrapper, so
    /// callers must check for null.
    /// </summary>
    public ServiceOrders show(string p_ServiceOrder)
    {
        OpenWorld.Adapter.Boi.BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_show, new string[] { p_ServiceOrder });
        return ((bo != null) ? new ServiceOrders(bo) : null);
    }
    
    /// <summary>
    /// Hands the show spec and its single argument to addBaanSqlQuery; nothing is returned here.
    /// </summary>
    public void addShow(string p_ServiceOrder)
    {
        addBaanSqlQuery(s_bsq_show, new string[] { p_ServiceOrder });
    }
    
    public ServiceOrdersIterator listServiceOrders(string p_FromServiceOrder, string p_ToServiceOrder)
    {
        return new ServiceOrdersIterator(baanSqlQueryIterator(s_bsq_listServiceOrders, new string[] { p_FromServiceOrder, p_ToServiceOrder }));
    }
    
    public void addListServiceOrders(string p_FromServiceOrder, string p_ToServiceOrder)
    {
        addBaanSqlQuery(s_bsq_listServiceOrders, new string[] { p_FromServiceOrder, p_ToServiceOrder });
    }
    
    public ServiceOrdersIterator listServiceOrdersWithStatus(string p_FromServiceOrder, string p_ToServiceOrder, byte p_FromOrderStatus, byte p_ToOrderStatus)
    {
        // The array follows the setParameters order, not the query text. For orders A to B with
        // statuses 1 to 3, the array is A, B, "1", "3", even though the query names status first.
        return new ServiceOrdersIterator(baanSqlQueryIterator(s_bsq_listServiceOrdersWithStatus, new string[] { p_FromServiceOrder, p_ToServiceOrder, p_FromOrderStatus.ToString(), p_ToOrderStatus.ToString() }));
    }
    
    public void addListServiceOrdersWithStatus(string p_FromServiceOrder, string p_ToServiceOrder, byte p_FromOrderStatus, byte p_ToOrderStatus)
    {
        addBaanSqlQuery(s_bsq_listServiceOrdersWithStatus, new string[] { p_FromServiceOrder, p_ToServiceOrder, p_FromOrderStatus.ToString(), p_ToOrderStatus.ToString() });
    }
    
    /// <summary>
    /// Takes the same arguments as listServiceOrdersWithStatus but leaves out the partner and
    /// contact joins, returning only the six tssoc200 columns per row.
    /// </summary>
    public ServiceOrdersIterator list(string p_FromServiceOrder, string p_ToServiceOrder, byte p_FromOrderStatus, byte p_ToOrderStatus)
    {
        return new ServiceOrdersIterator(baanSqlQueryIterator(s_bsq_list, new string[] { p_FromServiceOrder, p_ToServiceOrder, p_FromOrderStatus.ToString(), p_ToOrderStatus.ToString() }));
    }
    
    public void addList(string p_FromServiceOrder, string p_ToServiceOrder, byte p_FromOrderStatus, byte p_ToOrderStatus)
    {
        addBaanSqlQuery(s_bsq_list, new string[] { p_FromServiceOrder, p_ToServiceOrder, p_FromOrderStatus.ToString(), p_ToOrderStatus.ToString() });
    }
    
    /// <summary>
    /// Calls ServiceOrders.initializeClass before returning the type array, so that class is set up
    /// whenever the manager asks for its business object types.
    /// </summary>
    protected override Type[] getBusinessObjectTypes()
    {
        ServiceOrders.initializeClass();
        return s_businessObjectTypes;
    }
}
