/*
 * Typed wrappers map a record of eighteen fields, and a list of such records, onto the generic
 * BusinessObject storage, where each field is addressed by an integer slot and a short tag.
 * Objects turns each get, has and set call into getPrimalMember, hasMember or setPrimalMember with
 * that field's TypeCode and slot index. ObjectsIterator wraps a generic Iterator so that each
 * element comes back as an Objects. RecordSetObjects holds Objects as a vector in its slot 0. Each
 * class registers its names, slot counts and tag-to-slot table in its static constructor, and
 * RecordSetObjects makes Objects register before itself.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
///   Objects (type= "BC-BPG-TS" st= "Y" )
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class Objects: BusinessObject
{
    /// <summary>
    ///  Static Members
    ///  -------------------
    /// </summary>
    public static string _TAG_NAME = "tscfg200";
    /// <summary>
    /// Resolved from the simple type name when the type loads; the default constructor and every
    /// registration call key on this string, and C# runs field initializers before the static
    /// constructor body, so it is ready when registration starts.
    /// </summary>
    private static string _TYPE_NAME = Type.GetType("Objects").AssemblyQualifiedName;
    /// <summary>
    /// Each tag is paired with the slot index of the same suffix below, both in the setPrimalMember
    /// calls and in the static constructor's registerTagName list, so changing a tag's text means
    /// changing only its value here.
    /// </summary>
    private static string TAG_Configuration = "ccfg";
    private static string TAG_Object = "crob";
    private static string TAG_ObjectNumber = "oseq";
    private static string TAG_Description = "desc";
    private static string TAG_LocationDescription = "loci";
    private static string TAG_LocationAddress = "cdel";
    private static string TAG_ContactPerson = "ccnt";
    private static string TAG_CoveredByContract = "incc";
    private static string TAG_SerialNumber = "cser";
    private static string TAG_InstallationDate = "indt";
    private static string TAG_DeliveryDate = "dldt";
    private static string TAG_Warranty = "cwte";
    private static string TAG_WarrantyDescription = "tscfg020desc";
    private static string TAG_WarrantyEffectiveDate = "warreffdate";
    private static string TAG_WarrantyExpiryDate = "warrexpdate";
    private static string TAG_DerivedFromItem = "item";
    private static string TAG_PreferredServiceEngineer = "emno";
    private static string TAG_ObjectGroup = "cogr";


    /// <summary>
    /// Slot indices run 0 to 17 without gaps; getters, setters, has-checks and registerTagName all
    /// reach a field through these numbers, so each must stay unique or two fields would share one
    /// slot.
    /// </summary>
    private static int m_Configuration = 0;
    private static int m_Object = 1;
    private static int m_ObjectNumber = 2;
    private static int m_Description = 3;
    private static int m_LocationDescription = 4;
    private static int m_LocationAddress = 5;
    private static int m_ContactPerson = 6;
    private static int m_CoveredByContract = 7;
    private static int m_SerialNumber = 8;
    private static int m_InstallationDate = 9;
    private static int m_DeliveryDate = 10;
    private static int m_Warranty = 11;
    private static int m_WarrantyDescription = 12;
    private static int m_WarrantyEffectiveDate = 13;
    private static int m_WarrantyExpiryDate = 14;
    private static int m_DerivedFromItem = 15;
    private static int m_PreferredServiceEngineer = 16;
    private static int m_ObjectGroup = 17;
    /// <summary>
    /// Equals the number of slots above (0..17 gives 18); adding a field means a new tag, an index
    /// equal to the old count, three accessors, a registerTagName line and raising this count.
    /// </summary>
    private static int s_memberCount = 18;
    /// <summary>
    /// This record has no vector members and no dependent element types, so s_typeElements is a
    /// zero-length array.
    /// </summary>
    private static int s_vectorCount = 0;
    private static int s_typeCount = 0;
    private static Type[] s_typeElements = new Type[s_typeCount];

    /// <summary>
    /// Creates an empty record tied to this type's registered layout through _TYPE_NAME.
    /// </summary>
    public Objects()
        : base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps an existing BusinessObject, as ObjectsIterator.nextElement and
    /// RecordSetObjects.getObjectsAt do for each element they return.
    /// </summary>
    public Objects(BusinessObject bo)
        : base(bo)
    {
    }

    /// <summary>
    ///  Class Members Follow
    /// </summary>
    public string getConfiguration()
    {
        // Reads slot 0 as a String; every getter in this class passes the same null and true
        // arguments and changes only the TypeCode and slot.
        object val = getPrimalMember(TypeCode.String, m_Configuration, null, true);
        return (string)val;
    }

    public bool hasConfiguration()
    {
        // Lets a caller tell an unset field apart before reading it, which matters most for the
        // value-type getters below.
        return hasMember(m_Configuration);
    }

    public void setConfiguration(string p_Configuration)
    {
        // Each field's getter and setter pass the same TypeCode and slot, so changing a field's
        // type means changing both calls and the method signatures together.
        setPrimalMember(TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration, true);
    }

    public string getObject()
    {
        object val = getPrimalMember(TypeCode.String, m_Object, null, true);
        return (string)val;
    }

    public bool hasObject()
    {
        return hasMember(m_Object);
    }

    public void setObject(string p_Object)
    {
        setPrimalMember(TypeCode.String, m_Object, p_Object, TAG_Object, true);
    }

    public short getObjectNumber()
    {
        // Unlike the string getters, this unboxes to a value type; if the base returns null for an
        // unset slot the cast throws, so checking hasObjectNumber first avoids that.
        object val = getPrimalMember(TypeCode.Int16, m_ObjectNumber, null, true);
        return (short)val;
    }

    public bool hasObjectNumber()
    {
        return hasMember(m_ObjectNumber);
    }

    public void setObjectNumber(short p_ObjectNumber)
    {
        setPrimalMember(TypeCode.Int16, m_ObjectNumber, p_ObjectNumber, TAG_ObjectNumber, true);
    }

    public string getDescription()
    {
        object val = getPrimalMember(TypeCode.String, m_Description, null, true);
        return (string)val;
    }

    public bool hasDescription()
    {
        return hasMember(m_Description);
    }

    public void setDescription(string p_Description)
    {
        setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }

    public string getLocationDescription()
    {
        object val = getPrimalMember(TypeCode.String, m_LocationDescription, null, true);
        return (string)val;
    }

    public bool hasLocationDescription()
    {
        return hasMember(m_LocationDescription);
    }

    public void setLocationDescription(string p_LocationDescription)
    {
        setPrimalMember(TypeCode.String, m_LocationDescription, p_LocationDescription, TAG_LocationDescription, true);
    }

    public string getLocationAddress()
    {
        object val = getPrimalMember(TypeCode.String, m_LocationAddress, null, true);
        return (string)val;
    }

    public bool hasLocationAddress()
    {
        return hasMember(m_LocationAddress);
    }

    public void setLocationAddress(string p_LocationAddress)
    {
        setPrimalMember(TypeCode.String, m_LocationAddress, p_LocationAddress, TAG_LocationAddress, true);
    }

    public string getContactPerson()
    {
        object val = getPrimalMember(TypeCode.String, m_ContactPerson, null, true);
        return (string)val;
    }

    public bool hasContactPerson()
    {
        return hasMember(m_ContactPerson);
    }

    public void setContactPerson(string p_ContactPerson)
    {
        setPrimalMember(TypeCode.String, m_ContactPerson, p_ContactPerson, TAG_ContactPerson, true);
    }

    public byte getCoveredByContract()
    {
        // Same unboxing rule as getObjectNumber: a boxed byte must come back, and a null result
        // for an unset slot would throw.
        object val = getPrimalMember(TypeCode.Byte, m_CoveredByContract, null, true);
        return (byte)val;
    }

    public bool hasCoveredByContract()
    {
        return hasMember(m_CoveredByContract);
    }

    public void setCoveredByContract(byte p_CoveredByContract)
    {
        setPrimalMember(TypeCode.Byte, m_CoveredByContract, p_CoveredByContract, TAG_CoveredByContract, true);
    }

    public string getSerialNumber()
    {
        object val = getPrimalMember(TypeCode.String, m_SerialNumber, null, true);
        return (string)val;
    }

    public bool hasSerialNumber()
    {
        return hasMember(m_SerialNumber);
    }

    public void setSerialNumber(string p_SerialNumber)
    {
        setPrimalMember(TypeCode.String, m_SerialNumber, p_SerialNumber, TAG_SerialNumber, true);
    }

    public string getInstallationDate()
    {
        // Dates are held as plain strings in String slots, with no parsing or format check here,
        // so the text passes through exactly as given.
        object val = getPrimalMember(TypeCode.String, m_InstallationDate, null, true);
        return (string)val;
    }

    public bool hasInstallationDate()
    {
        return hasMember(m_InstallationDate);
    }

    public void setInstallationDate(string p_InstallationDate)
    {
        setPrimalMember(TypeCode.String, m_InstallationDate, p_InstallationDate, TAG_InstallationDate, true);
    }

    public string getDeliveryDate()
    {
        object val = getPrimalMember(TypeCode.String, m_DeliveryDate, null, true);
        return (string)val;
    }

    public bool hasDeliveryDate()
    {
        return hasMember(m_DeliveryDate);
    }

    public void setDeliveryDate(string p_DeliveryDate)
    {
        setPrimalMember(TypeCode.String, m_DeliveryDate, p_DeliveryDate, TAG_DeliveryDate, true);
    }

    public string getWarranty()
    {
        object val = getPrimalMember(TypeCode.String, m_Warranty, null, true);
        return (string)val;
    }

    public bool hasWarranty()
    {
        return hasMember(m_Warranty);
    }

    public void setWarranty(string p_Warranty)
    {
        setPrimalMember(TypeCode.String, m_Warranty, p_Warranty, TAG_Warranty, true);
    }

    public string getWarrantyDescription()
    {
        object val = getPrimalMember(TypeCode.String, m_WarrantyDescription, null, true);
        return (string)val;
    }

    public bool hasWarrantyDescription()
    {
        return hasMember(m_WarrantyDescription);
    }

    public void setWarrantyDescription(string p_WarrantyDescription)
    {
        setPrimalMember(TypeCode.String, m_WarrantyDescription, p_WarrantyDescription, TAG_WarrantyDescription, true);
    }

    public string getWarrantyEffectiveDate()
    {
        object val = getPrimalMember(TypeCode.String, m_WarrantyEffectiveDate, null, true);
        return (string)val;
    }

    public bool hasWarrantyEffectiveDate()
    {
        return hasMember(m_WarrantyEffectiveDate);
    }

    public void setWarrantyEffectiveDate(string p_WarrantyEffectiveDate)
    {
        setPrimalMember(TypeCode.String, m_WarrantyEffectiveDate, p_WarrantyEffectiveDate, TAG_WarrantyEffectiveDate, true);
    }

    public string getWarrantyExpiryDate()
    {
        object val = getPrimalMember(TypeCode.String, m_WarrantyExpiryDate, null, true);
        return (string)val;
    }

    public bool hasWarrantyExpiryDate()
    {
        return hasMember(m_WarrantyExpiryDate);
    }

    public void setWarrantyExpiryDate(string p_WarrantyExpiryDate)
    {
        setPrimalMember(TypeCode.String, m_WarrantyExpiryDate, p_WarrantyExpiryDate, TAG_WarrantyExpiryDate, true);
    }

    public string getDerivedFromItem()
    {
        object val = getPrimalMember(TypeCode.String, m_DerivedFromItem, null, true);
        return (string)val;
    }

    public bool hasDerivedFromItem()
    {
        return hasMember(m_DerivedFromItem);
    }

    public void setDerivedFromItem(string p_DerivedFromItem)
    {
        setPrimalMember(TypeCode.String, m_DerivedFromItem, p_DerivedFromItem, TAG_DerivedFromItem, true);
    }

    public string getPreferredServiceEngineer()
    {
        object val = getPrimalMember(TypeCode.String, m_PreferredServiceEngineer, null, true);
        return (string)val;
    }

    public bool hasPreferredServiceEngineer()
    {
        return hasMember(m_PreferredServiceEngineer);
    }

    public void setPreferredServiceEngineer(string p_PreferredServiceEngineer)
    {
        setPrimalMember(TypeCode.String, m_PreferredServiceEngineer, p_PreferredServiceEngineer, TAG_PreferredServiceEngineer, true);
    }

    public string getObjectGroup()
    {
        object val = getPrimalMember(TypeCode.String, m_ObjectGroup, null, true);
        return (string)val;
    }

    public bool hasObjectGroup()
    {
        return hasMember(m_ObjectGroup);
    }

    public void setObjectGroup(string p_ObjectGroup)
    {
        setPrimalMember(TypeCode.String, m_ObjectGroup, p_ObjectGroup, TAG_ObjectGroup, true);
    }

    /*
    ** Class method, used for BOI to get the class type (to insure
    **  that the class is loaded.)
     */
    public static Type initializeClass()
    {
        Type theType;
        // Returns the Type for the stored assembly-qualified name; because this is a static
        // member, calling it first makes the runtime run the static constructor, so registration
        // has happened by the time the Type is returned.
        theType = Type.GetType(_TYPE_NAME);
        return theType;
    }

    /*
    ** Static member function
    **   This will register this business object
    */
    static Objects()
    {
        // Names and the empty dependency list are set first, then the layout with 18 slots and 0
        // vectors, and only after that is the tag-to-slot table filled in.
        BusinessObject.setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "Objects" });
        BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME,
         s_memberCount, s_vectorCount, s_typeElements, true);

        // Scalar fields pass -1 for the last two arguments, where RecordSetObjects passes its
        // vector slot and element-type index.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Object, m_Object, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ObjectNumber, m_ObjectNumber, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_LocationDescription, m_LocationDescription, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_LocationAddress, m_LocationAddress, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ContactPerson, m_ContactPerson, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_CoveredByContract, m_CoveredByContract, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_SerialNumber, m_SerialNumber, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_InstallationDate, m_InstallationDate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_DeliveryDate, m_DeliveryDate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Warranty, m_Warranty, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_WarrantyDescription, m_WarrantyDescription, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_WarrantyEffectiveDate, m_WarrantyEffectiveDate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_WarrantyExpiryDate, m_WarrantyExpiryDate, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_DerivedFromItem, m_DerivedFromItem, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_PreferredServiceEngineer, m_PreferredServiceEngineer, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, TAG_ObjectGroup, m_ObjectGroup, -1, -1);
    } //named initializer
} // class Objects


