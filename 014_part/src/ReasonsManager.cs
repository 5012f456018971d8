using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ReasonsManager: BusinessObjectManager
{
    private static Type[] s_businessObjectTypes = {typeof(Reasons)};

    private static BaanSqlQuerySpec s_bsq_List =
        new BaanSqlQuerySpec("select tcmcs005.* from tcmcs005 where tcmcs005._index1 inrange {:FromReason} and {:ToReason} and tcmcs005.rstp in (tcmcs.rstp.cancel,tcmcs.rstp.interrupt)", "List", null, typeof(Reasons));
    private static BaanSqlQuerySpec s_bsq_Show =
        new BaanSqlQuerySpec("select tcmcs005.* from tcmcs005 where tcmcs005.cdis = :ThisReason and tcmcs005.rstp in (tcmcs.rstp.cancel,tcmcs.rstp.interrupt)", "Show", null, typeof(Reasons));

    /// <summary>
    /// Static constructor for this class; executed by the CLR before
    /// first execution of any method of this class.
    /// Sets the SQL statements query parameters array.
    /// </summary>
    static ReasonsManager()
    {
        s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[] {
            new BaanSqlQueryParameterSpec("FromReason", "string", "tcmcs005.cdis"),
            new BaanSqlQueryParameterSpec("ToReason", "string", "tcmcs005.cdis") });
        s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[] {
            new BaanSqlQueryParameterSpec("ThisReason", "string", "tcmcs005.cdis") });
    }

    /// <summary>
    /// Default constructor of /ReasonsManager/.
    /// </summary>
    public ReasonsManager() {}

    /// <summary>
    /// Multiple objects SQL query for BaanSQL SELECT statement below.<ul>
    /// <li>Default filter conditions are those in this statement.</li>
    /// <li>Default ordering conditions are those in this statement.</li></ul><p>
    /// <pre>
    /// select tcmcs005.* from tcmcs005 where tcmcs005._index1 inrange {:FromReason} and {:ToReason} and tcmcs005.rstp in (tcmcs.rstp.cancel,tcmcs.rstp.interrupt)
    /// </pre>
    /// </summary>
    /// <param name="p_FromReason">
    /// Field tcmcs005.cdis. Type: tcmcs.domn.cdis
    /// </param>
    /// <param name="p_ToReason">
    /// Field tcmcs005.cdis. Type: tcmcs.domn.cdis
    /// </param>
    /// <returns>
    /// Iterator to access the Reasons for this SQL query method.
    /// </returns>
    public ReasonsIterator List(string p_FromReason, string p_ToReason)
    {
        String[] paramList = { p_FromReason, p_ToReason };
        return new ReasonsIterator(baanSqlQueryIterator(s_bsq_List, paramList));
    }

    /// <summary>
    /// Queues a /List/ statement for later execution in a BaanSqlJavaHelper. <p>
    /// The prepareLib statement must be invoked prior to adding any queries.
    /// Default filter conditions are those in this statement.
    /// Default ordering conditions are those in this statement.
    /// </summary>
    /// <param name="p_FromReason">
    /// Field tcmcs005.cdis. Type: tcmcs.domn.cdis
    /// </param>
    /// <param name="p_ToReason">
    /// Field tcmcs005.cdis. Type: tcmcs.domn.cdis
    /// </param>
    public void addList(string p_FromReason, string p_ToReason)
    {
        String[] paramList = { p_FromReason, p_ToReason };
        addBaanSqlQuery(s_bsq_List, paramList);
    }

    /// <summary>Single object SQL query for BaanSQL SELECT statement below.<ul>
    /// <li>Default filter conditions are those in this statement.</li></ul><p>
    /// <pre>
    /// select tcmcs005.* from tcmcs005 where tcmcs005.cdis = :ThisReason and tcmcs005.rstp in (tcmcs.rstp.cancel,tcmcs.rstp.interrupt)
    /// </pre>
    /// </summary>
    /// <param name="p_ThisReason">
    /// Field tcmcs005.cdis. Type: tcmcs.domn.cdis
    /// </param>
    /// <returns>The found Reasons</returns>
    public Reasons Show(string p_ThisReason)
    {
        String[] paramList = { p_ThisReason };
        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, paramList);
        if (bo != null)
        {
            return new Reasons(bo);
        }
        return null;
    }

    /// <summary>
    /// Queues a /Show/ statement for later execution in a BaanSqlJavaHelper. <p>
    /// The prepareLib statement must be invoked prior to adding any queries.
    /// Default filter conditions are those in this statement.
    /// </summary>
    /// <param name="p_ThisReason">
    /// Field tcmcs005.cdis. Type: tcmcs.domn.cdis
    /// </param>
    public void addShow(string p_ThisReason)
    {
        String[] paramList = { p_ThisReason };
        addBaanSqlQuery(s_bsq_Show, paramList);
    }

    /// <summary>
    /// Get the business objects supported in this manager.
    /// This method makes sure that the supported business objects have
    /// initialized by executing their static constructors.
    /// </summary>
    /// <returns>array of supported buiness objects of this manager</returns>
    override protected Type[] getBusinessObjectTypes()
    {
        Reasons.initializeClass();
        return s_businessObjectTypes;
    }

}
