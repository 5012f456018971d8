using OpenWorld.Adapter.Boi;
using System;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class Warehouses : BusinessObject {
   public static string _TAG_NAME = "tcmcs003";
   /// <summary>
   /// The bare name resolves because the class has no namespace. Moving it into a namespace would
   /// make Type.GetType return null, and this initializer would then throw.
   /// </summary>
   private static string _TYPE_NAME = Type.GetType("Warehouses").AssemblyQualifiedName;
   private static string TAG_Warehouse = "cwar";
   private static string TAG_Description = "dsca";
   private static string TAG_AddressCode = "cadr";
   /// <summary>
   /// This tag matches the alias that both manager queries give to tccom130.nama, which ties that
   /// joined column to this member.
   /// </summary>
   private static string TAG_AddressDescription = "tccom130nama";
   /// <summary>
   /// Slots 0 to 3 are shared by each member's getter, setter, has-method and registerTagName call.
   /// s_memberCount must stay one more than the highest slot, so a new member needs a new index and
   /// a larger count.
   /// </summary>
   private static int m_Warehouse = 0;
   private static int m_Description = 1;
   private static int m_AddressCode = 2;
   private static int m_AddressDescription = 3;
   private static int s_memberCount = 4;
   /// <summary>
   /// The type has no vector members and depends on no other types, so s_typeElements is an empty
   /// array, used both as dependencies and as type elements.
   /// </summary>
   private static int s_vectorCount = 0;
   private static int s_typeCount = 0;
   private static System.Type[] s_typeElements = new System.Type[s_typeCount];

   public Warehouses() : 
            base(_TYPE_NAME) {
   }

   /// <summary>
   /// This constructor wraps a BusinessObject that came from a query. WarehousesIterator and Show
   /// use it to give raw results the typed accessors below.
   /// </summary>
   public Warehouses(BusinessObject bo) : 
           base(bo) {
   }

// Methods to set, get and test the members of the Warehouses

   public string getWarehouse() {
      // Each getter reads its slot as a string and passes null as the third argument. The paired
      // setter and has-method must use the same slot index.
      return (String)getPrimalMember(TypeCode.String, 
                                  m_Warehouse, 
                                  (string)null, 
                                  true);
   }

   public bool hasWarehouse() {
      return hasMember(m_Warehouse);
   }

   public void setWarehouse(string p_Warehouse) {
      // The setter passes the tag with the slot, so the value is written under the same tag that
      // the static constructor bound to m_Warehouse.
      setPrimalMember(TypeCode.String, 
                      m_Warehouse, 
                      p_Warehouse, 
                      TAG_Warehouse, 
                      true);
   }

   public string getDescription() {
      return (String)getPrimalMember(TypeCode.String, 
                                  m_Description, 
                                  (string)null, 
                                  true);
   }

   public bool hasDescription() {
      return hasMember(m_Description);
   }

   public void setDescription(string p_Description) {
      setPrimalMember(TypeCode.String, 
                      m_Description, 
                      p_Description, 
                      TAG_Description, 
                      true);
   }

   public string getAddressCode() {
      return (String)getPrimalMember(TypeCode.String, 
                                  m_AddressCode, 
                                  (string)null, 
                                  true);
   }

   public bool hasAddressCode() {
      return hasMember(m_AddressCode);
   }

   public void setAddressCode(string p_AddressCode) {
      setPrimalMember(TypeCode.String, 
                      m_AddressCode, 
                      p_AddressCode, 
                      TAG_AddressCode, 
                      true);
   }

   public string getAddressDescription() {
      return (String)getPrimalMember(TypeCode.String, 
                                  m_AddressDescription, 
                                  (string)null, 
                                  true);
   }

   public bool hasAddressDescription() {
      return hasMember(m_AddressDescription);
   }

   public void setAddressDescription(string p_AddressDescription) {
      setPrimalMember(TypeCode.String, 
                      m_AddressDescription, 
                      p_AddressDescription, 
                      TAG_AddressDescription, 
                      true);
   }

// Initialize the class

   public static Type initializeClass() {
      // Touching any static member runs the static constructor first, so calling this ensures the
      // registrations exist before the type is used.
      return Type.GetType(_TYPE_NAME);
   }

   static Warehouses() {
      // The order is names, then dependencies, then type info sized by the member and vector
      // counts, then one tag for each slot. Each registerTagName call passes -1 for both trailing
      // arguments.
      setNames(Type.GetType(_TYPE_NAME),
               new string[] { _TAG_NAME, "Warehouses" } );
      setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
      initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, 
                         s_vectorCount, s_typeElements, true);
      registerTagName(_TYPE_NAME, TAG_Warehouse, m_Warehouse, -1, -1);
      registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
      registerTagName(_TYPE_NAME, TAG_AddressCode, m_AddressCode, -1, -1);
      registerTagName(_TYPE_NAME, TAG_AddressDescription, m_AddressDescription, -1, -1);
   }
}

