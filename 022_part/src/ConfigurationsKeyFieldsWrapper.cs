/*
 * Keeps an ordered list of ConfigurationsKeyFields elements as one business object with tag
 * "bkfl". ConfigurationsManager.Show passes this wrapper as its only business-object argument.
 * Every list method forwards to the BusinessObject base with member index 0 and vector index 0, so
 * the base class holds the elements. The static constructor runs before the class is first used
 * and registers the type's names, its dependency, its layout and the "kyfl" child tag.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConfigurationsKeyFieldsWrapper : BusinessObject  {

	public static String _TAG_NAME = "bkfl";

	/// <summary>
	/// Type.GetType with an unqualified name searches only the calling assembly and the core
	/// library. The assembly-qualified name it yields here is what the base constructor and the
	/// static registration calls receive.
	/// </summary>
	private static String _TYPE_NAME = Type.GetType("ConfigurationsKeyFieldsWrapper").AssemblyQualifiedName;

	private static String TAG_ConfigurationsKeyFields = "kyfl";
	private static int m_ConfigurationsKeyFields = 0;
	private static int v_ConfigurationsKeyFields = 0;
	private static int c_ConfigurationsKeyFields = 0;

	private static int s_memberCount = 1;
	private static int s_vectorCount = 1;
	private static int s_typeCount = 1;
	/// <summary>
	/// Static initializers run in textual order, so s_typeCount (1) must be declared above this
	/// line. If it came after, the array would have length 0 and the write to slot 0 in the static
	/// constructor would throw.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	public ConfigurationsKeyFieldsWrapper() : base(ConfigurationsKeyFieldsWrapper._TYPE_NAME) {
	}

	public ConfigurationsKeyFieldsWrapper(BusinessObject bo) : base(bo) {
	}

	// Vector of simple type elements

	public int sizeConfigurationsKeyFields() {
		return sizeVectorElements(v_ConfigurationsKeyFields);
	}

	// Vector of business elements

	public ConfigurationsKeyFields getConfigurationsKeyFieldsAt(int index) {
		// Builds a new ConfigurationsKeyFields around the base element at position index of vector
		// 0.
		return new ConfigurationsKeyFields(getMemberBusinessElementAt(v_ConfigurationsKeyFields, index));
	}
	public void addConfigurationsKeyFields(ConfigurationsKeyFields p_ConfigurationsKeyFields) {
		addMemberBusinessElement(m_ConfigurationsKeyFields, p_ConfigurationsKeyFields, v_ConfigurationsKeyFields);
	}
	public void setConfigurationsKeyFieldsAt(ConfigurationsKeyFields p_ConfigurationsKeyFields, int index) {
		setMemberBusinessElementAt(m_ConfigurationsKeyFields, p_ConfigurationsKeyFields, v_ConfigurationsKeyFields, index);
	}
	public void insertConfigurationsKeyFieldsAt(ConfigurationsKeyFields p_ConfigurationsKeyFields, int index) {
		insertMemberBusinessElementAt(m_ConfigurationsKeyFields, p_ConfigurationsKeyFields, v_ConfigurationsKeyFields, index);
	}
	public void removeAllConfigurationsKeyFields() {
		removeAllMemberBusinessElement(m_ConfigurationsKeyFields, v_ConfigurationsKeyFields);
	}
	public void removeConfigurationsKeyFieldsAt(int index) {
		removeMemberBusinessElementAt(m_ConfigurationsKeyFields, v_ConfigurationsKeyFields, index, "v_ConfigurationsKeyFields");
	}
	public bool removeConfigurationsKeyFields(ConfigurationsKeyFields p_ConfigurationsKeyFields) {
		return removeMemberBusinessElement(m_ConfigurationsKeyFields, p_ConfigurationsKeyFields, v_ConfigurationsKeyFields, "v_ConfigurationsKeyFields");
	}

	public static Type initializeClass() {
		return Type.GetType(_TYPE_NAME);
	}

	static ConfigurationsKeyFieldsWrapper() {

		// Slot 0 gets the element type, which matches c_ConfigurationsKeyFields = 0 passed to
		// registerTagName below.
		s_typeElements[0] = ConfigurationsKeyFields.initializeClass();

		Type type = Type.GetType(_TYPE_NAME);

		String[] tagNames = { _TAG_NAME, "ConfigurationsKeyFieldsWrapper" };

		setNames(type, tagNames);

		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);

		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);

		// Ties the "kyfl" tag to member 0, vector 0 and type slot 0, the same indices every
		// accessor above uses.
		registerTagName(_TYPE_NAME, TAG_ConfigurationsKeyFields, m_ConfigurationsKeyFields, v_ConfigurationsKeyFields, c_ConfigurationsKeyFields);
	}

} // class ConfigurationsKeyFieldsWrapper
