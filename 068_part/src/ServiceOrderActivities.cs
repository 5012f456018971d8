using System;

using OpenWorld.Adapter.Boi;

	/// <summary>
	/// ServiceOrderActivities	BusinessObject for 'ServiceOrderActivities'
	/// </summary>

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ServiceOrderActivities : BusinessObject
{
	public static string	_TAG_NAME = "tssoc210";		// Default xml-tag

	private static string 	_TYPE_NAME = Type.GetType("ServiceOrderActivities").AssemblyQualifiedName; 

	#region Static declarations for members and vectors
	private static string	TAG_ServiceOrder = "orno";
	private static string	TAG_ActivityLineNumber = "acln";
	private static string	TAG_ReferenceActivity = "crac";
	private static string	TAG_Description = "desc";
	private static string	TAG_ServiceType = "cstp";
	private static string	TAG_SearchArgument = "sear";
	private static string	TAG_ActivityGroup = "cagr";
	private static string	TAG_Configuration = "ccfg";
	private static string	TAG_Object = "crob";
	private static string	TAG_ObjectNumber = "oseq";
	private static string	TAG_ModelItem = "cmdl";
	private static string	TAG_DerivedFromPlannedActivity = "orac";
	private static string	TAG_DerivedFromPlannedActivitySequenceNumber = "oras";
	private static string	TAG_Call = "ccll";
	private static string	TAG_TaxCode = "cvat";
	private static string	TAG_FieldChangeOrder = "fcon";
	private static string	TAG_CoverageTime = "cvtm";
	private static string	TAG_ResponseTime = "crtc";
	private static string	TAG_ProblemPriority = "prpr";
	private static string	TAG_CustomerPriority = "cupr";
	private static string	TAG_ObjectPriority = "obpr";
	private static string	TAG_Problem = "cprl";
	private static string	TAG_Solution = "cstn";
	private static string	TAG_ChangeMethod = "chme";
	private static string	TAG_OriginalObject = "croo";
	private static string	TAG_OriginalObjectNumber = "osqo";
	private static string	TAG_NewObject = "cron";
	private static string	TAG_NewObjectNumber = "osqn";
	private static string	TAG_ActivityStatus = "asta";
	private static string	TAG_Skill1 = "skla";
	private static string	TAG_Skill2 = "sklb";
	private static string	TAG_Skill3 = "sklc";
	private static string	TAG_BuyFromBusinessPartner = "bfbp";
	private static string	TAG_ItemCodeForSubcontracting = "sbit";
	private static string	TAG_MeasurementType = "cmea";
	private static string	TAG_ServiceKit = "cskt";
	private static string	TAG_Checklist = "cchl";
	private static string	TAG_PlannedIndependentValue = "nivl";
	private static string	TAG_PlannedDependentValue = "pdvl";
	private static string	TAG_ActualIndependentValue = "aivl";
	private static string	TAG_ActualDependValue = "advl";
	private static string	TAG_MeasurementTypeMainCounter = "come";
	private static string	TAG_MainCounterValue = "cova";
	private static string	TAG_DowntimeRatio = "dbfc";
	private static string	TAG_ActivityDuration = "acdu";
	private static string	TAG_Appointment = "appo";
	private static string	TAG_PlannedStartTime = "pstm";
	private static string	TAG_PlannedFinishTime = "pftm";
	private static string	TAG_PlannedEarliestStartTime = "estm";
	private static string	TAG_PlannedLatestFinishTime = "lftm";
	private static string	TAG_ExecutionStartTime = "astm";
	private static string	TAG_ExecutionFinishTime = "aftm";
	private static int	m_ServiceOrder = 0;
	private static int	m_ActivityLineNumber = 1;
	private static int	m_ReferenceActivity = 2;
	private static int	m_Description = 3;
	private static int	m_ServiceType = 4;
	private static int	m_SearchArgument = 5;
	private static int	m_ActivityGroup = 6;
	private static int	m_Configuration = 7;
	private static int	m_Object = 8;
	private static int	m_ObjectNumber = 9;
	private static int	m_ModelItem = 10;
	private static int	m_DerivedFromPlannedActivity = 11;
	private static int	m_DerivedFromPlannedActivitySequenceNumber = 12;
	private static int	m_Call = 13;
	private static int	m_TaxCode = 14;
	private static int	m_FieldChangeOrder = 15;
	private static int	m_CoverageTime = 16;
	private static int	m_ResponseTime = 17;
	private static int	m_ProblemPriority = 18;
	private static int	m_CustomerPriority = 19;
	private static int	m_ObjectPriority = 20;
	private static int	m_Problem = 21;
	private static int	m_Solution = 22;
	private static int	m_ChangeMethod = 23;
	private static int	m_OriginalObject = 24;
	private static int	m_OriginalObjectNumber = 25;
	private static int	m_NewObject = 26;
	private static int	m_NewObjectNumber = 27;
	private static int	m_ActivityStatus = 28;
	private static int	m_Skill1 = 29;
	private static int	m_Skill2 = 30;
	private static int	m_Skill3 = 31;
	private static int	m_BuyFromBusinessPartner = 32;
	private static int	m_ItemCodeForSubcontracting = 33;
	private static int	m_MeasurementType = 34;
	private static int	m_ServiceKit = 35;
	private static int	m_Checklist = 36;
	private static int	m_PlannedIndependentValue = 37;
	private static int	m_PlannedDependentValue = 38;
	private static int	m_ActualIndependentValue = 39;
	private static int	m_ActualDependValue = 40;
	private static int	m_MeasurementTypeMainCounter = 41;
	private static int	m_MainCounterValue = 42;
	private static int	m_DowntimeRatio = 43;
	private static int	m_ActivityDuration = 44;
	private static int	m_Appointment = 45;
	private static int	m_PlannedStartTime = 46;
	private static int	m_PlannedFinishTime = 47;
	private static int	m_PlannedEarliestStartTime = 48;
	private static int	m_PlannedLatestFinishTime = 49;
	private static int	m_ExecutionStartTime = 50;
	private static int	m_ExecutionFinishTime = 51;
	private static int 	s_memberCount = 52;
	private static int 	s_vectorCount = 0;
	private static int	s_typeCount = 0;
	private static Type	[]s_typeElements = new Type[s_typeCount];
	#endregion

	#region Constructors for ServiceOrderActivities

	/// <summary>
	/// Initializes a new instance of the ServiceOrderActivities class.
	/// </summary>
	public ServiceOrderActivities() : base(_TYPE_NAME)
	{
	}

	/// <summary>
	/// Initializes a new instance of the ServiceOrderActivities class.
	/// Make a ServiceOrderActivities businessobject from a existing one (copy constructor)
	/// </summary>
	/// <param name="bo">The existing businessobject</param>
	public ServiceOrderActivities(OpenWorld.Adapter.Boi.BusinessObject bo) : base(bo)
	{
	}

	#endregion

	#region Methods for ServiceOrderActivities

    /// <summary>
    /// Gets ServiceOrder
    /// </summary>
    /// <returns>Value of member ServiceOrder</returns>
    public string getServiceOrder()
    {
		return (string)getPrimalMember(TypeCode.String, m_ServiceOrder);
    }

    /// <summary>
    /// Check for existence of member ServiceOrder
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasServiceOrder()
    {
		return hasMember(m_ServiceOrder);
    }
    
    /// <summary>
    /// Sets ServiceOrder
    /// </summary>
    /// <param name="p_ServiceOrder">New value of member ServiceOrder</param>
    public void setServiceOrder(string p_ServiceOrder)
    {
		setPrimalMember(TypeCode.String, m_ServiceOrder, p_ServiceOrder, TAG_ServiceOrder);
    }
    
    /// <summary>
    /// Gets ActivityLineNumber
    /// </summary>
    /// <returns>Value of member ActivityLineNumber</returns>
    public short getActivityLineNumber()
    {
		return (short) getPrimalMember(TypeCode.Int16, m_ActivityLineNumber);
    }

    /// <summary>
    /// Check for existence of member ActivityLineNumber
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasActivityLineNumber()
    {
		return hasMember(m_ActivityLineNumber);
    }
    
    /// <summary>
    /// Sets ActivityLineNumber
    /// </summary>
    /// <param name="p_ActivityLineNumber">New value of member ActivityLineNumber</param>
    public void setActivityLineNumber(short p_ActivityLineNumber)
    {
		setPrimalMember(TypeCode.Int16, m_ActivityLineNumber, p_ActivityLineNumber, TAG_ActivityLineNumber);
    }
    
    /// <summary>
    /// Gets ReferenceActivity
    /// </summary>
    /// <returns>Value of member ReferenceActivity</returns>
    public string getReferenceActivity()
    {
		return (string)getPrimalMember(TypeCode.String, m_ReferenceActivity);
    }

    /// <summary>
    /// Check for existence of member ReferenceActivity
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasReferenceActivity()
    {
		return hasMember(m_ReferenceActivity);
    }
    
    /// <summary>
    /// Sets ReferenceActivity
    /// </summary>
    /// <param name="p_ReferenceActivity">New value of member ReferenceActivity</param>
    public void setReferenceActivity(string p_ReferenceActivity)
    {
		setPrimalMember(TypeCode.String, m_ReferenceActivity, p_ReferenceActivity, TAG_ReferenceActivity);
    }
    
    /// <summary>
    /// Gets Description
    /// </summary>
    /// <returns>Value of member Description</returns>
    public string getDescription()
    {
		return (string)getPrimalMember(TypeCode.String, m_Description);
    }

    /// <summary>
    /// Check for existence of member Description
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasDescription()
    {
		return hasMember(m_Description);
    }
    
    /// <summary>
    /// Sets Description
    /// </summary>
    /// <param name="p_Description">New value of member Description</param>
    public void setDescription(string p_Description)
    {
		setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description);
    }
    
    /// <summary>
    /// Gets ServiceType
    /// </summary>
    /// <returns>Value of member ServiceType</returns>
    public string getServiceType()
    {
		return (string)getPrimalMember(TypeCode.String, m_ServiceType);
    }

    /// <summary>
    /// Check for existence of member ServiceType
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasServiceType()
    {
		return hasMember(m_ServiceType);
    }
    
    /// <summary>
    /// Sets ServiceType
    /// </summary>
    /// <param name="p_ServiceType">New value of member ServiceType</param>
    public void setServiceType(string p_ServiceType)
    {
		setPrimalMember(TypeCode.String, m_ServiceType, p_ServiceType, TAG_ServiceType);
    }
    
    /// <summary>
    /// Gets SearchArgument
    /// </summary>
    /// <returns>Value of member SearchArgument</returns>
    public string getSearchArgument()
    {
		return (string)getPrimalMember(TypeCode.String, m_SearchArgument);
    }

    /// <summary>
    /// Check for existence of member SearchArgument
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasSearchArgument()
    {
		return hasMember(m_SearchArgument);
    }
    
    /// <summary>
    /// Sets SearchArgument
    /// </summary>
    /// <param name="p_SearchArgument">New value of member SearchArgument</param>
    public void setSearchArgument(string p_SearchArgument)
    {
		setPrimalMember(TypeCode.String, m_SearchArgument, p_SearchArgument, TAG_SearchArgument);
    }
    
    /// <summary>
    /// Gets ActivityGroup
    /// </summary>
    /// <returns>Value of member ActivityGroup</returns>
    public string getActivityGroup()
    {
		return (string)getPrimalMember(TypeCode.String, m_ActivityGroup);
    }

    /// <summary>
    /// Check for existence of member ActivityGroup
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasActivityGroup()
    {
		return hasMember(m_ActivityGroup);
    }
    
    /// <summary>
    /// Sets ActivityGroup
    /// </summary>
    /// <param name="p_ActivityGroup">New value of member ActivityGroup</param>
    public void setActivityGroup(string p_ActivityGroup)
    {
		setPrimalMember(TypeCode.String, m_ActivityGroup, p_ActivityGroup, TAG_ActivityGroup);
    }
    
    /// <summary>
    /// Gets Configuration
    /// </summary>
    /// <returns>Value of member Configuration</returns>
    public string getConfiguration()
    {
		return (string)getPrimalMember(TypeCode.String, m_Configuration);
    }

    /// <summary>
    /// Check for existence of member Configuration
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasConfiguration()
    {
		return hasMember(m_Configuration);
    }
    
    /// <summary>
    /// Sets Configuration
    /// </summary>
    /// <param name="p_Configuration">New value of member Configuration</param>
    public void setConfiguration(string p_Configuration)
    {
		setPrimalMember(TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration);
    }
    
    /// <summary>
    /// Gets Object
    /// </summary>
    /// <returns>Value of member Object</returns>
    public string getObject()
    {
		return (string)getPrimalMember(TypeCode.String, m_Object);
    }

    /// <summary>
    /// Check for existence of member Object
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasObject()
    {
		return hasMember(m_Object);
    }
    
    /// <summary>
    /// Sets Object
    /// </summary>
    /// <param name="p_Object">New value of member Object</param>
    public void setObject(string p_Object)
    {
		setPrimalMember(TypeCode.String, m_Object, p_Object, TAG_Object);
    }
    
    /// <summary>
    /// Gets ObjectNumber
    /// </summary>
    /// <returns>Value of member ObjectNumber</returns>
    public short getObjectNumber()
    {
		return (short) getPrimalMember(TypeCode.Int16, m_ObjectNumber);
    }

    /// <summary>
    /// Check for existence of member ObjectNumber
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasObjectNumber()
    {
		return hasMember(m_ObjectNumber);
    }
    
    /// <summary>
    /// Sets ObjectNumber
    /// </summary>
    /// <param name="p_ObjectNumber">New value of member ObjectNumber</param>
    public void setObjectNumber(short p_ObjectNumber)
    {
		setPrimalMember(TypeCode.Int16, m_ObjectNumber, p_ObjectNumber, TAG_ObjectNumber);
    }
    
    /// <summary>
    /// Gets ModelItem
    /// </summary>
    /// <returns>Value of member ModelItem</returns>
    public string getModelItem()
    {
		return (string)getPrimalMember(TypeCode.String, m_ModelItem);
    }

    /// <summary>
    /// Check for existence of member ModelItem
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasModelItem()
    {
		return hasMember(m_ModelItem);
    }
    
    /// <summary>
    /// Sets ModelItem
    /// </summary>
    /// <param name="p_ModelItem">New value of member ModelItem</param>
    public void setModelItem(string p_ModelItem)
    {
		setPrimalMember(TypeCode.String, m_ModelItem, p_ModelItem, TAG_ModelItem);
    }
    
    /// <summary>
    /// Gets DerivedFromPlannedActivity
    /// </summary>
    /// <returns>Value of member DerivedFromPlannedActivity</returns>
    public string getDerivedFromPlannedActivity()
    {
		return (string)getPrimalMember(TypeCode.String, m_DerivedFromPlannedActivity);
    }

    /// <summary>
    /// Check for existence of member DerivedFromPlannedActivity
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasDerivedFromPlannedActivity()
    {
		return hasMember(m_DerivedFromPlannedActivity);
    }
    
    /// <summary>
    /// Sets DerivedFromPlannedActivity
    /// </summary>
    /// <param name="p_DerivedFromPlannedActivity">New value of member DerivedFromPlannedActivity</param>
    public void setDerivedFromPlannedActivity(string p_DerivedFromPlannedActivity)
    {
		setPrimalMember(TypeCode.String, m_DerivedFromPlannedActivity, p_DerivedFromPlannedActivity, TAG_DerivedFromPlannedActivity);
    }
    
    /// <summary>
    /// Gets DerivedFromPlannedActivitySequenceNumber
    /// </summary>
    /// <returns>Value of member DerivedFromPlannedActivitySequenceNumber</returns>
    public short getDerivedFromPlannedActivitySequenceNumber()
    {
		return (short) getPrimalMember(TypeCode.Int16, m_DerivedFromPlannedActivitySequenceNumber);
    }

    /// <summary>
    /// Check for existence of member DerivedFromPlannedActivitySequenceNumber
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasDerivedFromPlannedActivitySequenceNumber()
    {
		return hasMember(m_DerivedFromPlannedActivitySequenceNumber);
    }
    
    /// <summary>
    /// Sets DerivedFromPlannedActivitySequenceNumber
    /// </summary>
    /// <param name="p_DerivedFromPlannedActivitySequenceNumber">New value of member DerivedFromPlannedActivitySequenceNumber</param>
    public void setDerivedFromPlannedActivitySequenceNumber(short p_DerivedFromPlannedActivitySequenceNumber)
    {
		setPrimalMember(TypeCode.Int16, m_DerivedFromPlannedActivitySequenceNumber, p_DerivedFromPlannedActivitySequenceNumber, TAG_DerivedFromPlannedActivitySequenceNumber);
    }
    
    /// <summary>
    /// Gets Call
    /// </summary>
    /// <returns>Value of member Call</returns>
    public string getCall()
    {
		return (string)getPrimalMember(TypeCode.String, m_Call);
    }

    /// <summary>
    /// Check for existence of member Call
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasCall()
    {
		return hasMember(m_Call);
    }
    
    /// <summary>
    /// Sets Call
    /// </summary>
    /// <param name="p_Call">New value of member Call</param>
    public void setCall(string p_Call)
    {
		setPrimalMember(TypeCode.String, m_Call, p_Call, TAG_Call);
    }
    
    /// <summary>
    /// Gets TaxCode
    /// </summary>
    /// <returns>Value of member TaxCode</returns>
    public string getTaxCode()
    {
		return (string)getPrimalMember(TypeCode.String, m_TaxCode);
    }

    /// <summary>
    /// Check for existence of member TaxCode
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasTaxCode()
    {
		return hasMember(m_TaxCode);
    }
    
    /// <summary>
    /// Sets TaxCode
    /// </summary>
    /// <param name="p_TaxCode">New value of member TaxCode</param>
    public void setTaxCode(string p_TaxCode)
    {
		setPrimalMember(TypeCode.String, m_TaxCode, p_TaxCode, TAG_TaxCode);
    }
    
    /// <summary>
    /// Gets FieldChangeOrder
    /// </summary>
    /// <returns>Value of member FieldChangeOrder</returns>
    public string getFieldChangeOrder()
    {
		return (string)getPrimalMember(TypeCode.String, m_FieldChangeOrder);
    }

    /// <summary>
    /// Check for existence of member FieldChangeOrder
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasFieldChangeOrder()
    {
		return hasMember(m_FieldChangeOrder);
    }
    
    /// <summary>
    /// Sets FieldChangeOrder
    /// </summary>
    /// <param name="p_FieldChangeOrder">New value of member FieldChangeOrder</param>
    public void setFieldChangeOrder(string p_FieldChangeOrder)
    {
		setPrimalMember(TypeCode.String, m_FieldChangeOrder, p_FieldChangeOrder, TAG_FieldChangeOrder);
    }
    
    /// <summary>
    /// Gets CoverageTime
    /// </summary>
    /// <returns>Value of member CoverageTime</returns>
    public DateTime getCoverageTime()
    {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_CoverageTime);
    }

    /// <summary>
    /// Check for existence of member CoverageTime
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasCoverageTime()
    {
		return hasMember(m_CoverageTime);
    }
    
    /// <summary>
    /// Sets CoverageTime
    /// </summary>
    /// <param name="p_CoverageTime">New value of member CoverageTime</param>
    public void setCoverageTime(DateTime p_CoverageTime)
    {
		setPrimalMember(TypeCode.DateTime, m_CoverageTime, p_CoverageTime, TAG_CoverageTime);
    }
    
    /// <summary>
    /// Gets ResponseTime
    /// </summary>
    /// <returns>Value of member ResponseTime</returns>
    public string getResponseTime()
    {
		return (string)getPrimalMember(TypeCode.String, m_ResponseTime);
    }

    /// <summary>
    /// Check for existence of member ResponseTime
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasResponseTime()
    {
		return hasMember(m_ResponseTime);
    }
    
    /// <summary>
    /// Sets ResponseTime
    /// </summary>
    /// <param name="p_ResponseTime">New value of member ResponseTime</param>
    public void setResponseTime(string p_ResponseTime)
    {
		setPrimalMember(TypeCode.String, m_ResponseTime, p_ResponseTime, TAG_ResponseTime);
    }
    
    /// <summary>
    /// Gets ProblemPriority
    /// </summary>
    /// <returns>Value of member ProblemPriority</returns>
    public byte getProblemPriority()
    {
		return (byte) getPrimalMember(TypeCode.Byte, m_ProblemPriority);
    }

    /// <summary>
    /// Check for existence of member ProblemPriority
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasProblemPriority()
    {
		return hasMember(m_ProblemPriority);
    }
    
    /// <summary>
    /// Sets ProblemPriority
    /// </summary>
    /// <param name="p_ProblemPriority">New value of member ProblemPriority</param>
    public void setProblemPriority(byte p_ProblemPriority)
    {
		setPrimalMember(TypeCode.Byte, m_ProblemPriority, p_ProblemPriority, TAG_ProblemPriority);
    }
    
    /// <summary>
    /// Gets CustomerPriority
    /// </summary>
    /// <returns>Value of member CustomerPriority</returns>
    public byte getCustomerPriority()
    {
		return (byte) getPrimalMember(TypeCode.Byte, m_CustomerPriority);
    }

    /// <summary>
    /// Check for existence of member CustomerPriority
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasCustomerPriority()
    {
		return hasMember(m_CustomerPriority);
    }
    
    /// <summary>
    /// Sets CustomerPriority
    /// </summary>
    /// <param name="p_CustomerPriority">New value of member CustomerPriority</param>
    public void setCustomerPriority(byte p_CustomerPriority)
    {
		setPrimalMember(TypeCode.Byte, m_CustomerPriority, p_CustomerPriority, TAG_CustomerPriority);
    }
    
    /// <summary>
    /// Gets ObjectPriority
    /// </summary>
    /// <returns>Value of member ObjectPriority</returns>
    public byte getObjectPriority()
    {
		return (byte) getPrimalMember(TypeCode.Byte, m_ObjectPriority);
    }

    /// <summary>
    /// Check for existence of member ObjectPriority
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasObjectPriority()
    {
		return hasMember(m_ObjectPriority);
    }
    
    /// <summary>
    /// Sets ObjectPriority
    /// </summary>
    /// <param name="p_ObjectPriority">New value of member ObjectPriority</param>
    public void setObjectPriority(byte p_ObjectPriority)
    {
		setPrimalMember(TypeCode.Byte, m_ObjectPriority, p_ObjectPriority, TAG_ObjectPriority);
    }
    
    /// <summary>
    /// Gets Problem
    /// </summary>
    /// <returns>Value of member Problem</returns>
    public string getProblem()
    {
		return (string)getPrimalMember(TypeCode.String, m_Problem);
    }

    /// <summary>
    /// Check for existence of member Problem
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasProblem()
    {
		return hasMember(m_Problem);
    }
    
    /// <summary>
    /// Sets Problem
    /// </summary>
    /// <param name="p_Problem">New value of member Problem</param>
    public void setProblem(string p_Problem)
    {
		setPrimalMember(TypeCode.String, m_Problem, p_Problem, TAG_Problem);
    }
    
    /// <summary>
    /// Gets Solution
    /// </summary>
    /// <returns>Value of member Solution</returns>
    public string getSolution()
    {
		return (string)getPrimalMember(TypeCode.String, m_Solution);
    }

    /// <summary>
    /// Check for existence of member Solution
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasSolution()
    {
		return hasMember(m_Solution);
    }
    
    /// <summary>
    /// Sets Solution
    /// </summary>
    /// <param name="p_Solution">New value of member Solution</param>
    public void setSolution(string p_Solution)
    {
		setPrimalMember(TypeCode.String, m_Solution, p_Solution, TAG_Solution);
    }
    
    /// <summary>
    /// Gets ChangeMethod
    /// </summary>
    /// <returns>Value of member ChangeMethod</returns>
    public byte getChangeMethod()
    {
		return (byte) getPrimalMember(TypeCode.Byte, m_ChangeMethod);
    }

    /// <summary>
    /// Check for existence of member ChangeMethod
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasChangeMethod()
    {
		return hasMember(m_ChangeMethod);
    }
    
    /// <summary>
    /// Sets ChangeMethod
    /// </summary>
    /// <param name="p_ChangeMethod">New value of member ChangeMethod</param>
    public void setChangeMethod(byte p_ChangeMethod)
    {
		setPrimalMember(TypeCode.Byte, m_ChangeMethod, p_ChangeMethod, TAG_ChangeMethod);
    }
    
    /// <summary>
    /// Gets OriginalObject
    /// </summary>
    /// <returns>Value of member OriginalObject</returns>
    public string getOriginalObject()
    {
		return (string)getPrimalMember(TypeCode.String, m_OriginalObject);
    }

    /// <summary>
    /// Check for existence of member OriginalObject
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasOriginalObject()
    {
		return hasMember(m_OriginalObject);
    }
    
    /// <summary>
    /// Sets OriginalObject
    /// </summary>
    /// <param name="p_OriginalObject">New value of member OriginalObject</param>
    public void setOriginalObject(string p_OriginalObject)
    {
		setPrimalMember(TypeCode.String, m_OriginalObject, p_OriginalObject, TAG_OriginalObject);
    }
    
    /// <summary>
    /// Gets OriginalObjectNumber
    /// </summary>
    /// <returns>Value of member OriginalObjectNumber</returns>
    public short getOriginalObjectNumber()
    {
		return (short) getPrimalMember(TypeCode.Int16, m_OriginalObjectNumber);
    }

    /// <summary>
    /// Check for existence of member OriginalObjectNumber
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasOriginalObjectNumber()
    {
		return hasMember(m_OriginalObjectNumber);
    }
    
    /// <summary>
    /// Sets OriginalObjectNumber
    /// </summary>
    /// <param name="p_OriginalObjectNumber">New value of member OriginalObjectNumber</param>
    public void setOriginalObjectNumber(short p_OriginalObjectNumber)
    {
		setPrimalMember(TypeCode.Int16, m_OriginalObjectNumber, p_OriginalObjectNumber, TAG_OriginalObjectNumber);
    }
    
    /// <summary>
    /// Gets NewObject
    /// </summary>
    /// <returns>Value of member NewObject</returns>
    public string getNewObject()
    {
		return (string)getPrimalMember(TypeCode.String, m_NewObject);
    }

    /// <summary>
    /// Check for existence of member NewObject
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasNewObject()
    {
		return hasMember(m_NewObject);
    }
    
    /// <summary>
    /// Sets NewObject
    /// </summary>
    /// <param name="p_NewObject">New value of member NewObject</param>
    public void setNewObject(string p_NewObject)
    {
		setPrimalMember(TypeCode.String, m_NewObject, p_NewObject, TAG_NewObject);
    }
    
    /// <summary>
    /// Gets NewObjectNumber
    /// </summary>
    /// <returns>Value of member NewObjectNumber</returns>
    public short getNewObjectNumber()
    {
		return (short) getPrimalMember(TypeCode.Int16, m_NewObjectNumber);
    }

    /// <summary>
    /// Check for existence of member NewObjectNumber
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasNewObjectNumber()
    {
		return hasMember(m_NewObjectNumber);
    }
    
    /// <summary>
    /// Sets NewObjectNumber
    /// </summary>
    /// <param name="p_NewObjectNumber">New value of member NewObjectNumber</param>
    public void setNewObjectNumber(short p_NewObjectNumber)
    {
		setPrimalMember(TypeCode.Int16, m_NewObjectNumber, p_NewObjectNumber, TAG_NewObjectNumber);
    }
    
    /// <summary>
    /// Gets ActivityStatus
    /// </summary>
    /// <returns>Value of member ActivityStatus</returns>
    public byte getActivityStatus()
    {
		return (byte) getPrimalMember(TypeCode.Byte, m_ActivityStatus);
    }

    /// <summary>
    /// Check for existence of member ActivityStatus
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasActivityStatus()
    {
		return hasMember(m_ActivityStatus);
    }
    
    /// <summary>
    /// Sets ActivityStatus
    /// </summary>
    /// <param name="p_ActivityStatus">New value of member ActivityStatus</param>
    public void setActivityStatus(byte p_ActivityStatus)
    {
		setPrimalMember(TypeCode.Byte, m_ActivityStatus, p_ActivityStatus, TAG_ActivityStatus);
    }
    
    /// <summary>
    /// Gets Skill1
    /// </summary>
    /// <returns>Value of member Skill1</returns>
    public string getSkill1()
    {
		return (string)getPrimalMember(TypeCode.String, m_Skill1);
    }

    /// <summary>
    /// Check for existence of member Skill1
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasSkill1()
    {
		return hasMember(m_Skill1);
    }
    
    /// <summary>
    /// Sets Skill1
    /// </summary>
    /// <param name="p_Skill1">New value of member Skill1</param>
    public void setSkill1(string p_Skill1)
    {
		setPrimalMember(TypeCode.String, m_Skill1, p_Skill1, TAG_Skill1);
    }
    
    /// <summary>
    /// Gets Skill2
    /// </summary>
    /// <returns>Value of member Skill2</returns>
    public string getSkill2()
    {
		return (string)getPrimalMember(TypeCode.String, m_Skill2);
    }

    /// <summary>
    /// Check for existence of member Skill2
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasSkill2()
    {
		return hasMember(m_Skill2);
    }
    
    /// <summary>
    /// Sets Skill2
    /// </summary>
    /// <param name="p_Skill2">New value of member Skill2</param>
    public void setSkill2(string p_Skill2)
    {
		setPrimalMember(TypeCode.String, m_Skill2, p_Skill2, TAG_Skill2);
    }
    
    /// <summary>
    /// Gets Skill3
    /// </summary>
    /// <returns>Value of member Skill3</returns>
    public string getSkill3()
    {
		return (string)getPrimalMember(TypeCode.String, m_Skill3);
    }

    /// <summary>
    /// Check for existence of member Skill3
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasSkill3()
    {
		return hasMember(m_Skill3);
    }
    
    /// <summary>
    /// Sets Skill3
    /// </summary>
    /// <param name="p_Skill3">New value of member Skill3</param>
    public void setSkill3(string p_Skill3)
    {
		setPrimalMember(TypeCode.String, m_Skill3, p_Skill3, TAG_Skill3);
    }
    
    /// <summary>
    /// Gets BuyFromBusinessPartner
    /// </summary>
    /// <returns>Value of member BuyFromBusinessPartner</returns>
    public string getBuyFromBusinessPartner()
    {
		return (string)getPrimalMember(TypeCode.String, m_BuyFromBusinessPartner);
    }

    /// <summary>
    /// Check for existence of member BuyFromBusinessPartner
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasBuyFromBusinessPartner()
    {
		return hasMember(m_BuyFromBusinessPartner);
    }
    
    /// <summary>
    /// Sets BuyFromBusinessPartner
    /// </summary>
    /// <param name="p_BuyFromBusinessPartner">New value of member BuyFromBusinessPartner</param>
    public void setBuyFromBusinessPartner(string p_BuyFromBusinessPartner)
    {
		setPrimalMember(TypeCode.String, m_BuyFromBusinessPartner, p_BuyFromBusinessPartner, TAG_BuyFromBusinessPartner);
    }
    
    /// <summary>
    /// Gets ItemCodeForSubcontracting
    /// </summary>
    /// <returns>Value of member ItemCodeForSubcontracting</returns>
    public string getItemCodeForSubcontracting()
    {
		return (string)getPrimalMember(TypeCode.String, m_ItemCodeForSubcontracting);
    }

    /// <summary>
    /// Check for existence of member ItemCodeForSubcontracting
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasItemCodeForSubcontracting()
    {
		return hasMember(m_ItemCodeForSubcontracting);
    }
    
    /// <summary>
    /// Sets ItemCodeForSubcontracting
    /// </summary>
    /// <param name="p_ItemCodeForSubcontracting">New value of member ItemCodeForSubcontracting</param>
    public void setItemCodeForSubcontracting(string p_ItemCodeForSubcontracting)
    {
		setPrimalMember(TypeCode.String, m_ItemCodeForSubcontracting, p_ItemCodeForSubcontracting, TAG_ItemCodeForSubcontracting);
    }
    
    /// <summary>
    /// Gets MeasurementType
    /// </summary>
    /// <returns>Value of member MeasurementType</returns>
    public string getMeasurementType()
    {
		return (string)getPrimalMember(TypeCode.String, m_MeasurementType);
    }

    /// <summary>
    /// Check for existence of member MeasurementType
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasMeasurementType()
    {
		return hasMember(m_MeasurementType);
    }
    
    /// <summary>
    /// Sets MeasurementType
    /// </summary>
    /// <param name="p_MeasurementType">New value of member MeasurementType</param>
    public void setMeasurementType(string p_MeasurementType)
    {
		setPrimalMember(TypeCode.String, m_MeasurementType, p_MeasurementType, TAG_MeasurementType);
    }
    
    /// <summary>
    /// Gets ServiceKit
    /// </summary>
    /// <returns>Value of member ServiceKit</returns>
    public string getServiceKit()
    {
		return (string)getPrimalMember(TypeCode.String, m_ServiceKit);
    }

    /// <summary>
    /// Check for existence of member ServiceKit
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasServiceKit()
    {
		return hasMember(m_ServiceKit);
    }
    
    /// <summary>
    /// Sets ServiceKit
    /// </summary>
    /// <param name="p_ServiceKit">New value of member ServiceKit</param>
    public void setServiceKit(string p_ServiceKit)
    {
		setPrimalMember(TypeCode.String, m_ServiceKit, p_ServiceKit, TAG_ServiceKit);
    }
    
    /// <summary>
    /// Gets Checklist
    /// </summary>
    /// <returns>Value of member Checklist</returns>
    public short getChecklist()
    {
		return (short) getPrimalMember(TypeCode.Int16, m_Checklist);
    }

    /// <summary>
    /// Check for existence of member Checklist
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasChecklist()
    {
		return hasMember(m_Checklist);
    }
    
    /// <summary>
    /// Sets Checklist
    /// </summary>
    /// <param name="p_Checklist">New value of member Checklist</param>
    public void setChecklist(short p_Checklist)
    {
		setPrimalMember(TypeCode.Int16, m_Checklist, p_Checklist, TAG_Checklist);
    }
    
    /// <summary>
    /// Gets PlannedIndependentValue
    /// </summary>
    /// <returns>Value of member PlannedIndependentValue</returns>
    public double getPlannedIndependentValue()
    {
		return (Double) getPrimalMember(TypeCode.Double, m_PlannedIndependentValue);
    }

    /// <summary>
    /// Check for existence of member PlannedIndependentValue
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasPlannedIndependentValue()
    {
		return hasMember(m_PlannedIndependentValue);
    }
    
    /// <summary>
    /// Sets PlannedIndependentValue
    /// </summary>
    /// <param name="p_PlannedIndependentValue">New value of member PlannedIndependentValue</param>
    public void setPlannedIndependentValue(double p_PlannedIndependentValue)
    {
		setPrimalMember(TypeCode.Double, m_PlannedIndependentValue, p_PlannedIndependentValue, TAG_PlannedIndependentValue);
    }
    
    /// <summary>
    /// Gets PlannedDependentValue
    /// </summary>
    /// <returns>Value of member PlannedDependentValue</returns>
    public double getPlannedDependentValue()
    {
		return (Double) getPrimalMember(TypeCode.Double, m_PlannedDependentValue);
    }

    /// <summary>
    /// Check for existence of member PlannedDependentValue
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasPlannedDependentValue()
    {
		return hasMember(m_PlannedDependentValue);
    }
    
    /// <summary>
    /// Sets PlannedDependentValue
    /// </summary>
    /// <param name="p_PlannedDependentValue">New value of member PlannedDependentValue</param>
    public void setPlannedDependentValue(double p_PlannedDependentValue)
    {
		setPrimalMember(TypeCode.Double, m_PlannedDependentValue, p_PlannedDependentValue, TAG_PlannedDependentValue);
    }
    
    /// <summary>
    /// Gets ActualIndependentValue
    /// </summary>
    /// <returns>Value of member ActualIndependentValue</returns>
    public double getActualIndependentValue()
    {
		return (Double) getPrimalMember(TypeCode.Double, m_ActualIndependentValue);
    }

    /// <summary>
    /// Check for existence of member ActualIndependentValue
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasActualIndependentValue()
    {
		return hasMember(m_ActualIndependentValue);
    }
    
    /// <summary>
    /// Sets ActualIndependentValue
    /// </summary>
    /// <param name="p_ActualIndependentValue">New value of member ActualIndependentValue</param>
    public void setActualIndependentValue(double p_ActualIndependentValue)
    {
		setPrimalMember(TypeCode.Double, m_ActualIndependentValue, p_ActualIndependentValue, TAG_ActualIndependentValue);
    }
    
    /// <summary>
    /// Gets ActualDependValue
    /// </summary>
    /// <returns>Value of member ActualDependValue</returns>
    public double getActualDependValue()
    {
		return (Double) getPrimalMember(TypeCode.Double, m_ActualDependValue);
    }

    /// <summary>
    /// Check for existence of member ActualDependValue
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasActualDependValue()
    {
		return hasMember(m_ActualDependValue);
    }
    
    /// <summary>
    /// Sets ActualDependValue
    /// </summary>
    /// <param name="p_ActualDependValue">New value of member ActualDependValue</param>
    public void setActualDependValue(double p_ActualDependValue)
    {
		setPrimalMember(TypeCode.Double, m_ActualDependValue, p_ActualDependValue, TAG_ActualDependValue);
    }
    
    /// <summary>
    /// Gets MeasurementTypeMainCounter
    /// </summary>
    /// <returns>Value of member MeasurementTypeMainCounter</returns>
    public string getMeasurementTypeMainCounter()
    {
		return (string)getPrimalMember(TypeCode.String, m_MeasurementTypeMainCounter);
    }

    /// <summary>
    /// Check for existence of member MeasurementTypeMainCounter
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasMeasurementTypeMainCounter()
    {
		return hasMember(m_MeasurementTypeMainCounter);
    }
    
    /// <summary>
    /// Sets MeasurementTypeMainCounter
    /// </summary>
    /// <param name="p_MeasurementTypeMainCounter">New value of member MeasurementTypeMainCounter</param>
    public void setMeasurementTypeMainCounter(string p_MeasurementTypeMainCounter)
    {
		setPrimalMember(TypeCode.String, m_MeasurementTypeMainCounter, p_MeasurementTypeMainCounter, TAG_MeasurementTypeMainCounter);
    }
    
    /// <summary>
    /// Gets MainCounterValue
    /// </summary>
    /// <returns>Value of member MainCounterValue</returns>
    public double getMainCounterValue()
    {
		return (Double) getPrimalMember(TypeCode.Double, m_MainCounterValue);
    }

    /// <summary>
    /// Check for existence of member MainCounterValue
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasMainCounterValue()
    {
		return hasMember(m_MainCounterValue);
    }
    
    /// <summary>
    /// Sets MainCounterValue
    /// </summary>
    /// <param name="p_MainCounterValue">New value of member MainCounterValue</param>
    public void setMainCounterValue(double p_MainCounterValue)
    {
		setPrimalMember(TypeCode.Double, m_MainCounterValue, p_MainCounterValue, TAG_MainCounterValue);
    }
    
    /// <summary>
    /// Gets DowntimeRatio
    /// </summary>
    /// <returns>Value of member DowntimeRatio</returns>
    public float getDowntimeRatio()
    {
		return (float) getPrimalMember(TypeCode.Single, m_DowntimeRatio);
    }

    /// <summary>
    /// Check for existence of member DowntimeRatio
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasDowntimeRatio()
    {
		return hasMember(m_DowntimeRatio);
    }
    
    /// <summary>
    /// Sets DowntimeRatio
    /// </summary>
    /// <param name="p_DowntimeRatio">New value of member DowntimeRatio</param>
    public void setDowntimeRatio(float p_DowntimeRatio)
    {
		setPrimalMember(TypeCode.Single, m_DowntimeRatio, p_DowntimeRatio, TAG_DowntimeRatio);
    }
    
    /// <summary>
    /// Gets ActivityDuration
    /// </summary>
    /// <returns>Value of member ActivityDuration</returns>
    public double getActivityDuration()
    {
		return (Double) getPrimalMember(TypeCode.Double, m_ActivityDuration);
    }

    /// <summary>
    /// Check for existence of member ActivityDuration
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasActivityDuration()
    {
		return hasMember(m_ActivityDuration);
    }
    
    /// <summary>
    /// Sets ActivityDuration
    /// </summary>
    /// <param name="p_ActivityDuration">New value of member ActivityDuration</param>
    public void setActivityDuration(double p_ActivityDuration)
    {
		setPrimalMember(TypeCode.Double, m_ActivityDuration, p_ActivityDuration, TAG_ActivityDuration);
    }
    
    /// <summary>
    /// Gets Appointment
    /// </summary>
    /// <returns>Value of member Appointment</returns>
    public byte getAppointment()
    {
		return (byte) getPrimalMember(TypeCode.Byte, m_Appointment);
    }

    /// <summary>
    /// Check for existence of member Appointment
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasAppointment()
    {
		return hasMember(m_Appointment);
    }
    
    /// <summary>
    /// Sets Appointment
    /// </summary>
    /// <param name="p_Appointment">New value of member Appointment</param>
    public void setAppointment(byte p_Appointment)
    {
		setPrimalMember(TypeCode.Byte, m_Appointment, p_Appointment, TAG_Appointment);
    }
    
    /// <summary>
    /// Gets PlannedStartTime
    /// </summary>
    /// <returns>Value of member PlannedStartTime</returns>
    public DateTime getPlannedStartTime()
    {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_PlannedStartTime);
    }

    /// <summary>
    /// Check for existence of member PlannedStartTime
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasPlannedStartTime()
    {
		return hasMember(m_PlannedStartTime);
    }
    
    /// <summary>
    /// Sets PlannedStartTime
    /// </summary>
    /// <param name="p_PlannedStartTime">New value of member PlannedStartTime</param>
    public void setPlannedStartTime(DateTime p_PlannedStartTime)
    {
		setPrimalMember(TypeCode.DateTime, m_PlannedStartTime, p_PlannedStartTime, TAG_PlannedStartTime);
    }
    
    /// <summary>
    /// Gets PlannedFinishTime
    /// </summary>
    /// <returns>Value of member PlannedFinishTime</returns>
    public DateTime getPlannedFinishTime()
    {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_PlannedFinishTime);
    }

    /// <summary>
    /// Check for existence of member PlannedFinishTime
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasPlannedFinishTime()
    {
		return hasMember(m_PlannedFinishTime);
    }
    
    /// <summary>
    /// Sets PlannedFinishTime
    /// </summary>
    /// <param name="p_PlannedFinishTime">New value of member PlannedFinishTime</param>
    public void setPlannedFinishTime(DateTime p_PlannedFinishTime)
    {
		setPrimalMember(TypeCode.DateTime, m_PlannedFinishTime, p_PlannedFinishTime, TAG_PlannedFinishTime);
    }
    
    /// <summary>
    /// Gets PlannedEarliestStartTime
    /// </summary>
    /// <returns>Value of member PlannedEarliestStartTime</returns>
    public DateTime getPlannedEarliestStartTime()
    {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_PlannedEarliestStartTime);
    }

    /// <summary>
    /// Check for existence of member PlannedEarliestStartTime
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasPlannedEarliestStartTime()
    {
		return hasMember(m_PlannedEarliestStartTime);
    }
    
    /// <summary>
    /// Sets PlannedEarliestStartTime
    /// </summary>
    /// <param name="p_PlannedEarliestStartTime">New value of member PlannedEarliestStartTime</param>
    public void setPlannedEarliestStartTime(DateTime p_PlannedEarliestStartTime)
    {
		setPrimalMember(TypeCode.DateTime, m_PlannedEarliestStartTime, p_PlannedEarliestStartTime, TAG_PlannedEarliestStartTime);
    }
    
    /// <summary>
    /// Gets PlannedLatestFinishTime
    /// </summary>
    /// <returns>Value of member PlannedLatestFinishTime</returns>
    public DateTime getPlannedLatestFinishTime()
    {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_PlannedLatestFinishTime);
    }

    /// <summary>
    /// Check for existence of member PlannedLatestFinishTime
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasPlannedLatestFinishTime()
    {
		return hasMember(m_PlannedLatestFinishTime);
    }
    
    /// <summary>
    /// Sets PlannedLatestFinishTime
    /// </summary>
    /// <param name="p_PlannedLatestFinishTime">New value of member PlannedLatestFinishTime</param>
    public void setPlannedLatestFinishTime(DateTime p_PlannedLatestFinishTime)
    {
		setPrimalMember(TypeCode.DateTime, m_PlannedLatestFinishTime, p_PlannedLatestFinishTime, TAG_PlannedLatestFinishTime);
    }
    
    /// <summary>
    /// Gets ExecutionStartTime
    /// </summary>
    /// <returns>Value of member ExecutionStartTime</returns>
    public DateTime getExecutionStartTime()
    {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_ExecutionStartTime);
    }

    /// <summary>
    /// Check for existence of member ExecutionStartTime
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasExecutionStartTime()
    {
		return hasMember(m_ExecutionStartTime);
    }
    
    /// <summary>
    /// Sets ExecutionStartTime
    /// </summary>
    /// <param name="p_ExecutionStartTime">New value of member ExecutionStartTime</param>
    public void setExecutionStartTime(DateTime p_ExecutionStartTime)
    {
		setPrimalMember(TypeCode.DateTime, m_ExecutionStartTime, p_ExecutionStartTime, TAG_ExecutionStartTime);
    }
    
    /// <summary>
    /// Gets ExecutionFinishTime
    /// </summary>
    /// <returns>Value of member ExecutionFinishTime</returns>
    public DateTime getExecutionFinishTime()
    {
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_ExecutionFinishTime);
    }

    /// <summary>
    /// Check for existence of member ExecutionFinishTime
    /// </summary>
    /// <returns> bool true - if member exist</returns>
    public bool hasExecutionFinishTime()
    {
		return hasMember(m_ExecutionFinishTime);
    }
    
    /// <summary>
    /// Sets ExecutionFinishTime
    /// </summary>
    /// <param name="p_ExecutionFinishTime">New value of member ExecutionFinishTime</param>
    public void setExecutionFinishTime(DateTime p_ExecutionFinishTime)
    {
		setPrimalMember(TypeCode.DateTime, m_ExecutionFinishTime, p_ExecutionFinishTime, TAG_ExecutionFinishTime);
    }
	#endregion

	#region Static InitializeClass method
	/// <summary>
	/// Registers names, dependencies and member tags of this class with the componentadapter
	/// </summary>
	static ServiceOrderActivities()
	{
		Type c1;  

		int ok;
		/* SetNames for this Class */
		c1 = Type.GetType(_TYPE_NAME);
		ok = BusinessObject.setNames(c1, new string[] {_TAG_NAME,"ServiceOrderActivities"});

		/* setDependency for this Class */
		ok = BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements );

		/* Initiate indexes and names for this Class */
		ok = BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceOrder, m_ServiceOrder, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ActivityLineNumber, m_ActivityLineNumber, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ReferenceActivity, m_ReferenceActivity, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceType, m_ServiceType, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_SearchArgument, m_SearchArgument, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ActivityGroup, m_ActivityGroup, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Object, m_Object, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ObjectNumber, m_ObjectNumber, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ModelItem, m_ModelItem, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_DerivedFromPlannedActivity, m_DerivedFromPlannedActivity, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_DerivedFromPlannedActivitySequenceNumber, m_DerivedFromPlannedActivitySequenceNumber, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Call, m_Call, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_TaxCode, m_TaxCode, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_FieldChangeOrder, m_FieldChangeOrder, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_CoverageTime, m_CoverageTime, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ResponseTime, m_ResponseTime, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ProblemPriority, m_ProblemPriority, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_CustomerPriority, m_CustomerPriority, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ObjectPriority, m_ObjectPriority, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Problem, m_Problem, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Solution, m_Solution, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ChangeMethod, m_ChangeMethod, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_OriginalObject, m_OriginalObject, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_OriginalObjectNumber, m_OriginalObjectNumber, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_NewObject, m_NewObject, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_NewObjectNumber, m_NewObjectNumber, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ActivityStatus, m_ActivityStatus, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Skill1, m_Skill1, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Skill2, m_Skill2, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Skill3, m_Skill3, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_BuyFromBusinessPartner, m_BuyFromBusinessPartner, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ItemCodeForSubcontracting, m_ItemCodeForSubcontracting, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_MeasurementType, m_MeasurementType, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceKit, m_ServiceKit, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Checklist, m_Checklist, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedIndependentValue, m_PlannedIndependentValue, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedDependentValue, m_PlannedDependentValue, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ActualIndependentValue, m_ActualIndependentValue, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ActualDependValue, m_ActualDependValue, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_MeasurementTypeMainCounter, m_MeasurementTypeMainCounter, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_MainCounterValue, m_MainCounterValue, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_DowntimeRatio, m_DowntimeRatio, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ActivityDuration, m_ActivityDuration, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_Appointment, m_Appointment, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedStartTime, m_PlannedStartTime, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedFinishTime, m_PlannedFinishTime, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedEarliestStartTime, m_PlannedEarliestStartTime, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_PlannedLatestFinishTime, m_PlannedLatestFinishTime, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ExecutionStartTime, m_ExecutionStartTime, -1, -1);
		ok = BusinessObject.registerTagName(_TYPE_NAME, TAG_ExecutionFinishTime, m_ExecutionFinishTime, -1, -1);
	}

	/// <summary>
	/// Initialize the class as a part of the componentadapter
	/// </summary>
	/// <returns>The type of this class</returns>
    public static Type initializeClass()
    {
		return Type.GetType(_TYPE_NAME);
	}
	#endregion
}
