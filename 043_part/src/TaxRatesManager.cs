/*
 * Runs two predefined queries on the tssoc901 table and wraps the results as TaxRates. List
 * returns an iterator over rows whose first index lies between two key tuples, and Show returns
 * the single row that matches all five key fields, or null. addList and addShow pass the same
 * arguments to addBaanSqlQuery instead and return nothing. The static constructor builds both
 * query specs and their parameter lists once, before any instance can use them.
 */
using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class TaxRatesManager : BusinessObjectManager
{
 /// <summary>
 /// Lists the object type this manager returns; looking it up by bare name needs TaxRates to stay
 /// in the global namespace.
 /// </summary>
 static private Type[] s_businessObjectTypes = new Type[] {
   Type.GetType("TaxRates")};

 /// <summary>
 /// Query specs shared by all instances, set in the static constructor.
 /// </summary>
 static private BaanSqlQuerySpec s_bsq_List;
 static private BaanSqlQuerySpec s_bsq_Show;

 public TaxRatesManager() : 
  base()
 {}

 public TaxRatesIterator List(String p_FromConfiguration, String p_ToConfiguration, 
  String p_FromPreferredEngineer, String p_ToPreferredEngineer, 
  String p_FromProductCategory, String p_ToProductCategory, 
  short p_FromLevel, short p_ToLevel, 
  String p_FromEffectiveDate, String p_ToEffectiveDate) 
 {
  // Values follow the order of the parameter specs, with each From beside its To rather than in
  // the order the names appear in the query text; levels are turned into text, so 3 becomes "3".
  return new TaxRatesIterator(baanSqlQueryIterator(s_bsq_List, 
   new string[] {p_FromConfiguration, p_ToConfiguration, 
    p_FromPreferredEngineer, p_ToPreferredEngineer, 
    p_FromProductCategory, p_ToProductCategory, 
    p_FromLevel.ToString(), p_ToLevel.ToString(), 
    p_FromEffectiveDate, p_ToEffectiveDate}));
 }

 public void addList(String p_FromConfiguration, String p_ToConfiguration, 
  String p_FromPreferredEngineer, String p_ToPreferredEngineer, 
  String p_FromProductCategory, String p_ToProductCategory, 
  short p_FromLevel, short p_ToLevel, 
  String p_FromEffectiveDate, String p_ToEffectiveDate) 
 {
  // Takes the same arguments as List and hands them to addBaanSqlQuery without reading any
  // results.
  addBaanSqlQuery(s_bsq_List, new string[] {p_FromConfiguration, p_ToConfiguration, 
   p_FromPreferredEngineer, p_ToPreferredEngineer, 
   p_FromProductCategory, p_ToProductCategory, 
   p_FromLevel.ToString(), p_ToLevel.ToString(), 
   p_FromEffectiveDate, p_ToEffectiveDate});
 }

 public TaxRates Show(String p_ThisConfiguration, String p_ThisPreferredEngineer,
  String p_ThisProductCategory, short p_ThisLevel, String p_ThisEffectiveDate) 
 {
  // All five key fields must be given, because the query compares each of them for equality.
  BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show, 
   new string[] {p_ThisConfiguration, p_ThisPreferredEngineer,
    p_ThisProductCategory, p_ThisLevel.ToString(), p_ThisEffectiveDate});
  // A null result from the query yields null rather than a wrapper.
  return (bo==null ? null : new TaxRates(bo));
 }

 public void addShow(String p_ThisConfiguration, String p_ThisPreferredEngineer,
  String p_ThisProductCategory, short p_ThisLevel, String p_ThisEffectiveDate) 
 {
  addBaanSqlQuery(s_bsq_Show, new string[] {p_ThisConfiguration, p_ThisPreferredEngineer,
   p_ThisProductCategory, p_ThisLevel.ToString(), p_ThisEffectiveDate});
 }


 /// <summary>
 /// initializeClass runs first so that TaxRates has registered its tags before this type list is
 /// handed back.
 /// </summary>
 protected override Type[]  getBusinessObjectTypes() {
  TaxRates.initializeClass();
  return s_businessObjectTypes;
 }

 static TaxRatesManager() 
 {
  // Set definitions for select 'List'
  BaanSqlQueryLayoutSpec bsqls_List = null;
  // The bounds are two five-value tuples compared against _index1 as a whole, so the range applies
  // to the combined key rather than to each field separately.
  s_bsq_List = new BaanSqlQuerySpec(
   "select tssoc901.* " +
   "from tssoc901 " +
   "where tssoc901._index1 inrange " +
   "{:FromConfiguration,:FromPreferredEngineer,:FromProductCategory,:FromLevel,:FromEffectiveDate} and " +
   "{:ToConfiguration,:ToPreferredEngineer,:ToProductCategory,:ToLevel,:ToEffectiveDate}",
   "List", bsqls_List, Type.GetType("TaxRates"));
  // Each spec gives a parameter name, its type and the column it binds to: levels are i2, dates
  // are date and the rest are string.
  BaanSqlQueryParameterSpec[] bsqps_List = new BaanSqlQueryParameterSpec[] {
   new BaanSqlQueryParameterSpec("FromConfiguration", "string", "tssoc901.ccfg"),
   new BaanSqlQueryParameterSpec("ToConfiguration", "string", "tssoc901.ccfg"),
   new BaanSqlQueryParameterSpec("FromPreferredEngineer", "string", "tssoc901.teca"),
   new BaanSqlQueryParameterSpec("ToPreferredEngineer", "string", "tssoc901.teca"),
   new BaanSqlQueryParameterSpec("FromProductCategory", "string", "tssoc901.pcat"),
   new BaanSqlQueryParameterSpec("ToProductCategory", "string", "tssoc901.pcat"),
   new BaanSqlQueryParameterSpec("FromLevel", "i2", "tssoc901.levl"),
   new BaanSqlQueryParameterSpec("ToLevel", "i2", "tssoc901.levl"),
   new BaanSqlQueryParameterSpec("FromEffectiveDate", "date", "tssoc901.edat"),
   new BaanSqlQueryParameterSpec("ToEffectiveDate", "date", "tssoc901.edat")};
  s_bsq_List.setParameters(bsqps_List);
  
  // Set definitions for select 'Show'
  BaanSqlQueryLayoutSpec bsqls_Show = null;
  // Show matches all five key columns exactly, with the same columns and types as List.
  s_bsq_Show = new BaanSqlQuerySpec(
   "select tssoc901.* " +
   "from tssoc901 " +
   "where tssoc901.ccfg = :ThisConfiguration and " +
   "tssoc901.teca = :ThisPreferredEngineer and " +
   "tssoc901.pcat = :ThisProductCategory and " +
   "tssoc901.levl = :ThisLevel and " +
   "tssoc901.edat = :ThisEffectiveDate",
   "Show", bsqls_Show, Type.GetType("TaxRates"));
  BaanSqlQueryParameterSpec[] bsqps_Show = new BaanSqlQueryParameterSpec[] {
   new BaanSqlQueryParameterSpec("ThisConfiguration", "string", "tssoc901.ccfg"),
   new BaanSqlQueryParameterSpec("ThisPreferredEngineer", "string", "tssoc901.teca"),
   new BaanSqlQueryParameterSpec("ThisProductCategory", "string", "tssoc901.pcat"),
   new BaanSqlQueryParameterSpec("ThisLevel", "i2", "tssoc901.levl"),
   new BaanSqlQueryParameterSpec("ThisEffectiveDate", "date", "tssoc901.edat")};
  s_bsq_Show.setParameters(bsqps_Show);
  
 }
  
}
