/*
 * Runs two fixed queries against the tdpcg031 table and returns the rows as PriceBooks objects.
 * List selects rows within From/To bounds on the six key fields, plus module and quotations-only
 * ranges. Show fetches one row by an exact six-field match. addList and addShow build the same
 * parameter arrays but pass them to addBaanSqlQuery instead. The static constructor attaches
 * parameter specs to both queries, and getBusinessObjectTypes registers PriceBooks before its type
 * reaches the base manager.
 */
using System;
using System.Globalization;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

[ ClassInterface(ClassInterfaceType.AutoDual) ]
public class PriceBooksManager
   :BusinessObjectManager
{
   /// <summary>
   /// Type.GetType does not run the PriceBooks static constructor, so this array can exist before
   /// registration; getBusinessObjectTypes covers that.
   /// </summary>
   static private Type[]    s_businessObjectTypes= { Type.GetType("PriceBooks") };
   /// <summary>
   /// The six key fields are bounded together through _index1 with brace-grouped From and To values
   /// in key-field order. QuotationsOnly and Module get their own inrange tests, and the module
   /// column comes from tdpcg011, joined through cmbb.
   /// </summary>
   static private BusinessObjectManager.BaanSqlQuerySpec s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec(
      "select tdpcg031.* from tdpcg031,tdpcg011 where tdpcg031._index1 inrange {:FromPriceBookOrigin,:FromPriceBook,:FromItem,:FromCurrency,:FromMinimumQuantity,:FromEffectiveDate} and {:ToPriceBookOrigin,:ToPriceBook,:ToItem,:ToCurrency,:ToMinimumQuantity,:ToEffectiveDate} and tdpcg031.cmbb refers to tdpcg011 and tdpcg011.modu inrange :FromModule and :ToModule  and tdpcg031.quon inrange :FromQuotationsOnly and :ToQuotationsOnly",
      "List", (BusinessObjectManager.BaanSqlQueryLayoutSpec)null, Type.GetType("PriceBooks"));
   /// <summary>
   /// Matches all six key fields exactly and fixes the module in the query text rather than taking
   /// a parameter, so Show has no module argument.
   /// </summary>
   static private BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec(
      "select tdpcg031.* from tdpcg031,tdpcg011 where tdpcg031.pbor = :ThisPriceBookOrigin and tdpcg031.prbk = :ThisPriceBook and tdpcg031.item = :ThisItem and tdpcg031.curn = :ThisCurrency and tdpcg031.miqt = :ThisMinimumQuantity and tdpcg031.efdt = :ThisEffectiveDate and tdpcg031.cmbb refers to tdpcg011 and tdpcg011.modu = tdpcg.mous.so",
      "Show", (BusinessObjectManager.BaanSqlQueryLayoutSpec)null, Type.GetType("PriceBooks"));


   public PriceBooksManager() : base()
   {
   }

   /// <summary>
   /// Each From/To pair bounds one field, and equal values pin it; for example FromModule =
   /// ToModule = 2 keeps only rows whose module is 2.
   /// </summary>
   public PriceBooksIterator List(
      byte     p_FromPriceBookOrigin,
      byte     p_ToPriceBookOrigin,
      string   p_FromPriceBook,
      string   p_ToPriceBook,
      string   p_FromItem,
      string   p_ToItem,
      string   p_FromCurrency,
      string   p_ToCurrency,
      double   p_FromMinimumQuantity,
      double   p_ToMinimumQuantity,
      DateTime p_FromEffectiveDate,
      DateTime p_ToEffectiveDate,
      byte     p_FromQuotationsOnly,
      byte     p_ToQuotationsOnly,
      byte     p_FromModule,
      byte     p_ToModule)
   {
      // Keep these values in the same order as the specs set in the static constructor: origin,
      // book, item, currency, quantity, date, quotations-only, module, each From then To. Doubles
      // use the invariant format, so 2.5 becomes "2.5" even under a culture with a comma
      // separator; dates go through the inherited DateTime2String.
      string [] parameterList = {
            p_FromPriceBookOrigin.ToString(),
            p_ToPriceBookOrigin.ToString(),
            p_FromPriceBook,
            p_ToPriceBook,
            p_FromItem,
            p_ToItem,
            p_FromCurrency,
            p_ToCurrency,
            p_FromMinimumQuantity.ToString(NumberFormatInfo.InvariantInfo),
            p_ToMinimumQuantity.ToString(NumberFormatInfo.InvariantInfo),
            DateTime2String(p_FromEffectiveDate),
            DateTime2String(p_ToEffectiveDate),
            p_FromQuotationsOnly.ToString(),
            p_ToQuotationsOnly.ToString(),
            p_FromModule.ToString(),
            p_ToModule.ToString()};

      // The base query iterator is wrapped so that each row comes back as a PriceBooks.
      return new PriceBooksIterator(baanSqlQueryIterator(s_bsq_List, parameterList));
   } 

   /// <summary>
   /// Builds the same sixteen values as List but hands them to addBaanSqlQuery and returns nothing,
   /// so no iterator is produced here.
   /// </summary>
   public void addList(
      byte     p_FromPriceBookOrigin,
      byte     p_ToPriceBookOrigin,
      string   p_FromPriceBook,
      string   p_ToPriceBook,
      string   p_FromItem,
      string   p_ToItem,
      string   p_FromCurrency,
      string   p_ToCurrency,
      double   p_FromMinimumQuantity,
      double   p_ToMinimumQuantity,
      DateTime p_FromEffectiveDate,
      DateTime p_ToEffectiveDate,
      byte     p_FromQuotationsOnly,
      byte     p_ToQuotationsOnly,
      byte     p_FromModule,
      byte     p_ToModule)
   {
      string [] parameterList = {
            p_FromPriceBookOrigin.ToString(),
            p_ToPriceBookOrigin.ToString(),
            p_FromPriceBook,
            p_ToPriceBook,
            p_FromItem,
            p_ToItem,
            p_FromCurrency,
            p_ToCurrency,
            p_FromMinimumQuantity.ToString(NumberFormatInfo.InvariantInfo),
            p_ToMinimumQuantity.ToString(NumberFormatInfo.InvariantInfo),
            DateTime2String(p_FromEffectiveDate),
            DateTime2String(p_ToEffectiveDate),
            p_FromQuotationsOnly.ToString(),
            p_ToQuotationsOnly.ToString(),
            p_FromModule.ToString(),
            p_ToModule.ToString()};

      addBaanSqlQuery(s_bsq_List, parameterList);
   }

   public PriceBooks Show(
      byte     p_ThisPriceBookOrigin,
      string   p_ThisPriceBook,
      string   p_ThisItem,
      string   p_ThisCurrency,
      double   p_ThisMinimumQuantity,
      DateTime p_ThisEffectiveDate)
   {
      // The six values follow the order of Show's parameter specs, with the quantity in invariant
      // format like List.
      string [] parameterList = {
            p_ThisPriceBookOrigin.ToString(),
            p_ThisPriceBook,
            p_ThisItem,
            p_ThisCurrency,
            p_ThisMinimumQuantity.ToString(NumberFormatInfo.InvariantInfo),
            DateTime2String(p_ThisEffectiveDate)};

      BusinessObject  tmp = baanSqlQueryBusinessObject(s_bsq_Show, parameterList);
      // Returns null when the query yields no object; otherwise the result is wrapped.
      return (tmp!=null) ? new PriceBooks(tmp) : null;
   }

   public void addShow(
      byte     p_ThisPriceBookOrigin,
      string   p_ThisPriceBook,
      string   p_ThisItem,
      string   p_ThisCurrency,
      double   p_ThisMinimumQuantity,
      DateTime p_ThisEffectiveDate)
   {
      string [] parameterList = {
            p_ThisPriceBookOrigin.ToString(),
            p_ThisPriceBook,
            p_ThisItem,
            p_ThisCurrency,
            p_ThisMinimumQuantity.ToString(NumberFormatInfo.InvariantInfo),
            DateTime2String(p_ThisEffectiveDate)};

      // Same six values as Show, passed to addBaanSqlQuery with no result returned.
      addBaanSqlQuery(s_bsq_Show, parameterList);
   }
   protected override Type[] getBusinessObjectTypes() 
   {
      // Naming the type does not trigger its static constructor, so this call makes sure tags and
      // slots are registered before the type array is returned.
      PriceBooks.initializeClass();
      return s_businessObjectTypes; 
   }

   /// <summary>
   /// Static field initializers run before this body, so both query specs already exist when
   /// setParameters is called.
   /// </summary>
   static PriceBooksManager()
   {
      // Each spec gives a placeholder name, a type code and the column it binds to; each From/To
      // pair shares one column.
      s_bsq_List.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromPriceBookOrigin", "ui1", "tdpcg031.pbor"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToPriceBookOrigin", "ui1", "tdpcg031.pbor"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromPriceBook", "string", "tdpcg031.prbk"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToPriceBook", "string", "tdpcg031.prbk"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromItem", "string", "tdpcg031.item"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToItem", "string", "tdpcg031.item"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromCurrency", "string", "tdpcg031.curn"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToCurrency", "string", "tdpcg031.curn"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromMinimumQuantity", "r8", "tdpcg031.miqt"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToMinimumQuantity", "r8", "tdpcg031.miqt"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromEffectiveDate", "dateTime", "tdpcg031.efdt"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToEffectiveDate", "dateTime", "tdpcg031.efdt"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromQuotationsOnly", "ui1", "tdpcg031.quon"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToQuotationsOnly", "ui1", "tdpcg031.quon"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("FromModule", "ui1", "tdpcg011.modu"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ToModule", "ui1", "tdpcg011.modu")});

      // Only the six key fields get specs here, matching the six placeholders in the Show query.
      s_bsq_Show.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[] {
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisPriceBookOrigin", "ui1", "tdpcg031.pbor"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisPriceBook", "string", "tdpcg031.prbk"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisItem", "string", "tdpcg031.item"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisCurrency", "string", "tdpcg031.curn"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisMinimumQuantity", "r8", "tdpcg031.miqt"),
            new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisEffectiveDate", "dateTime", "tdpcg031.efdt")});
   }
};
