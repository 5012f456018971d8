/*
 * Runs the two fixed queries for sold-to business partners and wraps their results in typed
 * objects. Each query spec is built once in a static field, and the static constructor gives it
 * its parameter list. List and Show bind positional arguments to those parameters and return
 * results, while addList and addShow pass the same spec and arguments to addBaanSqlQuery without
 * returning anything. Both queries select the same eighteen columns, aliased to match the tags
 * that SoldToBusinessPartners registers.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface( ClassInterfaceType.AutoDual )]
public class SoldToBusinessPartnersManager : BusinessObjectManager
{
  /// <summary>
  /// Type list handed to the base class, resolved by bare name as in the record class.
  /// </summary>
  private static Type[]    s_businessObjectTypes      = { Type.GetType("SoldToBusinessPartners") };

  /// <summary>
  /// Selects partners whose tccom110._index1 lies between the From and To bounds; joined columns
  /// carry aliases such as tccom112crat that equal the record's registered tags.
  /// </summary>
  private static BaanSqlQuerySpec s_bsq_List          = new BaanSqlQuerySpec("select tccom110.ofbp,tccom110.cadr,tccom110.ccal,tccom110.prio,tccom110.cbtp,tccom110.itbp,tccom110.bppr,tccom110.cpls,tccom110.cdec,tccom110.creg,tccom100.nama:tccom100nama,tccom100.prst:tccom100prst,tccom100.ccnt:tccom100ccnt,tccom112.dlcr:tccom112dlcr,tccom112.crat:tccom112crat,tccom112.paym:tccom112paym,tccom112.ccur:tccom112ccur,tccom112.cvyn:tccom112cvyn from tccom110,tccom100,tccom112 where tccom110._index1 inrange {:FromBusinessPartner} and {:ToBusinessPartner} and tccom110.ofbp refers to tccom100 and {tccom110.ofbp,''} refers to tccom112 unref clear", "List", null, Type.GetType("SoldToBusinessPartners"));
  /// <summary>
  /// The same select restricted by equality to one key, ThisBusinessPartner.
  /// </summary>
  private static BaanSqlQuerySpec s_bsq_Show          = new BaanSqlQuerySpec("select tccom110.ofbp,tccom110.cadr,tccom110.ccal,tccom110.prio,tccom110.cbtp,tccom110.itbp,tccom110.bppr,tccom110.cpls,tccom110.cdec,tccom110.creg,tccom100.nama:tccom100nama,tccom100.prst:tccom100prst,tccom100.ccnt:tccom100ccnt,tccom112.dlcr:tccom112dlcr,tccom112.crat:tccom112crat,tccom112.paym:tccom112paym,tccom112.ccur:tccom112ccur,tccom112.cvyn:tccom112cvyn from tccom110,tccom100,tccom112 where tccom110._index1 = {:ThisBusinessPartner} and tccom110.ofbp refers to tccom100 and {tccom110.ofbp,''} refers to tccom112 unref clear", "Show", null, Type.GetType("SoldToBusinessPartners"));
  static SoldToBusinessPartnersManager()
  {
      // Arguments are bound by position, so this order must match the Object[] built in List and
      // addList: From first, then To.
      s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[] { 
                              new BaanSqlQueryParameterSpec("FromBusinessPartner","string", "tccom100.bpid"),
                              new BaanSqlQueryParameterSpec("ToBusinessPartner","string", "tccom100.bpid")
                    } );
      s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[] { 
                              new BaanSqlQueryParameterSpec("ThisBusinessPartner","string", "tccom100.bpid")
                    } );
  }

  public SoldToBusinessPartnersManager() : base() {}

  public SoldToBusinessPartnersIterator   List( string p_FromBusinessPartner,  string p_ToBusinessPartner )
  {
    return( new SoldToBusinessPartnersIterator( baanSqlQueryIterator( s_bsq_List, new Object [] { p_FromBusinessPartner,p_ToBusinessPartner } ) ) );
  }

  public void   addList( string p_FromBusinessPartner,  string p_ToBusinessPartner )
  {
    addBaanSqlQuery( s_bsq_List, new Object [] { p_FromBusinessPartner,p_ToBusinessPartner } );
  }

  public SoldToBusinessPartners   Show( string p_ThisBusinessPartner )
  {
    // The single argument binds to ThisBusinessPartner, the only parameter declared for this spec.
    BusinessObject bo = baanSqlQueryBusinessObject( s_bsq_Show, new Object [] { p_ThisBusinessPartner } );
    // A null from the base is returned as null instead of being wrapped, so callers must check the
    // result before use.
    if ( bo != null )
      return( new SoldToBusinessPartners( bo) );
    return( null );
  }

  public void   addShow( string p_ThisBusinessPartner )
  {
    addBaanSqlQuery( s_bsq_Show, new Object [] { p_ThisBusinessPartner } );
  }

  protected override   Type[]      getBusinessObjectTypes()
  {
    // Forces the record class's static registrations to run before the base class receives the
    // type.
    SoldToBusinessPartners.initializeClass();
    return( s_businessObjectTypes );
  }
}
