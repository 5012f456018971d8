/*
 * Wraps a generic business object as a typed record of eleven service-area fields, each stored in
 * the base object under a fixed member index and tied to a short tag string. Every field has a
 * getter, a has-check and a setter, and all three pass the same index to the base member store.
 * The getter casts the stored value back to the field's type. The static constructor runs once
 * before first use and registers the type's names, member count and each tag-to-index pair with
 * BusinessObject, so the tags and indices declared above must stay in step with those
 * registrations.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceAreas : BusinessObject {
  /// <summary>
  /// Record tag registered with the type in the static constructor; it is the same string
  /// ServiceAreasManager uses as the table name in its queries.
  /// </summary>
  public static string _TAG_NAME = "tsmdm105";
  /// <summary>
  /// Resolved from the simple class name when the type loads; this qualified name keys every static
  /// BusinessObject registration below and is what the default constructor hands to the base.
  /// </summary>
  private static string _TYPE_NAME = Type.GetType("ServiceAreas").AssemblyQualifiedName ;
  /// <summary>
  /// One tag per field; each is paired with the matching member index in a registerTagName call and
  /// is passed by that field's setter.
  /// </summary>
  private static string TAG_ServiceArea = "csar";
  private static string TAG_Description = "desc";
  private static string TAG_ServiceAreaType = "artp";
  private static string TAG_MainServiceArea = "cmsa";
  private static string TAG_ServiceCenter = "cwoc";
  private static string TAG_Warehouse = "cwar";
  private static string TAG_AverageTravelingTime = "trti";
  private static string TAG_AverageTravelingDistance = "dist";
  private static string TAG_CallOutCharge = "ccha";
  private static string TAG_Currency = "ccur";
  private static string TAG_LaborRate = "clrt";
  /// <summary>
  /// Member indices run 0 through 10 without gaps, and each accessor reaches its field only through
  /// this number, so reusing an index would make two fields address the same member.
  /// </summary>
  private static int m_ServiceArea = 0;
  private static int m_Description = 1;
  private static int m_ServiceAreaType = 2;
  private static int m_MainServiceArea = 3;
  private static int m_ServiceCenter = 4;
  private static int m_Warehouse = 5;
  private static int m_AverageTravelingTime = 6;
  private static int m_AverageTravelingDistance = 7;
  private static int m_CallOutCharge = 8;
  private static int m_Currency = 9;
  private static int m_LaborRate = 10;
  /// <summary>
  /// Equals the number of member indices above; a new field needs its own tag, the next index, a
  /// higher count and its own registerTagName call.
  /// </summary>
  private static int s_memberCount = 11;
  /// <summary>
  /// With no vector members and no dependent types, s_typeElements is an empty array.
  /// </summary>
  private static int s_vectorCount = 0;
  private static int s_typeCount = 0;
  private static Type[] s_typeElements = new Type[s_typeCount];
    /// <summary>
    /// Creates an empty record of this type by giving the base its assembly-qualified name.
    /// </summary>
    public ServiceAreas() : 
        base(_TYPE_NAME) {
    }
    
    /// <summary>
    /// Wraps an existing business object, as the iterator and the manager's Show do with query
    /// results.
    /// </summary>
    public ServiceAreas(BusinessObject bo) : 
        base(bo) {
    }
  
  /* getter: ServiceArea */
    public string getServiceArea() {
        // Looks up member 0 and casts it to string; a null result stays null rather than throwing.
        return ((string)(this.getPrimalMember(TypeCode.String, m_ServiceArea, null, true)));
    }
  
  /* check: ServiceArea */
    public bool hasServiceArea() {
        return this.hasMember(m_ServiceArea);
    }
  
  /* setter: ServiceArea */
    public void setServiceArea(string p_ServiceArea) {
        // Writes member 0 and passes its tag with the value, so this index and tag must be the
        // pair registered for ServiceArea.
        this.setPrimalMember(TypeCode.String, m_ServiceArea, p_ServiceArea, TAG_ServiceArea, true);
    }
  
  /* getter: Description */
    public string getDescription() {
        return ((string)(this.getPrimalMember(TypeCode.String, m_Description, null, true)));
    }
  
  /* check: Description */
    public bool hasDescription() {
        return this.hasMember(m_Description);
    }
  
  /* setter: Description */
    public void setDescription(string p_Description) {
        this.setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }
  
  /* getter: Service Area Type */
    public byte getServiceAreaType() {
        // The stored value is unboxed to byte, so a null or any other boxed type throws at this
        // cast.
        return ((byte)(this.getPrimalMember(TypeCode.Byte, m_ServiceAreaType, null, true)));
    }
  
  /* check: Service Area Type */
    public bool hasServiceAreaType() {
        return this.hasMember(m_ServiceAreaType);
    }
  
  /* setter: Service Area Type */
    public void setServiceAreaType(byte p_ServiceAreaType) {
        this.setPrimalMember(TypeCode.Byte, m_ServiceAreaType, p_ServiceAreaType, TAG_ServiceAreaType, true);
    }
  
  /* getter: Main Service Area */
    public string getMainServiceArea() {
        return ((string)(this.getPrimalMember(TypeCode.String, m_MainServiceArea, null, true)));
    }
  
  /* check: Main Service Area */
    public bool hasMainServiceArea() {
        return this.hasMember(m_MainServiceArea);
    }
  
  /* setter: Main Service Area */
    public void setMainServiceArea(string p_MainServiceArea) {
        this.setPrimalMember(TypeCode.String, m_MainServiceArea, p_MainServiceArea, TAG_MainServiceArea, true);
    }
  
  /* getter: Service Center */
    public string getServiceCenter() {
        return ((string)(this.getPrimalMember(TypeCode.String, m_ServiceCenter, null, true)));
    }
  
  /* check: Service Center */
    public bool hasServiceCenter() {
        return this.hasMember(m_ServiceCenter);
    }
  
  /* setter: Service Center */
    public void setServiceCenter(string p_ServiceCenter) {
        this.setPrimalMember(TypeCode.String, m_ServiceCenter, p_ServiceCenter, TAG_ServiceCenter, true);
    }
  
  /* getter: Warehouse */
    public string getWarehouse() {
        return ((string)(this.getPrimalMember(TypeCode.String, m_Warehouse, null, true)));
    }
  
  /* check: Warehouse */
    public bool hasWarehouse() {
        return this.hasMember(m_Warehouse);
    }
  
  /* setter: Warehouse */
    public void setWarehouse(string p_Warehouse) {
        this.setPrimalMember(TypeCode.String, m_Warehouse, p_Warehouse, TAG_Warehouse, true);
    }
  
  /* getter: Average Traveling Time */
    public double getAverageTravelingTime() {
        // Same unboxing rule as the Service Area Type getter, here for double: only a boxed double
        // casts without an exception.
        return ((double)(this.getPrimalMember(TypeCode.Double, m_AverageTravelingTime, null, true)));
    }
  
  /* check: Average Traveling Time */
    public bool hasAverageTravelingTime() {
        return this.hasMember(m_AverageTravelingTime);
    }
  
  /* setter: Average Traveling Time */
    public void setAverageTravelingTime(double p_AverageTravelingTime) {
        this.setPrimalMember(TypeCode.Double, m_AverageTravelingTime, p_AverageTravelingTime, TAG_AverageTravelingTime, true);
    }
  
  /* getter: Average Traveling Distance */
    public double getAverageTravelingDistance() {
        return ((double)(this.getPrimalMember(TypeCode.Double, m_AverageTravelingDistance, null, true)));
    }
  
  /* check: Average Traveling Distance */
    public bool hasAverageTravelingDistance() {
        return this.hasMember(m_AverageTravelingDistance);
    }
  
  /* setter: Average Traveling Distance */
    public void setAverageTravelingDistance(double p_AverageTravelingDistance) {
        this.setPrimalMember(TypeCode.Double, m_AverageTravelingDistance, p_AverageTravelingDistance, TAG_AverageTravelingDistance, true);
    }
  
  /* getter: Call Out Charge */
    public double getCallOutCharge() {
        return ((double)(this.getPrimalMember(TypeCode.Double, m_CallOutCharge, null, true)));
    }
  
  /* check: Call Out Charge */
    public bool hasCallOutCharge() {
        return this.hasMember(m_CallOutCharge);
    }
  
  /* setter: Call Out Charge */
    public void setCallOutCharge(double p_CallOutCharge) {
        this.setPrimalMember(TypeCode.Double, m_CallOutCharge, p_CallOutCharge, TAG_CallOutCharge, true);
    }
  
  /* getter: Currency */
    public string getCurrency() {
        return ((string)(this.getPrimalMember(TypeCode.String, m_Currency, null, true)));
    }
  
  /* check: Currency */
    public bool hasCurrency() {
        return this.hasMember(m_Currency);
    }
  
  /* setter: Currency */
    public void setCurrency(string p_Currency) {
        this.setPrimalMember(TypeCode.String, m_Currency, p_Currency, TAG_Currency, true);
    }
  
  /* getter: Labor Rate */
    public string getLaborRate() {
        // Labor Rate uses TypeCode.String, not Double like the call-out charge, so its getter and
        // setter take and return text.
        return ((string)(this.getPrimalMember(TypeCode.String, m_LaborRate, null, true)));
    }
  
  /* check: Labor Rate */
    public bool hasLaborRate() {
        return this.hasMember(m_LaborRate);
    }
  
  /* setter: Labor Rate */
    public void setLaborRate(string p_LaborRate) {
        this.setPrimalMember(TypeCode.String, m_LaborRate, p_LaborRate, TAG_LaborRate, true);
    }
  
  /// <summary>
  /// Calling this static method makes the runtime run the static constructor first, which is why
  /// ServiceAreasManager calls it before handing out its type list.
  /// </summary>
  public static Type initializeClass() {
        return Type.GetType(_TYPE_NAME);
    }
  
  /// <summary>
  /// Runs once, after the static field initializers above, so _TYPE_NAME and the tag and index
  /// fields already hold their values here.
  /// </summary>
  static ServiceAreas() {
        BusinessObject.setNames(Type.GetType(_TYPE_NAME), new string[] {
                    _TAG_NAME,
                    "ServiceAreas"});
        BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        // Registers the member count, vector count and type elements under the qualified name and
        // the record tag before any tag is mapped to an index.
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
        // Maps csar to member 0, and so on through clrt to member 10; all eleven calls pass -1 for
        // the last two arguments.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceArea, m_ServiceArea, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceAreaType, m_ServiceAreaType, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_MainServiceArea, m_MainServiceArea, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceCenter, m_ServiceCenter, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Warehouse, m_Warehouse, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_AverageTravelingTime, m_AverageTravelingTime, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_AverageTravelingDistance, m_AverageTravelingDistance, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_CallOutCharge, m_CallOutCharge, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_LaborRate, m_LaborRate, -1, -1);
    }
}
