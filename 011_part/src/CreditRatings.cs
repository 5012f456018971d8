/*
 * Typed wrapper over a generic business object with three fields: a string credit rating, a string
 * description and a short review value. Each getter, has-check and setter passes a fixed member
 * index to the base class's primal-member methods, and setters also pass a short tag. The static
 * constructor registers the record name, tags and indexes with the base class. The field
 * initializers run before it, in textual order, and supply the values it reads.
 */
using System;

[System.Runtime.InteropServices.ClassInterfaceAttribute(
 System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CreditRatings : OpenWorld.Adapter.Boi.BusinessObject
{
	//
	// This section contains methods used for meta information,
	// such as TAG_NAME and _TYPE_NAME.
	//

	public static string _TAG_NAME = "tcmcs064";

	/// <summary>
	/// The base constructor gets the assembly-qualified type name; the second constructor wraps an
	/// existing business object instead.
	/// </summary>
	public CreditRatings() : base( _TYPE_NAME )
	{}
	public CreditRatings( OpenWorld.Adapter.Boi.BusinessObject bo ) : base(bo)
	{}

	//
	// Members section.
	//

	public string getCreditRating( )
	{
		return (string)getPrimalMember( TypeCode.String, m_CreditRating, null, true );
	}
	public bool hasCreditRating( )
	{
		return hasMember( m_CreditRating );
	}
	public void setCreditRating( string p_CreditRating )
	{
		setPrimalMember( TypeCode.String, m_CreditRating, p_CreditRating, TAG_CreditRating, true );
	}
	public string getDescription( )
	{
		return (string)getPrimalMember( TypeCode.String, m_Description, null, true );
	}
	public bool hasDescription( )
	{
		return hasMember( m_Description );
	}
	public void setDescription( string p_Description )
	{
		setPrimalMember( TypeCode.String, m_Description, p_Description, TAG_Description, true );
	}
	public short getReviewCreditRatingAfter( )
	{
		// The (short) cast unboxes the returned object, so it needs a boxed Int16; a null or any
		// other boxed type throws at this cast.
		return (short)getPrimalMember( TypeCode.Int16, m_ReviewCreditRatingAfter, null, true );
	}
	public bool hasReviewCreditRatingAfter( )
	{
		return hasMember( m_ReviewCreditRatingAfter );
	}
	public void setReviewCreditRatingAfter( short p_ReviewCreditRatingAfter )
	{
		setPrimalMember( TypeCode.Int16, m_ReviewCreditRatingAfter, p_ReviewCreditRatingAfter, TAG_ReviewCreditRatingAfter, true );
	}

	//
	// This section contains some help methods.
	//

	public static Type initializeClass( )
	{
		// Reading _TYPE_NAME makes the static constructor below run first, so calling this
		// registers the tags before callers use the type.
		return Type.GetType( _TYPE_NAME );
	}

	//
	// This section contains static variables that are needed to represent
	// the meta data for this type.
	//

	private static string _TYPE_NAME = Type.GetType( "CreditRatings" ).AssemblyQualifiedName;
	private static string TAG_CreditRating = "crat";
	private static string TAG_Description = "dsca";
	private static string TAG_ReviewCreditRatingAfter = "revp";
	/// <summary>
	/// Indexes 0, 1 and 2 are paired with their tags in the static constructor, and there are
	/// s_memberCount of them, 3.
	/// </summary>
	private static int m_CreditRating = 0;
	private static int m_Description = 1;
	private static int m_ReviewCreditRatingAfter = 2;

	private static int s_memberCount = 3;
	private static int s_vectorCount = 0;
	private static int s_typeCount = 0;
	private static Type[] s_typeElements = new Type[ s_typeCount ];

	static CreditRatings() {
		setNames( Type.GetType( _TYPE_NAME ), new String[] { _TAG_NAME, "CreditRatings" } );
		setDependencies( Type.GetType( _TYPE_NAME ), s_typeElements );
		initializeTypeInfo( _TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true );
		registerTagName( _TYPE_NAME, TAG_CreditRating, m_CreditRating, -1, -1 );
		registerTagName( _TYPE_NAME, TAG_Description, m_Description, -1, -1 );
		registerTagName( _TYPE_NAME, TAG_ReviewCreditRatingAfter, m_ReviewCreditRatingAfter, -1, -1 );
	}
}
