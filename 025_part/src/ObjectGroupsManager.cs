/*
 * Runs two fixed parameterized queries over the tscfg010 table and returns the rows as
 * ObjectGroups. List takes a range of object group keys and returns an iterator; Show looks up one
 * key and returns a single object. The query specs are built once in static fields, and the static
 * constructor attaches their named parameters. Each query also has an add method that hands the
 * same spec and arguments to the base addBaanSqlQuery and returns nothing.
 */
using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ObjectGroupsManager:BusinessObjectManager
{
  static System.Type[] s_businessObjectTypes = {
    System.Type.GetType("ObjectGroups"),
    };
  static private BusinessObjectManager.BaanSqlQuerySpec s_bsq_List =
     new BusinessObjectManager.BaanSqlQuerySpec ( 
    "select tscfg010.* from tscfg010 where tscfg010._index1 inrange {:FromObjectGroup} and {:ToObjectGroup}" /* SqlQueryText */,
    "List" /* SqlQueryName */ ,
    (BusinessObjectManager.BaanSqlQueryLayoutSpec) null /* layout */ ,  
    System.Type.GetType("ObjectGroups") /* BusinessObjectType */);
  static private BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show =
     new BusinessObjectManager.BaanSqlQuerySpec ( 
    "select tscfg010.* from tscfg010 where tscfg010.cogr = :ThisObjectGroup" /* SqlQueryText */,
    "Show" /* SqlQueryName */ ,
    (BusinessObjectManager.BaanSqlQueryLayoutSpec) null /* layout */ ,  
    System.Type.GetType("ObjectGroups") /* BusinessObjectType */);

  static ObjectGroupsManager()
  {
    // Parameter specs are listed in the order the methods supply their argument arrays, so From
    // must come before To, and each placeholder name in the query text must match a spec name.
    s_bsq_List.setParameters( new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
      new BusinessObjectManager.BaanSqlQueryParameterSpec (
                          "FromObjectGroup", "string", "tscfg010.cogr" ),
      new BusinessObjectManager.BaanSqlQueryParameterSpec (
                          "ToObjectGroup", "string", "tscfg010.cogr" )
      
    });
    s_bsq_Show.setParameters( new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
      new BusinessObjectManager.BaanSqlQueryParameterSpec (
                          "ThisObjectGroup", "string", "tscfg010.cogr" )
    });
  }

  public ObjectGroupsManager()
  {
  }

  public ObjectGroupsIterator List( 
    string p_FromObjectGroup, string p_ToObjectGroup )
  {
    return new ObjectGroupsIterator ( 
                     baanSqlQueryIterator ( s_bsq_List,  new string[] {
                                                        p_FromObjectGroup, p_ToObjectGroup
                                                         } 
                     )
           );
  }

  public void addList( 
    string p_FromObjectGroup, string p_ToObjectGroup )
  {
    addBaanSqlQuery ( s_bsq_List, new string[] {
                                                      p_FromObjectGroup, p_ToObjectGroup
                                                       } );
  }

  public ObjectGroups Show( string p_ThisObjectGroup )
  {
    BusinessObject bo =  baanSqlQueryBusinessObject ( s_bsq_Show, new string[] {
        p_ThisObjectGroup
     } );
    // A null from the base is passed on as null rather than wrapped.
    return ( bo!= null) ? new ObjectGroups (bo ) : null;
  }

  public void addShow(string p_ThisObjectGroup )
  {
    addBaanSqlQuery ( s_bsq_Show, new string[] {
        p_ThisObjectGroup
     } );
  }

  protected override System.Type[] getBusinessObjectTypes() {
    // Forces the ObjectGroups static constructor to run, so its tags are registered before the
    // base uses the returned types.
    ObjectGroups.initializeClass();
    return s_businessObjectTypes;
  }
}
