/*
 * Ordered list of Configurations elements. It is the type of the "recordsetconfigurations" member
 * in both list results and in the Show spec. Every list operation forwards to the BusinessObject
 * base with member index 0 and vector index 0, so size, get, add, set, insert and remove all act
 * on one stored vector. The child tag is read from Configurations._TAG_NAME instead of a literal,
 * so it always matches that class.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class RecordSetConfigurations : BusinessObject  {

	public static String _TAG_NAME = "recordsetconfigurations";

	private static String _TYPE_NAME = Type.GetType("RecordSetConfigurations").AssemblyQualifiedName;

	/// <summary>
	/// Reading another class's static field runs that class's type initialization first. Any change
	/// to Configurations._TAG_NAME also changes the tag registered below.
	/// </summary>
	private static String TAG_Configurations = Configurations._TAG_NAME;
	private static int m_Configurations = 0;
	private static int v_Configurations = 0;
	private static int c_Configurations = 0;

	private static int s_memberCount = 1;
	private static int s_vectorCount = 1;
	private static int s_typeCount = 1;
	private static Type[] s_typeElements = new Type[s_typeCount];

	public RecordSetConfigurations() : base(RecordSetConfigurations._TYPE_NAME) {
	}

	public RecordSetConfigurations(BusinessObject bo) : base(bo) {
	}

	// Vector of simple type elements

	public int sizeConfigurations() {
		return sizeVectorElements(v_Configurations);
	}

	// Vector of business elements

	public Configurations getConfigurationsAt(int index) {
		// index goes straight to the base, and the element it returns is wrapped in a new
		// Configurations.
		return new Configurations(getMemberBusinessElementAt(v_Configurations, index));
	}
	public void addConfigurations(Configurations p_Configurations) {
		addMemberBusinessElement(m_Configurations, p_Configurations, v_Configurations);
	}
	public void setConfigurationsAt(Configurations p_Configurations, int index) {
		setMemberBusinessElementAt(m_Configurations, p_Configurations, v_Configurations, index);
	}
	public void insertConfigurationsAt(Configurations p_Configurations, int index) {
		insertMemberBusinessElementAt(m_Configurations, p_Configurations, v_Configurations, index);
	}
	public void removeAllConfigurations() {
		removeAllMemberBusinessElement(m_Configurations, v_Configurations);
	}
	public void removeConfigurationsAt(int index) {
		removeMemberBusinessElementAt(m_Configurations, v_Configurations, index, "v_Configurations");
	}
	public bool removeConfigurations(Configurations p_Configurations) {
		return removeMemberBusinessElement(m_Configurations, p_Configurations, v_Configurations, "v_Configurations");
	}

	public static Type initializeClass() {
		return Type.GetType(_TYPE_NAME);
	}

	static RecordSetConfigurations() {

		// Slot 0 matches c_Configurations = 0, which is passed to registerTagName below.
		s_typeElements[0] = Configurations.initializeClass();

		Type type = Type.GetType(_TYPE_NAME);

		String[] tagNames = { _TAG_NAME, "RecordSetConfigurations" };

		setNames(type, tagNames);

		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);

		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);

		// Unlike the simple members of the list results, this registration passes a real vector
		// and type slot (0 and 0). That ties the tag to the same list the accessors use.
		registerTagName(_TYPE_NAME, TAG_Configurations, m_Configurations, v_Configurations, c_Configurations);
	}

} // class RecordSetConfigurations
