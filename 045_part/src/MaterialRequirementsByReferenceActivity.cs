/*
 * Wraps one row of table tsspc110 as a business object whose six fields are read and written by
 * numeric index through the base class. Each field has a get, has and set method that passes its
 * index and TypeCode, and on set also its short tag, to the base member accessors. The static
 * constructor registers the type's names, its member count and a tag for each index, so the tags,
 * indexes and accessors must stay in step.
 */
using System;
using System.Runtime.InteropServices;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class MaterialRequirementsByReferenceActivity : OpenWorld.Adapter.Boi.BusinessObject
{ 
	public static string _TAG_NAME = "tsspc110";
	/// <summary>
	/// Used both to construct new instances and as the key under which the static constructor
	/// registers type info; Type.GetType on it resolves back to this class.
	/// </summary>
	private static string _TYPE_NAME = typeof(MaterialRequirementsByReferenceActivity).AssemblyQualifiedName;

	private static string TAG_ReferenceActivity  = "crac";
	private static string TAG_LineNumber  = "lino";
	private static string TAG_Item  = "item";
	private static string TAG_CostComponent  = "ccmp";
	private static string TAG_DeliveryType  = "dltp";
	private static string TAG_Quantity  = "qmat";

	/// <summary>
	/// Member indexes 0 to 5, paired with their tags in the static constructor; a new field needs a
	/// fresh index, a tag, a registerTagName call and a matching increase of s_memberCount, here 6.
	/// </summary>
	private static int m_ReferenceActivity = 0;
	private static int m_LineNumber = 1;
	private static int m_Item = 2;
	private static int m_CostComponent = 3;
	private static int m_DeliveryType = 4;
	private static int m_Quantity = 5;

	private static int s_memberCount = 6;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	/// <summary>
	/// Static initializers run in text order, so s_typeCount is already 0 here and this is an empty
	/// array, passed both as dependencies and as type elements.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	public MaterialRequirementsByReferenceActivity(): base(_TYPE_NAME)
	{
	}

	public MaterialRequirementsByReferenceActivity(OpenWorld.Adapter.Boi.BusinessObject bo): base(bo)
	{
	}

	public string getReferenceActivity()
	{
		return (string)this.getPrimalMember(TypeCode.String, m_ReferenceActivity, null, true);
	}

	public bool hasReferenceActivity()
	{
		return this.hasMember(m_ReferenceActivity);
	}

	public void setReferenceActivity(string p_ReferenceActivity)
	{
		this.setPrimalMember(TypeCode.String, m_ReferenceActivity, p_ReferenceActivity, TAG_ReferenceActivity, true);
	}

	public short getLineNumber()
	{
		// The cast unboxes, so it throws InvalidCastException unless the stored object is a boxed
		// short; hasLineNumber queries hasMember for the same index.
		return (short)this.getPrimalMember(TypeCode.Int16, m_LineNumber, null, true);
	}

	public bool hasLineNumber()
	{
		return this.hasMember(m_LineNumber);
	}

	public void setLineNumber(short p_LineNumber)
	{
		this.setPrimalMember(TypeCode.Int16, m_LineNumber, p_LineNumber, TAG_LineNumber, true);
	}

	public string getItem()
	{
		return (string)this.getPrimalMember(TypeCode.String, m_Item, null, true);
	}

	public bool hasItem()
	{
		return this.hasMember(m_Item);
	}

	public void setItem(string p_Item)
	{
		this.setPrimalMember(TypeCode.String, m_Item, p_Item, TAG_Item, true);
	}

	public string getCostComponent()
	{
		return (string)this.getPrimalMember(TypeCode.String, m_CostComponent, null, true);
	}

	public bool hasCostComponent()
	{
		return this.hasMember(m_CostComponent);
	}

	public void setCostComponent(string p_CostComponent)
	{
		this.setPrimalMember(TypeCode.String, m_CostComponent, p_CostComponent, TAG_CostComponent, true);
	}

	public byte getDeliveryType()
	{
		return (byte)this.getPrimalMember(TypeCode.Byte, m_DeliveryType, null, true);
	}

	public bool hasDeliveryType()
	{
		return this.hasMember(m_DeliveryType);
	}

	public void setDeliveryType(byte p_DeliveryType)
	{
		this.setPrimalMember(TypeCode.Byte, m_DeliveryType, p_DeliveryType, TAG_DeliveryType, true);
	}

	public double getQuantity()
	{
		return (double)this.getPrimalMember(TypeCode.Double, m_Quantity, null, true);
	}

	public bool hasQuantity()
	{
		return this.hasMember(m_Quantity);
	}

	public void setQuantity(double p_Quantity)
	{
		this.setPrimalMember(TypeCode.Double, m_Quantity, p_Quantity, TAG_Quantity, true);
	}

	public static Type initializeClass()
	{
		// Calling this static method first runs the static constructor if it has not run yet, so
		// the registrations below are in place; the manager relies on this.
		return Type.GetType(_TYPE_NAME);
	}

	static MaterialRequirementsByReferenceActivity()
	{
		setNames(Type.GetType(_TYPE_NAME), new string [] { _TAG_NAME, "MaterialRequirementsByReferenceActivity" } );
		setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

		registerTagName(_TYPE_NAME, TAG_ReferenceActivity, m_ReferenceActivity, -1, -1);
		registerTagName(_TYPE_NAME, TAG_LineNumber, m_LineNumber, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Item, m_Item, -1, -1);
		registerTagName(_TYPE_NAME, TAG_CostComponent, m_CostComponent, -1, -1);
		registerTagName(_TYPE_NAME, TAG_DeliveryType, m_DeliveryType, -1, -1);
		registerTagName(_TYPE_NAME, TAG_Quantity, m_Quantity, -1, -1);
	}
}
