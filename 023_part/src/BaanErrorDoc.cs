/*
 * Wraps a business-object record that holds a list of BaanErrorStructure entries, with count,
 * indexed read, add, set, insert and remove operations. The static constructor registers the
 * type's names, its one dependent type and its single vector member with BusinessObject before any
 * instance is created. Each accessor then forwards to a BusinessObject helper, passing member slot
 * m_BaanErrorStructure and vector slot v_BaanErrorStructure, which are both 0. Each read builds a
 * fresh BaanErrorStructure wrapper around what the helper returns.
 */
using System;
using OpenWorld.Adapter.Boi;

 [System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class BaanErrorDoc : BusinessObject
{
	public static String _TAG_NAME;
	static String TAG_BaanErrorStructure; static int m_BaanErrorStructure; static int v_BaanErrorStructure; static int c_BaanErrorStructure;
	private static int s_memberCount;
	private static int s_vectorCount;
	private static int s_typeCount;
	private static System.Type [] s_typeElements;
	private static String _TYPE_NAME;

	static BaanErrorDoc(){
		_TAG_NAME = "BaanErrorDoc";
		// GetType with a bare name finds this class only while it stays in the global namespace of
		// the calling assembly; otherwise it returns null, reading AssemblyQualifiedName throws,
		// and the static constructor fails.
		_TYPE_NAME = System.Type.GetType("BaanErrorDoc").AssemblyQualifiedName;

		TAG_BaanErrorStructure = "BaanErrorStructure";
		m_BaanErrorStructure = 0;
		v_BaanErrorStructure = 0;
		c_BaanErrorStructure = 0;
		s_memberCount = 1;
		s_vectorCount = 1;
		s_typeCount = 1;
		s_typeElements = new System.Type [s_typeCount];
		// Calling BaanErrorStructure.initializeClass runs that class's static constructor first,
		// so the element type is registered before this type lists it as a dependency.
		s_typeElements[0] = BaanErrorStructure.initializeClass();
		BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new String[] {_TAG_NAME, "BaanErrorDoc"});
		BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
		BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
		BusinessObject.registerTagName(_TYPE_NAME, TAG_BaanErrorStructure, m_BaanErrorStructure, v_BaanErrorStructure, c_BaanErrorStructure);
	}
	public BaanErrorDoc() : base(_TYPE_NAME) {}
	public BaanErrorDoc(BusinessObject bo) : base(bo) {}
	public int sizeBaanErrorStructure()  {
		return sizeVectorElements(v_BaanErrorStructure);
	}

	public BaanErrorStructure getBaanErrorStructureAt(int index)  {
		return new BaanErrorStructure(getMemberBusinessElementAt(v_BaanErrorStructure, index));
	}

	public void addBaanErrorStructure(BaanErrorStructure p_BaanErrorStructure)  {
		addMemberBusinessElement(m_BaanErrorStructure, p_BaanErrorStructure, v_BaanErrorStructure);
	}

	public void setBaanErrorStructureAt(BaanErrorStructure p_BaanErrorStructure, int index)  {
		setMemberBusinessElementAt(m_BaanErrorStructure, p_BaanErrorStructure, v_BaanErrorStructure, index);
	}

	public void insertBaanErrorStructureAt(BaanErrorStructure p_BaanErrorStructure, int index)  {
		insertMemberBusinessElementAt(m_BaanErrorStructure, p_BaanErrorStructure, v_BaanErrorStructure, index);
	}

	public void removeAllBaanErrorStructure()  {
		removeAllMemberBusinessElement(m_BaanErrorStructure, v_BaanErrorStructure);
	}

	public void removeBaanErrorStructureAt(int index)  {
		removeMemberBusinessElementAt(m_BaanErrorStructure, v_BaanErrorStructure, index, "v_BaanErrorStructure");
	}

	public bool removeBaanErrorStructure(BaanErrorStructure p_BaanErrorStructure)  {
		return removeMemberBusinessElement(m_BaanErrorStructure, p_BaanErrorStructure, v_BaanErrorStructure, "v_BaanErrorStructure");
	}

	public static System.Type initializeClass()
	{
		return System.Type.GetType(_TYPE_NAME);
	}
}