// WarehousesIterator

[ClassInterface(ClassInterfaceType.AutoDual)]
public class WarehousesIterator {
   private Iterator m_impl;

   public WarehousesIterator(Iterator pImpl) {
      m_impl = pImpl;
   }

   public bool hasMoreElements() {
      return m_impl.hasMoreElements();
   }

   public Warehouses nextElement() {
      // Each call wraps the next raw element in a new Warehouses. Callers use hasMoreElements to
      // decide whether to call it.
      return new Warehouses(m_impl.nextElement());
   }

   public void setFetchSize(int iSize) {
      m_impl.setFetchSize(iSize);
   }
}

// WarehousesManager

[ClassInterface(ClassInterfaceType.AutoDual)]
public class WarehousesManager : BusinessObjectManager {
   /// <summary>
   /// This is the single business object type that the manager reports through
   /// getBusinessObjectTypes.
   /// </summary>
   private static System.Type[] s_businessObjectTypes = new System.Type[] {
              Type.GetType("Warehouses")
              };

   /// <summary>
   /// The List query takes every tcmcs003 column plus tccom130.nama renamed to tccom130nama. It
   /// keeps rows whose _index1 lies between the two braced parameters and joins them to tccom130
   /// through cadr.
   /// </summary>
   private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec("select tcmcs003.*,tccom130.nama:tccom130nama from tcmcs003,tccom130 where tcmcs003._index1 inrange {:FromWarehouse} and {:ToWarehouse} and tcmcs003.cadr refers to tccom130", "List", null, 
                                        System.Type.GetType("Warehouses"));
   private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec("select tcmcs003.*,tccom130.nama:tccom130nama from tcmcs003,tccom130 where tcmcs003.cwar = :ThisWarehouse and tcmcs003.cadr refers to tccom130", "Show", null, 
                                        System.Type.GetType("Warehouses"));

   static WarehousesManager() {
      // The parameter specs are listed in the same order as the argument arrays built by List and
      // addList. For example, List("A", "C") passes {"A", "C"}, so FromWarehouse gets "A" and
      // ToWarehouse gets "C"; each is a string checked against tcmcs003.cwar.
      s_bsq_List.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromWarehouse", 
                                                                "string",
                                                                "tcmcs003.cwar"), 
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToWarehouse", 
                                                                "string",
                                                                "tcmcs003.cwar") 
         });
      s_bsq_Show.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisWarehouse", 
                                                                "string",
                                                                "tcmcs003.cwar") 
         });
   }

   public WarehousesManager() {
   }

   public WarehousesIterator List(string p_FromWarehouse, 
                                  string p_ToWarehouse) {
      return new WarehousesIterator(baanSqlQueryIterator(s_bsq_List, 
                       new string[] { p_FromWarehouse, p_ToWarehouse } ));
   }

   /// <summary>
   /// Unlike List, this only adds the query and its arguments to the manager and returns nothing.
   /// </summary>
   public void addList(string p_FromWarehouse, 
                       string p_ToWarehouse) {
      addBaanSqlQuery(s_bsq_List, 
                      new string[] { p_FromWarehouse, p_ToWarehouse } );
   }

   public Warehouses Show(string p_ThisWarehouse) {
      BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, 
                          new string[] { p_ThisWarehouse } );
      // Casting to object makes this a plain reference null test that ignores any operator
      // overloads, so a missing row gives null instead of an empty wrapper.
      return (object)bo != null ? new Warehouses(bo) : null;
   }

   public void addShow(string p_ThisWarehouse) {
      addBaanSqlQuery(s_bsq_Show, 
                      new string[] { p_ThisWarehouse } );
   }

   protected override Type[] getBusinessObjectTypes() {
      // Runs the Warehouses static constructor before the type array is handed to the base class.
      Warehouses.initializeClass();
      return s_businessObjectTypes;
   }
}
