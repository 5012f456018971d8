/*
 * Wraps a BusinessObject whose only content is a vector of BaanErrorStructure elements. Each
 * instance method passes the member index m_BaanErrorStructure and the vector index
 * v_BaanErrorStructure, both 0, to the matching base method, and casts or wraps elements on the
 * way in or out. The static constructor registers the type's names, its dependency on
 * BaanErrorStructure, its counts and the vector tag, all keyed by the assembly-qualified type
 * name.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class BaanErrorDoc : BusinessObject
{
	public static string _TAG_NAME = "BaanErrorDoc";
	/// <summary>
	/// Type.GetType with a bare name finds this class only while it stays in the global namespace
	/// of this assembly. Otherwise it returns null, reading AssemblyQualifiedName throws, and the
	/// type initializer fails.
	/// </summary>
	private static string _TYPE_NAME = System.Type.GetType("BaanErrorDoc").AssemblyQualifiedName;
	private static string TAG_BaanErrorStructure = "BaanErrorStructure";
	private static int m_BaanErrorStructure = 0;
	private static int v_BaanErrorStructure = 0;
	private static int c_BaanErrorStructure = 0;
	
	private static int s_memberCount = 1;
	private static int s_vectorCount = 1;
	private static int s_typeCount = 1;
	/// <summary>
	/// Static initializers run in textual order, so s_typeCount must be declared above this line.
	/// Here it yields an array of length 1, and the static constructor fills its slot 0.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	public BaanErrorDoc() : base(_TYPE_NAME){}
	public BaanErrorDoc(BusinessObject bo) : base(bo){}
	public int sizeBaanErrorStructure()  { return base.sizeVectorElements(v_BaanErrorStructure); }
	/// <summary>
	/// Builds a new BaanErrorStructure wrapper around the base element on every call, so two calls
	/// with the same index return distinct instances.
	/// </summary>
	public BaanErrorStructure getBaanErrorStructureAt(int index)  { return new BaanErrorStructure(base.getMemberBusinessElementAt(v_BaanErrorStructure, index)); }
	public void addBaanErrorStructure(BaanErrorStructure p_BaanErrorStructure)  { base.addMemberBusinessElement(m_BaanErrorStructure, (BusinessObject) p_BaanErrorStructure, v_BaanErrorStructure);}
	public void setBaanErrorStructureAt(BaanErrorStructure p_BaanErrorStructure, int index)  { base.setMemberBusinessElementAt(m_BaanErrorStructure, (BusinessObject) p_BaanErrorStructure, v_BaanErrorStructure, index); }
	public void insertBaanErrorStructureAt(BaanErrorStructure p_BaanErrorStructure, int index)  { base.insertMemberBusinessElementAt(m_BaanErrorStructure, (BusinessObject) p_BaanErrorStructure, v_BaanErrorStructure, index);}
	public void removeAllBaanErrorStructure()  { base.removeAllMemberBusinessElement(m_BaanErrorStructure, v_BaanErrorStructure); }
	public void removeBaanErrorStructureAt(int index) { base.removeMemberBusinessElementAt(m_BaanErrorStructure, v_BaanErrorStructure, index, "v_BaanErrorStructure");}
	public bool removeBaanErrorStructure(BaanErrorStructure p_BaanErrorStructure)  { return base.removeMemberBusinessElement(m_BaanErrorStructure, (BusinessObject) p_BaanErrorStructure,  v_BaanErrorStructure, "v_BaanErrorStructure"); }
	public static System.Type initializeClass() { return System.Type.GetType(_TYPE_NAME); }
	static BaanErrorDoc()
	{

		// Calling initializeClass runs BaanErrorStructure's static constructor first, so the
		// element type is registered before this type names it as a dependency.
		s_typeElements[0] = BaanErrorStructure.initializeClass();

		setNames(System.Type.GetType(_TYPE_NAME), new string[]{_TAG_NAME, "BaanErrorDoc"});

		setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);

		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, 
		s_typeElements, false);
		registerTagName(_TYPE_NAME, TAG_BaanErrorStructure, m_BaanErrorStructure, v_BaanErrorStructure, c_BaanErrorStructure);
	}

}
