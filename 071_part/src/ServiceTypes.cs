/*
 * Maps a five-field record onto the BusinessObject base and gives it typed get, set and has
 * accessors, all keyed by fixed slot indices. The static constructor registers those slots and
 * their tags once, before any instance is used. ServiceTypesManager holds one range query over the
 * service-type field. Its list method runs that query and wraps the base iterator so each fetched
 * object comes back as a ServiceTypes. Before handing out its business-object types, the manager
 * calls initializeClass to make sure the ServiceTypes registrations have already run.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceTypes : BusinessObject
{
	static public string _TAG_NAME = "tsmdm030";
	/// <summary>
	/// This assembly-qualified name is the key for every registration in the static constructor and
	/// for the base constructor.
	/// </summary>
	static private string _TYPE_NAME = Type.GetType("ServiceTypes").AssemblyQualifiedName;

	static private string TAG_ServiceType = "cstp";
	static private string TAG_ServiceTypeDescription = "desc";
	static private string TAG_ServiceProcedure = "proc";
	static private string TAG_AvailabilityType = "ract";
	static private string TAG_GenDefaultAssignment = "dahe";

	/// <summary>
	/// Slot indices run 0 to 4, matching s_memberCount of 5; each index is shared by one
	/// get/set/has trio and one registered tag.
	/// </summary>
	static private int m_ServiceType = 0;
	static private int m_ServiceTypeDescription = 1;
	static private int m_ServiceProcedure = 2;
	static private int m_AvailabilityType = 3;
	static private int m_GenDefaultAssignment = 4;

	static private int s_memberCount = 5;
	/// <summary>
	/// With zero vectors and zero dependent types, s_typeElements is an empty array and registers
	/// no dependencies.
	/// </summary>
	static private int s_vectorCount = 0;
	static private int s_typeCount = 0;
	static private Type[] s_typeElements = new Type[s_typeCount];

	/// <summary>
	/// Names and dependencies are set first, then type info is initialized with the member count,
	/// and only then are the five tags bound to their slot indices.
	/// </summary>
	static ServiceTypes()
	{
		Type	thisType = Type.GetType(_TYPE_NAME);
		BusinessObject.setNames(thisType, new string[] {_TAG_NAME, "ServiceTypes"});
		BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);

		BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceType, m_ServiceType, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceTypeDescription, m_ServiceTypeDescription, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceProcedure, m_ServiceProcedure, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_AvailabilityType, m_AvailabilityType, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_GenDefaultAssignment, m_GenDefaultAssignment, -1, -1);
	}

	// Constructor
	public ServiceTypes() : base(_TYPE_NAME)
	{
		
	}
	/// <summary>
	/// Wraps an object the base layer already holds; ServiceTypesIterator uses this to retype each
	/// fetched element.
	/// </summary>
	public ServiceTypes(BusinessObject bo) : base(bo)
	{
		
	}
	public string getServiceType()
	{
		return (string)getPrimalMember(TypeCode.String, m_ServiceType, null, true);
	}
	public bool hasServiceType()
	{
		// Lets a caller tell an unset slot apart from one that holds a value.
		return hasMember(m_ServiceType);
	}
	public void setServiceType(string p_ServiceType)
	{
		setPrimalMember(TypeCode.String, m_ServiceType, p_ServiceType, TAG_ServiceType, true);
	}
	public string getServiceTypeDescription()
	{
		return (string)getPrimalMember(TypeCode.String, m_ServiceTypeDescription, null, true);
	}
	public bool hasServiceTypeDescription()
	{
		return hasMember(m_ServiceTypeDescription);
	}
	public void setServiceTypeDescription(string p_ServiceTypeDescription)
	{
		setPrimalMember(TypeCode.String, m_ServiceTypeDescription, p_ServiceTypeDescription, TAG_ServiceTypeDescription, true);
	}
	public byte getServiceProcedure()
	{
		// The (byte) cast unboxes, so it succeeds only when the returned object is a boxed byte.
		return (byte)getPrimalMember(TypeCode.Byte, m_ServiceProcedure, null, true);
	}
	public bool hasServiceProcedure()
	{
		return hasMember(m_ServiceProcedure);
	}
	public void setServiceProcedure(byte p_ServiceProcedure)
	{
		setPrimalMember(TypeCode.Byte, m_ServiceProcedure, p_ServiceProcedure, TAG_ServiceProcedure, true);
	}
	public string getAvailabilityType()
	{
		return (string)getPrimalMember(TypeCode.String, m_AvailabilityType, null, true);
	}
	public bool hasAvailabilityType()
	{
		return hasMember(m_AvailabilityType);
	}
	public void setAvailabilityType(string p_AvailabilityType)
	{
		setPrimalMember(TypeCode.String, m_AvailabilityType, p_AvailabilityType, TAG_AvailabilityType, true);
	}
	public byte getGenDefaultAssignment()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_GenDefaultAssignment, null, true);
	}
	public bool hasGenDefaultAssignment()
	{
		return hasMember(m_GenDefaultAssignment);
	}
	public void setGenDefaultAssignment(byte p_GenDefaultAssignment)
	{
		setPrimalMember(TypeCode.Byte, m_GenDefaultAssignment, p_GenDefaultAssignment, TAG_GenDefaultAssignment, true);
	}
	/// <summary>
	/// Calling this static method runs the static constructor first if it has not yet run, so the
	/// registrations are in place when the Type is returned.
	/// </summary>
	static public Type initializeClass()
	{
		Type t = Type.GetType(_TYPE_NAME);


		return t;
	}
}

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceTypesIterator
{
	/// <summary>
	/// Every member below just forwards to this base iterator.
	/// </summary>
	private Iterator m_impl;

	public ServiceTypesIterator(Iterator pImpl)
	{
		m_impl = pImpl;
	}
	public bool hasMoreElements()
	{
		return m_impl.hasMoreElements();
	}
	public ServiceTypes nextElement()
	{
		// Each fetched base object is wrapped in a new ServiceTypes; no copy of its data is made
		// here.
		return new ServiceTypes(m_impl.nextElement());
	}
	public void setFetchSize(int iSize)
	{	
		m_impl.setFetchSize(iSize);
	}

} // ServiceTypesIterator

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServiceTypesManager: BusinessObjectManager 
{
	static private BusinessObjectManager.BaanSqlQuerySpec s_bsq_list;

	static private Type[] s_businessObjectTypes = { Type.GetType("ServiceTypes") };

	static ServiceTypesManager()
	{
		// The query takes rows whose index falls in the range between two named placeholders and
		// builds ServiceTypes objects from them.
		s_bsq_list = new
			BusinessObjectManager.BaanSqlQuerySpec("select tsmdm030.* from tsmdm030 where tsmdm030._index1 inrange {:FromServiceType} and {:ToServiceType}", 
				"list", 
				(BusinessObjectManager.BaanSqlQueryLayoutSpec)null, Type.GetType("ServiceTypes"));

		// Both placeholders are declared as strings bound to the same column, so the range is over
		// a single field.
		s_bsq_list.setParameters(new BaanSqlQueryParameterSpec[] {
			new BaanSqlQueryParameterSpec ("FromServiceType", "string", "tsmdm030.cstp"),
			new BaanSqlQueryParameterSpec ("ToServiceType", "string", "tsmdm030.cstp")			});

	}

	public ServiceTypesManager() : base()
	{
	}
	public ServiceTypesIterator list(string p_FromServiceType, string p_ToServiceType)
	{
		// Array order must match the parameter spec order above: the lower bound first, then the
		// upper bound.
		string[] p_pars = new string[]{p_FromServiceType,p_ToServiceType};
		return new ServiceTypesIterator(baanSqlQueryIterator(s_bsq_list, p_pars));
	}
	public void addList(string p_FromServiceType, string p_ToServiceType)
	{
		string[] p_pars = new string[]{p_FromServiceType,p_ToServiceType};
		// Queues the same query with these bounds on the manager instead of returning an iterator
		// right away.
		addBaanSqlQuery(s_bsq_list, p_pars);
	}
	override protected Type[] getBusinessObjectTypes()
	{
		// Forces ServiceTypes registration before the base manager works with the returned type
		// array.
		ServiceTypes.initializeClass();
		return s_businessObjectTypes;
	}
} // ServiceTypesManager
