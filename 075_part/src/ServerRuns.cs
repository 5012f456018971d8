/*
 * Describes one server run record as a typed business object with 36 fields, each a byte, short,
 * int, DateTime or string, held in the BusinessObject base under a fixed numeric slot index and a
 * four-letter tag. Each field has a get, has and set trio that forwards to getPrimalMember,
 * hasMember or setPrimalMember with its index, its TypeCode and, for set, its tag. The static
 * constructor registers the type name, the tag name, the member count and every index-to-tag
 * pairing with BusinessObject once, before the first instance or static member is used. For that
 * reason the index list, the tag list, s_memberCount and the registration calls have to change
 * together.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/****************************/
/*--------------------------*/
/******* ServerRuns *********/
/*--------------------------*/
/****************************/

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ServerRuns : BusinessObject
{
	/// <summary>
	/// Tag name for the record as a whole. The static constructor passes it both to setNames and to
	/// initializeTypeInfo, so changing it changes how every ServerRuns is named in the base tables.
	/// </summary>
	public static string _TAG_NAME = "danch220";
	/// <summary>
	/// Found by a simple-name lookup, which resolves this class only while it stays in the global
	/// namespace of this assembly. If the lookup returned null, reading AssemblyQualifiedName would
	/// throw and the type could not initialize. Static field initializers run in textual order
	/// before the static constructor, so this value is ready when registration uses it.
	/// </summary>
	private static string _TYPE_NAME = Type.GetType("ServerRuns").AssemblyQualifiedName;

	/* static tags */
	private static string TAG_ContinuePreviousRun = "cont";
	private static string TAG_ServerMode = "mode";
	private static string TAG_OutputType = "outp";
	private static string TAG_ServerRun = "runn";
	private static string TAG_ScopeObsolete = "scop";
	private static string TAG_SynchronizationObject = "serv";
	private static string TAG_SynchronizationMethod = "smet";
	private static string TAG_RunStatus = "stat";
	private static string TAG_StopProcess = "stop";
	private static string TAG_StoppedBecause = "stpb";
	private static string TAG_TraceLevel = "tlev";
	private static string TAG_RequestedEndCommitTime = "bect";
	private static string TAG_BufferSize = "bufs";
	private static string TAG_BusComponent = "busc";
	private static string TAG_EndCommitTime = "coen";
	private static string TAG_Consumer = "cons";
	private static string TAG_StartCommitTime = "cost";
	private static string TAG_MaximumDeltaBetweenTwoTimestamps = "delt";
	private static string TAG_LocationOfSyncAllData = "dfol";
	private static string TAG_FirstTransactionProcessed = "fitr";
	private static string TAG_FilteringLibrary = "flib";
	private static string TAG_FilteringFunction = "func";
	private static string TAG_LastTransactionProcessed = "latr";
	private static string TAG_ConfigurationLibrary = "libr";
	private static string TAG_LogFile = "logf";
	private static string TAG_PollingFrequencyPerSecond = "poll";
	private static string TAG_ReadDelay = "rdel";
	private static string TAG_RunEndTime = "ruen";
	private static string TAG_RunStartTime = "rust";
	private static string TAG_UsedStore = "stor";
	private static string TAG_StartAfterTransactionID = "sttr";
	private static string TAG_TraceFile = "tfil";
	private static string TAG_Timestamp = "tist";
	private static string TAG_TestFile = "tstf";
	private static string TAG_EndUser = "usen";
	/// <summary>
	/// Last tag in the list. A new member needs its own unique tag here, plus an index, a
	/// get/has/set trio and a registration line.
	/// </summary>
	private static string TAG_StartUser = "usst";

	/// <summary>
	/// Slot indexes into the base's member storage, numbered densely from 0 to 35. Each accessor
	/// passes one of them to the base, and the static constructor binds each one to its tag. A
	/// repeated number would make two fields pass the same slot to the base.
	/// </summary>
	private static int m_ContinuePreviousRun = 0;
	private static int m_ServerMode = 1;
	private static int m_OutputType = 2;
	private static int m_ServerRun = 3;
	private static int m_ScopeObsolete = 4;
	private static int m_SynchronizationObject = 5;
	private static int m_SynchronizationMethod = 6;
	private static int m_RunStatus = 7;
	private static int m_StopProcess = 8;
	private static int m_StoppedBecause = 9;
	private static int m_TraceLevel = 10;
	private static int m_RequestedEndCommitTime = 11;
	private static int m_BufferSize = 12;
	private static int m_BusComponent = 13;
	private static int m_EndCommitTime = 14;
	private static int m_Consumer = 15;
	private static int m_StartCommitTime = 16;
	private static int m_MaximumDeltaBetweenTwoTimestamps = 17;
	private static int m_LocationOfSyncAllData = 18;
	private static int m_FirstTransactionProcessed = 19;
	private static int m_FilteringLibrary = 20;
	private static int m_FilteringFunction = 21;
	private static int m_LastTransactionProcessed = 22;
	private static int m_ConfigurationLibrary = 23;
	private static int m_LogFile = 24;
	private static int m_PollingFrequencyPerSecond = 25;
	private static int m_ReadDelay = 26;
	private static int m_RunEndTime = 27;
	private static int m_RunStartTime = 28;
	private static int m_UsedStore = 29;
	private static int m_StartAfterTransactionID = 30;
	private static int m_TraceFile = 31;
	private static int m_Timestamp = 32;
	private static int m_TestFile = 33;
	private static int m_EndUser = 34;
	/// <summary>
	/// Highest index, 35. A new member takes 36 and raises s_memberCount to 37.
	/// </summary>
	private static int m_StartUser = 35;

	/// <summary>
	/// Passed to initializeTypeInfo as the number of members. It equals the highest index plus one:
	/// 35 + 1 = 36.
	/// </summary>
	private static int s_memberCount = 36;
	/// <summary>
	/// No vectors and no dependent types are registered. Every accessor below uses primal member
	/// access, never vector access.
	/// </summary>
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;

	/// <summary>
	/// Built from s_typeCount, which is declared and set just above, so this is an empty Type
	/// array. The same array goes to both setDependencies and initializeTypeInfo.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	/// <summary>
	/// Creates a new record of this registered type by handing its assembly-qualified name to the
	/// base. The static constructor always runs before the first instance is built, so the type is
	/// registered before the base sees the name.
	/// </summary>
	public ServerRuns()
		: base(_TYPE_NAME)
	{
	}

	/// <summary>
	/// Wraps a BusinessObject the base already produced, such as an element from
	/// ServerRunsIterator.nextElement, so its members can be read and written through the typed
	/// accessors below.
	/// </summary>
	public ServerRuns(BusinessObject bo)
		: base(bo)
	{
	}

	public byte getContinuePreviousRun()
	{
		// Every getter asks the base for its slot with the field's TypeCode and casts the returned
		// object. For byte, short, int and DateTime fields that cast is an unboxing, so it throws
		// if the base hands back null or a boxed value of any other type.
		return (byte)getPrimalMember(TypeCode.Byte, m_ContinuePreviousRun, null, true);
	}
	public bool hasContinuePreviousRun()
	{
		// Reports through hasMember whether slot 0 is set, without reading or casting a value. Use
		// it where the getter's cast could fail.
		return hasMember(m_ContinuePreviousRun);
	}
	public void setContinuePreviousRun(byte p_ContinuePreviousRun)
	{
		// Every setter sends the value, its TypeCode, its slot and its tag, with the same trailing
		// true that every getter passes. The TypeCode here must match the getter's, since the
		// getter casts back to exactly this type.
		setPrimalMember(TypeCode.Byte, m_ContinuePreviousRun, p_ContinuePreviousRun, TAG_ContinuePreviousRun, true);
	}

	public byte getServerMode()
	{
		// A byte member, like eight others here, so it holds 0 to 255. An int from a caller needs
		// an explicit cast, and for example (byte)300 yields 44 in unchecked code.
		return (byte)getPrimalMember(TypeCode.Byte, m_ServerMode, null, true);
	}
	public bool hasServerMode()
	{
		return hasMember(m_ServerMode);
	}
	public void setServerMode(byte p_ServerMode)
	{
		setPrimalMember(TypeCode.Byte, m_ServerMode, p_ServerMode, TAG_ServerMode, true);
	}

	public byte getOutputType()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_OutputType, null, true);
	}
	public bool hasOutputType()
	{
		return hasMember(m_OutputType);
	}
	public void setOutputType(byte p_OutputType)
	{
		setPrimalMember(TypeCode.Byte, m_OutputType, p_OutputType, TAG_OutputType, true);
	}

	public int getServerRun()
	{
		// One of four Int32 members, along with MaximumDeltaBetweenTwoTimestamps,
		// PollingFrequencyPerSecond and ReadDelay. Reading it unboxes to int, so a value stored
		// under another numeric TypeCode would not cast.
		return (int)getPrimalMember(TypeCode.Int32, m_ServerRun, null, true);
	}
	public bool hasServerRun()
	{
		return hasMember(m_ServerRun);
	}
	public void setServerRun(int p_ServerRun)
	{
		setPrimalMember(TypeCode.Int32, m_ServerRun, p_ServerRun, TAG_ServerRun, true);
	}

	public byte getScopeObsolete()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_ScopeObsolete, null, true);
	}
	public bool hasScopeObsolete()
	{
		return hasMember(m_ScopeObsolete);
	}
	public void setScopeObsolete(byte p_ScopeObsolete)
	{
		setPrimalMember(TypeCode.Byte, m_ScopeObsolete, p_ScopeObsolete, TAG_ScopeObsolete, true);
	}

	public string getSynchronizationObject()
	{
		// First string member. A cast to string accepts null, so the 16 string getters return null
		// on a null result instead of throwing the way the value-type getters do.
		return (string)getPrimalMember(TypeCode.String, m_SynchronizationObject, null, true);
	}
	public bool hasSynchronizationObject()
	{
		return hasMember(m_SynchronizationObject);
	}
	public void setSynchronizationObject(string p_SynchronizationObject)
	{
		setPrimalMember(TypeCode.String, m_SynchronizationObject, p_SynchronizationObject, TAG_SynchronizationObject, true);
	}

	public byte getSynchronizationMethod()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_SynchronizationMethod, null, true);
	}
	public bool hasSynchronizationMethod()
	{
		return hasMember(m_SynchronizationMethod);
	}
	public void setSynchronizationMethod(byte p_SynchronizationMethod)
	{
		setPrimalMember(TypeCode.Byte, m_SynchronizationMethod, p_SynchronizationMethod, TAG_SynchronizationMethod, true);
	}

	public byte getRunStatus()
	{
		// Held as a single byte like the other status and mode fields. Only the storage is defined
		// here, not what each value means.
		return (byte)getPrimalMember(TypeCode.Byte, m_RunStatus, null, true);
	}
	public bool hasRunStatus()
	{
		return hasMember(m_RunStatus);
	}
	public void setRunStatus(byte p_RunStatus)
	{
		setPrimalMember(TypeCode.Byte, m_RunStatus, p_RunStatus, TAG_RunStatus, true);
	}

	public byte getStopProcess()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_StopProcess, null, true);
	}
	public bool hasStopProcess()
	{
		return hasMember(m_StopProcess);
	}
	public void setStopProcess(byte p_StopProcess)
	{
		setPrimalMember(TypeCode.Byte, m_StopProcess, p_StopProcess, TAG_StopProcess, true);
	}

	public byte getStoppedBecause()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_StoppedBecause, null, true);
	}
	public bool hasStoppedBecause()
	{
		return hasMember(m_StoppedBecause);
	}
	public void setStoppedBecause(byte p_StoppedBecause)
	{
		setPrimalMember(TypeCode.Byte, m_StoppedBecause, p_StoppedBecause, TAG_StoppedBecause, true);
	}

	public byte getTraceLevel()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_TraceLevel, null, true);
	}
	public bool hasTraceLevel()
	{
		return hasMember(m_TraceLevel);
	}
	public void setTraceLevel(byte p_TraceLevel)
	{
		setPrimalMember(TypeCode.Byte, m_TraceLevel, p_TraceLevel, TAG_TraceLevel, true);
	}

	public DateTime getRequestedEndCommitTime()
	{
		// First of six DateTime members. DateTime is a value type, so this getter cannot return
		// null and relies on the base handing back a boxed DateTime.
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_RequestedEndCommitTime, null, true);
	}
	public bool hasRequestedEndCommitTime()
	{
		return hasMember(m_RequestedEndCommitTime);
	}
	public void setRequestedEndCommitTime(DateTime p_RequestedEndCommitTime)
	{
		setPrimalMember(TypeCode.DateTime, m_RequestedEndCommitTime, p_RequestedEndCommitTime, TAG_RequestedEndCommitTime, true);
	}

	public short getBufferSize()
	{
		// The only Int16 member, ranging from -32768 to 32767. An int buffer size needs an
		// explicit cast before it is set, for example setBufferSize((short)4096).
		return (short)getPrimalMember(TypeCode.Int16, m_BufferSize, null, true);
	}
	public bool hasBufferSize()
	{
		return hasMember(m_BufferSize);
	}
	public void setBufferSize(short p_BufferSize)
	{
		setPrimalMember(TypeCode.Int16, m_BufferSize, p_BufferSize, TAG_BufferSize, true);
	}

	public string getBusComponent()
	{
		return (string)getPrimalMember(TypeCode.String, m_BusComponent, null, true);
	}
	public bool hasBusComponent()
	{
		return hasMember(m_BusComponent);
	}
	public void setBusComponent(string p_BusComponent)
	{
		setPrimalMember(TypeCode.String, m_BusComponent, p_BusComponent, TAG_BusComponent, true);
	}

	public DateTime getEndCommitTime()
	{
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_EndCommitTime, null, true);
	}
	public bool hasEndCommitTime()
	{
		return hasMember(m_EndCommitTime);
	}
	public void setEndCommitTime(DateTime p_EndCommitTime)
	{
		setPrimalMember(TypeCode.DateTime, m_EndCommitTime, p_EndCommitTime, TAG_EndCommitTime, true);
	}

	public string getConsumer()
	{
		return (string)getPrimalMember(TypeCode.String, m_Consumer, null, true);
	}
	public bool hasConsumer()
	{
		return hasMember(m_Consumer);
	}
	public void setConsumer(string p_Consumer)
	{
		setPrimalMember(TypeCode.String, m_Consumer, p_Consumer, TAG_Consumer, true);
	}

	public DateTime getStartCommitTime()
	{
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_StartCommitTime, null, true);
	}
	public bool hasStartCommitTime()
	{
		return hasMember(m_StartCommitTime);
	}
	public void setStartCommitTime(DateTime p_StartCommitTime)
	{
		setPrimalMember(TypeCode.DateTime, m_StartCommitTime, p_StartCommitTime, TAG_StartCommitTime, true);
	}

	public int getMaximumDeltaBetweenTwoTimestamps()
	{
		return (int)getPrimalMember(TypeCode.Int32, m_MaximumDeltaBetweenTwoTimestamps, null, true);
	}
	public bool hasMaximumDeltaBetweenTwoTimestamps()
	{
		return hasMember(m_MaximumDeltaBetweenTwoTimestamps);
	}
	public void setMaximumDeltaBetweenTwoTimestamps(int p_MaximumDeltaBetweenTwoTimestamps)
	{
		setPrimalMember(TypeCode.Int32, m_MaximumDeltaBetweenTwoTimestamps, p_MaximumDeltaBetweenTwoTimestamps, TAG_MaximumDeltaBetweenTwoTimestamps, true);
	}

	public string getLocationOfSyncAllData()
	{
		return (string)getPrimalMember(TypeCode.String, m_LocationOfSyncAllData, null, true);
	}
	public bool hasLocationOfSyncAllData()
	{
		return hasMember(m_LocationOfSyncAllData);
	}
	public void setLocationOfSyncAllData(string p_LocationOfSyncAllData)
	{
		setPrimalMember(TypeCode.String, m_LocationOfSyncAllData, p_LocationOfSyncAllData, TAG_LocationOfSyncAllData, true);
	}

	public string getFirstTransactionProcessed()
	{
		// The first and last processed transaction markers, and StartAfterTransactionID further
		// down, are held as strings, not numbers.
		return (string)getPrimalMember(TypeCode.String, m_FirstTransactionProcessed, null, true);
	}
	public bool hasFirstTransactionProcessed()
	{
		return hasMember(m_FirstTransactionProcessed);
	}
	public void setFirstTransactionProcessed(string p_FirstTransactionProcessed)
	{
		setPrimalMember(TypeCode.String, m_FirstTransactionProcessed, p_FirstTransactionProcessed, TAG_FirstTransactionProcessed, true);
	}

	public string getFilteringLibrary()
	{
		return (string)getPrimalMember(TypeCode.String, m_FilteringLibrary, null, true);
	}
	public bool hasFilteringLibrary()
	{
		return hasMember(m_FilteringLibrary);
	}
	public void setFilteringLibrary(string p_FilteringLibrary)
	{
		setPrimalMember(TypeCode.String, m_FilteringLibrary, p_FilteringLibrary, TAG_FilteringLibrary, true);
	}

	public string getFilteringFunction()
	{
		return (string)getPrimalMember(TypeCode.String, m_FilteringFunction, null, true);
	}
	public bool hasFilteringFunction()
	{
		return hasMember(m_FilteringFunction);
	}
	public void setFilteringFunction(string p_FilteringFunction)
	{
		setPrimalMember(TypeCode.String, m_FilteringFunction, p_FilteringFunction, TAG_FilteringFunction, true);
	}

	public string getLastTransactionProcessed()
	{
		return (string)getPrimalMember(TypeCode.String, m_LastTransactionProcessed, null, true);
	}
	public bool hasLastTransactionProcessed()
	{
		return hasMember(m_LastTransactionProcessed);
	}
	public void setLastTransactionProcessed(string p_LastTransactionProcessed)
	{
		setPrimalMember(TypeCode.String, m_LastTransactionProcessed, p_LastTransactionProcessed, TAG_LastTransactionProcessed, true);
	}

	public string getConfigurationLibrary()
	{
		return (string)getPrimalMember(TypeCode.String, m_ConfigurationLibrary, null, true);
	}
	public bool hasConfigurationLibrary()
	{
		return hasMember(m_ConfigurationLibrary);
	}
	public void setConfigurationLibrary(string p_ConfigurationLibrary)
	{
		setPrimalMember(TypeCode.String, m_ConfigurationLibrary, p_ConfigurationLibrary, TAG_ConfigurationLibrary, true);
	}

	public string getLogFile()
	{
		return (string)getPrimalMember(TypeCode.String, m_LogFile, null, true);
	}
	public bool hasLogFile()
	{
		return hasMember(m_LogFile);
	}
	public void setLogFile(string p_LogFile)
	{
		setPrimalMember(TypeCode.String, m_LogFile, p_LogFile, TAG_LogFile, true);
	}

	public int getPollingFrequencyPerSecond()
	{
		// An Int32 like ServerRun, so it is set and read as int with TypeCode.Int32 on both sides.
		return (int)getPrimalMember(TypeCode.Int32, m_PollingFrequencyPerSecond, null, true);
	}
	public bool hasPollingFrequencyPerSecond()
	{
		return hasMember(m_PollingFrequencyPerSecond);
	}
	public void setPollingFrequencyPerSecond(int p_PollingFrequencyPerSecond)
	{
		setPrimalMember(TypeCode.Int32, m_PollingFrequencyPerSecond, p_PollingFrequencyPerSecond, TAG_PollingFrequencyPerSecond, true);
	}

	public int getReadDelay()
	{
		return (int)getPrimalMember(TypeCode.Int32, m_ReadDelay, null, true);
	}
	public bool hasReadDelay()
	{
		return hasMember(m_ReadDelay);
	}
	public void setReadDelay(int p_ReadDelay)
	{
		setPrimalMember(TypeCode.Int32, m_ReadDelay, p_ReadDelay, TAG_ReadDelay, true);
	}

	public DateTime getRunEndTime()
	{
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_RunEndTime, null, true);
	}
	public bool hasRunEndTime()
	{
		return hasMember(m_RunEndTime);
	}
	public void setRunEndTime(DateTime p_RunEndTime)
	{
		setPrimalMember(TypeCode.DateTime, m_RunEndTime, p_RunEndTime, TAG_RunEndTime, true);
	}

	public DateTime getRunStartTime()
	{
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_RunStartTime, null, true);
	}
	public bool hasRunStartTime()
	{
		return hasMember(m_RunStartTime);
	}
	public void setRunStartTime(DateTime p_RunStartTime)
	{
		setPrimalMember(TypeCode.DateTime, m_RunStartTime, p_RunStartTime, TAG_RunStartTime, true);
	}

	public string getUsedStore()
	{
		return (string)getPrimalMember(TypeCode.String, m_UsedStore, null, true);
	}
	public bool hasUsedStore()
	{
		return hasMember(m_UsedStore);
	}
	public void setUsedStore(string p_UsedStore)
	{
		setPrimalMember(TypeCode.String, m_UsedStore, p_UsedStore, TAG_UsedStore, true);
	}

	public string getStartAfterTransactionID()
	{
		return (string)getPrimalMember(TypeCode.String, m_StartAfterTransactionID, null, true);
	}
	public bool hasStartAfterTransactionID()
	{
		return hasMember(m_StartAfterTransactionID);
	}
	public void setStartAfterTransactionID(string p_StartAfterTransactionID)
	{
		setPrimalMember(TypeCode.String, m_StartAfterTransactionID, p_StartAfterTransactionID, TAG_StartAfterTransactionID, true);
	}

	public string getTraceFile()
	{
		return (string)getPrimalMember(TypeCode.String, m_TraceFile, null, true);
	}
	public bool hasTraceFile()
	{
		return hasMember(m_TraceFile);
	}
	public void setTraceFile(string p_TraceFile)
	{
		setPrimalMember(TypeCode.String, m_TraceFile, p_TraceFile, TAG_TraceFile, true);
	}

	public DateTime getTimestamp()
	{
		// Last DateTime member, read and written with TypeCode.DateTime like the other five.
		return (DateTime)getPrimalMember(TypeCode.DateTime, m_Timestamp, null, true);
	}
	public bool hasTimestamp()
	{
		return hasMember(m_Timestamp);
	}
	public void setTimestamp(DateTime p_Timestamp)
	{
		setPrimalMember(TypeCode.DateTime, m_Timestamp, p_Timestamp, TAG_Timestamp, true);
	}

	public string getTestFile()
	{
		return (string)getPrimalMember(TypeCode.String, m_TestFile, null, true);
	}
	public bool hasTestFile()
	{
		return hasMember(m_TestFile);
	}
	public void setTestFile(string p_TestFile)
	{
		setPrimalMember(TypeCode.String, m_TestFile, p_TestFile, TAG_TestFile, true);
	}

	public string getEndUser()
	{
		return (string)getPrimalMember(TypeCode.String, m_EndUser, null, true);
	}
	public bool hasEndUser()
	{
		return hasMember(m_EndUser);
	}
	public void setEndUser(string p_EndUser)
	{
		setPrimalMember(TypeCode.String, m_EndUser, p_EndUser, TAG_EndUser, true);
	}

	public string getStartUser()
	{
		// Final accessor trio, for index 35. It reads and writes strings like the other fifteen
		// string members.
		return (string)getPrimalMember(TypeCode.String, m_StartUser, null, true);
	}
	public bool hasStartUser()
	{
		return hasMember(m_StartUser);
	}
	public void setStartUser(string p_StartUser)
	{
		setPrimalMember(TypeCode.String, m_StartUser, p_StartUser, TAG_StartUser, true);
	}

	public static Type initializeClass()
	{
		// Calling this static method triggers the static constructor first, so every registration
		// below has run before it returns. It then resolves the Type again from the stored
		// qualified name.
		return Type.GetType(_TYPE_NAME);
	}

	/// <summary>
	/// Runs once, before the first instance is built or any static member is used. It sets the
	/// names and the empty dependency list for the Type, sizes the type's tables through
	/// initializeTypeInfo with 36 members and 0 vectors, and only after that binds each tag to its
	/// index.
	/// </summary>
	static ServerRuns()
	{
		// The name array holds the tag name first and the class name second.
		BusinessObject.setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "ServerRuns" });
		BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
		// Binds a tag to its slot for this type. The last two arguments are -1 for every member
		// registered here.
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ContinuePreviousRun, m_ContinuePreviousRun, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServerMode, m_ServerMode, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_OutputType, m_OutputType, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ServerRun, m_ServerRun, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ScopeObsolete, m_ScopeObsolete, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_SynchronizationObject, m_SynchronizationObject, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_SynchronizationMethod, m_SynchronizationMethod, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_RunStatus, m_RunStatus, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_StopProcess, m_StopProcess, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_StoppedBecause, m_StoppedBecause, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_TraceLevel, m_TraceLevel, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_RequestedEndCommitTime, m_RequestedEndCommitTime, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_BufferSize, m_BufferSize, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_BusComponent, m_BusComponent, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_EndCommitTime, m_EndCommitTime, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Consumer, m_Consumer, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_StartCommitTime, m_StartCommitTime, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_MaximumDeltaBetweenTwoTimestamps, m_MaximumDeltaBetweenTwoTimestamps, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_LocationOfSyncAllData, m_LocationOfSyncAllData, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_FirstTransactionProcessed, m_FirstTransactionProcessed, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_FilteringLibrary, m_FilteringLibrary, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_FilteringFunction, m_FilteringFunction, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_LastTransactionProcessed, m_LastTransactionProcessed, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ConfigurationLibrary, m_ConfigurationLibrary, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_LogFile, m_LogFile, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_PollingFrequencyPerSecond, m_PollingFrequencyPerSecond, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ReadDelay, m_ReadDelay, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_RunEndTime, m_RunEndTime, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_RunStartTime, m_RunStartTime, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_UsedStore, m_UsedStore, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_StartAfterTransactionID, m_StartAfterTransactionID, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_TraceFile, m_TraceFile, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Timestamp, m_Timestamp, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_TestFile, m_TestFile, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_EndUser, m_EndUser, -1, -1);
		// Last binding, for index 35. There are 36 registerTagName calls, matching s_memberCount,
		// and a member added without its own line here would have accessors but no tag binding.
		BusinessObject.registerTagName(_TYPE_NAME, TAG_StartUser, m_StartUser, -1, -1);
	}
}
