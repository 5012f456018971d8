/*
 * Wraps two fixed Baan SQL queries on table danch220 as typed calls: show fetches one row for an
 * object and method, and list fetches the rows inside an index range. Each public method turns its
 * arguments into an ordered string array and passes it to the base manager with a static query
 * spec built once in the static constructor.
 */
using System;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDispatch exposes the class to COM clients through late-bound IDispatch.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDispatch)]
public class ServerRunsManager : BusinessObjectManager {
	
	
	public ServerRunsManager () {
	}
	
	/// <summary>
	/// Returns the row with the highest runn for this serv and smet, because the query sorts runn
	/// descending and keeps one row; returns null when the base query gives no object.
	/// </summary>
	public ServerRuns show (string p_thisSynchronizationObject, byte p_thisSynchronizationMethod) {
		string[] v_params = new string[2];
		v_params[0] = p_thisSynchronizationObject;
		v_params[1] = p_thisSynchronizationMethod.ToString ();
		BusinessObject v_businessObject = base.baanSqlQueryBusinessObject (s_bsq_show, v_params);
		return (v_businessObject != null ? new ServerRuns (v_businessObject) : null);
	}
	
	/// <summary>
	/// Takes the same parameters as show but passes them to addBaanSqlQuery instead of running the
	/// query here, so nothing is returned.
	/// </summary>
	public void addShow (string p_thisSynchronizationObject, byte p_thisSynchronizationMethod) {
		string[] v_params = new string[2];
		v_params[0] = p_thisSynchronizationObject;
		v_params[1] = p_thisSynchronizationMethod.ToString ();
		base.addBaanSqlQuery (s_bsq_show, v_params);
	}
	
	public ServerRunsIterator list (string p_fromSynchronizationObject, string p_toSynchronizationObject, byte p_fromSynchronizationMethod, byte p_toSynchronizationMethod, int p_fromServerRun, int p_toServerRun) {
		// The slot order mirrors the setParameters list in the static constructor, which puts both
		// bounds of each key part side by side, unlike the inrange clause, which groups all from
		// values and then all to values.
		string[] v_params = new string[6];
		v_params[0] = p_fromSynchronizationObject;
		v_params[1] = p_toSynchronizationObject;
		v_params[2] = p_fromSynchronizationMethod.ToString ();
		v_params[3] = p_toSynchronizationMethod.ToString ();
		v_params[4] = p_fromServerRun.ToString ();
		v_params[5] = p_toServerRun.ToString ();
		// The bounds are compared as {serv, smet, runn} keys of _index1, so from "A",0,0 to
		// "A",255,2147483647 covers every run of object A.
		return new ServerRunsIterator (base.baanSqlQueryIterator (s_bsq_list, v_params));
	}
	
	public void addList (string p_fromSynchronizationObject, string p_toSynchronizationObject, byte p_fromSynchronizationMethod, byte p_toSynchronizationMethod, int p_fromServerRun, int p_toServerRun) {
		string[] v_params = new string[6];
		v_params[0] = p_fromSynchronizationObject;
		v_params[1] = p_toSynchronizationObject;
		v_params[2] = p_fromSynchronizationMethod.ToString ();
		v_params[3] = p_toSynchronizationMethod.ToString ();
		v_params[4] = p_fromServerRun.ToString ();
		v_params[5] = p_toServerRun.ToString ();
		base.addBaanSqlQuery (s_bsq_list, v_params);
	}
	
	
	
	/**
	 * @see BusinessObjectManager#getBusinessObjectTypes()
	 */
	protected override Type[] getBusinessObjectTypes () {
		// ServerRuns is initialized before its type is handed to the base manager.
		ServerRuns.initializeClass ();
		return s_businessObjectTypes;
	}
	
	/// <summary>
	/// Type.GetType with a bare name searches only the calling assembly and the core library, and
	/// gives null if ServerRuns is not found there.
	/// </summary>
	private static Type[] s_businessObjectTypes = new Type[] {
		Type.GetType ("ServerRuns")
	};
	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_show;
	private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list;
	
	static ServerRunsManager () {
		/* layout spec */
		BusinessObjectManager.BaanSqlQueryLayoutSpec v_layout = null;
		s_bsq_show = new BusinessObjectManager.BaanSqlQuerySpec ("select danch220.* from danch220 where danch220.serv = :thisSynchronizationObject and danch220.smet = :thisSynchronizationMethod order by danch220.runn DESC as set with 1 rows", "show", v_layout, Type.GetType ("ServerRuns"));
		s_bsq_show.setParameters (new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
			new BusinessObjectManager.BaanSqlQueryParameterSpec ("thisSynchronizationObject", "string", "danch210.serv"), 
				new BusinessObjectManager.BaanSqlQueryParameterSpec ("thisSynchronizationMethod", "ui1", "danch220.smet")
		});
		s_bsq_list = new BusinessObjectManager.BaanSqlQuerySpec ("select danch220.* from danch220 where danch220._index1 inrange {:fromSynchronizationObject,:fromSynchronizationMethod,:fromServerRun} and {:toSynchronizationObject,:toSynchronizationMethod,:toServerRun}", "list", v_layout, Type.GetType ("ServerRuns"));
		// The parameter type names ui1 and i4 match the byte and int arguments that the public
		// methods convert to text.
		s_bsq_list.setParameters (new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
			new BusinessObjectManager.BaanSqlQueryParameterSpec ("fromSynchronizationObject", "string", "danch210.serv"), 
				new BusinessObjectManager.BaanSqlQueryParameterSpec ("toSynchronizationObject", "string", "danch210.serv"), 
				new BusinessObjectManager.BaanSqlQueryParameterSpec ("fromSynchronizationMethod", "ui1", "danch220.smet"), 
				new BusinessObjectManager.BaanSqlQueryParameterSpec ("toSynchronizationMethod", "ui1", "danch220.smet"), 
				new BusinessObjectManager.BaanSqlQueryParameterSpec ("fromServerRun", "i4", "danch220.runn"), 
				new BusinessObjectManager.BaanSqlQueryParameterSpec ("toServerRun", "i4", "danch220.runn")
		});
	}
}
