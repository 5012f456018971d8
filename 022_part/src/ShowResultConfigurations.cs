/*
 * Defines a business object with one integer member and two nested business-object members, each
 * read and written through the base class by a fixed member slot index. The static constructor
 * assigns those slots (0, 1, 2), orders the nested types in s_typeElements, and registers names,
 * dependencies, type info and tags with Ow.BusinessObject. The getters wrap a stored element in a
 * new typed object, or return null when it is absent.
 */
using System;
using Ow = OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ShowResultConfigurations : Ow.BusinessObject
{
	public ShowResultConfigurations() : base(_TYPE_NAME) {}
	public ShowResultConfigurations(Ow.BusinessObject bo) : base(bo) {}
	/// <summary>
	/// Reads slot m_ShowRetval (0) as an Int32 through the base class and casts the boxed result to
	/// int.
	/// </summary>
	public int getShowRetval() { return (int)getPrimalMember(TypeCode.Int32, m_ShowRetval, null, true); }
	
	public bool hasShowRetval()
	{
		return hasMember(m_ShowRetval);
	}
	public void setShowRetval(int p_ShowRetval)
	{
			setPrimalMember(TypeCode.Int32, m_ShowRetval, p_ShowRetval, TAG_ShowRetval, true);
	}
	
	public RecordSetConfigurations getRecordSetConfigurations()
	{
		Ow.BusinessObject member = getMemberElement(m_RecordSetConfigurations);
		// A null element passes through as null; otherwise each call returns a new wrapper around
		// the stored element.
		return member==null ? null : new RecordSetConfigurations(member);
	}
	
	public bool hasRecordSetConfigurations()
	{
		return hasMember(m_RecordSetConfigurations);
	}
	public void setRecordSetConfigurations(RecordSetConfigurations p_RecordSetConfigurations)
	{
		setMemberBusinessElement(m_RecordSetConfigurations, p_RecordSetConfigurations);
	}
	
	public BaanErrorDoc getBaanErrorDoc()
	{
		Ow.BusinessObject member = getMemberElement(m_BaanErrorDoc);
		return member==null ? null : new BaanErrorDoc(member);
	}
	
	public bool hasBaanErrorDoc()
	{
		return hasMember(m_BaanErrorDoc);
	}
	public void setBaanErrorDoc(BaanErrorDoc p_BaanErrorDoc)
	{
		setMemberBusinessElement(m_BaanErrorDoc, p_BaanErrorDoc);
	}
	
	
	public static readonly string  _TAG_NAME;
	private static readonly string _TYPE_NAME;
	private static readonly string TAG_ShowRetval;
	private static readonly string TAG_RecordSetConfigurations;
	private static readonly string TAG_BaanErrorDoc;
	/// <summary>
	/// The m_ fields hold member slot indexes, and the c_ fields hold each member's position in
	/// s_typeElements.
	/// </summary>
	static int m_ShowRetval;
	static int m_RecordSetConfigurations;
	static int c_RecordSetConfigurations;
	static int m_BaanErrorDoc;
	static int c_BaanErrorDoc;
	static private readonly int s_memberCount;
	static private readonly int s_vectorCount;
	static private readonly int s_typeCount;
	static private readonly Type[] s_typeElements;
	public static Type initializeClass()
    {
        return Type.GetType(_TYPE_NAME);
	}
	static ShowResultConfigurations()
	{
		_TAG_NAME = "tsboidll350005.show";
		// The class has no namespace, so the simple name resolves it; its assembly-qualified name
		// then keys every registration below.
		_TYPE_NAME = Type.GetType("ShowResultConfigurations").AssemblyQualifiedName;
		TAG_ShowRetval = "tsboidll350005.show";
		TAG_RecordSetConfigurations = "recordsetconfigurations";
		TAG_BaanErrorDoc = "BaanErrorDoc";
		m_ShowRetval = 0;
		m_RecordSetConfigurations = 1;
		c_RecordSetConfigurations = 0;
		m_BaanErrorDoc = 2;
		c_BaanErrorDoc = 1;
		s_memberCount = 3;
		s_vectorCount = 0;
		s_typeCount	= 2;
		// The order must match the c_ values: RecordSetConfigurations at 0 and BaanErrorDoc at 1.
		s_typeElements = new Type[s_typeCount];
		// Calling a static method of each nested class runs that class's static constructor first,
		// if it has one.
		s_typeElements[0] = RecordSetConfigurations.initializeClass();
		s_typeElements[1] = BaanErrorDoc.initializeClass();
		Type myType = Type.GetType(_TYPE_NAME);
		setNames(myType, new string[]{_TAG_NAME, "ShowResultConfigurations"});
		Ow.BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		Ow.BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
		// The integer member passes -1 as its type position because it has no entry in
		// s_typeElements.
		Ow.BusinessObject.registerTagName(_TYPE_NAME, TAG_ShowRetval, m_ShowRetval, -1, -1);
		Ow.BusinessObject.registerTagName(_TYPE_NAME, TAG_RecordSetConfigurations, m_RecordSetConfigurations, -1, c_RecordSetConfigurations);
		Ow.BusinessObject.registerTagName(_TYPE_NAME, TAG_BaanErrorDoc, m_BaanErrorDoc, -1, c_BaanErrorDoc);
		
	}
}
