/*
 * Wraps a tsmdm105 business object with typed get, has and set methods for eleven fields, each
 * reached through a fixed member index and, on set, a short tag. The static constructor registers
 * the type's names, its member count and every tag-to-index pair with BusinessObject. The indices
 * in the m_ fields, the tags in the TAG_ fields and those registrations must therefore stay in
 * step. Each setter passes a TypeCode that matches the C# type its getter casts back to.
 */
using System;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual also exposes the public methods through a COM class interface, so renaming or
/// reordering public methods changes that interface.
/// </summary>
[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceAreas : BusinessObject
{
    // Business object type constant
    public static String _TAG_NAME = "tsmdm105";
    /// <summary>
    /// The unqualified lookup works while the class stays in the global namespace of this assembly.
    /// If it returned null, reading AssemblyQualifiedName would throw while the type initializes.
    /// </summary>
    private static String _TYPE_NAME = System.Type.GetType("ServiceAreas").AssemblyQualifiedName;

    // Tag name constants
    private static String TAG_ServiceArea = "csar";
    private static String TAG_ServiceAreaDescription = "desc";
    private static String TAG_ServiceAreaType = "artp";
    private static String TAG_MainServiceArea = "cmsa";
    private static String TAG_ServiceCenter = "cwoc";
    private static String TAG_Warehouse = "cwar";
    private static String TAG_AverageTravelingTime = "trti";
    private static String TAG_AverageTravelingDistance = "dist";
    private static String TAG_CallOutCharge = "ccha";
    private static String TAG_Currency = "ccur";
    private static String TAG_LaborRate = "clrt";

    // Member constants
    private static int m_ServiceArea = 0;
    private static int m_ServiceAreaDescription = 1;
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
    /// This must equal the number of member indices, 0 through 10, giving 11. A new field needs a
    /// new index, a new tag, its own registerTagName call and a higher count.
    /// </summary>
    private static int s_memberCount = 11;
    private static int s_vectorCount = 0;
    private static int s_typeCount = 0;
    /// <summary>
    /// With no vectors and no dependent types, this is an empty array, passed to both
    /// setDependencies and initializeTypeInfo.
    /// </summary>
    private static System.Type[] s_typeElements = new System.Type[s_typeCount];

    // Constructors
    public ServiceAreas() : base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps an existing business object; ServiceAreasIterator uses this for every element it
    /// returns.
    /// </summary>
    public ServiceAreas(BusinessObject bo) : base(bo)
    {
    }

    public String getServiceArea()
    {
        // The null and true arguments are the same for every field. A cast from object to String
        // accepts null, unlike the byte and double getters, which unbox.
        return (String)base.getPrimalMember((System.TypeCode.String), (m_ServiceArea), null, true);
    }

    public Boolean hasServiceArea()
    {
        return base.hasMember(m_ServiceArea);
    }

    public void setServiceArea(String p_ServiceArea)
    {
        base.setPrimalMember(System.TypeCode.String, m_ServiceArea, (p_ServiceArea), TAG_ServiceArea, true);
    }

    public String getServiceAreaDescription()
    {
        return (String)base.getPrimalMember((System.TypeCode.String), (m_ServiceAreaDescription), null, true);
    }

    public Boolean hasServiceAreaDescription()
    {
        return base.hasMember(m_ServiceAreaDescription);
    }

    public void setServiceAreaDescription(String p_ServiceAreaDescription)
    {
        base.setPrimalMember(System.TypeCode.String, m_ServiceAreaDescription, (p_ServiceAreaDescription), TAG_ServiceAreaDescription, true);
    }

    public byte getServiceAreaType()
    {
        // Unboxing to byte throws if the stored object is null or boxed as any other type, so
        // hasServiceAreaType can be checked first.
        return (byte)base.getPrimalMember((System.TypeCode.Byte), (m_ServiceAreaType), null, true);
    }

    public Boolean hasServiceAreaType()
    {
        return base.hasMember(m_ServiceAreaType);
    }

    public void setServiceAreaType(byte p_ServiceAreaType)
    {
        // The byte is boxed and passed with TypeCode.Byte and the tag artp, matching the type code
        // the getter reads with.
        base.setPrimalMember(System.TypeCode.Byte, m_ServiceAreaType, (p_ServiceAreaType), TAG_ServiceAreaType, true);
    }

    public String getMainServiceArea()
    {
        return (String)base.getPrimalMember((System.TypeCode.String), (m_MainServiceArea), null, true);
    }

    public Boolean hasMainServiceArea()
    {
        return base.hasMember(m_MainServiceArea);
    }

    public void setMainServiceArea(String p_MainServiceArea)
    {
        base.setPrimalMember(System.TypeCode.String, m_MainServiceArea, (p_MainServiceArea), TAG_MainServiceArea, true);
    }

    public String getServiceCenter()
    {
        return (String)base.getPrimalMember((System.TypeCode.String), (m_ServiceCenter), null, true);
    }

    public Boolean hasServiceCenter()
    {
        return base.hasMember(m_ServiceCenter);
    }

    public void setServiceCenter(String p_ServiceCenter)
    {
        base.setPrimalMember(System.TypeCode.String, m_ServiceCenter, (p_ServiceCenter), TAG_ServiceCenter, true);
    }

    public String getWarehouse()
    {
        return (String)base.getPrimalMember((System.TypeCode.String), (m_Warehouse), null, true);
    }

    public Boolean hasWarehouse()
    {
        return base.hasMember(m_Warehouse);
    }

    public void setWarehouse(String p_Warehouse)
    {
        base.setPrimalMember(System.TypeCode.String, m_Warehouse, (p_Warehouse), TAG_Warehouse, true);
    }

    public double getAverageTravelingTime()
    {
        // Like the byte getter, this unboxes and needs a boxed double; a missing member or another
        // numeric type makes the cast throw.
        return (double)base.getPrimalMember((System.TypeCode.Double), (m_AverageTravelingTime), null, true);
    }

    public Boolean hasAverageTravelingTime()
    {
        return base.hasMember(m_AverageTravelingTime);
    }

    public void setAverageTravelingTime(double p_AverageTravelingTime)
    {
        // TypeCode.Double here must agree with the getter's cast, or reading the value back fails.
        base.setPrimalMember(System.TypeCode.Double, m_AverageTravelingTime, (p_AverageTravelingTime), TAG_AverageTravelingTime, true);
    }

    public double getAverageTravelingDistance()
    {
        return (double)base.getPrimalMember((System.TypeCode.Double), (m_AverageTravelingDistance), null, true);
    }

    public Boolean hasAverageTravelingDistance()
    {
        return base.hasMember(m_AverageTravelingDistance);
    }

    public void setAverageTravelingDistance(double p_AverageTravelingDistance)
    {
        base.setPrimalMember(System.TypeCode.Double, m_AverageTravelingDistance, (p_AverageTravelingDistance), TAG_AverageTravelingDistance, true);
    }

    public double getCallOutCharge()
    {
        // Same unboxing rule as the other double getters: the stored object must be a boxed
        // double.
        return (double)base.getPrimalMember((System.TypeCode.Double), (m_CallOutCharge), null, true);
    }

    public Boolean hasCallOutCharge()
    {
        return base.hasMember(m_CallOutCharge);
    }

    public void setCallOutCharge(double p_CallOutCharge)
    {
        base.setPrimalMember(System.TypeCode.Double, m_CallOutCharge, (p_CallOutCharge), TAG_CallOutCharge, true);
    }

    public String getCurrency()
    {
        return (String)base.getPrimalMember((System.TypeCode.String), (m_Currency), null, true);
    }

    public Boolean hasCurrency()
    {
        return base.hasMember(m_Currency);
    }

    public void setCurrency(String p_Currency)
    {
        base.setPrimalMember(System.TypeCode.String, m_Currency, (p_Currency), TAG_Currency, true);
    }

    public String getLaborRate()
    {
        // The labor rate is stored and read as a String with TypeCode.String, not as a double like
        // the call-out charge, so no numeric conversion happens here.
        return (String)base.getPrimalMember((System.TypeCode.String), (m_LaborRate), null, true);
    }

    public Boolean hasLaborRate()
    {
        return base.hasMember(m_LaborRate);
    }

    public void setLaborRate(String p_LaborRate)
    {
        base.setPrimalMember(System.TypeCode.String, m_LaborRate, (p_LaborRate), TAG_LaborRate, true);
    }

    public static System.Type initializeClass()
    {
        // Calling any static member guarantees the static constructor has run first.
        // ServiceAreasManager relies on this before handing over its business object types.
        return System.Type.GetType(_TYPE_NAME);
    }

    /// <summary>
    /// Runs once, after the static field initializers, so _TYPE_NAME and every tag and index are
    /// already set. It names the type with its tag and display name, records an empty dependency
    /// list and sets up type info with 11 members and 0 vectors. Then it maps each tag to its
    /// member index, passing -1, -1 for every field.
    /// </summary>
    static ServiceAreas()
    {
        // Set names
        BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new String[]
        {_TAG_NAME, "ServiceAreas"});
        BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

        // Register names
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceArea, m_ServiceArea, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceAreaDescription, m_ServiceAreaDescription, -1, -1);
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
