/*
 * Maps rows of table tsmdm200, joined with item fields from tcibd001 and tdisa001, onto a typed
 * record that COM clients can also use. ServiceItemData keeps 31 fields in its base BusinessObject
 * by integer index. Its static constructor registers each field's tag once per application domain,
 * and its typed getters and setters pass the index and a TypeCode to the base class.
 * ServiceItemDataManager holds two query specs, List for an item range and Show for one item. It
 * runs them through the base manager and wraps each raw result in a ServiceItemData, either
 * directly or through ServiceItemDataIterator. The manager calls ServiceItemData.initializeClass
 * before handing out its type list, so tag registration has run before results are typed.
 */
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual gives COM clients a generated dual interface built from the public members in
/// declaration order, so renaming, reordering or removing a public method changes that interface
/// for existing COM callers.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceItemData : BusinessObject
{
  /// <summary>
  /// Table tag of the record; the same name prefixes the columns in the manager's queries and is
  /// passed to both setNames and initializeTypeInfo in the static constructor.
  /// </summary>
  public static String _TAG_NAME = "tsmdm200";

  // TYPE
  private static String _TYPE_NAME = Type.GetType("ServiceItemData").AssemblyQualifiedName;

  // TAGS
  private static String TAG_Currency = "ccur";
  /// <summary>
  /// Unprefixed tags, from TAG_Currency above through TAG_LifeCycle, name fields of tsmdm200 rows
  /// read through tsmdm200.*, as the query parameter column tsmdm200.item shows for TAG_Item.
  /// </summary>
  private static String TAG_ServiceKitType = "ckgr";
  private static String TAG_MeasurementType = "cmea";
  private static String TAG_ObjectGroup = "cogr";
  private static String TAG_ServiceItemGroup = "csgr";
  private static String TAG_ServicePriceUnit = "cups";
  private static String TAG_QuantityUnit = "cuqs";
  private static String TAG_TaxCode = "cvat";
  private static String TAG_ServiceCenter = "cwoc";
  private static String TAG_Warranty = "cwte";
  private static String TAG_DeliveryType = "dltp";
  private static String TAG_Item = "item";
  private static String TAG_LastTransactionDateServicePrice = "ltds";
  private static String TAG_MaintenanceCycle = "nrpe";
  private static String TAG_ObjectType = "obtp";
  private static String TAG_LifeCycleUnit = "peru";
  private static String TAG_ServicePrice = "pris";
  private static String TAG_MaintenanceCycleUnit = "prun";
  private static String TAG_Repairable = "rpyn";
  private static String TAG_SearchArgument = "sear";
  private static String TAG_LifeCycle = "srpd";
  /// <summary>
  /// From here on each tag is a table name followed by a column name and spells exactly the alias
  /// the manager's select lists give that column, e.g. tcibd001.dsca:tcibd001dsca, so a tag and its
  /// alias must be changed together.
  /// </summary>
  private static String TAG_Description = "tcibd001dsca";
  private static String TAG_ProductLine = "tcibd001cpln";
  private static String TAG_ProductType = "tcibd001ctyp";
  private static String TAG_ProductClass = "tcibd001cpcl";
  private static String TAG_Manufacturer = "tcibd001cmnf";
  private static String TAG_PriceGroup = "tdisa001cpgs";
  private static String TAG_ItemGroup = "tcibd001citg";
  private static String TAG_InventoryUnit = "tcibd001cuni";
  private static String TAG_SalesPrice = "tdisa001pris";
  private static String TAG_SalesPriceUnit = "tdisa001cups";

  // MEMBERS
  private static int m_Currency = 0;
  private static int m_ServiceKitType = 1;
  private static int m_MeasurementType = 2;
  private static int m_ObjectGroup = 3;
  private static int m_ServiceItemGroup = 4;
  private static int m_ServicePriceUnit = 5;
  private static int m_QuantityUnit = 6;
  private static int m_TaxCode = 7;
  private static int m_ServiceCenter = 8;
  private static int m_Warranty = 9;
  private static int m_DeliveryType = 10;
  private static int m_Item = 11;
  private static int m_LastTransactionDateServicePrice = 12;
  private static int m_MaintenanceCycle = 13;
  private static int m_ObjectType = 14;
  private static int m_LifeCycleUnit = 15;
  private static int m_ServicePrice = 16;
  private static int m_MaintenanceCycleUnit = 17;
  private static int m_Repairable = 18;
  private static int m_SearchArgument = 19;
  private static int m_LifeCycle = 20;
  private static int m_Description = 21;
  private static int m_ProductLine = 22;
  private static int m_ProductType = 23;
  private static int m_ProductClass = 24;
  private static int m_Manufacturer = 25;
  private static int m_PriceGroup = 26;
  private static int m_ItemGroup = 27;
  private static int m_InventoryUnit = 28;
  private static int m_SalesPrice = 29;
  private static int m_SalesPriceUnit = 30;

  /// <summary>
  /// Passed to initializeTypeInfo as the member count and equal to the number of m_ indexes; adding
  /// a field means a new index 31 and a count of 32.
  /// </summary>
  private static int s_memberCount = 31;
  /// <summary>
  /// This record has no vector members and no dependent types, so both counts are 0.
  /// </summary>
  private static int s_vectorCount = 0;
  private static int s_typeCount =  0;
  /// <summary>
  /// Static initializers run in textual order, so s_typeCount is already 0 when this empty array is
  /// built; the same array goes to setDependencies and initializeTypeInfo.
  /// </summary>
  private static Type[] s_typeElements = new Type[s_typeCount];

  /// <summary>
  /// Creates an empty record; _TYPE_NAME is already set because static field initializers and the
  /// static constructor finish before any instance is built.
  /// </summary>
  public ServiceItemData()
    : base(_TYPE_NAME) {}

  /// <summary>
  /// Used by the iterator and by Show to give each raw query result this typed view.
  /// </summary>
  public ServiceItemData(BusinessObject bo)
    : base(bo) {}

  /// <summary>
  /// Every getter fetches its slot by index with the TypeCode its setter uses, then casts. A string
  /// getter yields null when the base call returns null, while the byte, int, double and DateTime
  /// getters would throw on unboxing a null, so callers of those can test the matching has-method
  /// first.
  /// </summary>
  public String getCurrency() { return (String)getPrimalMember(TypeCode.String, m_Currency, null, true); }
  /// <summary>
  /// Each has-method asks the base class about the same index that its getter and setter use.
  /// </summary>
  public bool hasCurrency() { return hasMember(m_Currency); }
  /// <summary>
  /// Each setter boxes the value and passes the index, TypeCode and tag. Because unboxing needs the
  /// exact stored type, keep the TypeCode in the getter and the setter the same.
  /// </summary>
  public void setCurrency(String p_Currency) { setPrimalMember(TypeCode.String, m_Currency, (Object)p_Currency, TAG_Currency, true); }

  public String getServiceKitType() { return (String)getPrimalMember(TypeCode.String, m_ServiceKitType, null, true); }
  public bool hasServiceKitType() { return hasMember(m_ServiceKitType); }
  public void setServiceKitType(String p_ServiceKitType) { setPrimalMember(TypeCode.String, m_ServiceKitType, (Object)p_ServiceKitType, TAG_ServiceKitType, true); }

  public String getMeasurementType() { return (String)getPrimalMember(TypeCode.String, m_MeasurementType, null, true); }
  public bool hasMeasurementType() { return hasMember(m_MeasurementType); }
  public void setMeasurementType(String p_MeasurementType) { setPrimalMember(TypeCode.String, m_MeasurementType, (Object)p_MeasurementType, TAG_MeasurementType, true); }

  public String getObjectGroup() { return (String)getPrimalMember(TypeCode.String, m_ObjectGroup, null, true); }
  public bool hasObjectGroup() { return hasMember(m_ObjectGroup); }
  public void setObjectGroup(String p_ObjectGroup) { setPrimalMember(TypeCode.String, m_ObjectGroup, (Object)p_ObjectGroup, TAG_ObjectGroup, true); }

  public String getServiceItemGroup() { return (String)getPrimalMember(TypeCode.String, m_ServiceItemGroup, null, true); }
  public bool hasServiceItemGroup() { return hasMember(m_ServiceItemGroup); }
  public void setServiceItemGroup(String p_ServiceItemGroup) { setPrimalMember(TypeCode.String, m_ServiceItemGroup, (Object)p_ServiceItemGroup, TAG_ServiceItemGroup, true); }

  public String getServicePriceUnit() { return (String)getPrimalMember(TypeCode.String, m_ServicePriceUnit, null, true); }
  public bool hasServicePriceUnit() { return hasMember(m_ServicePriceUnit); }
  public void setServicePriceUnit(String p_ServicePriceUnit) { setPrimalMember(TypeCode.String, m_ServicePriceUnit, (Object)p_ServicePriceUnit, TAG_ServicePriceUnit, true); }

  public String getQuantityUnit() { return (String)getPrimalMember(TypeCode.String, m_QuantityUnit, null, true); }
  public bool hasQuantityUnit() { return hasMember(m_QuantityUnit); }
  public void setQuantityUnit(String p_QuantityUnit) { setPrimalMember(TypeCode.String, m_QuantityUnit, (Object)p_QuantityUnit, TAG_QuantityUnit, true); }

  public String getTaxCode() { return (String)getPrimalMember(TypeCode.String, m_TaxCode, null, true); }
  public bool hasTaxCode() { return hasMember(m_TaxCode); }
  public void setTaxCode(String p_TaxCode) { setPrimalMember(TypeCode.String, m_TaxCode, (Object)p_TaxCode, TAG_TaxCode, true); }

  public String getServiceCenter() { return (String)getPrimalMember(TypeCode.String, m_ServiceCenter, null, true); }
  public bool hasServiceCenter() { return hasMember(m_ServiceCenter); }
  public void setServiceCenter(String p_ServiceCenter) { setPrimalMember(TypeCode.String, m_ServiceCenter, (Object)p_ServiceCenter, TAG_ServiceCenter, true); }

  public String getWarranty() { return (String)getPrimalMember(TypeCode.String, m_Warranty, null, true); }
  public bool hasWarranty() { return hasMember(m_Warranty); }
  public void setWarranty(String p_Warranty) { setPrimalMember(TypeCode.String, m_Warranty, (Object)p_Warranty, TAG_Warranty, true); }

  /// <summary>
  /// The non-string fields are DeliveryType, ObjectType and Repairable as Byte, MaintenanceCycle
  /// and LifeCycle as Int32, ServicePrice and SalesPrice as Double, and
  /// LastTransactionDateServicePrice as DateTime.
  /// </summary>
  public byte getDeliveryType() { return (byte)getPrimalMember(TypeCode.Byte, m_DeliveryType, null, true); }
  public bool hasDeliveryType() { return hasMember(m_DeliveryType); }
  public void setDeliveryType(byte p_DeliveryType) { setPrimalMember(TypeCode.Byte, m_DeliveryType, (Object)p_DeliveryType, TAG_DeliveryType, true); }

  public String getItem() { return (String)getPrimalMember(TypeCode.String, m_Item, null, true); }
  public bool hasItem() { return hasMember(m_Item); }
  public void setItem(String p_Item) { setPrimalMember(TypeCode.String, m_Item, (Object)p_Item, TAG_Item, true); }

  /// <summary>
  /// DateTime is a value type, so like the numeric getters this one never returns null.
  /// </summary>
  public DateTime getLastTransactionDateServicePrice() { return (DateTime)getPrimalMember(TypeCode.DateTime, m_LastTransactionDateServicePrice, null, true); }
  public bool hasLastTransactionDateServicePrice() { return hasMember(m_LastTransactionDateServicePrice); }
  public void setLastTransactionDateServicePrice(DateTime p_LastTransactionDateServicePrice) { setPrimalMember(TypeCode.DateTime, m_LastTransactionDateServicePrice, (Object)p_LastTransactionDateServicePrice, TAG_LastTransactionDateServicePrice, true); }

  public int getMaintenanceCycle() { return (int)getPrimalMember(TypeCode.Int32, m_MaintenanceCycle, null, true); }
  public bool hasMaintenanceCycle() { return hasMember(m_MaintenanceCycle); }
  public void setMaintenanceCycle(int p_MaintenanceCycle) { setPrimalMember(TypeCode.Int32, m_MaintenanceCycle, (Object)p_MaintenanceCycle, TAG_MaintenanceCycle, true); }

  public byte getObjectType() { return (byte)getPrimalMember(TypeCode.Byte, m_ObjectType, null, true); }
  public bool hasObjectType() { return hasMember(m_ObjectType); }
  public void setObjectType(byte p_ObjectType) { setPrimalMember(TypeCode.Byte, m_ObjectType, (Object)p_ObjectType, TAG_ObjectType, true); }

  public String getLifeCycleUnit() { return (String)getPrimalMember(TypeCode.String, m_LifeCycleUnit, null, true); }
  public bool hasLifeCycleUnit() { return hasMember(m_LifeCycleUnit); }
  public void setLifeCycleUnit(String p_LifeCycleUnit) { setPrimalMember(TypeCode.String, m_LifeCycleUnit, (Object)p_LifeCycleUnit, TAG_LifeCycleUnit, true); }

  public double getServicePrice() { return (double)getPrimalMember(TypeCode.Double, m_ServicePrice, null, true); }
  public bool hasServicePrice() { return hasMember(m_ServicePrice); }
  public void setServicePrice(double p_ServicePrice) { setPrimalMember(TypeCode.Double, m_ServicePrice, (Object)p_ServicePrice, TAG_ServicePrice, true); }

  public String getMaintenanceCycleUnit() { return (String)getPrimalMember(TypeCode.String, m_MaintenanceCycleUnit, null, true); }
  public bool hasMaintenanceCycleUnit() { return hasMember(m_MaintenanceCycleUnit); }
  public void setMaintenanceCycleUnit(String p_MaintenanceCycleUnit) { setPrimalMember(TypeCode.String, m_MaintenanceCycleUnit, (Object)p_MaintenanceCycleUnit, TAG_MaintenanceCycleUnit, true); }

  public byte getRepairable() { return (byte)getPrimalMember(TypeCode.Byte, m_Repairable, null, true); }
  public bool hasRepairable() { return hasMember(m_Repairable); }
  public void setRepairable(byte p_Repairable) { setPrimalMember(TypeCode.Byte, m_Repairable, (Object)p_Repairable, TAG_Repairable, true); }

  public String getSearchArgument() { return (String)getPrimalMember(TypeCode.String, m_SearchArgument, null, true); }
  public bool hasSearchArgument() { return hasMember(m_SearchArgument); }
  public void setSearchArgument(String p_SearchArgument) { setPrimalMember(TypeCode.String, m_SearchArgument, (Object)p_SearchArgument, TAG_SearchArgument, true); }

  public int getLifeCycle() { return (int)getPrimalMember(TypeCode.Int32, m_LifeCycle, null, true); }
  public bool hasLifeCycle() { return hasMember(m_LifeCycle); }
  public void setLifeCycle(int p_LifeCycle) { setPrimalMember(TypeCode.Int32, m_LifeCycle, (Object)p_LifeCycle, TAG_LifeCycle, true); }

  /// <summary>
  /// Description and the members after it carry the prefixed tags, so in query results their values
  /// come from the joined tcibd001 and tdisa001 columns, not from tsmdm200 itself.
  /// </summary>
  public String getDescription() { return (String)getPrimalMember(TypeCode.String, m_Description, null, true); }
  public bool hasDescription() { return hasMember(m_Description); }
  public void setDescription(String p_Description) { setPrimalMember(TypeCode.String, m_Description, (Object)p_Description, TAG_Description, true); }

  public String getProductLine() { return (String)getPrimalMember(TypeCode.String, m_ProductLine, null, true); }
  public bool hasProductLine() { return hasMember(m_ProductLine); }
  public void setProductLine(String p_ProductLine) { setPrimalMember(TypeCode.String, m_ProductLine, (Object)p_ProductLine, TAG_ProductLine, true); }

  public String getProductType() { return (String)getPrimalMember(TypeCode.String, m_ProductType, null, true); }
  public bool hasProductType() { return hasMember(m_ProductType); }
  public void setProductType(String p_ProductType) { setPrimalMember(TypeCode.String, m_ProductType, (Object)p_ProductType, TAG_ProductType, true); }

  public String getProductClass() { return (String)getPrimalMember(TypeCode.String, m_ProductClass, null, true); }
  public bool hasProductClass() { return hasMember(m_ProductClass); }
  public void setProductClass(String p_ProductClass) { setPrimalMember(TypeCode.String, m_ProductClass, (Object)p_ProductClass, TAG_ProductClass, true); }

  public String getManufacturer() { return (String)getPrimalMember(TypeCode.String, m_Manufacturer, null, true); }
  public bool hasManufacturer() { return hasMember(m_Manufacturer); }
  public void setManufacturer(String p_Manufacturer) { setPrimalMember(TypeCode.String, m_Manufacturer, (Object)p_Manufacturer, TAG_Manufacturer, true); }

  public String getPriceGroup() { return (String)getPrimalMember(TypeCode.String, m_PriceGroup, null, true); }
  public bool hasPriceGroup() { return hasMember(m_PriceGroup); }
  public void setPriceGroup(String p_PriceGroup) { setPrimalMember(TypeCode.String, m_PriceGroup, (Object)p_PriceGroup, TAG_PriceGroup, true); }

  public String getItemGroup() { return (String)getPrimalMember(TypeCode.String, m_ItemGroup, null, true); }
  public bool hasItemGroup() { return hasMember(m_ItemGroup); }
  public void setItemGroup(String p_ItemGroup) { setPrimalMember(TypeCode.String, m_ItemGroup, (Object)p_ItemGroup, TAG_ItemGroup, true); }

  public String getInventoryUnit() { return (String)getPrimalMember(TypeCode.String, m_InventoryUnit, null, true); }
  public bool hasInventoryUnit() { return hasMember(m_InventoryUnit); }
  public void setInventoryUnit(String p_InventoryUnit) { setPrimalMember(TypeCode.String, m_InventoryUnit, (Object)p_InventoryUnit, TAG_InventoryUnit, true); }

  public double getSalesPrice() { return (double)getPrimalMember(TypeCode.Double, m_SalesPrice, null, true); }
  public bool hasSalesPrice() { return hasMember(m_SalesPrice); }
  public void setSalesPrice(double p_SalesPrice) { setPrimalMember(TypeCode.Double, m_SalesPrice, (Object)p_SalesPrice, TAG_SalesPrice, true); }

  /// <summary>
  /// SalesPriceUnit uses index 30, the last slot, which matches s_memberCount of 31.
  /// </summary>
  public String getSalesPriceUnit() { return (String)getPrimalMember(TypeCode.String, m_SalesPriceUnit, null, true); }
  public bool hasSalesPriceUnit() { return hasMember(m_SalesPriceUnit); }
  public void setSalesPriceUnit(String p_SalesPriceUnit) { setPrimalMember(TypeCode.String, m_SalesPriceUnit, (Object)p_SalesPriceUnit, TAG_SalesPriceUnit, true); }

  /// <summary>
  /// Runs once per application domain on first use of the type, for example through initializeClass
  /// or a constructor. It names the type, records an empty dependency list, sizes the member table
  /// and then binds each tag to its index.
  /// </summary>
  static ServiceItemData()
  {
    // boType serves only setNames; setDependencies resolves the type again from the same name.
    Type boType = Type.GetType(_TYPE_NAME);

    // Registers both the table tag and the class name as names for this type.
    setNames(boType, new String[] { _TAG_NAME, "ServiceItemData" });
    setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
    // The member and vector counts are set here, before any registerTagName call uses an index
    // between 0 and 30.
    initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
    // All 31 calls pair a TAG_ constant with the m_ index of the same name and pass -1 twice;
    // leaving out a call leaves that index without a registered tag.
    registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ServiceKitType, m_ServiceKitType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_MeasurementType, m_MeasurementType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ObjectGroup, m_ObjectGroup, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ServiceItemGroup, m_ServiceItemGroup, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ServicePriceUnit, m_ServicePriceUnit, -1, -1);
    registerTagName(_TYPE_NAME, TAG_QuantityUnit, m_QuantityUnit, -1, -1);
    registerTagName(_TYPE_NAME, TAG_TaxCode, m_TaxCode, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ServiceCenter, m_ServiceCenter, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Warranty, m_Warranty, -1, -1);
    registerTagName(_TYPE_NAME, TAG_DeliveryType, m_DeliveryType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Item, m_Item, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LastTransactionDateServicePrice, m_LastTransactionDateServicePrice, -1, -1);
    registerTagName(_TYPE_NAME, TAG_MaintenanceCycle, m_MaintenanceCycle, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ObjectType, m_ObjectType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LifeCycleUnit, m_LifeCycleUnit, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ServicePrice, m_ServicePrice, -1, -1);
    registerTagName(_TYPE_NAME, TAG_MaintenanceCycleUnit, m_MaintenanceCycleUnit, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Repairable, m_Repairable, -1, -1);
    registerTagName(_TYPE_NAME, TAG_SearchArgument, m_SearchArgument, -1, -1);
    registerTagName(_TYPE_NAME, TAG_LifeCycle, m_LifeCycle, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ProductLine, m_ProductLine, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ProductType, m_ProductType, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ProductClass, m_ProductClass, -1, -1);
    registerTagName(_TYPE_NAME, TAG_Manufacturer, m_Manufacturer, -1, -1);
    registerTagName(_TYPE_NAME, TAG_PriceGroup, m_PriceGroup, -1, -1);
    registerTagName(_TYPE_NAME, TAG_ItemGroup, m_ItemGroup, -1, -1);
    registerTagName(_TYPE_NAME, TAG_InventoryUnit, m_InventoryUnit, -1, -1);
    registerTagName(_TYPE_NAME, TAG_SalesPrice, m_SalesPrice, -1, -1);
    registerTagName(_TYPE_NAME, TAG_SalesPriceUnit, m_SalesPriceUnit, -1, -1);
  }

  /// <summary>
  /// Calling any static member makes the runtime run the static constructor first, so this lets
  /// other code force tag registration; the Type it returns is the one registered there.
  /// </summary>
  public static Type initializeClass()
  {
    return Type.GetType(_TYPE_NAME);
  }
}

