using System;
using OpenWorld.Adapter.Boi;

/// <remarks>
/// This class was created by the Baan Business Object compiler from file "BaanErrorDoc.cs"
/// DO NOT EDIT!  Changes will be overwritten without warning.
/// </remarks>

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class BaanErrorDoc : BusinessObject
{
	public static string _TAG_NAME;

	private static string TAG_BaanErrorStructure;

	private static int m_BaanErrorStructure;

	private static int v_BaanErrorStructure;
	private static int c_BaanErrorStructure;
	private static int s_memberCount;
	private static int s_vectorCount;
	private static int s_typeCount;
	private static Type[] s_typeElements;

	public BaanErrorDoc() : base(_TYPE_NAME)
	{
	}

	public BaanErrorDoc(BusinessObject bo) : base(bo)
	{
	}
	// Population of array element BaanErrorStructure

	public int sizeBaanErrorStructure()
	{
		return sizeVectorElements(v_BaanErrorStructure);
	}

	public BaanErrorStructure getBaanErrorStructureAt(int index)
	{
		return new BaanErrorStructure(getMemberBusinessElementAt(v_BaanErrorStructure, index));
	}

	public void addBaanErrorStructure(BaanErrorStructure p_BaanErrorStructure)
	{
		addMemberBusinessElement(m_BaanErrorStructure, p_BaanErrorStructure, v_BaanErrorStructure);
	}

	public void setBaanErrorStructureAt(BaanErrorStructure p_BaanErrorStructure, int index)
	{
		setMemberBusinessElementAt(m_BaanErrorStructure, p_BaanErrorStructure, v_BaanErrorStructure, index);
	}

	public void insertBaanErrorStructureAt(BaanErrorStructure p_BaanErrorStructure, int index)
	{
		insertMemberBusinessElementAt(m_BaanErrorStructure, p_BaanErrorStructure, v_BaanErrorStructure, index);
	}

	public void removeAllBaanErrorStructure()
	{
		removeAllMemberBusinessElement(m_BaanErrorStructure, v_BaanErrorStructure);
	}

	public void removeBaanErrorStructureAt(int index)
	{
		removeMemberBusinessElementAt(m_BaanErrorStructure, v_BaanErrorStructure, index, "v_BaanErrorStructure");
	}

	public bool removeBaanErrorStructure(BaanErrorStructure p_BaanErrorStructure)
	{
		return removeMemberBusinessElement(m_BaanErrorStructure, p_BaanErrorStructure, v_BaanErrorStructure, "v_BaanErrorStructure");
	}

	public static Type initializeClass()
	{
		return Type.GetType(_TYPE_NAME);
	}

	static BaanErrorDoc()
	{
		_TAG_NAME							= "BaanErrorDoc";

		TAG_BaanErrorStructure				= "BaanErrorStructure";

		m_BaanErrorStructure				= 0;

		v_BaanErrorStructure				= 0;
		c_BaanErrorStructure				= 0;
		s_memberCount						= 1;
		s_vectorCount						= 1;
		s_typeCount							= 1;
		s_typeElements						= new Type[s_typeCount];
		s_typeElements[0]					= BaanErrorStructure.initializeClass();
		setNames(Type.GetType(_TYPE_NAME), _TAG_NAME, "BaanErrorDoc");
		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements);

		registerTagName(_TYPE_NAME, TAG_BaanErrorStructure, m_BaanErrorStructure, v_BaanErrorStructure, c_BaanErrorStructure);
	}
//
// private and protected section
//
	private static string _TYPE_NAME = Type.GetType("BaanErrorDoc").AssemblyQualifiedName;

}
