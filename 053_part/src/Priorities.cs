using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class Priorities : OpenWorld.Adapter.Boi.BusinessObject {

		public static string _TAG_NAME = "tcmcs070";
		private static string _TYPE_NAME = System.Type.GetType("Priorities").AssemblyQualifiedName;

		private static string TAG_Priority = "prio";
		private static string TAG_Description = "dsca";

		private static int m_Priority = 0;
		private static int m_Description = 1;

		private static int s_memberCount = 2;
		private static int s_vectorCount = 0;
		private static int s_typeCount = 0;
		private static System.Type[] s_typeElements = new System.Type[s_typeCount];

		static Priorities() {
			OpenWorld.Adapter.Boi.BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new string[] {_TAG_NAME, "Priorities"});
			OpenWorld.Adapter.Boi.BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
			OpenWorld.Adapter.Boi.BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
			OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_Priority, m_Priority, -1, -1);
			OpenWorld.Adapter.Boi.BusinessObject.registerTagName(_TYPE_NAME, TAG_Description, m_Description, -1, -1);
		}

	/**
	 * Default constructor.
	 */
	public Priorities()
		: base(_TYPE_NAME)
	{
	}

	/**
	 * Construct a business object.
	 * @param bo An instance of the corresponding business object.
	 */
	public Priorities(OpenWorld.Adapter.Boi.BusinessObject bo)
		: base(bo)
	{
	}

	/**
	 * Returns the value of the business object member Priority.
	 * @return The member value.
	 */
	public byte getPriority()
	{
		return (byte)getPrimalMember(TypeCode.Byte, m_Priority, null, true);
	}

	/**
	 * Check if there is a value for the member field Priority.
	 * @return True if the field has a value, otherwise false.
	 */
	public bool hasPriority()
	{
		return hasMember(m_Priority);
	}

	/**
	 * Sets the value of the business object member Priority.
	 * @param p_Priority The member value.
	 */
	public void setPriority(byte p_Priority)
	{
		setPrimalMember(TypeCode.Byte, m_Priority, p_Priority, TAG_Priority, true);
	}

	/**
	 * Returns the value of the string business object member Description.
	 * @return The member value.
	 */
	public string getDescription()
	{
		return (string)getPrimalMember(TypeCode.String, m_Description, null, true);
	}

	/**
	 * Check if there is a value for the member field Description.
	 * @return True if the field has a value, otherwise false.
	 */
	public bool hasDescription()
	{
		return hasMember(m_Description);
	}

	/**
	 * Sets the value of the string business object member Description.
	 * @param p_Description The member value.
	 */
	public void setDescription(string p_Description)
	{
		setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
	}

	/**
	 * Explicits class initialization if not done automatically by classloader.
	 */
	public static System.Type initializeClass() {
		return System.Type.GetType(_TYPE_NAME);
	}
}