/// <summary>
/// Typed wrapper over a base Iterator that holds no state of its own, so position and fetch size
/// live entirely in m_impl.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceItemDataIterator
{
  private Iterator m_impl;

  public ServiceItemDataIterator(Iterator pImpl) { m_impl = pImpl; }

  public bool hasMoreElements() { return m_impl.hasMoreElements(); }
  /// <summary>
  /// Each call builds a new ServiceItemData around the next raw element; call hasMoreElements
  /// first, because behaviour past the end is whatever m_impl.nextElement does.
  /// </summary>
  public ServiceItemData nextElement() { return new ServiceItemData(m_impl.nextElement()); }
  /// <summary>
  /// Passed straight to m_impl, which decides what the size affects.
  /// </summary>
  public void setFetchSize(int iSize) { m_impl.setFetchSize(iSize); }
}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceItemDataManager : BusinessObjectManager
{
  /// <summary>
  /// Resolved by name in the same way as _TYPE_NAME and returned by getBusinessObjectTypes once
  /// ServiceItemData's static setup has been forced.
  /// </summary>
  private static System.Type[] s_businessObjectTypes = { System.Type.GetType("ServiceItemData") };
  /// <summary>
  /// Selects tsmdm200 rows whose _index1 lies between {:FromItem} and {:ToItem}, plus ten columns
  /// from tcibd001 and tdisa001 reached through tsmdm200.item. Each joined column is aliased to the
  /// ServiceItemData tag of the same spelling, e.g. tcibd001.cuni:tcibd001cuni fills InventoryUnit.
  /// </summary>
  private static BaanSqlQuerySpec s_bsq_List = new BaanSqlQuerySpec("select tsmdm200.*, tcibd001.dsca:tcibd001dsca, tcibd001.cpln:tcibd001cpln, tcibd001.ctyp:tcibd001ctyp, tcibd001.cpcl:tcibd001cpcl, tcibd001.cmnf:tcibd001cmnf, tcibd001.citg:tcibd001citg, tcibd001.cuni:tcibd001cuni, tdisa001.cpgs:tdisa001cpgs, tdisa001.pris:tdisa001pris, tdisa001.cups:tdisa001cups from tsmdm200, tcibd001, tdisa001 where tsmdm200._index1 inrange {:FromItem} and {:ToItem} and tsmdm200.item refers to tcibd001 and tsmdm200.item refers to tdisa001 unref clear", "List", null, System.Type.GetType("ServiceItemData"));
  /// <summary>
  /// Same columns and joins as List, but selects by a single key with _index1 equal to {:ThisItem}
  /// instead of a range.
  /// </summary>
  private static BaanSqlQuerySpec s_bsq_Show = new BaanSqlQuerySpec("select tsmdm200.*, tcibd001.dsca:tcibd001dsca, tcibd001.cpln:tcibd001cpln, tcibd001.ctyp:tcibd001ctyp, tcibd001.cpcl:tcibd001cpcl, tcibd001.cmnf:tcibd001cmnf, tcibd001.citg:tcibd001citg, tcibd001.cuni:tcibd001cuni, tdisa001.cpgs:tdisa001cpgs, tdisa001.pris:tdisa001pris, tdisa001.cups:tdisa001cups from tsmdm200, tcibd001, tdisa001 where tsmdm200._index1 = {:ThisItem} and tsmdm200.item refers to tcibd001 and tsmdm200.item refers to tdisa001 unref clear", "Show", null, System.Type.GetType("ServiceItemData"));

  /// <summary>
  /// Runs after the two static field initializers above, so both specs exist when their parameters
  /// are attached.
  /// </summary>
  static ServiceItemDataManager()
  {
    // The parameter names must match the {:FromItem} and {:ToItem} placeholders. Both are strings
    // described by the column tsmdm200.item, and their order is the order in which List and
    // addList pass their arguments.
    s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[] {
      new BaanSqlQueryParameterSpec("FromItem", "string", "tsmdm200.item"),
      new BaanSqlQueryParameterSpec("ToItem", "string", "tsmdm200.item") });
    // The one parameter must match the {:ThisItem} placeholder and receives Show's single
    // argument.
    s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[] {
      new BaanSqlQueryParameterSpec("ThisItem", "string", "tsmdm200.item") });
  }

  public ServiceItemDataManager() {}

  public ServiceItemDataIterator List(String p_FromItem, String p_ToItem)
  {
    // Runs the List spec with the two bounds in parameter order and wraps the raw iterator, so
    // results are typed lazily, one element per nextElement call.
    return new ServiceItemDataIterator(baanSqlQueryIterator(s_bsq_List, p_FromItem, p_ToItem));
  }

  public void addList(String p_FromItem, String p_ToItem)
  {
    // Passes the same spec and bounds to addBaanSqlQuery instead of running the query here, and
    // returns nothing.
    addBaanSqlQuery(s_bsq_List, p_FromItem, p_ToItem);
  }

  public ServiceItemData Show(String p_ThisItem)
  {
    BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, p_ThisItem);

    // A null result is passed on as null rather than wrapped, so callers must check Show's return
    // value.
    return bo != null ? new ServiceItemData(bo) : null;
  }

  public void addShow(String p_ThisItem)
  {
    // Counterpart of Show that passes the spec and key to addBaanSqlQuery and returns nothing.
    addBaanSqlQuery(s_bsq_Show, p_ThisItem);
  }

  protected override System.Type[] getBusinessObjectTypes()
  {
    // Forces ServiceItemData's static constructor so its tags are registered before the base
    // manager works with the returned types.
    ServiceItemData.initializeClass();
    return s_businessObjectTypes;
  }
}
