/*
 * Maps rows of the "tscfg221" table onto a BusinessObject subclass with five typed members, wraps
 * a generic Iterator so it yields that subclass, and defines a manager with a range query ("List")
 * and a key lookup ("Show"). The static constructor of ConfigurationVersions gives each member an
 * integer index and a tag, then registers both with the base class. Every get, has and set method
 * passes only that index, a TypeCode and, for set, the tag. The manager turns its arguments into
 * string arrays in the same order as each query's parameter specs. Its results come back wrapped
 * through the copy constructor.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConfigurationVersions:BusinessObject
{

	#region Generic Methods

    /// <summary>
    /// Returns the type found from the assembly-qualified name. Because it is a static member,
    /// calling it also makes the static constructor run first, so all tags are registered before
    /// the type is used.
    /// </summary>
    public static Type initializeClass()
    {
        return Type.GetType(_TYPE_NAME);
    }

	#endregion

	#region CLASS MEMBERS

		#region -------------    Class attributes   -------------
			// Class Constants
		public static  String _TAG_NAME;
        /// <summary>
        /// Set from the simple class name to the full assembly-qualified name, so later
        /// Type.GetType calls on it can find the class from any assembly.
        /// </summary>
        private static String _TYPE_NAME;

		/// <summary>
		/// Each TAG_ string is the tag that registerTagName links to the matching m_ index, and the
		/// one setPrimalMember gets for that member.
		/// </summary>
		private static String TAG_Configuration; 
		private static String TAG_ConfigurationVersion; 
		private static String TAG_VersionDescription; 
		private static String TAG_VersionStatus; 
		private static String TAG_TransactionDate; 

		/// <summary>
		/// Member indexes run 0 to 4 with no gaps; any new member needs the next index and a higher
		/// s_memberCount.
		/// </summary>
		private static int m_Configuration; 
		private static int m_ConfigurationVersion; 
		private static int m_VersionDescription; 
		private static int m_VersionStatus; 
		private static int m_TransactionDate; 

		/// <summary>
		/// Has to equal the number of m_ indexes registered below (5); it is passed to
		/// initializeTypeInfo as the member count.
		/// </summary>
		private static int s_memberCount;
		private static int s_vectorCount;
		private static int s_typeCount;
		private static Type[] s_typeElements;

		#endregion  ----------  End Attributes  ------------
        // .. Each member has a constant integer and a tag name.
        // .. These db tags are only as valid as their source in the Database class
        // .. and must match it (case sensitive and complete).
        
        #region -------------    Class Operations -------------

        /// <summary>
        /// .. The static constructor sets up the type info and registers
        /// .. the tag names of all members.
        /// </summary>
        static ConfigurationVersions()
        {
            _TAG_NAME = "tscfg221";
            // Type.GetType with a simple name searches only the calling assembly and the core
            // library. It returns null otherwise, and then reading AssemblyQualifiedName throws.
            _TYPE_NAME = Type.GetType("ConfigurationVersions").AssemblyQualifiedName;

            TAG_Configuration = "ccfg";
            TAG_ConfigurationVersion = "cver";
            TAG_VersionDescription = "desc";
            TAG_VersionStatus = "stat";
            TAG_TransactionDate = "trdt";

            m_Configuration = 0;
            m_ConfigurationVersion = 1;
            m_VersionDescription = 2;
            m_VersionStatus = 3;
            m_TransactionDate = 4;

            s_memberCount = 5;
            // No vector members and no nested types, so s_typeElements is an empty array passed as
            // the dependency list.
            s_vectorCount = (0);
            s_typeCount = 0;

            s_typeElements = new Type[s_typeCount];

            // The name and dependency calls come before initializeTypeInfo, and the per-member
            // tags are registered last, each with its index and -1, -1.
            setNames(Type.GetType(_TYPE_NAME), new String[] { _TAG_NAME, "ConfigurationVersions" });
            setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
            initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
            registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
            registerTagName(_TYPE_NAME, TAG_ConfigurationVersion, m_ConfigurationVersion, -1, -1);
            registerTagName(_TYPE_NAME, TAG_VersionDescription, m_VersionDescription, -1, -1);
            registerTagName(_TYPE_NAME, TAG_VersionStatus, m_VersionStatus, -1, -1);
            registerTagName(_TYPE_NAME, TAG_TransactionDate, m_TransactionDate, -1, -1);
        }

        /// <summary>
        /// .. Generic ctor. calls the generic ctor in it's base class
        /// .. BusinessObject. Comments of what is going on in the 
        /// .. BusinessObject ctor is located there.
        /// </summary>
        public ConfigurationVersions(): base(_TYPE_NAME)
        {
        }

        /// <summary>
        /// .. A simple copy ctor. Here we justcall the super. 
        /// .. see BusinessObject.BusinessObject( BusinessObject bo )
        /// .. for details
        /// </summary>
        public ConfigurationVersions(BusinessObject bo)
            : base(bo)
        {
            // see BusinessObject.BusinessObject( BusinessObject bo ) for details
        }

        #endregion  -------------  End Class Operations  -------------

	#endregion  // End of Class Member declarations

	/*************************************************************************
	.. Get/Has/Set members for all Members and VectorMembers
	*/

	// ------------------------------------
	// METHODS for Configuration
	// ------------------------------------

    public string getConfiguration() 
	{
        // The index alone selects the member; the TypeCode tells the base which primitive type is
        // stored.
        return ((string)getPrimalMember(TypeCode.String, m_Configuration, null, true));
	}
  
    public bool hasConfiguration() 
	{
		// Returns hasMember for this index, so a caller can check the member before calling a
		// getter that unboxes a value type.
		return hasMember(m_Configuration);
	}
  
    public void setConfiguration(string p_Configuration) 
	{
        setPrimalMember(TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration, true);
	}
  

	// ------------------------------------
	// METHODS for ConfigurationVersion
	// ------------------------------------

    public Int32 getConfigurationVersion() 
	{
        // Unboxing to Int32 throws if getPrimalMember returns null. The same holds for the byte
        // and DateTime getters below.
        return ((Int32)getPrimalMember(TypeCode.Int32, m_ConfigurationVersion, null, true));
	}
  
    public bool hasConfigurationVersion() 
	{
		return hasMember(m_ConfigurationVersion);
	}
  
    public void setConfigurationVersion(Int32 p_ConfigurationVersion) 
	{
        setPrimalMember(TypeCode.Int32, m_ConfigurationVersion, p_ConfigurationVersion, TAG_ConfigurationVersion, true);
	}
  

	// ------------------------------------
	// METHODS for VersionDescription
	// ------------------------------------

    public string getVersionDescription() 
	{
        return ((string)getPrimalMember(TypeCode.String, m_VersionDescription, null, true));
	}
  
    public bool hasVersionDescription() 
	{
		return hasMember(m_VersionDescription);
	}
  
    public void setVersionDescription(string p_VersionDescription) 
	{
        setPrimalMember(TypeCode.String, m_VersionDescription, p_VersionDescription, TAG_VersionDescription, true);
	}
  

	// ------------------------------------
	// METHODS for VersionStatus
	// ------------------------------------

    public byte getVersionStatus() 
	{
        return ((byte)getPrimalMember(TypeCode.Byte, m_VersionStatus, null, true));
	}
  
    public bool hasVersionStatus() 
	{
		return hasMember(m_VersionStatus);
	}
  
    public void setVersionStatus(byte p_VersionStatus) 
	{
        setPrimalMember(TypeCode.Byte, m_VersionStatus, p_VersionStatus, TAG_VersionStatus, true);
	}
  

	// ------------------------------------
	// METHODS for TransactionDate
	// ------------------------------------

    public DateTime getTransactionDate() 
	{
        return ((DateTime)getPrimalMember(TypeCode.DateTime, m_TransactionDate, null, true));
	}
  
    public bool hasTransactionDate() 
	{
		return hasMember(m_TransactionDate);
	}
  
    public void setTransactionDate(DateTime p_TransactionDate) 
	{
        setPrimalMember(TypeCode.DateTime, m_TransactionDate, p_TransactionDate, TAG_TransactionDate, true);
    }

}

