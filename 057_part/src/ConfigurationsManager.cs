/*
 * Runs one prepared range query over configuration records through the inherited query machinery.
 * The static constructor builds the query spec once, with its text, result type and eight named
 * string parameters. Both list and addList pass eight range bounds against that shared spec: list
 * returns the rows wrapped in a ConfigurationsIterator, while addList only hands the query to the
 * base class.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual makes the runtime generate a dual COM interface for the class, so COM clients can call
/// its public methods.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConfigurationsManager : BusinessObjectManager
{
    /// <summary>
    /// Filled once by the static constructor; getBusinessObjectTypes returns it.
    /// </summary>
    private static Type[] s_businessObjectTypes;
    /// <summary>
    /// Shared by every instance; list and addList both read it.
    /// </summary>
    private static BaanSqlQuerySpec s_bsq_list;

    public ConfigurationsManager()
    {
    }
    /// <summary>
    /// Each filter comes as a from/to pair, and a row must fall inside every pair at once to be
    /// returned.
    /// </summary>
    public ConfigurationsIterator
    list
    (
        String p_FromConfiguration,
        String p_ToConfiguration,
        String p_FromServiceCenter,
        String p_ToServiceCenter,
        String p_FromServiceArea,
        String p_ToServiceArea,
        String p_FromSoldToBusinessPartner,
        String p_ToSoldToBusinessPartner
    )
    {
        // The values are in the same order as the eight parameter specs set in the static
        // constructor, so change both together.
        return new ConfigurationsIterator
        (base.baanSqlQueryIterator(s_bsq_list,
                                   new string[8] {p_FromConfiguration,
                                                  p_ToConfiguration,
                                                  p_FromServiceCenter,
                                                  p_ToServiceCenter,
                                                  p_FromServiceArea,
                                                  p_ToServiceArea,
                                                  p_FromSoldToBusinessPartner,
                                                  p_ToSoldToBusinessPartner}));
    }

    /// <summary>
    /// Same bounds and order as list, but nothing is returned here; the query is only passed to the
    /// base class.
    /// </summary>
    public void
    addList
    (
        String p_FromConfiguration,
        String p_ToConfiguration,
        String p_FromServiceCenter,
        String p_ToServiceCenter,
        String p_FromServiceArea,
        String p_ToServiceArea,
        String p_FromSoldToBusinessPartner,
        String p_ToSoldToBusinessPartner
    )
    {
        base.addBaanSqlQuery(s_bsq_list,
                             new string[8] {p_FromConfiguration,
                                            p_ToConfiguration,
                                            p_FromServiceCenter,
                                            p_ToServiceCenter,
                                            p_FromServiceArea,
                                            p_ToServiceArea,
                                            p_FromSoldToBusinessPartner,
                                            p_ToSoldToBusinessPartner});
    }

    /// <summary>
    /// Runs once before first use of the class, so the spec is complete before list or addList can
    /// read it.
    /// </summary>
    static ConfigurationsManager() {
        s_businessObjectTypes = new Type[] {
            Type.GetType("Configurations")
        };
        
        // A null layout spec is passed on to the query spec as it stands.
        BaanSqlQueryLayoutSpec s_bsqls_list = null;
        // Four range tests on fields of the main table are combined with and; two refers to
        // clauses follow its reference fields into two other tables to add name columns under
        // aliases.
        s_bsq_list = new BaanSqlQuerySpec("select tscfg220.*,tccom100.nama:soldtobusinesspartnername,tccom140.init:initials,tccom140.chrn:firstname,tccom140.inse:beforesurname,tccom140.surn:Surname  from tscfg220,tccom100,tccom140 where tscfg220._index1 inrange {:FromConfiguration} and {:ToConfiguration} and tscfg220.cwoc inrange :FromServiceCenter and :ToServiceCenter and tscfg220.csar inrange :FromServiceArea and :ToServiceArea  and tscfg220.ofbp inrange :FromSoldToBusinessPartner and :ToSoldToBusinessPartner  and tscfg220.ofbp refers to tccom100.bpid unref clear and tscfg220.ccnt refers to tccom140.ccnt unref clear", "list", s_bsqls_list, Type.GetType("Configurations"));

        // Each spec ties a parameter name from the query text to a type and a field of the main
        // table; from and to bounds share the same field.
        s_bsq_list.setParameters(new BaanSqlQueryParameterSpec[8] {
            new BaanSqlQueryParameterSpec("FromConfiguration",
                                          "string",
                                          "tscfg220.ccfg"),
            new BaanSqlQueryParameterSpec("ToConfiguration",
                                          "string",
                                          "tscfg220.ccfg"),
            new BaanSqlQueryParameterSpec("FromServiceCenter",
                                          "string",
                                          "tscfg220.cwoc"),
            new BaanSqlQueryParameterSpec("ToServiceCenter",
                                          "string",
                                          "tscfg220.cwoc"),
            new BaanSqlQueryParameterSpec("FromServiceArea",
                                          "string",
                                          "tscfg220.csar"),
            new BaanSqlQueryParameterSpec("ToServiceArea",
                                          "string",
                                          "tscfg220.csar"),
            new BaanSqlQueryParameterSpec("FromSoldToBusinessPartner",
                                          "string",
                                          "tscfg220.ofbp"),
            new BaanSqlQueryParameterSpec("ToSoldToBusinessPartner",
                                          "string",
                                          "tscfg220.ofbp")});
    }

    protected override Type[] getBusinessObjectTypes() {
        // Initializes the Configurations class before the types array is handed to the base class.
        Configurations.initializeClass();
        return s_businessObjectTypes;
    }
}
