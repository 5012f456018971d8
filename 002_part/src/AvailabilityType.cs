/*
 * Typed wrapper over the BusinessObject adapter base for one business object with five primitive
 * members: two strings, two bytes and a single. Each get, has and set trio passes a fixed member
 * index to the base, and the setters also pass that member's tag. The static constructor registers
 * the type's names, member count and each tag-to-index pairing with the base before any accessor
 * is used.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class AvailabilityType : BusinessObject
{

	public static readonly String _TAG_NAME = "tcccp001";
	/// <summary>
	/// The name is resolved without a namespace, so the lookup finds this class only while it stays
	/// outside any namespace in this assembly. The assembly-qualified result is what the base
	/// constructor and every registration call receive.
	/// </summary>
	private static readonly String _TYPE_NAME = Type.GetType("AvailabilityType").AssemblyQualifiedName;

	private static readonly String TAG_availabilityType = "ract";
	private static readonly String TAG_description = "dsca";
	private static readonly String TAG_planTimeUnit = "ptmu";
	private static readonly String TAG_noOfHoursPerDay = "hrsd";
	private static readonly String TAG_available = "avlb";

	/// <summary>
	/// Member indexes 0 to 4; s_memberCount below equals the number of these indexes.
	/// </summary>
	private static  int m_availabilityType = 0;
	private static  int m_description = 1;
	private static  int m_planTimeUnit = 2;
	private static  int m_noOfHoursPerDay = 3;
	private static  int m_available = 4;

	private static  int s_memberCount = 5;
	private static  int s_vectorCount = 0;
	private static  int s_typeCount = 0;
	/// <summary>
	/// Sized from s_typeCount, which is 0, so this array is empty. That declaration has to stay
	/// above this one because static initializers run in textual order.
	/// </summary>
	private static  Type[] s_typeElements = new Type[s_typeCount];

	public AvailabilityType(): base(_TYPE_NAME)
	{
	}

	public AvailabilityType(BusinessObject bo): base(bo)
	{
	}

	/// <summary>
	/// Reads member 0 through the base, passing the String type code and null, and casts the
	/// returned object to String.
	/// </summary>
	public String getAvailabilityType()
	{
		return (String) base.getPrimalMember(Type.GetTypeCode(typeof (String)), m_availabilityType, null, true);
	}

	public Boolean hasAvailabilityType()
	{
		return base.hasMember(m_availabilityType);
	}

	/// <summary>
	/// Passes both index 0 and the tag that the static constructor registers for that index.
	/// </summary>
	public void setAvailabilityType(System.String p_availabilityType)
	{
		base.setPrimalMember(Type.GetTypeCode(typeof (String)), m_availabilityType, p_availabilityType, TAG_availabilityType, true);
	}

	public String getDescription()
	{
		return (String) base.getPrimalMember(Type.GetTypeCode(typeof (String)), m_description, null, true);
	}

	public Boolean hasDescription()
	{
		return base.hasMember(m_description);
	}

	public void setDescription(System.String p_description)
	{
		base.setPrimalMember(Type.GetTypeCode(typeof (String)), m_description, p_description, TAG_description, true);
	}

	/// <summary>
	/// The explicit cast unboxes the result, so the base must return a boxed Byte for the cast to
	/// succeed.
	/// </summary>
	public Byte getPlanTimeUnit()
	{
		return (Byte) base.getPrimalMember(Type.GetTypeCode(typeof (Byte)), m_planTimeUnit, null, true);
	}

	public Boolean hasPlanTimeUnit()
	{
		return base.hasMember(m_planTimeUnit);
	}

	public void setPlanTimeUnit(System.Byte p_planTimeUnit)
	{
		base.setPrimalMember(Type.GetTypeCode(typeof (Byte)), m_planTimeUnit, p_planTimeUnit, TAG_planTimeUnit, true);
	}

	public Single getNoOfHoursPerDay()
	{
		return (Single) base.getPrimalMember(Type.GetTypeCode(typeof (Single)), m_noOfHoursPerDay, null, true);
	}

	public Boolean hasNoOfHoursPerDay()
	{
		return base.hasMember(m_noOfHoursPerDay);
	}

	public void setNoOfHoursPerDay(System.Single p_noOfHoursPerDay)
	{
		base.setPrimalMember(Type.GetTypeCode(typeof (Single)), m_noOfHoursPerDay, p_noOfHoursPerDay, TAG_noOfHoursPerDay, true);
	}

	public Byte getAvailable()
	{
		return (Byte) base.getPrimalMember(Type.GetTypeCode(typeof (Byte)), m_available, null, true);
	}

	public Boolean hasAvailable()
	{
		return base.hasMember(m_available);
	}

	public void setAvailable(System.Byte p_available)
	{
		base.setPrimalMember(Type.GetTypeCode(typeof (Byte)), m_available, p_available, TAG_available, true);
	}

	/// <summary>
	/// Calling this static method first runs the static constructor, so registration is complete
	/// before the type is returned. AvailabilityTypeManager relies on this.
	/// </summary>
	public new static Type initializeClass()
	{
		return System.Type.GetType(_TYPE_NAME);
	}

	static AvailabilityType()
	{
		BusinessObject.setNames(System.Type.GetType(_TYPE_NAME), new String[] { _TAG_NAME, "AvailabilityType" });
		BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
		// Declares 5 members, 0 vectors and no dependent types for this type name.
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
		// Each tag is tied to the same index that its accessors use; the two trailing -1 arguments
		// are the same for every member.
		registerTagName(_TYPE_NAME, TAG_availabilityType, m_availabilityType, -1, -1);
		registerTagName(_TYPE_NAME, TAG_description, m_description, -1, -1);
		registerTagName(_TYPE_NAME, TAG_planTimeUnit, m_planTimeUnit, -1, -1);
		registerTagName(_TYPE_NAME, TAG_noOfHoursPerDay, m_noOfHoursPerDay, -1, -1);
		registerTagName(_TYPE_NAME, TAG_available, m_available, -1, -1);
	}
}
