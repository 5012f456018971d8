/*
 * Defines a business object with two string members, MinDate and MaxDate, stored in slots 0 and 1
 * of the base BusinessObject. The static constructor registers the type's tag name, member count
 * and each member's tag with the base class, so the get, has and set methods can address members
 * by slot index. Getters read through getPrimalMember with a null default. Setters write through
 * setPrimalMember with the member's tag.
 */
using OpenWorld.Adapter.Boi;
using System;
using System.Runtime.InteropServices;
/**
 * =========================================================================<p>
 * Business Object class <i>BackendDates</i>
 * <hr>
 * Description:
 * Business Object representing Backend Dates
 * =========================================================================
 */

[ClassInterface(ClassInterfaceType.AutoDual)]
public class BackendDates : BusinessObject 
{
    public BackendDates() :
        base(_TYPE_NAME) {}

    /// <summary>
    /// Wraps an existing business object, as DateManager does with the result of its backend call.
    /// </summary>
    public BackendDates(BusinessObject bo) :
        base(bo) {}


	public static String _TAG_NAME = "BackendDates";
	private static String _TYPE_NAME = typeof(BackendDates).AssemblyQualifiedName;

	private static String TAG_MinDate = "MinDate";
	private static String TAG_MaxDate = "MaxDate";

	private static int m_MinDate  = 0;
	private static int m_MaxDate  = 1;

	/// <summary>
	/// Matches the two member slots registered below, indices 0 and 1.
	/// </summary>
	private static int s_memberCount = 2;
	private static int s_vectorCount = 0;
	private static int s_typeCount   = 0;
	/// <summary>
	/// Sized from s_typeCount, which is initialized first because static fields are initialized in
	/// textual order. With a count of 0 the array is empty, so no dependent types are registered.
	/// </summary>
	private static Type[] s_typeElements = new Type[s_typeCount];

	static BackendDates()
	{
		setNames(typeof(BackendDates), new String[]{_TAG_NAME, "BackendDates"});
		setDependencies(typeof(BackendDates), s_typeElements);
		initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);

		registerTagName(_TYPE_NAME, TAG_MinDate  , m_MinDate    , -1, -1);
		registerTagName(_TYPE_NAME, TAG_MaxDate  , m_MaxDate    , -1, -1);
	}


//---------------------------------------
//		MinDate
//---------------------------------------
	public String getMinDate()
	{
		return (String) getPrimalMember(TypeCode.String, m_MinDate, (String) null, true);
	}

	public bool hasMinDate ()
	{
		return hasMember(m_MinDate);
	}

	public void setMinDate(String p_MinDate)
	{
		setPrimalMember(TypeCode.String, m_MinDate, p_MinDate, TAG_MinDate, true);
	}


//---------------------------------------
//		MaxDate
//---------------------------------------
	public String getMaxDate()
	{
		return (String) getPrimalMember(TypeCode.String, m_MaxDate, (String) null, true);
	}

	public bool hasMaxDate ()
	{
		return hasMember(m_MaxDate);
	}

	public void setMaxDate(String p_MaxDate)
	{
		setPrimalMember(TypeCode.String, m_MaxDate, p_MaxDate, TAG_MaxDate, true);
	}



    public static System.Type initializeClass()
    {
        // Trigger the static constructor to run:
        return Type.GetType(_TYPE_NAME);
    }

}