/// <summary>
///   The following class defines the ObjectsIterator.
///     It has the following operations (described in detail below):
///
///       hasMoreElements()
///       nextElement()
///       setFetchSize()
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ObjectsIterator
{
    /// <summary>
    /// Generic iterator whose elements are untyped; this class adds only the casts and the
    /// wrapping.
    /// </summary>
    private Iterator m_impl;

    public ObjectsIterator(Iterator pImpl)
    {
        m_impl = pImpl;
    }

    /// <summary>
    ///   Does this iterator have more elements.
    /// </summary>
    public bool hasMoreElements()
    {
        // Pure pass-through; the wrapper keeps no position of its own, so its state is always that
        // of m_impl.
        return (bool)m_impl.hasMoreElements();
    }

    /// <summary>
    ///   Return the next element -- type  Type("Objects")
    /// </summary>
    public Objects nextElement()
    {
        // Each call advances m_impl and wraps the element in a new Objects, so two calls never
        // return the same wrapper instance.
        return new Objects((BusinessObject)m_impl.nextElement());
    }

    /// <summary>
    ///   Set the number of rows fetched into memory at a time
    ///   (-1 == all).
    /// </summary>
    public void setFetchSize(int iSize)
    {
        // Forwarded unchanged; no check on iSize is made here.
        m_impl.setFetchSize(iSize);
    }
} // ObjectsIterator


