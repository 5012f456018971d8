/*
 * Wraps a single string member, Configuration at index 0 under tag ccfg, passing get, has and set
 * to the BusinessObject base the same way Configurations does for that member. Its static
 * constructor registers the type under tag kyfl and the class name, with one member.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class ConfigurationsKeyFields : BusinessObject
{
	/// <summary>
	/// kyfl is the type-level tag, while ccfg is the same member tag that Configurations registers
	/// at index 0.
	/// </summary>
	public static string _TAG_NAME = "kyfl";
	private static string _TYPE_NAME = System.Type.GetType("ConfigurationsKeyFields").AssemblyQualifiedName;
	private static string TAG_Configuration = "ccfg";
	private static int m_Configuration = 0;

	private static int s_memberCount = 1;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	/// <summary>
	/// s_typeCount is 0, so this array is empty and no dependency is registered.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	public ConfigurationsKeyFields() : base(_TYPE_NAME){}
	public ConfigurationsKeyFields(BusinessObject bo) : base(bo){}
	public string getConfiguration()  { return (string)base.getPrimalMember(System.TypeCode.String, m_Configuration, (string) null, true); }
	public bool hasConfiguration()  { return base.hasMember(m_Configuration); }
	public void setConfiguration(string p_Configuration)  { base.setPrimalMember(System.TypeCode.String, m_Configuration, p_Configuration, (string) TAG_Configuration, true); }
	public static System.Type initializeClass() { return System.Type.GetType(_TYPE_NAME); }
	static ConfigurationsKeyFields()
	{

		setNames(System.Type.GetType(_TYPE_NAME), new string[]{_TAG_NAME, "ConfigurationsKeyFields"});

		setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);

		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, 
		s_typeElements, false);
		registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
	}

}
