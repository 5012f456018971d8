using System;
using System.Runtime.InteropServices;
[ClassInterface(ClassInterfaceType.AutoDual)]
public class PlannedActivitiesManager: OpenWorld.Adapter.Boi.BusinessObjectManager {
    /// <summary>
    /// Array holding types of all leading BO's that can be navigated bij this manager.
    /// </summary>
    private static Type[] s_businessObjectTypes = new Type[] {
        Type.GetType("PlannedActivities")
    };

    #region SQL Query Constructions
    /// <summary>
    /// SQLQuery specifications.
    /// </summary>
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_list = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec("select tsspc200.* from tsspc200 where tsspc200._index1 inrange {:FromConfiguration,:FromActivity,:FromActivityNumber} and {:ToConfiguration,:ToActivity,:ToActivityNumber}", "list", null, Type.GetType("PlannedActivities"));
    #endregion
    /// <summary>
    /// Sets the parameters of the SQL query specifications.
    /// </summary>
    static PlannedActivitiesManager() {
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] l_bsqps_list = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] {
                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromConfiguration", "string", "tsspc200.ccfg"),
                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToConfiguration", "string", "tsspc200.ccfg"),
                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromActivity", "string", "tsspc200.crac"),
                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToActivity", "string", "tsspc200.crac"),
                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("FromActivityNumber", "i2", "tsspc200.aseq"),
                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("ToActivityNumber", "i2", "tsspc200.aseq")};
        s_bsq_list.setParameters(l_bsqps_list);
    }
    /// <summary>
    /// Constructs a new instance.
    /// </summary>
    public PlannedActivitiesManager() : 
            base() {
    }
    /// <summary>
    /// Gets the planned iterator.
    /// </summary>
    ///
    ///<param name="p_FromConfiguration">Value of the configuration from.</param>
    ///<param name="p_ToConfiguration">Value of the configuration to.</param>
    ///<param name="p_FromActivity">Value of the activity from.</param>
    ///<param name="p_ToActivity">Value of the activity to.</param>
    ///<param name="p_FromActivityNumber">Value that holds the activity number from.</param>
    ///<param name="p_ToActivityNumber">Value that holds the activity number to.</param>
    ///<returns>Collection based on the specified search arguments.</returns>
    public PlannedActivitiesIterator list(string p_FromConfiguration, string p_ToConfiguration, string p_FromActivity, string p_ToActivity, short p_FromActivityNumber, short p_ToActivityNumber) {
        string[] l_parms = new string[6];
        l_parms[0] = p_FromConfiguration;
        l_parms[1] = p_ToConfiguration;
        l_parms[2] = p_FromActivity;
        l_parms[3] = p_ToActivity;
        l_parms[4] = p_FromActivityNumber.ToString();
        l_parms[5] = p_ToActivityNumber.ToString();
        return new PlannedActivitiesIterator(this.baanSqlQueryIterator(s_bsq_list, l_parms));
    }
    /// <summary>
    /// Adds the list query with the specified search arguments.
    /// </summary>
    public void addList(string p_FromConfiguration, string p_ToConfiguration, string p_FromActivity, string p_ToActivity, short p_FromActivityNumber, short p_ToActivityNumber) {
        string[] l_parms = new string[6];
        l_parms[0] = p_FromConfiguration;
        l_parms[1] = p_ToConfiguration;
        l_parms[2] = p_FromActivity;
        l_parms[3] = p_ToActivity;
        l_parms[4] = p_FromActivityNumber.ToString();
        l_parms[5] = p_ToActivityNumber.ToString();
        this.addBaanSqlQuery(s_bsq_list, l_parms);
    }
    protected override Type[] getBusinessObjectTypes() {
        PlannedActivities.initializeClass();
        return s_businessObjectTypes;
    }
}
