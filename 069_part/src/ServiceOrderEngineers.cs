	/*
	 * Gives typed access to a four-field row of table tssoc205 (service order, line number,
	 * engineer, activity), whose values are kept in numbered slots of the BusinessObject base. The
	 * static constructor runs once before any instance is created. It registers the type's names,
	 * counts and the tag for each slot with BusinessObject. Each get, has and set method then
	 * passes its slot number and type code to the matching base call.
	 */
	using System;
	using OpenWorld.Adapter.Boi;
	
	
	[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
	public class ServiceOrderEngineers : BusinessObject
	{
		// Table tssoc205
		public static string  _TAG_NAME = "tssoc205";
		
		// SO_Personnel
		private static string  _TYPE_NAME;
		
		// Elements
		static String  TAG_ServiceOrder;
		static String  TAG_LineNumber;
		static String  TAG_ServiceEngineer;
		static String  TAG_Activity;
		
		// Indices
		static int  m_ServiceOrder;
		static int  m_LineNumber;
		static int  m_ServiceEngineer;
		static int  m_Activity;
		
		// member and business list counters based on schema
		static private int s_memberCount;
		static private int s_vectorCount;
		static private int s_typeCount;
		
		// business object list based on schema
		static private Type[] s_typeElements;
		
		static ServiceOrderEngineers()
		{
			// Type.GetType with an unqualified name searches the calling assembly, so it finds
			// this class, which has no namespace. The resulting assembly-qualified name is the key
			// used in every registration call below.
			_TYPE_NAME 	= System.Type.GetType("ServiceOrderEngineers").AssemblyQualifiedName;
			
			// elements
			TAG_ServiceOrder = "orno"	;
			TAG_LineNumber = "line"	;
			TAG_ServiceEngineer = "emno"	;
			TAG_Activity = "acln"	;
			
			// indices
			m_ServiceOrder = 0;
			// Each index is the slot that the accessors read and write. Slots 0 to 3 line up with
			// the member count of 4 set below.
			m_LineNumber = 1;
			m_ServiceEngineer = 2;
			m_Activity = 3;
			
			// member and business list counters based on schema
			s_memberCount = 4;
			s_vectorCount = 0;
			s_typeCount = 0;
			
			// business object list based on schema
			s_typeElements = new Type[s_typeCount];
			
			BusinessObject.setNames(Type.GetType(_TYPE_NAME), new String [] {_TAG_NAME, "ServiceOrderEngineers"});
			BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
			BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
			// Pairs each schema tag with its slot, so for example "line" maps to slot 1.
			BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceOrder, m_ServiceOrder, - 1, -1);
			BusinessObject.registerTagName(_TYPE_NAME, TAG_LineNumber, m_LineNumber, - 1, -1);
			BusinessObject.registerTagName(_TYPE_NAME, TAG_ServiceEngineer, m_ServiceEngineer, - 1, -1);
			BusinessObject.registerTagName(_TYPE_NAME, TAG_Activity, m_Activity, - 1, -1);
			
		}
		
		
		public ServiceOrderEngineers():base(_TYPE_NAME)
		{
		}
		
		public ServiceOrderEngineers(BusinessObject bo):base(bo)
		{
		}
		
		public String  getServiceOrder()
		{
			// The base returns an object for the slot, and this cast turns it into the string
			// result.
			return (System.String) base.getPrimalMember(System.TypeCode.String, m_ServiceOrder, null, true);
		}
		public bool hasServiceOrder()
		{
			return base.hasMember(m_ServiceOrder);
		}
		public void  setServiceOrder(String p_ServiceOrder)
		{
			// Along with the slot, the tag is passed so the base also has the element name for the
			// value.
			base.setPrimalMember(System.TypeCode.String, m_ServiceOrder, p_ServiceOrder, TAG_ServiceOrder, true);
		}
		public Int16 getLineNumber()
		{
			// This is an unboxing cast, so it works only if the base returns a boxed Int16 for
			// this slot.
			return (System.Int16) base.getPrimalMember(System.TypeCode.Int16, m_LineNumber, null, true);
		}
		public bool hasLineNumber()
		{
			return base.hasMember(m_LineNumber);
		}
		public void  setLineNumber(Int16 p_LineNumber)
		{
			base.setPrimalMember(System.TypeCode.Int16, m_LineNumber, p_LineNumber, TAG_LineNumber, true);
		}
		public String  getServiceEngineer()
		{
			return (System.String) base.getPrimalMember(System.TypeCode.String, m_ServiceEngineer, null, true);
		}
		public bool hasServiceEngineer()
		{
			return base.hasMember(m_ServiceEngineer);
		}
		public void  setServiceEngineer(String p_ServiceEngineer)
		{
			base.setPrimalMember(System.TypeCode.String, m_ServiceEngineer, p_ServiceEngineer, TAG_ServiceEngineer, true);
		}
		public Int16 getActivity()
		{
			return (System.Int16) base.getPrimalMember(System.TypeCode.Int16, m_Activity, null, true);
		}
		public bool hasActivity()
		{
			return base.hasMember(m_Activity);
		}
		public void  setActivity(Int16 p_Activity)
		{
			base.setPrimalMember(System.TypeCode.Int16, m_Activity, p_Activity, TAG_Activity, true);
		}
		
		// Get type of currently loaded assembly
		public static System.Type initializeClass()
		{
			// Calling a static method first runs the static constructor if it has not yet run. The
			// manager's getBusinessObjectTypes relies on this so that registration is done before
			// the types are used.
			return System.Type.GetType(_TYPE_NAME);
		}
	}
