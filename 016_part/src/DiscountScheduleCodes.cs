/*
 * Wraps a generic BusinessObject record with typed accessors for five fields, each reached by a
 * fixed member index and named by a short tag. The static constructor runs once, before any
 * instance or static member is used. It sets the type and tag names, assigns indices 0 to 4, and
 * registers the names, an empty dependency list, the type info and each tag-to-index pair with
 * BusinessObject. Every getter, has-check and setter passes the same index to the base class, so
 * the indices set here and those registered with tags must stay in step.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual gives COM clients a dual class interface exposing these public methods directly.
/// </summary>
[ClassInterfaceAttribute(ClassInterfaceType.AutoDual)]
public class DiscountScheduleCodes : BusinessObject {
    
    public static String _TAG_NAME;
    private static String _TYPE_NAME;
    
    private static String TAG_DiscountScheduleOrigin;
    private static String TAG_DiscountSchedule;
    private static String TAG_Description;
    private static String TAG_ScheduleType;
    private static String TAG_QuantityUnits;
    
    private static int m_DiscountScheduleOrigin;
    private static int m_DiscountSchedule;
    private static int m_Description;
    private static int m_ScheduleType;
    private static int m_QuantityUnits;
    
    private static int s_memberCount;
    private static int s_vectorCount;
    private static int s_typeCount;
    private static Type[] s_typeElements;
    
    /// <summary>
    /// The static constructor has already run when this body executes, so _TYPE_NAME holds the
    /// assembly-qualified name and not null.
    /// </summary>
    public DiscountScheduleCodes() : base(DiscountScheduleCodes._TYPE_NAME) {
    }
    
    /// <summary>
    /// Adopts a record fetched elsewhere; the iterator and the manager's Show use this to wrap
    /// query results.
    /// </summary>
    public DiscountScheduleCodes(BusinessObject bo) : base(bo) {
    }
    
    public byte getDiscountScheduleOrigin() {
        // The base call returns an object that this cast unboxes, so the value stored for this
        // index must be a boxed byte or the cast throws.
        return ((byte) (getPrimalMember(TypeCode.Byte, DiscountScheduleCodes.m_DiscountScheduleOrigin, null, true)));
    }
    
    public Boolean hasDiscountScheduleOrigin() {
        // Uses the same index as the getter, so callers can test for the field before reading it.
        return (hasMember(DiscountScheduleCodes.m_DiscountScheduleOrigin));
    }
    
    public void setDiscountScheduleOrigin(byte p_DiscountScheduleOrigin) {
        // The tag passed here must be the one registered for index 0 in the static constructor.
        setPrimalMember(TypeCode.Byte, DiscountScheduleCodes.m_DiscountScheduleOrigin, p_DiscountScheduleOrigin, DiscountScheduleCodes.TAG_DiscountScheduleOrigin, true);
    }
    
    public String getDiscountSchedule() {
        return ((String) (getPrimalMember(TypeCode.String, DiscountScheduleCodes.m_DiscountSchedule, null, true)));
    }
    
    public Boolean hasDiscountSchedule() {
        return (hasMember(DiscountScheduleCodes.m_DiscountSchedule));
    }
    
    public void setDiscountSchedule(String p_DiscountSchedule) {
        setPrimalMember(TypeCode.String, DiscountScheduleCodes.m_DiscountSchedule, p_DiscountSchedule, DiscountScheduleCodes.TAG_DiscountSchedule, true);
    }
    
    public String getDescription() {
        return ((String) (getPrimalMember(TypeCode.String, DiscountScheduleCodes.m_Description, null, true)));
    }
    
    public Boolean hasDescription() {
        return (hasMember(DiscountScheduleCodes.m_Description));
    }
    
    public void setDescription(String p_Description) {
        setPrimalMember(TypeCode.String, DiscountScheduleCodes.m_Description, p_Description, DiscountScheduleCodes.TAG_Description, true);
    }
    
    public byte getScheduleType() {
        return ((byte) (getPrimalMember(TypeCode.Byte, DiscountScheduleCodes.m_ScheduleType, null, true)));
    }
    
    public Boolean hasScheduleType() {
        return (hasMember(DiscountScheduleCodes.m_ScheduleType));
    }
    
    public void setScheduleType(byte p_ScheduleType) {
        setPrimalMember(TypeCode.Byte, DiscountScheduleCodes.m_ScheduleType, p_ScheduleType, DiscountScheduleCodes.TAG_ScheduleType, true);
    }
    
    public String getQuantityUnits() {
        return ((String) (getPrimalMember(TypeCode.String, DiscountScheduleCodes.m_QuantityUnits, null, true)));
    }
    
    public Boolean hasQuantityUnits() {
        return (hasMember(DiscountScheduleCodes.m_QuantityUnits));
    }
    
    public void setQuantityUnits(String p_QuantityUnits) {
        setPrimalMember(TypeCode.String, DiscountScheduleCodes.m_QuantityUnits, p_QuantityUnits, DiscountScheduleCodes.TAG_QuantityUnits, true);
    }
    
    /// <summary>
    /// Touching this static method forces the static constructor to run first, which the manager
    /// relies on before it hands out this type.
    /// </summary>
    public static Type initializeClass() {
        return (Type.GetType(DiscountScheduleCodes._TYPE_NAME));
    }
    
    static DiscountScheduleCodes() {
        DiscountScheduleCodes._TAG_NAME = "tdpcg012";
        // Type.GetType with a bare name resolves only because the class has no namespace and lives
        // in the calling assembly; otherwise it returns null and AssemblyQualifiedName throws.
        DiscountScheduleCodes._TYPE_NAME = Type.GetType("DiscountScheduleCodes").AssemblyQualifiedName;
        
        DiscountScheduleCodes.TAG_DiscountScheduleOrigin = "dsor";
        DiscountScheduleCodes.TAG_DiscountSchedule = "dssc";
        DiscountScheduleCodes.TAG_Description = "dsca";
        DiscountScheduleCodes.TAG_ScheduleType = "scty";
        DiscountScheduleCodes.TAG_QuantityUnits = "qtun";
        
        // Indices 0 to 4 are contiguous and must stay below s_memberCount, which is 5.
        DiscountScheduleCodes.m_DiscountScheduleOrigin = 0;
        DiscountScheduleCodes.m_DiscountSchedule = 1;
        DiscountScheduleCodes.m_Description = 2;
        DiscountScheduleCodes.m_ScheduleType = 3;
        DiscountScheduleCodes.m_QuantityUnits = 4;
        
        DiscountScheduleCodes.s_memberCount = 5;
        // With no vectors and no nested types, the dependency array is empty.
        DiscountScheduleCodes.s_vectorCount = 0;
        DiscountScheduleCodes.s_typeCount = 0;
        DiscountScheduleCodes.s_typeElements = new Type[DiscountScheduleCodes.s_typeCount];
        // Pairs the tag name with the plain class name for this type.
        BusinessObject.setNames(Type.GetType(DiscountScheduleCodes._TYPE_NAME), new String[2] {DiscountScheduleCodes._TAG_NAME, "DiscountScheduleCodes"});
        BusinessObject.setDependencies(Type.GetType(DiscountScheduleCodes._TYPE_NAME), DiscountScheduleCodes.s_typeElements);
        BusinessObject.initializeTypeInfo(DiscountScheduleCodes._TYPE_NAME, DiscountScheduleCodes._TAG_NAME, DiscountScheduleCodes.s_memberCount, DiscountScheduleCodes.s_vectorCount, DiscountScheduleCodes.s_typeElements, true);
        // Each call binds one tag to the index its accessors use.
        BusinessObject.registerTagName(DiscountScheduleCodes._TYPE_NAME, DiscountScheduleCodes.TAG_DiscountScheduleOrigin, DiscountScheduleCodes.m_DiscountScheduleOrigin, -1, -1);
        BusinessObject.registerTagName(DiscountScheduleCodes._TYPE_NAME, DiscountScheduleCodes.TAG_DiscountSchedule, DiscountScheduleCodes.m_DiscountSchedule, -1, -1);
        BusinessObject.registerTagName(DiscountScheduleCodes._TYPE_NAME, DiscountScheduleCodes.TAG_Description, DiscountScheduleCodes.m_Description, -1, -1);
        BusinessObject.registerTagName(DiscountScheduleCodes._TYPE_NAME, DiscountScheduleCodes.TAG_ScheduleType, DiscountScheduleCodes.m_ScheduleType, -1, -1);
        BusinessObject.registerTagName(DiscountScheduleCodes._TYPE_NAME, DiscountScheduleCodes.TAG_QuantityUnits, DiscountScheduleCodes.m_QuantityUnits, -1, -1);
    }
}
