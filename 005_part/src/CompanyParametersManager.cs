/*
 * Calls one remote show method for a single company number and wraps the reply in a
 * ShowResultCompanyParameters. The static constructor builds one shared call spec that names the
 * library, the method, the return type and three parameter specs. Show reuses that spec on every
 * call, passing the company as a string scalar and no structure inputs. getBusinessObjectTypes
 * makes the result class register its type info before it returns the array of result types.
 */
using System;
using OpenWorld.Adapter.Boi;
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CompanyParametersManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanDllCallSpec s_bdc_Show;
    /// <summary>
    /// Type.GetType with a bare name searches only the calling assembly and the core library, so it
    /// resolves these classes because they declare no namespace.
    /// </summary>
    private static System.Type[] s_businessObjectTypes = {
        System.Type.GetType("ShowResultCompanyParameters")
    };
    public CompanyParametersManager()
        : base()
    {
    }
    public ShowResultCompanyParameters Show(short p_ThisCompany)
    {
        // The short is passed as its decimal text, which matches the "i2" type given to the ncmp
        // parameter spec.
        string[] scalarInputs = {
            p_ThisCompany.ToString()
        };
        OpenWorld.Adapter.Boi.BusinessObject[] structureInputs = {
        };
        OpenWorld.Adapter.Boi.BusinessObject bo;
        bo = this.baanDllCallBusinessObject(s_bdc_Show, scalarInputs, structureInputs);
        // When the call returns no business object, Show returns null rather than an empty result
        // wrapper.
        return ((bo != null) ? new ShowResultCompanyParameters(bo) : null);
    }
    protected override Type[] getBusinessObjectTypes()
    {
        // Calling a static member first runs the result class's static constructor, so its tags
        // and member layout are registered before the types are handed back.
        ShowResultCompanyParameters.initializeClass();
        return s_businessObjectTypes;
    }
    static CompanyParametersManager()
    {
        s_bdc_Show = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanDllCallSpec("otsboidll350006", /* boDll */
                                          "tsboidll350006.show", /* method */
                                          "i4", /* returns */
                                          null, /* funcName */
                                          Type.GetType("ShowResultCompanyParameters")); /* typeName */

        // The i2 company parameter comes first, then the two element parameters. Their names equal
        // the tags that ShowResultCompanyParameters registers for members 1 and 2.
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanDllCallParameterSpec[] showSpecs =
        {
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanDllCallParameterSpec(
            false, OpenWorld.Adapter.Boi.ScopeValue.LOCAL, "ncmp", "i2", null ),
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanDllCallParameterSpec(
            true, OpenWorld.Adapter.Boi.ScopeValue.ELEMENT, "recordsetcompanyparameters", "RecordSetCompanyParameters", null ),
        new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanDllCallParameterSpec(
            true, OpenWorld.Adapter.Boi.ScopeValue.ELEMENT, "BaanErrorDoc", "BaanErrorDoc", null )
        };
        s_bdc_Show.setParameters(showSpecs);
    }
}
