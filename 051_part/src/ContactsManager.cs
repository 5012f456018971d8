/*
 * Runs two prepared queries on the tccom140 table and returns Contacts objects. show fetches one
 * row by exact contact code, and list iterates rows whose index lies between two codes. The static
 * constructor builds both query specs and the result type list once. Each query has a method that
 * runs it at once, and an add method that only passes the same spec and parameters to
 * addBaanSqlQuery.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ContactsManager : BusinessObjectManager {
  private static System.Type[] s_businessObjectTypes;

  private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_show;

  private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_list;

  public ContactsManager() :
         
        base() {
  }

  public Contacts show(string p_contactCode) {
    BusinessObject businessObject = baanSqlQueryBusinessObject(s_bsq_show, new string[] { p_contactCode });
    // A null result from the base query is returned as null rather than wrapped.
    return businessObject != null ? new Contacts(businessObject) : ((Contacts)null);
  }

  public void addShow(string p_contactCode) {
    addBaanSqlQuery(s_bsq_show, new string[] { p_contactCode });
  }

  public ContactsIterator list(string p_fromContactCode, string p_toContactCode) {
    return new ContactsIterator(baanSqlQueryIterator(s_bsq_list, new string[] { p_fromContactCode, p_toContactCode }));
  }

  public void addList(string p_fromContactCode, string p_toContactCode) {
    addBaanSqlQuery(s_bsq_list, new string[] { p_fromContactCode, p_toContactCode });
  }

  /// <summary>
  /// Calls Contacts.initializeClass first so that Contacts is registered before its type is handed
  /// back.
  /// </summary>
  protected override System.Type[] getBusinessObjectTypes() {
    Contacts.initializeClass();
    return s_businessObjectTypes;
  }
  static ContactsManager() {
    s_businessObjectTypes=new System.Type[] {System.Type.GetType("Contacts")};
    BusinessObjectManager.BaanSqlQueryLayoutSpec layoutSpec = null;
    // The single parameter :contactCode is declared as a string tied to column ccnt and is filled
    // from show's one-element array.
    s_bsq_show=new BusinessObjectManager.BaanSqlQuerySpec("select tccom140.* from tccom140 where tccom140.ccnt = :contactCode", "show", layoutSpec, System.Type.GetType("Contacts"));
    s_bsq_show.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] {new BusinessObjectManager.BaanSqlQueryParameterSpec("contactCode", "string", "tccom140.ccnt")});
    layoutSpec = null;
    // setParameters lists fromContactCode before toContactCode, the same order list and addList
    // use in their arrays.
    s_bsq_list=new BusinessObjectManager.BaanSqlQuerySpec("select tccom140.* from tccom140 where tccom140._index1 inrange {:fromContactCode} and {:toContactCode}", "list", layoutSpec, System.Type.GetType("Contacts"));
    s_bsq_list.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] {new BusinessObjectManager.BaanSqlQueryParameterSpec("fromContactCode", "string", "tccom140.ccnt"), new BusinessObjectManager.BaanSqlQueryParameterSpec("toContactCode", "string", "tccom140.ccnt")});
  }
}
