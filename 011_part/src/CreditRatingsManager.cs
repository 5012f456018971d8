/*
 * Runs two fixed queries over the tcmcs064 table and returns typed CreditRatings results. List
 * fetches records whose _index1 falls between a from and a to credit rating and returns them
 * through an iterator. Show fetches the record whose crat equals one value, or null. The add
 * variants pass the same query spec and parameters to addBaanSqlQuery and return nothing. The
 * field initializers build the query specs, and the static constructor then attaches their named
 * string parameters.
 */
using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(
 System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class CreditRatingsManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
	//
	// Help methods for typed and none typed method calls for this class.
	//
	public CreditRatingsManager() { }

	public CreditRatingsIterator List(
		String			p_FromCreditRating,
		String			p_ToCreditRating
	) {
		String[] bsqParams = new String[ 2 ];
		// Positions 0 and 1 follow the order FromCreditRating, ToCreditRating in which the static
		// constructor declares this query's parameters.
		bsqParams[ 0 ] = p_FromCreditRating;
		bsqParams[ 1 ] = p_ToCreditRating;
		return new CreditRatingsIterator( baanSqlQueryIterator( s_bsq_List, bsqParams ) );
	}
	public void addList(
		String			p_FromCreditRating,
		String			p_ToCreditRating
	) {
		String[] bsqParams = new String[ 2 ];
		bsqParams[ 0 ] = p_FromCreditRating;
		bsqParams[ 1 ] = p_ToCreditRating;
		addBaanSqlQuery( s_bsq_List, bsqParams );
	}
	public CreditRatings Show(
		String			p_ThisCreditRating
	) {
		String[] bsqParams = new String[ 1 ];
		bsqParams[ 0 ] = p_ThisCreditRating;
		BusinessObject bo = baanSqlQueryBusinessObject( s_bsq_Show, bsqParams );
		// A null result from the base call means no match, and it is returned as null rather than
		// as a wrapper around null.
		return (bo != null) ? new CreditRatings( bo ) : null;
	}
	public void addShow(
		String			p_ThisCreditRating
	) {
		String[] bsqParams = new String[ 1 ];
		bsqParams[ 0 ] = p_ThisCreditRating;
		addBaanSqlQuery( s_bsq_Show, bsqParams );
	}

	protected override Type[] getBusinessObjectTypes()
	{
		// The call is made only for its side effect: it runs the CreditRatings static registration
		// before the type list is returned.
		CreditRatings.initializeClass();
		return s_businessObjectTypes;
	}

	//
	// Static private variables.
	//

	// List of generically accesssible types.
	private static Type[] s_businessObjectTypes = new Type[] { Type.GetType( "CreditRatings" ) };

	private static BaanSqlQuerySpec s_bsq_List = new BaanSqlQuerySpec(
      "select tcmcs064.* from tcmcs064 where tcmcs064._index1 inrange {:FromCreditRating} and {:ToCreditRating}",
	  "List", null, Type.GetType( "CreditRatings" )
	);

	private static BaanSqlQuerySpec s_bsq_Show = new BaanSqlQuerySpec(
      "select tcmcs064.* from tcmcs064 where tcmcs064.crat = :ThisCreditRating",
	  "Show", null, Type.GetType( "CreditRatings" )
	);

	static CreditRatingsManager()
	{
		s_bsq_List.setParameters( new BaanSqlQueryParameterSpec[]
{
	new BaanSqlQueryParameterSpec(
		"FromCreditRating",
		"string",
		"tcmcs064.crat"
	),
	new BaanSqlQueryParameterSpec(
		"ToCreditRating",
		"string",
		"tcmcs064.crat"
	)
} );
		s_bsq_Show.setParameters( new BaanSqlQueryParameterSpec[]
{
	new BaanSqlQueryParameterSpec(
		"ThisCreditRating",
		"string",
		"tcmcs064.crat"
	)
} );
	}
}
