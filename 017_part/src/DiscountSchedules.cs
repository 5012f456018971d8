/*
 * Defines a record type with eleven typed fields, each held in the BusinessObject base and reached
 * by a fixed integer index, with a get, has and set method per field. Each getter asks
 * getPrimalMember for the field's index and TypeCode, then casts the result. Each setter passes
 * the value, index, TypeCode and the field's short tag to setPrimalMember. The static constructor
 * registers the class once with BusinessObject: its names, its empty dependency list and its
 * member counts, then every tag against its index. Static field initializers run before that
 * constructor, so the tag and index tables are already filled when it reads them.
 */
using System;
using System.Xml.XPath;
using System.Xml.Xsl;
using System.Xml.Schema;
using System.Runtime.InteropServices;

using OpenWorld.Adapter.Boi;

  /// <summary>
  /// AutoDual exposes every public method to COM through a generated dual interface, so adding,
  /// removing or reordering public members changes the interface layout that COM clients bind to.
  /// </summary>
  [ClassInterface(ClassInterfaceType.AutoDual)]
  public class DiscountSchedules : BusinessObject
  {
    /// <summary>
    /// The same string is the table name in DiscountSchedulesManager's queries; the static
    /// constructor passes it to both setNames and initializeTypeInfo.
    /// </summary>
    public static string _TAG_NAME
                         = "tdpcg021";
    /// <summary>
    /// It is assembly-qualified so that Type.GetType, in the static constructor and in
    /// initializeClass, can resolve this class back from the string even when called from another
    /// assembly.
    /// </summary>
    static private string _TYPE_NAME
                         = typeof(DiscountSchedules).AssemblyQualifiedName;
    //
    // define tag names to be used for initialization
    static private string TAG_DiscountScheduleOrigin
                         = "dsor";
    /// <summary>
    /// The first four tag strings, dsor, dssc, curn and bval, are the same names as the key columns
    /// that the manager's List and Show queries filter on.
    /// </summary>
    static private string TAG_DiscountScheduleCode
                         = "dssc";
    static private string TAG_Currency
                         = "curn";
    static private string TAG_BreakQuantityValue
                         = "bval";
    static private string TAG_DiscountPercentage
                         = "dscp";
    static private string TAG_DiscountAmount
                         = "damt";
    static private string TAG_DiscountCode
                         = "dscc";
    static private string TAG_StopDiscounting
                         = "stds";
    static private string TAG_EffectiveDate
                         = "efdt";
    static private string TAG_ExpirationDate
                         = "exdt";
    static private string TAG_DiscountMethod
                         = "dsmt";
    //
    // define indices to access fields
    static private System.Int32 m_DiscountScheduleOrigin
                    = 0;
    /// <summary>
    /// Indices run from 0 to 10 with no gaps or repeats, one per field; s_memberCount is 11, one
    /// past the highest, so a new field would take index 11 and raise the count to 12.
    /// </summary>
    static private System.Int32 m_DiscountScheduleCode
                    = 1;
    static private System.Int32 m_Currency
                    = 2;
    static private System.Int32 m_BreakQuantityValue
                    = 3;
    static private System.Int32 m_DiscountPercentage
                    = 4;
    static private System.Int32 m_DiscountAmount
                    = 5;
    static private System.Int32 m_DiscountCode
                    = 6;
    static private System.Int32 m_StopDiscounting
                    = 7;
    static private System.Int32 m_EffectiveDate
                    = 8;
    static private System.Int32 m_ExpirationDate
                    = 9;
    static private System.Int32 m_DiscountMethod
                    = 10;
    //
    // define length parameters
    static private System.Int32 s_memberCount
                    = 11;
    /// <summary>
    /// No vector members are declared, so zero is passed to initializeTypeInfo alongside
    /// s_memberCount.
    /// </summary>
    static private System.Int32 s_vectorCount
                    = 0;
    static private System.Int32 s_typeCount
                    = 0;
    /// <summary>
    /// Initializers run in textual order, so s_typeCount must stay above this line; with a count of
    /// 0 the array is empty and setDependencies receives no dependent types.
    /// </summary>
    static private System.Type[] s_typeElements
                    = new Type[s_typeCount];
    //
    // create an instance using default constructor of parent class
    public DiscountSchedules() : base(_TYPE_NAME)
    {
    }
    //
    // create an instance using a copy-constructor of parent class
    public DiscountSchedules(BusinessObject bo) : base(bo)
    {
    }

    //
    // define interface methods for the fields
    public System.Byte getDiscountScheduleOrigin()
    {
        // This is an unboxing cast, so the Byte TypeCode and the cast must agree; if
        // getPrimalMember hands back null or a boxed value of another type this throws, so callers
        // can check hasDiscountScheduleOrigin first.
        return (System.Byte) getPrimalMember(
    System.TypeCode.Byte,
        m_DiscountScheduleOrigin,
    null,
            true);
    }
    public System.Boolean hasDiscountScheduleOrigin()
    {
        return hasMember(m_DiscountScheduleOrigin);
    }
    public void setDiscountScheduleOrigin(
        System.Byte    p_DiscountScheduleOrigin)
    {
        // Unlike the getter, the setter also passes the field's tag, the same
        // TAG_DiscountScheduleOrigin that the static constructor registers for index 0.
        setPrimalMember(
    System.TypeCode.Byte,
        m_DiscountScheduleOrigin,
    p_DiscountScheduleOrigin,
    TAG_DiscountScheduleOrigin,
            true);
    }
    public System.String getDiscountScheduleCode()
    {
        // For String fields the cast is a reference conversion, so a null result comes back as
        // null instead of throwing, as the Byte, Double, Single and DateTime getters would.
        return (System.String) getPrimalMember(
    System.TypeCode.String,
        m_DiscountScheduleCode,
    null,
            true);
    }
    public System.Boolean hasDiscountScheduleCode()
    {
        return hasMember(m_DiscountScheduleCode);
    }
    public void setDiscountScheduleCode(
        System.String    p_DiscountScheduleCode)
    {
        setPrimalMember(
    System.TypeCode.String,
        m_DiscountScheduleCode,
    p_DiscountScheduleCode,
    TAG_DiscountScheduleCode,
            true);
    }
    public System.String getCurrency()
    {
        return (System.String) getPrimalMember(
    System.TypeCode.String,
        m_Currency,
    null,
            true);
    }
    public System.Boolean hasCurrency()
    {
        return hasMember(m_Currency);
    }
    public void setCurrency(
        System.String    p_Currency)
    {
        setPrimalMember(
    System.TypeCode.String,
        m_Currency,
    p_Currency,
    TAG_Currency,
            true);
    }
    public System.Double getBreakQuantityValue()
    {
        // Break quantity is read as a Double with TypeCode.Double; the manager formats the same
        // value with the invariant culture when it filters on bval.
        return (System.Double) getPrimalMember(
    System.TypeCode.Double,
        m_BreakQuantityValue,
    null,
            true);
    }
    public System.Boolean hasBreakQuantityValue()
    {
        return hasMember(m_BreakQuantityValue);
    }
    public void setBreakQuantityValue(
        System.Double    p_BreakQuantityValue)
    {
        setPrimalMember(
    System.TypeCode.Double,
        m_BreakQuantityValue,
    p_BreakQuantityValue,
    TAG_BreakQuantityValue,
            true);
    }
    public System.Single getDiscountPercentage()
    {
        // This is the only Single field, so the boxed value must be a Single: unboxing a boxed
        // Double to Single throws, even though the numeric conversion would be allowed.
        return (System.Single) getPrimalMember(
    System.TypeCode.Single,
        m_DiscountPercentage,
    null,
            true);
    }
    public System.Boolean hasDiscountPercentage()
    {
        return hasMember(m_DiscountPercentage);
    }
    public void setDiscountPercentage(
        System.Single    p_DiscountPercentage)
    {
        // This passes a Single with TypeCode.Single; a Double argument does not convert implicitly
        // here, so callers must cast, for example (float)12.5.
        setPrimalMember(
    System.TypeCode.Single,
        m_DiscountPercentage,
    p_DiscountPercentage,
    TAG_DiscountPercentage,
            true);
    }
    public System.Double getDiscountAmount()
    {
        return (System.Double) getPrimalMember(
    System.TypeCode.Double,
        m_DiscountAmount,
    null,
            true);
    }
    public System.Boolean hasDiscountAmount()
    {
        return hasMember(m_DiscountAmount);
    }
    public void setDiscountAmount(
        System.Double    p_DiscountAmount)
    {
        setPrimalMember(
    System.TypeCode.Double,
        m_DiscountAmount,
    p_DiscountAmount,
    TAG_DiscountAmount,
            true);
    }
    public System.String getDiscountCode()
    {
        return (System.String) getPrimalMember(
    System.TypeCode.String,
        m_DiscountCode,
    null,
            true);
    }
    public System.Boolean hasDiscountCode()
    {
        return hasMember(m_DiscountCode);
    }
    public void setDiscountCode(
        System.String    p_DiscountCode)
    {
        setPrimalMember(
    System.TypeCode.String,
        m_DiscountCode,
    p_DiscountCode,
    TAG_DiscountCode,
            true);
    }
    public System.Byte getStopDiscounting()
    {
        return (System.Byte) getPrimalMember(
    System.TypeCode.Byte,
        m_StopDiscounting,
    null,
            true);
    }
    public System.Boolean hasStopDiscounting()
    {
        return hasMember(m_StopDiscounting);
    }
    public void setStopDiscounting(
        System.Byte    p_StopDiscounting)
    {
        setPrimalMember(
    System.TypeCode.Byte,
        m_StopDiscounting,
    p_StopDiscounting,
    TAG_StopDiscounting,
            true);
    }
    public System.DateTime getEffectiveDate()
    {
        // DateTime is a struct, so this cast unboxes like the numeric getters do and fails the
        // same way on a null result.
        return (System.DateTime) getPrimalMember(
    System.TypeCode.DateTime,
        m_EffectiveDate,
    null,
            true);
    }
    public System.Boolean hasEffectiveDate()
    {
        return hasMember(m_EffectiveDate);
    }
    public void setEffectiveDate(
        System.DateTime    p_EffectiveDate)
    {
        setPrimalMember(
    System.TypeCode.DateTime,
        m_EffectiveDate,
    p_EffectiveDate,
    TAG_EffectiveDate,
            true);
    }
    public System.DateTime getExpirationDate()
    {
        return (System.DateTime) getPrimalMember(
    System.TypeCode.DateTime,
        m_ExpirationDate,
    null,
            true);
    }
    public System.Boolean hasExpirationDate()
    {
        return hasMember(m_ExpirationDate);
    }
    public void setExpirationDate(
        System.DateTime    p_ExpirationDate)
    {
        setPrimalMember(
    System.TypeCode.DateTime,
        m_ExpirationDate,
    p_ExpirationDate,
    TAG_ExpirationDate,
            true);
    }
    public System.Byte getDiscountMethod()
    {
        // All three Byte fields (origin, stop discounting and method) follow the same pattern;
        // only origin is also a key column in the manager's queries.
        return (System.Byte) getPrimalMember(
    System.TypeCode.Byte,
        m_DiscountMethod,
    null,
            true);
    }
    public System.Boolean hasDiscountMethod()
    {
        return hasMember(m_DiscountMethod);
    }
    public void setDiscountMethod(
        System.Byte    p_DiscountMethod)
    {
        setPrimalMember(
    System.TypeCode.Byte,
        m_DiscountMethod,
    p_DiscountMethod,
    TAG_DiscountMethod,
            true);
    }
    //
    // define initialization of the class
    static public Type initializeClass()
    {
        // force the invocation of the class static constructor
    return Type.GetType(_TYPE_NAME);
    }
    //
    // define static constructor of the class
    static DiscountSchedules()
    {
        // initialize specific business object class
        BusinessObject.setNames(
        Type.GetType(_TYPE_NAME),
        new String[] { _TAG_NAME, "DiscountSchedules" }
        ); 
        //
        BusinessObject.setDependencies(
            Type.GetType(_TYPE_NAME), s_typeElements);
        //
        BusinessObject.initializeTypeInfo(
        _TYPE_NAME,
        _TAG_NAME,
            s_memberCount,
            s_vectorCount,
            s_typeElements,
            true);
        //
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_DiscountScheduleOrigin,
            m_DiscountScheduleOrigin,
            -1,
            -1);
        // Each of the eleven fields is registered once, in index order, with the same tag and
        // index its setter uses; a new field needs its own call here as well as a getter, a setter
        // and an index.
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_DiscountScheduleCode,
            m_DiscountScheduleCode,
            -1,
            -1);
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_Currency,
            m_Currency,
            -1,
            -1);
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_BreakQuantityValue,
            m_BreakQuantityValue,
            -1,
            -1);
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_DiscountPercentage,
            m_DiscountPercentage,
            -1,
            -1);
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_DiscountAmount,
            m_DiscountAmount,
            -1,
            -1);
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_DiscountCode,
            m_DiscountCode,
            -1,
            -1);
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_StopDiscounting,
            m_StopDiscounting,
            -1,
            -1);
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_EffectiveDate,
            m_EffectiveDate,
            -1,
            -1);
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_ExpirationDate,
            m_ExpirationDate,
            -1,
            -1);
        // This is the last registration, index 10, which matches an s_memberCount of 11; all calls
        // pass -1 for the final two arguments.
        BusinessObject.registerTagName(
            _TYPE_NAME,
        TAG_DiscountMethod,
            m_DiscountMethod,
            -1,
            -1);
    }
  }
