using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class TasksManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
  private static readonly Type[] s_businessObjectTypes;
  
  private static readonly BaanSqlQuerySpec s_bsq_List;
  private static readonly BaanSqlQuerySpec s_bsq_Show;
  
  public TasksManager() : base()
	{
	}

	/**
   * Returns iterator of Tasks.
   * @param p_FromTask From index1
   * @param p_ToTask To index1
   * @return Tasks Iterator
   */
  public TasksIterator List(String p_FromTask, String p_ToTask)
  {
    return new TasksIterator(baanSqlQueryIterator(s_bsq_List, new String[] { p_FromTask, p_ToTask }));
  }

  /**
   * Adds Tasks List Record to the Transaction Manager.
   * @param p_FromTask From index1
   * @param p_ToTask To index1
   */
  public void addList(String p_FromTask, String p_ToTask)
  {
    addBaanSqlQuery(s_bsq_List, new String[] { p_FromTask, p_ToTask });
  }
	
	/**
   * Returns Tasks.
   * @param p_ThisTask Task
   * @return New Tasks instance filled with returned data.
   */
  public Tasks Show(String p_ThisTask)
  {
    BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, new String[] { p_ThisTask });

    return (bo != null ? new Tasks(bo) : null);
  }

  /**
   * Adds Tasks Show Record to the Transaction Manager.
   * @param p_ThisTask Task
   */
  public void addShow(String p_ThisTask)
  {
    addBaanSqlQuery(s_bsq_Show, new String[] { p_ThisTask });
  }

  protected override Type[] getBusinessObjectTypes()
  {
    Tasks.initializeClass();

    return s_businessObjectTypes;
  }

  static TasksManager()
  {
    s_businessObjectTypes = new Type[] { typeof(Tasks) };
    
    s_bsq_List = new BaanSqlQuerySpec(
    	"select tsmdm015.*,tsmdm010.desc:tsmdm010desc,tcmcs048.dsca:tcmcs048dsca " +
      "from tsmdm015,tsmdm010,tcmcs048 " +
      "where tsmdm015._index1 inrange {:FromTask} and {:ToTask} " +
      "and tsmdm015.clrt refers to tsmdm010 unref clear " +
      "and tsmdm015.cpcp refers to tcmcs048 unref clear", "List", (BaanSqlQueryLayoutSpec)null, typeof(Tasks));
    s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[]
      {
       	new BaanSqlQueryParameterSpec("FromTask", "string", "tsmdm015.ctsk"),
				new BaanSqlQueryParameterSpec("ToTask", "string", "tsmdm015.ctsk")
      });

    s_bsq_Show = new BaanSqlQuerySpec(
    	"select tsmdm015.*,tsmdm010.desc:tsmdm010desc,tcmcs048.dsca:tcmcs048dsca " +
      "from tsmdm015,tsmdm010,tcmcs048 " +
      "where tsmdm015.ctsk = :ThisTask " +
      "and tsmdm015.clrt refers to tsmdm010 unref clear " +
      "and tsmdm015.cpcp refers to tcmcs048 unref clear", "Show", (BaanSqlQueryLayoutSpec)null, typeof(Tasks));
    s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[]
      {
				new BaanSqlQueryParameterSpec("ThisTask", "string", "tsmdm015.ctsk")
      });
  }
}
