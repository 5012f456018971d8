/*
 * Fetches backend dates through a backend DLL call with two string output parameters, MinDate and
 * MaxDate, and wraps the result as a BackendDates object. The call spec is created in a static
 * field, and its parameters are attached in the static constructor. Because of this,
 * GetBackendDates passes only empty vector and object arrays. getBusinessObjectTypes runs
 * BackendDates' static setup before returning the managed type list.
 */
using OpenWorld.Adapter.Boi;
using System;
using System.Runtime.InteropServices;
/**
 * =========================================================================<p>
 * Business Object Manager class <i>DateManager</i>
 * <hr>
 * Description:
 * Business Object Manager class manages the Business Objects of the Backend Dates BOM
 * =========================================================================
 */
[ClassInterface(ClassInterfaceType.AutoDual)]
public class DateManager : BusinessObjectManager 
{
    private static Type[] s_businessObjectTypes =
        new Type[] { Type.GetType("BackendDates") };
    public DateManager() {}

    private static BaanDllCallSpec s_bdc_GetBackendDates =
        new BaanDllCallSpec("otsboidll350007",
                "tsboidll350007.getbackenddates",
                null, "elements",
                Type.GetType("BackendDates"));


    static DateManager()
    {
        BaanDllCallParameterSpec [] parameters =
        {
            new BaanDllCallParameterSpec(
                false, ScopeValue.OUTPUT,
                "MinDate",
                "string",
                "19"),
            new BaanDllCallParameterSpec(
                false, ScopeValue.OUTPUT,
                "MaxDate",
                "string",
                "19"),
        };
        // Runs after the static field initializer has created the spec, so the spec is not null
        // here.
        s_bdc_GetBackendDates.setParameters(parameters);
    }

    

//---------------------------------------
//		GetBackendDates
//---------------------------------------
	public BackendDates GetBackendDates()
	{
		String[] vectorComponents = new String[]{};
		BusinessObject[] businessObjects = new BusinessObject[]{};
		BusinessObject elements = baanDllCallBusinessObject (s_bdc_GetBackendDates, vectorComponents,  businessObjects);

		// A null result from the call gives null, not an empty BackendDates.
		return (elements != null ? new BackendDates(elements) : (BackendDates) null);
	}


    protected override System.Type[] getBusinessObjectTypes() {
        BackendDates.initializeClass();
        return s_businessObjectTypes;
    }
}
