/*
 * Maps a configuration record with nine slot-based scalar fields, a nested member of its own type,
 * a vector of Objects, and a string ActionType that is read by tag. The static constructor fixes
 * each member's slot from 0 to 11 and its short tag, lists this type and Objects as dependencies,
 * and registers everything with BusinessObject. Accessors then address members by those slots. The
 * Objects list goes through the Reference variants of the base-class helpers.
 * ConfigurationTopObjectsIterator turns each element of an Iterator into this type.
 */
using System;
using OpenWorld.Adapter.Boi;

 [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ConfigurationTopObjects : BusinessObject
{
	public static String _TAG_NAME;
	static String TAG_ConfigurationTopObjects; static int m_ConfigurationTopObjects; static int c_ConfigurationTopObjects; static String TAG_Objects; static int m_Objects; static int v_Objects; static int c_Objects; static String TAG_Configuration; static int m_Configuration; static String TAG_ConfigurationVersion; static int m_ConfigurationVersion; static String TAG_StartDateObjectUse; static int m_StartDateObjectUse; static String TAG_EndDateObjectUse; static int m_EndDateObjectUse; static String TAG_SequenceNumber; static int m_SequenceNumber; static String TAG_Object; static int m_Object; static String TAG_ObjectNumber; static int m_ObjectNumber; static String TAG_Item; static int m_Item; static String TAG_NumberOfModels; static int m_NumberOfModels; static String TAG_ActionType; static int m_ActionType; 
	private static int s_memberCount;
	private static int s_vectorCount;
	private static int s_typeCount;
	private static System.Type [] s_typeElements;
	private static String _TYPE_NAME;

	static ConfigurationTopObjects(){
		// The tag differs from the class name. TAG_ConfigurationTopObjects reuses the same string,
		// so the nested self-typed member carries the same tag as the record itself.
		_TAG_NAME = "tscfg230";
		_TYPE_NAME = System.Type.GetType("ConfigurationTopObjects").AssemblyQualifiedName;

		TAG_ConfigurationTopObjects = "tscfg230";
		m_ConfigurationTopObjects = 0;
		// Slot 0 is a single nested element, so it has a c_ index but no v_ index, and its
		// registration passes -1 in the vector position.
		c_ConfigurationTopObjects = 0;
		TAG_Objects = "tscfg200";
		m_Objects = 1;
		v_Objects = 0;
		// Objects takes member slot 1 but vector slot 0, the only vector here, which matches
		// s_vectorCount of 1.
		c_Objects = 1;
		TAG_Configuration = "ccfg";
		m_Configuration = 2;
		TAG_ConfigurationVersion = "cver";
		m_ConfigurationVersion = 3;
		TAG_StartDateObjectUse = "stdt";
		m_StartDateObjectUse = 4;
		TAG_EndDateObjectUse = "endt";
		m_EndDateObjectUse = 5;
		TAG_SequenceNumber = "seqn";
		m_SequenceNumber = 6;
		TAG_Object = "crob";
		m_Object = 7;
		TAG_ObjectNumber = "oseq";
		m_ObjectNumber = 8;
		TAG_Item = "item";
		m_Item = 9;
		TAG_NumberOfModels = "quan";
		m_NumberOfModels = 10;
		TAG_ActionType = "ActionType";
		m_ActionType = 11;
		// Twelve slots cover indexes 0 to 11, including ActionType.
		s_memberCount = 12;
		s_vectorCount = 1;
		s_typeCount = 2;
		s_typeElements = new System.Type [s_typeCount];
		// The type can list itself mid-constructor because _TYPE_NAME is already assigned. If that
		// assignment moved below this line, GetType would receive null and throw.
		s_typeElements[0] = initializeClass();
		// Calling a static method of Objects triggers its static initialization, if it has any,
		// before the list member is registered below.
		s_typeElements[1] = Objects.initializeClass();
		BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new String[] {_TAG_NAME, "ConfigurationTopObjects"});
		BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
		BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ConfigurationTopObjects, m_ConfigurationTopObjects, -1, c_ConfigurationTopObjects);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Objects, m_Objects, v_Objects, c_Objects);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ConfigurationVersion, m_ConfigurationVersion, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_StartDateObjectUse, m_StartDateObjectUse, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_EndDateObjectUse, m_EndDateObjectUse, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_SequenceNumber, m_SequenceNumber, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Object, m_Object, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ObjectNumber, m_ObjectNumber, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_Item, m_Item, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_NumberOfModels, m_NumberOfModels, -1, -1);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_ActionType, m_ActionType, -1, -1);
	}
	public ConfigurationTopObjects() : base(_TYPE_NAME) {}
	public ConfigurationTopObjects(BusinessObject bo) : base(bo) {}
	public ConfigurationTopObjects getConfigurationTopObjects()  {
		BusinessObject tempBO;
		tempBO = getMemberElement(m_ConfigurationTopObjects);
		// Casting to object forces a reference comparison, so an == overload on BusinessObject
		// cannot affect this check. An absent member yields null, not an empty wrapper.
		if((object)tempBO != null) return new ConfigurationTopObjects(tempBO);
		return null;
	}
	public bool hasConfigurationTopObjects()  {
		return hasMember(m_ConfigurationTopObjects);
	}

	public void setConfigurationTopObjects(ConfigurationTopObjects p_ConfigurationTopObjects)  {
		setMemberBusinessElement(m_ConfigurationTopObjects, p_ConfigurationTopObjects);
	}

	public int sizeObjects()  {
		return sizeVectorElements(v_Objects);
	}

	public Objects getObjectsAt(int index)  {
		// Reads use the Reference variant of the element helper, while BaanErrorDoc's list uses
		// the plain one. Each call still returns a new Objects wrapper.
		return new Objects(getMemberBusinessElementAtReference(v_Objects, index));
	}

	public void addObjects(Objects p_Objects)  {
		addMemberBusinessElementReference(m_Objects, p_Objects, v_Objects);
	}

	public void setObjectsAt(Objects p_Objects, int index)  {
		setMemberBusinessElementAtReference(m_Objects, p_Objects, v_Objects, index);
	}

	public void insertObjectsAt(Objects p_Objects, int index)  {
		insertMemberBusinessElementAtReference(m_Objects, p_Objects, v_Objects, index);
	}

	public void removeAllObjects()  {
		removeAllMemberBusinessElement(m_Objects, v_Objects);
	}

	public void removeObjectsAt(int index)  {
		// The vector field's name is passed through to the helper as a string, as in
		// removeObjects.
		removeMemberBusinessElementAt(m_Objects, v_Objects, index, "v_Objects");
	}

	public bool removeObjects(Objects p_Objects)  {
		return removeMemberBusinessElement(m_Objects, p_Objects, v_Objects, "v_Objects");
	}

	public String getConfiguration()  {
		return ((String )(getPrimalMember(TypeCode.String, m_Configuration, null, true)));
	}
	public bool hasConfiguration()  {
		return hasMember(m_Configuration);
	}

	public void setConfiguration(String p_Configuration)  {
		setPrimalMember(TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration, true);
	}

	public int getConfigurationVersion()  {
		// The helper must return a boxed int, and a null result makes this cast throw, so test
		// hasConfigurationVersion when the field may be absent.
		return ((int )(getPrimalMember(TypeCode.Int32, m_ConfigurationVersion, null, true)));
	}
	public bool hasConfigurationVersion()  {
		return hasMember(m_ConfigurationVersion);
	}

	public void setConfigurationVersion(int p_ConfigurationVersion)  {
		setPrimalMember(TypeCode.Int32, m_ConfigurationVersion, p_ConfigurationVersion, TAG_ConfigurationVersion, true);
	}

	public DateTime getStartDateObjectUse()  {
		// DateTime is a value type, so the same unboxing rules apply to both date getters.
		return ((DateTime )(getPrimalMember(TypeCode.DateTime, m_StartDateObjectUse, null, true)));
	}
	public bool hasStartDateObjectUse()  {
		return hasMember(m_StartDateObjectUse);
	}

	public void setStartDateObjectUse(DateTime p_StartDateObjectUse)  {
		setPrimalMember(TypeCode.DateTime, m_StartDateObjectUse, p_StartDateObjectUse, TAG_StartDateObjectUse, true);
	}

	public DateTime getEndDateObjectUse()  {
		return ((DateTime )(getPrimalMember(TypeCode.DateTime, m_EndDateObjectUse, null, true)));
	}
	public bool hasEndDateObjectUse()  {
		return hasMember(m_EndDateObjectUse);
	}

	public void setEndDateObjectUse(DateTime p_EndDateObjectUse)  {
		setPrimalMember(TypeCode.DateTime, m_EndDateObjectUse, p_EndDateObjectUse, TAG_EndDateObjectUse, true);
	}

	public short getSequenceNumber()  {
		// The helper must return exactly a boxed Int16. A boxed Int32 holding the same number
		// would fail this cast with InvalidCastException.
		return ((short )(getPrimalMember(TypeCode.Int16, m_SequenceNumber, null, true)));
	}
	public bool hasSequenceNumber()  {
		return hasMember(m_SequenceNumber);
	}

	public void setSequenceNumber(short p_SequenceNumber)  {
		setPrimalMember(TypeCode.Int16, m_SequenceNumber, p_SequenceNumber, TAG_SequenceNumber, true);
	}

	public String getObject()  {
		return ((String )(getPrimalMember(TypeCode.String, m_Object, null, true)));
	}
	public bool hasObject()  {
		return hasMember(m_Object);
	}

	public void setObject(String p_Object)  {
		setPrimalMember(TypeCode.String, m_Object, p_Object, TAG_Object, true);
	}

	public short getObjectNumber()  {
		return ((short )(getPrimalMember(TypeCode.Int16, m_ObjectNumber, null, true)));
	}
	public bool hasObjectNumber()  {
		return hasMember(m_ObjectNumber);
	}

	public void setObjectNumber(short p_ObjectNumber)  {
		setPrimalMember(TypeCode.Int16, m_ObjectNumber, p_ObjectNumber, TAG_ObjectNumber, true);
	}

	public String getItem()  {
		return ((String )(getPrimalMember(TypeCode.String, m_Item, null, true)));
	}
	public bool hasItem()  {
		return hasMember(m_Item);
	}

	public void setItem(String p_Item)  {
		setPrimalMember(TypeCode.String, m_Item, p_Item, TAG_Item, true);
	}

	public double getNumberOfModels()  {
		// The cast needs a boxed Double, so a boxed int from the helper would throw.
		return ((double )(getPrimalMember(TypeCode.Double, m_NumberOfModels, null, true)));
	}
	public bool hasNumberOfModels()  {
		return hasMember(m_NumberOfModels);
	}

	public void setNumberOfModels(double p_NumberOfModels)  {
		setPrimalMember(TypeCode.Double, m_NumberOfModels, p_NumberOfModels, TAG_NumberOfModels, true);
	}

	public String getActionType()  {
		// ActionType is looked up by its tag with the flag false, unlike the slot-based reads
		// above. hasActionType checks it with hasAttribute rather than hasMember.
		return ((String )(getPrimalMember(TypeCode.String, m_ActionType, TAG_ActionType, false)));
	}
	public bool hasActionType()  {
		return hasAttribute(TAG_ActionType);
	}

	public static System.Type initializeClass()
	{
		// The static constructor runs before any static method, so _TYPE_NAME is always set by the
		// time this resolves it.
		return System.Type.GetType(_TYPE_NAME);
	}
}