/// <summary>
///  RecordSet business object.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class RecordSetObjects: BusinessObject
{
    /// <summary>
    ///   Member Variables
    /// </summary>
    public static string _TAG_NAME = "recordsetobjects";
    /// <summary>
    /// Resolved the same way as in Objects; every registration and the default constructor key on
    /// it.
    /// </summary>
    private static string _TYPE_NAME = Type.GetType("RecordSetObjects").AssemblyQualifiedName;
    /// <summary>
    /// Same string as Objects._TAG_NAME, so elements of this list are tagged with the element
    /// type's own tag name.
    /// </summary>
    private static string TAG_Objects = "tscfg200";
    /// <summary>
    /// Slot 0, vector 0 and element type 0 are the only ones here; every list method passes
    /// m_Objects and v_Objects together.
    /// </summary>
    private static int m_Objects = 0;
    private static int v_Objects = 0;
    private static int c_Objects = 0;
    /// <summary>
    /// One member, which is also the one vector, with its element type held in s_typeElements[0].
    /// </summary>
    private static int s_memberCount = 1;
    private static int s_vectorCount = 1;
    private static int s_typeCount = 1;
    private static Type[] s_typeElements = new Type[s_typeCount];

    /// <summary>
    /// Class Constructors
    /// </summary>
    public RecordSetObjects()
        : base(_TYPE_NAME)
    {
    }

    public RecordSetObjects(BusinessObject bo)
        : base(bo)
    {
    }

    /// <summary>
    /// Class Member Function
    /// </summary>
    public int sizeObjects()
    {
        // Counts the elements held in vector 0, the list that the At methods index into.
        return sizeVectorElements(v_Objects);
    }

    public Objects getObjectsAt(int index)
    {
        // Each call builds a new Objects wrapper around the element found at index in vector 0.
        return new Objects((BusinessObject)getMemberBusinessElementAt(v_Objects, index));
    }

    public void addObjects(Objects p_Objects)
    {
        // Appends to the list, passing both the member slot and the vector slot, which are each 0.
        addMemberBusinessElement(m_Objects, p_Objects, v_Objects);
    }

    public void setObjectsAt(Objects p_Objects, int index)
    {
        setMemberBusinessElementAt(m_Objects, p_Objects, v_Objects, index);
    }

    public void insertObjectsAt(Objects p_Objects, int index)
    {
        insertMemberBusinessElementAt(m_Objects, p_Objects, v_Objects, index);
    }

    public void removeAllObjects()
    {
        removeAllMemberBusinessElement(m_Objects, v_Objects);
    }

    public void removeObjectsAt(int index)
    {
        // The last argument is the vector's name as text, which the other positional methods do
        // not pass; keep it in step if v_Objects is renamed.
        removeMemberBusinessElementAt(m_Objects, v_Objects, index, "v_Objects");
    }

    public bool removeObjects(Objects p_Objects)
    {
        // Removes by object rather than by position and hands back the base call's bool result to
        // the caller.
        return removeMemberBusinessElement(m_Objects, p_Objects, v_Objects, "v_Objects");
    }

    /*
    ** Class method, used for BOI to get the class type (to insure
    **  that the class is loaded.)
     */
    public static Type initializeClass()
    {
        Type theType;
        theType = Type.GetType(_TYPE_NAME);
        return theType;
    }

    /*
    ** Static member function
    **   This will register this business object
    */
    static RecordSetObjects()
    {
        // Calling Objects.initializeClass runs Objects' static constructor first, so the element
        // type is registered before this list names it as a dependency; the slot must be filled
        // before setDependencies and initializeTypeInfo read the array.
        s_typeElements[0] = Objects.initializeClass();      // the element type must be initialized
        BusinessObject.setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "RecordSetObjects" });
        BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
        BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME,
         s_memberCount, s_vectorCount, s_typeElements, false);

        // Unlike the scalars in Objects, this passes real vector and element-type indices, both 0,
        // so the tag is tied to vector 0 and element type 0.
        BusinessObject.registerTagName(_TYPE_NAME, TAG_Objects, m_Objects, v_Objects, c_Objects);
    } //named initializer
} // class RecordSetObjects
