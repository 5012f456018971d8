/*
 * Describes three remote calls (List, Show and ListAllObjects) as static call specifications built
 * once in the static constructor. Each specification names a library, a function and an ordered
 * parameter list with types and IN, OUT or INOUT scope. Each public method packs its arguments
 * into a string array and a business object array, then passes them with its spec to the inherited
 * baanDllCallBusinessObject. A non-null result is wrapped in the matching result type.
 * getBusinessObjectTypes initializes the three result classes and hands their types to the base
 * class.
 */
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual makes the runtime generate a dual COM interface for the class, so COM clients can call
/// List, Show and ListAllObjects directly.
/// </summary>
[System.Runtime.InteropServices.ClassInterface(
     System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ObjectsManager : BusinessObjectManager
{
     // Children:
     private static BaanDllCallSpec s_bdc_List;
     /// <summary>
     /// Set once in the static constructor and shared by every instance; Show's spec takes its key
     /// as a business object, not as strings.
     /// </summary>
     private static BaanDllCallSpec s_bdc_Show;
     /// <summary>
     /// Unlike the other two specs, this one is built with a null third argument and "elements" as
     /// the fourth.
     /// </summary>
     private static BaanDllCallSpec s_bdc_ListAllObjects;

     // Depends:
     private static System.Type[] s_businessObjectTypes = new System.Type[]
     {
          typeof(ListResultObjects)
          , typeof(ListResultAllObjects)
          , typeof(ShowResultObjects)
     };

     /// <summary>
     /// Runs once before the class is first used, so all three specs are complete before any
     /// business method reads them. Each spec is created first and only then given its parameter
     /// array.
     /// </summary>
     static ObjectsManager()
     {
          // Population of List:
          s_bdc_List = new BaanDllCallSpec("otsboidll350004"
               , "tsboidll350004.List"
               , "i4"
               , null
               , typeof(ListResultObjects)
          );

          // Population of List's parameters:
          s_bdc_List.setParameters(new BaanDllCallParameterSpec[]
          {
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "ccfg", "string"
                    , "8"), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "ccfg", "string"
                    , "8"), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "crob", "string"
                    , "50"), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "crob", "string"
                    , "50"), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "oseq", "i2", null), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "oseq", "i2", null), 
               new BaanDllCallParameterSpec(true, ScopeValue.OUT, "recordsetobjects"
                    , "RecordSetObjects", null), 
               new BaanDllCallParameterSpec(false, ScopeValue.OUT, "nrec", "i4", null), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "ssiz", "i4", null), 
               new BaanDllCallParameterSpec(false, ScopeValue.INOUT, "clid", "i4"
                    , null), 
               new BaanDllCallParameterSpec(false, ScopeValue.INOUT, "stcm", "string"
                    , "1"), 
               new BaanDllCallParameterSpec(true, ScopeValue.OUT, "BaanErrorDoc"
                    , "BaanErrorDoc", null)
          });

          // Population of Show:
          s_bdc_Show = new BaanDllCallSpec("otsboidll350004"
               , "tsboidll350004.Show"
               , "i4"
               , null
               , typeof(ShowResultObjects)
          );

          // Population of Show's parameters:
          s_bdc_Show.setParameters(new BaanDllCallParameterSpec[]
          {
               new BaanDllCallParameterSpec(true, ScopeValue.IN, "bkfl"
                    , "ObjectsKeyFieldsWrapper", null), 
               new BaanDllCallParameterSpec(true, ScopeValue.OUT, "recordsetobjects"
                    , "RecordSetObjects", null), 
               new BaanDllCallParameterSpec(true, ScopeValue.OUT, "BaanErrorDoc"
                    , "BaanErrorDoc", null)
          });

          // Population of ListAllObjects:
          s_bdc_ListAllObjects = new BaanDllCallSpec("otsboidll350004"
               , "tsboidll350004.ListAllObjects"
               , null
               , "elements"
               , typeof(ListResultAllObjects)
          );

          // Population of ListAllObjects's parameters:
          s_bdc_ListAllObjects.setParameters(new BaanDllCallParameterSpec[]
          {
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "ccfg", "string"
                    , "8"), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "crob", "string"
                    , "50"), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "oseq", "i2", null), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "obtp", "i4", null), 
               new BaanDllCallParameterSpec(true, ScopeValue.OUT, "recordsetobjects"
                    , "RecordSetObjects", null), 
               new BaanDllCallParameterSpec(false, ScopeValue.OUT, "nrec", "i4", null), 
               new BaanDllCallParameterSpec(false, ScopeValue.IN, "ssiz", "i4", null), 
               new BaanDllCallParameterSpec(false, ScopeValue.INOUT, "clid", "i4"
                    , null), 
               new BaanDllCallParameterSpec(false, ScopeValue.INOUT, "stcm", "string"
                    , "1"), 
               new BaanDllCallParameterSpec(true, ScopeValue.OUT, "BaanErrorDoc"
                    , "BaanErrorDoc", null)
          });

     }

     // Business Methods:
     public ListResultObjects List(string p_FromConfiguration
          , string p_ToConfiguration, string p_FromObject, string p_ToObject
          , short p_FromObjectNumber, short p_ToObjectNumber, int p_SetSize
          , int p_CallId, string p_SetComplete)
     {
          // Holds the nine non-business IN and INOUT values in the same order as their entries in
          // s_bdc_List (ccfg, ccfg, crob, crob, oseq, oseq, ssiz, clid, stcm); the OUT entries get
          // no value here. Reordering either side without the other would line values up with the
          // wrong entries. Numbers are sent as text, so a set size of 100 goes as "100".
          string[] simpleParams = {
               p_FromConfiguration
               , p_ToConfiguration
               , p_FromObject
               , p_ToObject
               , p_FromObjectNumber.ToString()
               , p_ToObjectNumber.ToString()
               , p_SetSize.ToString()
               , p_CallId.ToString()
               , p_SetComplete
          };

          // Empty because List's spec has no business-object IN parameter.
          BusinessObject[] businessParams = {
          };

          BusinessObject bo = baanDllCallBusinessObject(
               s_bdc_List, simpleParams, businessParams);
          // A null result from the call is passed through as null rather than wrapped.
          return ((bo != null) ? new ListResultObjects(bo) : null);
     }

     public ShowResultObjects Show(ObjectsKeyFieldsWrapper p_ObjectsKeyFieldsWrapper)
     {
          // Empty because Show's only input is the key wrapper, which travels as a business
          // object.
          string[] simpleParams = {
          };

          // Fills the single business IN entry, bkfl, of s_bdc_Show.
          BusinessObject[] businessParams = {
               p_ObjectsKeyFieldsWrapper
          };

          BusinessObject bo = baanDllCallBusinessObject(
               s_bdc_Show, simpleParams, businessParams);
          // Same null rule as List: nothing is wrapped when the call returns null.
          return ((bo != null) ? new ShowResultObjects(bo) : null);
     }

     public ListResultAllObjects ListAllObjects(string p_FromConfiguration
          , string p_FromObject, short p_FromObjectNumber, int p_ObjectType
          , int p_SetSize, int p_CallId, string p_SetComplete)
     {
          // Seven values matching ListAllObjects' non-business IN and INOUT entries: ccfg, crob,
          // oseq, obtp, ssiz, clid, stcm. Unlike List, there is one value each for configuration,
          // object and number, plus an object type converted to text.
          string[] simpleParams = {
               p_FromConfiguration
               , p_FromObject
               , p_FromObjectNumber.ToString()
               , p_ObjectType.ToString()
               , p_SetSize.ToString()
               , p_CallId.ToString()
               , p_SetComplete
          };

          BusinessObject[] businessParams = {
          };

          BusinessObject bo = baanDllCallBusinessObject(
               s_bdc_ListAllObjects, simpleParams, businessParams);
          // Null passes through unwrapped, as in the other two methods.
          return ((bo != null) ? new ListResultAllObjects(bo) : null);
     }


     protected override System.Type[] getBusinessObjectTypes()
     {
          // Each result class is initialized before its type is returned, so the base class
          // receives types whose class setup has already run.
          ListResultObjects.initializeClass();
          ListResultAllObjects.initializeClass();
          ShowResultObjects.initializeClass();

          // The same static array on every call, listing the same three result types initialized
          // above.
          return(s_businessObjectTypes);
     }
}
