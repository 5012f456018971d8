/*
 * Maps rows of the tsmdm025 table to a business object with five typed fields. It also wraps a
 * query iterator so callers receive that object type, and provides a manager holding two
 * parameterized queries. The static constructor registers the type name, table tag, column tags
 * and member slot indexes with the base class, and the accessors then read and write fields by
 * slot index. Calling initializeClass is a static method call, so it forces that static
 * constructor to run before the manager hands out the type list.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class HourlyLaborTypes : BusinessObject
{
   // Initialization code
   public HourlyLaborTypes() : base(_TYPE_NAME) {}
   /// <summary>
   /// Turns a generic BusinessObject from a query into this type; the iterator and Show both build
   /// results this way.
   /// </summary>
   public HourlyLaborTypes(BusinessObject bo) : base(bo) {}

   #region Member Access Methods

   /// <summary>
   /// Each getter asks the base class for the value at the field's slot index and casts it to the
   /// type named by the TypeCode, so the cast and TypeCode must stay in step for each field.
   /// </summary>
   public string getHourlyLaborType() { return (string)getPrimalMember(TypeCode.String, m_HourlyLaborType, null, true); }
   public bool hasHourlyLaborType() { return hasMember(m_HourlyLaborType); }
   /// <summary>
   /// Setters also pass the column tag, linking the stored value to its table field.
   /// </summary>
   public void setHourlyLaborType(string p_HourlyLaborType) { setPrimalMember(TypeCode.String, m_HourlyLaborType, p_HourlyLaborType, TAG_HourlyLaborType, true); }

   public string getDescription() { return (string)getPrimalMember(TypeCode.String, m_Description, null, true); }
   public bool hasDescription() { return hasMember(m_Description); }
   public void setDescription(string p_Description) { setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true); }

   /// <summary>
   /// Both surcharge fields are stored as Single and read back as float.
   /// </summary>
   public float getSurchargePercentage() { return (float)getPrimalMember(TypeCode.Single, m_SurchargePercentage, null, true); }
   public bool hasSurchargePercentage() { return hasMember(m_SurchargePercentage); }
   public void setSurchargePercentage(float p_SurchargePercentage) { setPrimalMember(TypeCode.Single, m_SurchargePercentage, p_SurchargePercentage, TAG_SurchargePercentage, true); }

   public float getSurchargePercentageForSalesRate() { return (float)getPrimalMember(TypeCode.Single, m_SurchargePercentageForSalesRate, null, true); }
   public bool hasSurchargePercentageForSalesRate() { return hasMember(m_SurchargePercentageForSalesRate); }
   public void setSurchargePercentageForSalesRate(float p_SurchargePercentageForSalesRate) { setPrimalMember(TypeCode.Single, m_SurchargePercentageForSalesRate, p_SurchargePercentageForSalesRate, TAG_SurchargePercentageForSalesRate, true); }

   /// <summary>
   /// TypeOfHour is stored and returned as a byte.
   /// </summary>
   public byte getTypeOfHour() { return (byte)getPrimalMember(TypeCode.Byte, m_TypeOfHour, null, true); }
   public bool hasTypeOfHour() { return hasMember(m_TypeOfHour); }
   public void setTypeOfHour(byte p_TypeOfHour) { setPrimalMember(TypeCode.Byte, m_TypeOfHour, p_TypeOfHour, TAG_TypeOfHour, true); }
   #endregion

   /// <summary>
   /// Resolves the registered type; calling this static method makes the static constructor
   /// complete first.
   /// </summary>
   public static new Type initializeClass()
   {
      return System.Type.GetType(_TYPE_NAME);
   }

   // Static initialization code
   static HourlyLaborTypes()
   {
      // Static field initializers have already run at this point, so the tags and slot indexes
      // used below are set. The lookup uses the bare class name, and the resulting
      // assembly-qualified name is the key for every registration call.
      _TYPE_NAME = System.Type.GetType("HourlyLaborTypes").AssemblyQualifiedName;

      // Registers both the table tag and the class name as names for the type.
      setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "HourlyLaborTypes" });
      setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
      // The member count of 5 and vector count of 0 must agree with the slot indexes registered
      // below.
      initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, 
          s_typeElements, true);

      // Maps each column tag to its slot index, one call per field.
      registerTagName(_TYPE_NAME, TAG_HourlyLaborType, m_HourlyLaborType);
      registerTagName(_TYPE_NAME, TAG_Description, m_Description);
      registerTagName(_TYPE_NAME, TAG_SurchargePercentage, m_SurchargePercentage);
      registerTagName(_TYPE_NAME, TAG_SurchargePercentageForSalesRate, m_SurchargePercentageForSalesRate);
      registerTagName(_TYPE_NAME, TAG_TypeOfHour, m_TypeOfHour);
   }

   // Table names are identical to the BAAN TTS database tables
   public static string _TAG_NAME = "tsmdm025";
   private static string _TYPE_NAME;

   // Table fields are held as static variables
   private static string TAG_HourlyLaborType = "chlt";
   private static string TAG_Description = "desc";
   private static string TAG_SurchargePercentage = "perc";
   private static string TAG_SurchargePercentageForSalesRate = "prcs";
   private static string TAG_TypeOfHour = "thou";
   /// <summary>
   /// Slot indexes run from 0 to 4 and must stay distinct and below s_memberCount.
   /// </summary>
   private static int m_HourlyLaborType = 0;
   private static int m_Description = 1;
   private static int m_SurchargePercentage = 2;
   private static int m_SurchargePercentageForSalesRate = 3;
   private static int m_TypeOfHour = 4;
   private static int s_memberCount = 5;
   private static int s_vectorCount = 0;
   private static int s_typeCount = 0;
   /// <summary>
   /// With s_typeCount at 0 this is an empty array, so no dependent types are registered.
   /// </summary>
   private static System.Type[] s_typeElements = new System.Type[s_typeCount];
}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class HourlyLaborTypesIterator
{
   public HourlyLaborTypesIterator(Iterator pImpl) { m_impl = pImpl; }

   public bool hasMoreElements() { return m_impl.hasMoreElements(); }

   /// <summary>
   /// Wraps each raw element; callers should check hasMoreElements first.
   /// </summary>
   public HourlyLaborTypes nextElement() { return new HourlyLaborTypes(m_impl.nextElement()); }

   public void setFetchSize(int iSize) { m_impl.setFetchSize(iSize); }

   private Iterator m_impl;
}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class HourlyLaborTypesManager : BusinessObjectManager
{
   public HourlyLaborTypesManager() {  }

   #region Select Statement Access Methods

   /// <summary>
   /// Runs the range query with both bounds and returns the results wrapped as typed objects.
   /// </summary>
   public HourlyLaborTypesIterator List(string p_FromHourlyLaborType, string p_ToHourlyLaborType)
   {
      return new HourlyLaborTypesIterator(baanSqlQueryIterator(s_bsq_List, new string[] { p_FromHourlyLaborType, p_ToHourlyLaborType }));
   }
   /// <summary>
   /// Adds the same query and arguments through addBaanSqlQuery instead of running it here.
   /// </summary>
   public void addList(string p_FromHourlyLaborType, string p_ToHourlyLaborType)
   {
      addBaanSqlQuery(s_bsq_List, new string[] { p_FromHourlyLaborType, p_ToHourlyLaborType });
   }

   public HourlyLaborTypes Show(string p_ThisHourlyLaborType)
   {
      // Returns null when the query yields no object; otherwise the result is wrapped.
      BusinessObject result = baanSqlQueryBusinessObject(s_bsq_Show, new string[] { p_ThisHourlyLaborType });

      if (result != null) return new HourlyLaborTypes(result);
      
      return null;
   }
   public void addShow(string p_ThisHourlyLaborType)
   {
      addBaanSqlQuery(s_bsq_Show, new string[] { p_ThisHourlyLaborType });
   }
   #endregion

   protected override System.Type[] getBusinessObjectTypes()
   {
     HourlyLaborTypes.initializeClass();
     return s_businessObjectTypes;
   }

   private static Type[] s_businessObjectTypes = {
      typeof(HourlyLaborTypes)
   };

   /// <summary>
   /// List filters _index1 with inrange between the two bounds, while Show matches chlt exactly.
   /// </summary>
   private static BaanSqlQuerySpec s_bsq_List = new BaanSqlQuerySpec("select tsmdm025.* from tsmdm025 where tsmdm025._index1 inrange {:FromHourlyLaborType} and {:ToHourlyLaborType}", "List", null, typeof(HourlyLaborTypes));
   private static BaanSqlQuerySpec s_bsq_Show = new BaanSqlQuerySpec("select tsmdm025.* from tsmdm025 where tsmdm025.chlt = :ThisHourlyLaborType", "Show", null, typeof(HourlyLaborTypes));
   static HourlyLaborTypesManager()
   {
      // Parameter names must match the placeholders in the query text; every parameter is a string
      // bound to the chlt column.
      s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[] { 
         new BaanSqlQueryParameterSpec("FromHourlyLaborType", "string", "tsmdm025.chlt"),
         new BaanSqlQueryParameterSpec("ToHourlyLaborType", "string", "tsmdm025.chlt")
      });
      s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[] { 
         new BaanSqlQueryParameterSpec("ThisHourlyLaborType", "string", "tsmdm025.chlt")
      });
   }
}
