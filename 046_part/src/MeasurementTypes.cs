/*
 * Defines a record type with fifteen members, each a string, byte or double, which are read and
 * written by fixed index through the inherited getPrimalMember, setPrimalMember and hasMember
 * calls. Each member has a private tag string and an index from 0 to 14. The static constructor
 * registers the type's names, declares an empty dependency list, initializes the type info with
 * the member count, and then binds each tag to its index. Setters pass both the index and the tag,
 * so a changed tag or index must also change in that registration. Instances are either created
 * empty from the type name or wrap an existing BusinessObject taken from a query result.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// Exposes the public accessors to COM clients through an automatically generated dual class
/// interface, so the names and order of these members are part of that interface.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class MeasurementTypes : BusinessObject
{
    // Class name
    public static String _TAG_NAME = "tsspc011";
    /// <summary>
    /// Resolved once from the unqualified name MeasurementTypes, so it relies on the class being in
    /// the global namespace; every registration call and the parameterless constructor use this
    /// assembly-qualified string as the key.
    /// </summary>
    static private String _TYPE_NAME = 
    System.Type.GetType("MeasurementTypes").AssemblyQualifiedName;

    // Column names
    private static String TAG_MeasurementType = "cmea";
    private static String TAG_Description = "desc";
    private static String TAG_UseTrend = "tren";
    private static String TAG_IndependentVariable = "cimq";
    private static String TAG_DependentVariable = "cdmq";
    private static String TAG_DependentStartValue = "dsvl";
    private static String TAG_UpperLimitValue = "ulvl";
    private static String TAG_IndependentNormValue = "invl";
    private static String TAG_DependentNormValue = "dnvl";
    private static String TAG_LowerLimitValue = "llvl";
    private static String TAG_ToolType = "ttyp";
    /// <summary>
    /// Unlike the other tags, this one is not a column of the record's own table: it is the alias
    /// that the manager's List and Show queries give to tcibd001.dsca, which is joined through
    /// ttyp.
    /// </summary>
    private static String TAG_ToolTypeDescription = "tcibd001dsca";
    private static String TAG_ReferenceActivity = "crac";
    private static String TAG_ModelItem = "item";
    private static String TAG_FollowUpActivity = "craf";

    // Member indices
    private static int m_MeasurementType = 0;
    /// <summary>
    /// Indices run without gaps from 0 to 14 and must stay below s_memberCount; two members with
    /// the same index would make their accessors pass the same index.
    /// </summary>
    private static int m_Description = 1;
    private static int m_UseTrend = 2;
    private static int m_IndependentVariable = 3;
    private static int m_DependentVariable = 4;
    private static int m_DependentStartValue = 5;
    private static int m_UpperLimitValue = 6;
    private static int m_IndependentNormValue = 7;
    private static int m_DependentNormValue = 8;
    private static int m_LowerLimitValue = 9;
    private static int m_ToolType = 10;
    private static int m_ToolTypeDescription = 11;
    private static int m_ReferenceActivity = 12;
    private static int m_ModelItem = 13;
    private static int m_FollowUpActivity = 14;

    /// <summary>
    /// Adds fifteen ones (the leading plus is unary) to give 15, one for each index from 0 to 14; a
    /// new member needs both a new index and another term here.
    /// </summary>
    private static int s_memberCount = 
        + 1 // for MeasurementType
        + 1 // for Description
        + 1 // for UseTrend
        + 1 // for IndependentVariable
        + 1 // for DependentVariable
        + 1 // for DependentStartValue
        + 1 // for UpperLimitValue
        + 1 // for IndependentNormValue
        + 1 // for DependentNormValue
        + 1 // for LowerLimitValue
        + 1 // for ToolType
        + 1 // for ToolTypeDescription
        + 1 // for ReferenceActivity
        + 1 // for ModelItem
        + 1; // for FollowUpActivity

    /// <summary>
    /// There are no vector members, so initializeTypeInfo receives a vector count of 0.
    /// </summary>
    private static int s_vectorCount =
        0;

    private static int s_typeCount =
        0;

    /// <summary>
    /// With s_typeCount at 0 this is an empty array, so setDependencies and initializeTypeInfo
    /// receive no dependent types; static initializers run in textual order, so s_typeCount must
    /// stay declared above this line.
    /// </summary>
    private static System.Type[] s_typeElements = 
        new System.Type[s_typeCount];

    // Constructor:
    public MeasurementTypes(): base(_TYPE_NAME)
    {
    }

    /// <summary>
    /// Wraps a BusinessObject produced elsewhere, as the iterator and the manager's Show do for
    /// query results, instead of passing the type name.
    /// </summary>
    public MeasurementTypes(BusinessObject bo): base(bo)
    {
    }


    public System.String getMeasurementType()
    {
        // Reads index 0 with the String type code; the cast is a reference cast, so a null result
        // comes back as null.
        return (System.String) getPrimalMember(System.TypeCode.String, m_MeasurementType, null, true);
    }

    public System.Boolean hasMeasurementType()
    {
        return hasMember(m_MeasurementType);
    }

    public void setMeasurementType(System.String p_MeasurementType)
    {
        // Passes the index together with the cmea tag, the same pair that the static constructor
        // registers, so the two places must change together.
        setPrimalMember(System.TypeCode.String, m_MeasurementType, p_MeasurementType, TAG_MeasurementType, true);
    }

    public System.String getDescription()
    {
        return (System.String) getPrimalMember(System.TypeCode.String, m_Description, null, true);
    }

    public System.Boolean hasDescription()
    {
        return hasMember(m_Description);
    }

    public void setDescription(System.String p_Description)
    {
        setPrimalMember(System.TypeCode.String, m_Description, p_Description, TAG_Description, true);
    }

    public System.Byte getUseTrend()
    {
        // The cast unboxes the returned object, and that works only for a boxed Byte; a null or a
        // value of another type would throw, so a caller can check hasUseTrend first.
        return (System.Byte) getPrimalMember(System.TypeCode.Byte, m_UseTrend, null, true);
    }

    public System.Boolean hasUseTrend()
    {
        return hasMember(m_UseTrend);
    }

    public void setUseTrend(System.Byte p_UseTrend)
    {
        // Uses the Byte type code so that it matches the getter's cast; if the member's type
        // changes, the getter, the setter and both type codes must change together.
        setPrimalMember(System.TypeCode.Byte, m_UseTrend, p_UseTrend, TAG_UseTrend, true);
    }

    public System.String getIndependentVariable()
    {
        return (System.String) getPrimalMember(System.TypeCode.String, m_IndependentVariable, null, true);
    }

    public System.Boolean hasIndependentVariable()
    {
        return hasMember(m_IndependentVariable);
    }

    public void setIndependentVariable(System.String p_IndependentVariable)
    {
        setPrimalMember(System.TypeCode.String, m_IndependentVariable, p_IndependentVariable, TAG_IndependentVariable, true);
    }

    public System.String getDependentVariable()
    {
        return (System.String) getPrimalMember(System.TypeCode.String, m_DependentVariable, null, true);
    }

    public System.Boolean hasDependentVariable()
    {
        return hasMember(m_DependentVariable);
    }

    public void setDependentVariable(System.String p_DependentVariable)
    {
        setPrimalMember(System.TypeCode.String, m_DependentVariable, p_DependentVariable, TAG_DependentVariable, true);
    }

    public System.Double getDependentStartValue()
    {
        // Like the byte getter, this unboxes, so the stored object must be a boxed Double, not a
        // float or an integer; hasDependentStartValue asks hasMember about the same index.
        return (System.Double) getPrimalMember(System.TypeCode.Double, m_DependentStartValue, null, true);
    }

    public System.Boolean hasDependentStartValue()
    {
        return hasMember(m_DependentStartValue);
    }

    public void setDependentStartValue(System.Double p_DependentStartValue)
    {
        setPrimalMember(System.TypeCode.Double, m_DependentStartValue, p_DependentStartValue, TAG_DependentStartValue, true);
    }

    public System.Double getUpperLimitValue()
    {
        return (System.Double) getPrimalMember(System.TypeCode.Double, m_UpperLimitValue, null, true);
    }

    public System.Boolean hasUpperLimitValue()
    {
        return hasMember(m_UpperLimitValue);
    }

    public void setUpperLimitValue(System.Double p_UpperLimitValue)
    {
        setPrimalMember(System.TypeCode.Double, m_UpperLimitValue, p_UpperLimitValue, TAG_UpperLimitValue, true);
    }

    public System.Double getIndependentNormValue()
    {
        return (System.Double) getPrimalMember(System.TypeCode.Double, m_IndependentNormValue, null, true);
    }

    public System.Boolean hasIndependentNormValue()
    {
        return hasMember(m_IndependentNormValue);
    }

    public void setIndependentNormValue(System.Double p_IndependentNormValue)
    {
        setPrimalMember(System.TypeCode.Double, m_IndependentNormValue, p_IndependentNormValue, TAG_IndependentNormValue, true);
    }

    public System.Double getDependentNormValue()
    {
        return (System.Double) getPrimalMember(System.TypeCode.Double, m_DependentNormValue, null, true);
    }

    public System.Boolean hasDependentNormValue()
    {
        return hasMember(m_DependentNormValue);
    }

    public void setDependentNormValue(System.Double p_DependentNormValue)
    {
        setPrimalMember(System.TypeCode.Double, m_DependentNormValue, p_DependentNormValue, TAG_DependentNormValue, true);
    }

    public System.Double getLowerLimitValue()
    {
        return (System.Double) getPrimalMember(System.TypeCode.Double, m_LowerLimitValue, null, true);
    }

    public System.Boolean hasLowerLimitValue()
    {
        return hasMember(m_LowerLimitValue);
    }

    public void setLowerLimitValue(System.Double p_LowerLimitValue)
    {
        setPrimalMember(System.TypeCode.Double, m_LowerLimitValue, p_LowerLimitValue, TAG_LowerLimitValue, true);
    }

    public System.String getToolType()
    {
        return (System.String) getPrimalMember(System.TypeCode.String, m_ToolType, null, true);
    }

    public System.Boolean hasToolType()
    {
        return hasMember(m_ToolType);
    }

    public void setToolType(System.String p_ToolType)
    {
        setPrimalMember(System.TypeCode.String, m_ToolType, p_ToolType, TAG_ToolType, true);
    }

    public System.String getToolTypeDescription()
    {
        return (System.String) getPrimalMember(System.TypeCode.String, m_ToolTypeDescription, null, true);
    }

    public System.Boolean hasToolTypeDescription()
    {
        return hasMember(m_ToolTypeDescription);
    }

    public void setToolTypeDescription(System.String p_ToolTypeDescription)
    {
        setPrimalMember(System.TypeCode.String, m_ToolTypeDescription, p_ToolTypeDescription, TAG_ToolTypeDescription, true);
    }

    public System.String getReferenceActivity()
    {
        return (System.String) getPrimalMember(System.TypeCode.String, m_ReferenceActivity, null, true);
    }

    public System.Boolean hasReferenceActivity()
    {
        return hasMember(m_ReferenceActivity);
    }

    public void setReferenceActivity(System.String p_ReferenceActivity)
    {
        setPrimalMember(System.TypeCode.String, m_ReferenceActivity, p_ReferenceActivity, TAG_ReferenceActivity, true);
    }

    public System.String getModelItem()
    {
        return (System.String) getPrimalMember(System.TypeCode.String, m_ModelItem, null, true);
    }

    public System.Boolean hasModelItem()
    {
        return hasMember(m_ModelItem);
    }

    public void setModelItem(System.String p_ModelItem)
    {
        setPrimalMember(System.TypeCode.String, m_ModelItem, p_ModelItem, TAG_ModelItem, true);
    }

    public System.String getFollowUpActivity()
    {
        return (System.String) getPrimalMember(System.TypeCode.String, m_FollowUpActivity, null, true);
    }

    public System.Boolean hasFollowUpActivity()
    {
        return hasMember(m_FollowUpActivity);
    }

    public void setFollowUpActivity(System.String p_FollowUpActivity)
    {
        setPrimalMember(System.TypeCode.String, m_FollowUpActivity, p_FollowUpActivity, TAG_FollowUpActivity, true);
    }


    /// <summary>
    /// Calling any static member first runs the static constructor, so the manager calls this to
    /// make sure the type is registered before it returns its type list.
    /// </summary>
    public static System.Type initializeClass()
    {
        return System.Type.GetType(_TYPE_NAME);
    }

    /// <summary>
    /// Runs once, after all static field initializers, so every tag, index and count above already
    /// holds its value; it sets the names, then the dependencies, then initializes the type info
    /// with 15 members and 0 vectors, and only after that binds the fifteen tags.
    /// </summary>
    static MeasurementTypes()
    {
        // Register names.
        BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new System.String [] {
            _TAG_NAME, "MeasurementTypes"});

        // Declare the dependencies between Types
        // (needed for member completion)
        BusinessObject.setDependencies(
            System.Type.GetType(_TYPE_NAME),
            s_typeElements);

        // Initialize type
        BusinessObject.initializeTypeInfo(_TYPE_NAME, 
            _TAG_NAME, 
            s_memberCount, 
            s_vectorCount,
            s_typeElements,
            true); // Instantiate created elements

        // Register the tag names of the members:
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_MeasurementType, m_MeasurementType, -1, -1);
        // Each remaining call binds one tag to its index in the same way, with the same two
        // trailing arguments for every member.
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_Description, m_Description, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_UseTrend, m_UseTrend, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_IndependentVariable, m_IndependentVariable, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_DependentVariable, m_DependentVariable, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_DependentStartValue, m_DependentStartValue, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_UpperLimitValue, m_UpperLimitValue, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_IndependentNormValue, m_IndependentNormValue, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_DependentNormValue, m_DependentNormValue, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_LowerLimitValue, m_LowerLimitValue, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_ToolType, m_ToolType, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_ToolTypeDescription, m_ToolTypeDescription, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_ReferenceActivity, m_ReferenceActivity, -1, -1);
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_ModelItem, m_ModelItem, -1, -1);
        // The last binding is index 14, the highest index below the member count of 15.
        BusinessObject.registerTagName(_TYPE_NAME, 
            TAG_FollowUpActivity, m_FollowUpActivity, -1, -1);
    }
}