/********************************************************************************
.. ConfigurationVersionsIterator 
.. An Iterator that strongly types the Objects recieved while iterating against
.. The ConfigurationVersions Database Table Equivalent.
*/

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConfigurationVersionsIterator
{
	/// <summary>
	/// The untyped iterator that does the real fetching; every call below forwards to it.
	/// </summary>
	private Iterator m_impl;
	public ConfigurationVersionsIterator(  Iterator pImpl ) 
	{
		m_impl = pImpl;
	}


	public bool hasMoreElements() 
	{
		return  m_impl.hasMoreElements();
	}

	public ConfigurationVersions nextElement() 
	{
		// Each fetched element is wrapped through the copy constructor, so callers get a
		// ConfigurationVersions and not the base BusinessObject.
		return new ConfigurationVersions( m_impl.nextElement() );
	}

	public void setFetchSize(  int iSize ) 
	{
		// Passed straight through to the wrapped iterator.
		m_impl.setFetchSize( iSize );
	}
}

/********************************************************************************
.. ConfigurationVersionsManager 
*/

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConfigurationVersionsManager: BusinessObjectManager
{

        /// <summary>
        /// Resolved from the simple name, like _TYPE_NAME, so it depends on the class being in this
        /// assembly.
        /// </summary>
        static System.Type[] s_businessObjectTypes = { System.Type.GetType("ConfigurationVersions") };

        // ------------------------------------
        // METHODS for List
        // ------------------------------------
        static BusinessObjectManager.BaanSqlQuerySpec s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec
            ("select tscfg221.* from tscfg221 where tscfg221._index1 inrange {:FromConfiguration,:FromConfigurationVersion} and {:ToConfiguration,:ToConfigurationVersion}",
            "List", null, System.Type.GetType("ConfigurationVersions"));

        /// <summary>
        /// This spec order (FromConfiguration, ToConfiguration, FromConfigurationVersion,
        /// ToConfigurationVersion) is the order List builds its context array in. It differs from
        /// the order the placeholders appear in the query text.
        /// </summary>
        static BusinessObjectManager.BaanSqlQueryParameterSpec[] bsp_List =
            {
                                             new BusinessObjectManager.BaanSqlQueryParameterSpec( "FromConfiguration", "string", "tscfg221.ccfg"),
                                             new BusinessObjectManager.BaanSqlQueryParameterSpec( "ToConfiguration", "string", "tscfg221.ccfg"),
                                             new BusinessObjectManager.BaanSqlQueryParameterSpec( "FromConfigurationVersion", "i4", "tscfg221.cver"),
                                             new BusinessObjectManager.BaanSqlQueryParameterSpec( "ToConfigurationVersion", "i4", "tscfg221.cver")};

    /// <summary>
    /// Static field initializers run in text order before this body. So s_bsq_Show and bsp_Show,
    /// declared further down, are already set when they are linked here.
    /// </summary>
    static ConfigurationVersionsManager()
    {
        s_bsq_List.setParameters(bsp_List);
        s_bsq_Show.setParameters(bsp_Show);
    }

    public ConfigurationVersionsManager()
    {
    }

    /// <summary>
    /// Calls initializeClass first so the ConfigurationVersions static constructor has registered
    /// its tags before the type array is handed out.
    /// </summary>
    protected override Type[] getBusinessObjectTypes()
    {
        ConfigurationVersions.initializeClass();
        return (s_businessObjectTypes);
    }
    /// <summary>
    /// Selects rows whose composite key (configuration, version) lies in the range given by the two
    /// pairs. For example, from ("A", 1) to ("B", 3) covers every key between ("A", 1) and ("B", 3)
    /// on _index1.
    /// </summary>
    public ConfigurationVersionsIterator List(String p_FromConfiguration,
                                        String p_ToConfiguration,
                                        Int32 p_FromConfigurationVersion,
                                        Int32 p_ToConfigurationVersion)
    {
        // Integers go in as strings, matching the "i4" type named in their parameter specs; the
        // array order has to follow bsp_List.
        String[] baanQueryContext = { p_FromConfiguration,
                                      p_ToConfiguration,
                                      p_FromConfigurationVersion.ToString(),
                                      p_ToConfigurationVersion.ToString()};

        return (new ConfigurationVersionsIterator(baanSqlQueryIterator(s_bsq_List, baanQueryContext)));
    }

    /// <summary>
    /// Builds the same context as List but passes it to addBaanSqlQuery instead of returning an
    /// iterator.
    /// </summary>
    public void addList(String p_FromConfiguration,
                 String p_ToConfiguration,
                 Int32 p_FromConfigurationVersion,
                 Int32 p_ToConfigurationVersion)
    {
        String[] baanQueryContext = { p_FromConfiguration,
                                      p_ToConfiguration,
                                      p_FromConfigurationVersion.ToString(),
                                      p_ToConfigurationVersion.ToString()};

        addBaanSqlQuery(s_bsq_List, baanQueryContext);
    }

        // ------------------------------------
        // METHODS for Show
        // ------------------------------------
        static BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec
                            ("select tscfg221.* from tscfg221 where tscfg221.ccfg = :ThisConfiguration and tscfg221.cver = :ThisConfigurationVersion",
                            "Show", null, System.Type.GetType("ConfigurationVersions"));

        /// <summary>
        /// The order here (configuration, then version) is the order Show and addShow fill their
        /// context arrays in.
        /// </summary>
        static BusinessObjectManager.BaanSqlQueryParameterSpec[] bsp_Show =
                                        {
                                             new BusinessObjectManager.BaanSqlQueryParameterSpec( "ThisConfiguration", "string", "tscfg221.ccfg"),
                                             new BusinessObjectManager.BaanSqlQueryParameterSpec( "ThisConfigurationVersion", "i4", "tscfg221.cver")};
        /// <summary>
        /// Looks up one row by exact configuration and version.
        /// </summary>
        public ConfigurationVersions Show(String p_ThisConfiguration,
                                    Int32 p_ThisConfigurationVersion)
        {
        String[] baanQueryContext = {p_ThisConfiguration,
                                     p_ThisConfigurationVersion.ToString()};

        BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, baanQueryContext);
        // A null result from the base is passed back as null rather than wrapped.
        return (bo != null ? new ConfigurationVersions(bo) : null);
    }

    /// <summary>
    /// Builds the same context as Show but hands it to addBaanSqlQuery and returns nothing.
    /// </summary>
    public void addShow(String p_ThisConfiguration,
                 Int32 p_ThisConfigurationVersion)
        {
        String[] baanQueryContext = {p_ThisConfiguration,
                                     p_ThisConfigurationVersion.ToString()};

        addBaanSqlQuery(s_bsq_Show, baanQueryContext);
    }

}
