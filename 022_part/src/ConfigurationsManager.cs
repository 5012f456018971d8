/*
 * Offers three remote configuration calls: two list calls and one show call. Each is backed by a
 * static BaanDllCallSpec that names the DLL function and the result type. A caller's arguments
 * become an array of strings plus an array of business objects, and baanDllCallBusinessObject
 * sends both with the spec. A null reply comes back as null; any other reply is wrapped in the
 * typed result class. Static field initializers create the specs, and the static constructor then
 * attaches their parameter lists, so each spec is complete before any instance method runs.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConfigurationsManager : BusinessObjectManager  {

	public ConfigurationsManager() {
	}

	private static BaanDllCallSpec s_bdc_ListAllConfigurations = new BaanDllCallSpec("otsboidll350005", "tsboidll350005.ListAllConfigurations", null, "elements", Type.GetType("ListResultAllConfigurations"));
	public ListResultAllConfigurations ListAllConfigurations(String p_FromConfiguration, int p_SetSize, int p_CallId, String p_SetComplete) {
		// These four values match, in order, the four non-object IN or INOUT parameters declared
		// for this spec below: fccf, ssiz, clid and stcm. The ints are sent as their ToString
		// text, so a set size of 25 travels as "25".
		String[] paramValues = { p_FromConfiguration, p_SetSize.ToString(), p_CallId.ToString(), p_SetComplete };
		BusinessObject[] paramBOs = { };
		BusinessObject retBO = baanDllCallBusinessObject(s_bdc_ListAllConfigurations, paramValues, paramBOs);
		// A null reply gives null, so callers must check the result before reading its members.
		return (retBO == null) ? null : new ListResultAllConfigurations(retBO);
	}

	private static BaanDllCallSpec s_bdc_List = new BaanDllCallSpec("otsboidll350005", "tsboidll350005.List", "i4", null, Type.GetType("ListResultConfigurations"));
	public ListResultConfigurations List(String p_FromConfiguration, String p_ToConfiguration, int p_SetSize, int p_CallId, String p_SetComplete) {
		// These five values line up with fccf, tccf, ssiz, clid and stcm in this spec's parameter
		// list. When a parameter is added, keep both lists in the same order.
		String[] paramValues = { p_FromConfiguration, p_ToConfiguration, p_SetSize.ToString(), p_CallId.ToString(), p_SetComplete };
		BusinessObject[] paramBOs = { };
		BusinessObject retBO = baanDllCallBusinessObject(s_bdc_List, paramValues, paramBOs);
		return (retBO == null) ? null : new ListResultConfigurations(retBO);
	}

	private static BaanDllCallSpec s_bdc_Show = new BaanDllCallSpec("otsboidll350005", "tsboidll350005.Show", "i4", null, Type.GetType("ShowResultConfigurations"));
	public ShowResultConfigurations Show(ConfigurationsKeyFieldsWrapper p_ConfigurationsKeyFieldsWrapper) {
		String[] paramValues = { };
		// There are no string values here. The wrapper is the only argument and matches the "bkfl"
		// IN parameter, the same text as ConfigurationsKeyFieldsWrapper._TAG_NAME.
		BusinessObject[] paramBOs = { p_ConfigurationsKeyFieldsWrapper };
		BusinessObject retBO = baanDllCallBusinessObject(s_bdc_Show, paramValues, paramBOs);
		return (retBO == null) ? null : new ShowResultConfigurations(retBO);
	}

	private static Type[] s_businessObjectTypes = {
		Type.GetType("ListResultAllConfigurations"),
		Type.GetType("ListResultConfigurations"),
		Type.GetType("ShowResultConfigurations")
	};

	protected override Type[] getBusinessObjectTypes() {
		// Each result class has an explicit static constructor, so calling its initializeClass
		// runs that registration before the returned types are used.
		ListResultAllConfigurations.initializeClass();
		ListResultConfigurations.initializeClass();
		ShowResultConfigurations.initializeClass();
		return ConfigurationsManager.s_businessObjectTypes;
	}

	/// <summary>
	/// In both list specs, the OUT names recordsetconfigurations, nrec and BaanErrorDoc and the
	/// INOUT names clid and stcm equal the member tags that the two list result classes register.
	/// Renaming one side alone would leave them unmatched.
	/// </summary>
	static ConfigurationsManager() {
		s_bdc_ListAllConfigurations.setParameters(new BaanDllCallParameterSpec[] {
			new BaanDllCallParameterSpec(false, ScopeValue.IN, "fccf", "string", "8"),
			new BaanDllCallParameterSpec(true, ScopeValue.OUT, "recordsetconfigurations", "RecordSetConfigurations", null),
			new BaanDllCallParameterSpec(false, ScopeValue.OUT, "nrec", "i4", null),
			new BaanDllCallParameterSpec(false, ScopeValue.IN, "ssiz", "i4", null),
			new BaanDllCallParameterSpec(false, ScopeValue.INOUT, "clid", "i4", null),
			new BaanDllCallParameterSpec(false, ScopeValue.INOUT, "stcm", "string", "1"),
			new BaanDllCallParameterSpec(true, ScopeValue.OUT, "BaanErrorDoc", "BaanErrorDoc", null)
		});
		s_bdc_List.setParameters(new BaanDllCallParameterSpec[] {
			new BaanDllCallParameterSpec(false, ScopeValue.IN, "fccf", "string", "8"),
			new BaanDllCallParameterSpec(false, ScopeValue.IN, "tccf", "string", "8"),
			new BaanDllCallParameterSpec(true, ScopeValue.OUT, "recordsetconfigurations", "RecordSetConfigurations", null),
			new BaanDllCallParameterSpec(false, ScopeValue.OUT, "nrec", "i4", null),
			new BaanDllCallParameterSpec(false, ScopeValue.IN, "ssiz", "i4", null),
			new BaanDllCallParameterSpec(false, ScopeValue.INOUT, "clid", "i4", null),
			new BaanDllCallParameterSpec(false, ScopeValue.INOUT, "stcm", "string", "1"),
			new BaanDllCallParameterSpec(true, ScopeValue.OUT, "BaanErrorDoc", "BaanErrorDoc", null)
		});
		s_bdc_Show.setParameters(new BaanDllCallParameterSpec[] {
			new BaanDllCallParameterSpec(true, ScopeValue.IN, "bkfl", "ConfigurationsKeyFieldsWrapper", null),
			new BaanDllCallParameterSpec(true, ScopeValue.OUT, "recordsetconfigurations", "RecordSetConfigurations", null),
			new BaanDllCallParameterSpec(true, ScopeValue.OUT, "BaanErrorDoc", "BaanErrorDoc", null)
		});
	}

} // class ConfigurationsManager
