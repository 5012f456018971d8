/*
 * Runs two parameterized queries on the tccom130 table and turns their results into Addresses
 * objects: show fetches a single row by address code, and list iterates over a range of codes. The
 * add methods hand the same specs and arguments to addBaanSqlQuery instead of running the query
 * and returning a result. The static constructor attaches the parameter specs, each a string bound
 * to tccom130.cadr.
 */
using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(
    System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class AddressesManager : BusinessObjectManager {
    public AddressesManager()
    {
    }

    public Addresses show(string p_addressCode)
    {
        BusinessObject result = baanSqlQueryBusinessObject(s_bsq_show,
            new string[] { p_addressCode });

        // A null result from the base becomes a null Addresses rather than a wrapper around
        // nothing.
        return (result != null) ? new Addresses(result) : (Addresses)null;
    }

    public void addShow(string p_addressCode)
    {
        addBaanSqlQuery(s_bsq_show, new string[] { p_addressCode });
    }

    public AddressesIterator list(string p_fromAddressCode, string p_toAddressCode)
    {
        // The bounds go in the order fromAddressCode, toAddressCode, matching the parameter specs.
        // The query text filters on _index1, while both parameters are declared against
        // tccom130.cadr.
        Iterator result = baanSqlQueryIterator(s_bsq_list,
            new string[] { p_fromAddressCode, p_toAddressCode });

        return new AddressesIterator(result);
    }

    public void addList(string p_fromAddressCode, string p_toAddressCode)
    {
        addBaanSqlQuery(s_bsq_list, new string[] { p_fromAddressCode, p_toAddressCode });
    }

    protected override Type[] getBusinessObjectTypes()
    {
        // Called only to make the Addresses static constructor run before these types reach the
        // base.
        Addresses.initializeClass();

        return s_businessObjectTypes;
    }

    private static Type[] s_businessObjectTypes = new Type[]
    {
        Type.GetType("Addresses")
    };

    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_show =
    new BusinessObjectManager.BaanSqlQuerySpec(
        "select tccom130.* from tccom130 where tccom130.cadr = :addressCode", "show",
        (BusinessObjectManager.BaanSqlQueryLayoutSpec)null,
        Type.GetType("Addresses"));

    private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list =
    new BusinessObjectManager.BaanSqlQuerySpec(
        "select tccom130.* from tccom130 where tccom130._index1 inrange {:fromAddressCode} and {:toAddressCode}",
        "list",
        (BusinessObjectManager.BaanSqlQueryLayoutSpec)null,
        Type.GetType("Addresses"));

    /// <summary>
    /// Each parameter name matches a colon-prefixed placeholder in its query text; the static field
    /// initializers create both specs before this body runs.
    /// </summary>
    static AddressesManager()
    {
        s_bsq_show.setParameters(
        new BusinessObjectManager.BaanSqlQueryParameterSpec[] { 
            new BusinessObjectManager.BaanSqlQueryParameterSpec("addressCode", "string", "tccom130.cadr") 
        });
        s_bsq_list.setParameters(
        new BusinessObjectManager.BaanSqlQueryParameterSpec[] { 
            new BusinessObjectManager.BaanSqlQueryParameterSpec(
                "fromAddressCode", "string", "tccom130.cadr"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec(
                "toAddressCode", "string", "tccom130.cadr") 
        });
    }
}
