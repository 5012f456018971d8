/*
 * Wraps one row of the tssoc901 table as a business object. The static constructor registers the
 * type and maps each four-letter column tag to a slot index, and each get, has and set method
 * reads or writes one slot through the base class by that index. Strings carry the configuration,
 * engineer, category and both dates, a 16-bit integer carries the level, and doubles carry the
 * base amount and the seven tax figures. Building an instance or calling initializeClass runs the
 * static setup first.
 */
using System;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual exposes the public methods to COM callers through a generated dual interface, so
/// renaming or reordering public members changes that interface.
/// </summary>
[System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class TaxRates : BusinessObject
{
 /// <summary>
 /// The table code, which the manager's queries also select from; the static constructor registers
 /// it as this type's tag.
 /// </summary>
 public static string _TAG_NAME = @"tssoc901";
 /// <summary>
 /// Type.GetType with a bare name only finds a type in the global namespace of this assembly, so
 /// moving the class into a namespace makes it return null and this line throw during type
 /// initialization.
 /// </summary>
 private static string _TYPE_NAME = Type.GetType("TaxRates").AssemblyQualifiedName;

 /// <summary>
 /// Each tag is a column code; the same codes appear as tssoc901.ccfg and the like in the manager's
 /// parameter specs, and the static constructor ties each one to its slot index below.
 /// </summary>
 private static String TAG_Configuration = @"ccfg";
 private static String TAG_PreferredEngineer = @"teca";
 private static String TAG_ProductCategory = @"pcat";
 private static String TAG_Level = @"levl";
 private static String TAG_EffectiveDate = @"edat";
 private static String TAG_TaxBaseAmount = @"atxb";
 private static String TAG_CalculationDate = @"cdat";
 private static String TAG_StateTax = @"sttx";
 private static String TAG_CountryTax = @"cotx";
 private static String TAG_CityTax = @"citx";
 private static String TAG_DistrictTax = @"dttx";
 private static String TAG_SecondaryCountryTax = @"scot";
 private static String TAG_SecondaryCityTax = @"scit";
 private static String TAG_SecondaryDistrictTax = @"sdtt";

 /// <summary>
 /// Slot indices run from 0 to 13 with no gaps, and s_memberCount is 14; a new member needs the
 /// next index, a new tag, a higher count and its own registerTagName call.
 /// </summary>
 static private int m_Configuration = 0;
 static private int m_PreferredEngineer = 1;
 static private int m_ProductCategory = 2;
 static private int m_Level = 3;
 static private int m_EffectiveDate = 4;
 static private int m_TaxBaseAmount = 5;
 static private int m_CalculationDate = 6;
 static private int m_StateTax = 7;
 static private int m_CountryTax = 8;
 static private int m_CityTax = 9;
 static private int m_DistrictTax = 10;
 static private int m_SecondaryCountryTax = 11;
 static private int m_SecondaryCityTax = 12;
 static private int m_SecondaryDistrictTax = 13;

 /// <summary>
 /// Static initializers run in textual order, so s_typeCount must stay above s_typeElements; here
 /// the count is 0, which gives an empty array that is passed as both the dependencies and the type
 /// elements.
 /// </summary>
 static private int s_memberCount = 14;
 static private int s_vectorCount = 0;
 static private int s_typeCount = 0;
 static private Type[] s_typeElements = new Type[s_typeCount];


 /// <summary>
 /// Creates an empty object of this registered type, keyed by the assembly-qualified name.
 /// </summary>
 public TaxRates() : 
  base(_TYPE_NAME)
 {}

 /// <summary>
 /// Wraps a business object that the iterator or the manager got back from a query.
 /// </summary>
 public TaxRates(BusinessObject bo) : 
  base(bo)
 {}

 /// <summary>
 /// Reads slot 0 as a string; each getter keeps this shape with its own slot and a C# type that
 /// matches its TypeCode.
 /// </summary>
 public string getConfiguration() {
  return (string)getPrimalMember(TypeCode.String, m_Configuration, (string)null, true);
 }

 public bool hasConfiguration() {
  return base.hasMember(m_Configuration);
 }

 /// <summary>
 /// Writes slot 0 under the same tag that the static constructor registers for it; every setter
 /// passes its own index and tag pair.
 /// </summary>
 public void setConfiguration(String p_Configuration) {
  setPrimalMember(TypeCode.String, m_Configuration, p_Configuration, TAG_Configuration,
   true);
 }

 public string getPreferredEngineer() {
  return (string)getPrimalMember(TypeCode.String, m_PreferredEngineer, (string)null, true);
 }

 public bool hasPreferredEngineer() {
  return base.hasMember(m_PreferredEngineer);
 }

 public void setPreferredEngineer(String p_PreferredEngineer) {
  setPrimalMember(TypeCode.String, m_PreferredEngineer, p_PreferredEngineer, TAG_PreferredEngineer,
   true);
 }

 public string getProductCategory() {
  return (string)getPrimalMember(TypeCode.String, m_ProductCategory, (string)null, true);
 }

 public bool hasProductCategory() {
  return base.hasMember(m_ProductCategory);
 }

 public void setProductCategory(String p_ProductCategory) {
  setPrimalMember(TypeCode.String, m_ProductCategory, p_ProductCategory, TAG_ProductCategory,
   true);
 }

 /// <summary>
 /// Level is an Int16, matching the i2 type the manager declares for tssoc901.levl.
 /// </summary>
 public short getLevel() {
  return (short)getPrimalMember(TypeCode.Int16, m_Level, (string)null, true);
 }

 public bool hasLevel() {
  return base.hasMember(m_Level);
 }

 public void setLevel(short p_Level) {
  setPrimalMember(TypeCode.Int16, m_Level, p_Level, TAG_Level,
   true);
 }

 /// <summary>
 /// Dates are held as strings here, while the manager declares them as date parameters.
 /// </summary>
 public string getEffectiveDate() {
  return (string)getPrimalMember(TypeCode.String, m_EffectiveDate, (string)null, true);
 }

 public bool hasEffectiveDate() {
  return base.hasMember(m_EffectiveDate);
 }

 public void setEffectiveDate(String p_EffectiveDate) {
  setPrimalMember(TypeCode.String, m_EffectiveDate, p_EffectiveDate, TAG_EffectiveDate,
   true);
 }

 /// <summary>
 /// The base amount and all seven tax figures are doubles read with TypeCode.Double.
 /// </summary>
 public double getTaxBaseAmount() {
  return (double)getPrimalMember(TypeCode.Double, m_TaxBaseAmount, (string)null, true);
 }

 public bool hasTaxBaseAmount() {
  return base.hasMember(m_TaxBaseAmount);
 }

 public void setTaxBaseAmount(double p_TaxBaseAmount) {
  setPrimalMember(TypeCode.Double, m_TaxBaseAmount, p_TaxBaseAmount, TAG_TaxBaseAmount,
   true);
 }

 public string getCalculationDate() {
  return (string)getPrimalMember(TypeCode.String, m_CalculationDate, (string)null, true);
 }

 public bool hasCalculationDate() {
  return base.hasMember(m_CalculationDate);
 }

 public void setCalculationDate(String p_CalculationDate) {
  setPrimalMember(TypeCode.String, m_CalculationDate, p_CalculationDate, TAG_CalculationDate,
   true);
 }

 public double getStateTax() {
  return (double)getPrimalMember(TypeCode.Double, m_StateTax, (string)null, true);
 }

 public bool hasStateTax() {
  return base.hasMember(m_StateTax);
 }

 public void setStateTax(double p_StateTax) {
  setPrimalMember(TypeCode.Double, m_StateTax, p_StateTax, TAG_StateTax,
   true);
 }

 public double getCountryTax() {
  return (double)getPrimalMember(TypeCode.Double, m_CountryTax, (string)null, true);
 }

 public bool hasCountryTax() {
  return base.hasMember(m_CountryTax);
 }

 public void setCountryTax(double p_CountryTax) {
  setPrimalMember(TypeCode.Double, m_CountryTax, p_CountryTax, TAG_CountryTax,
   true);
 }

 public double getCityTax() {
  return (double)getPrimalMember(TypeCode.Double, m_CityTax, (string)null, true);
 }

 public bool hasCityTax() {
  return base.hasMember(m_CityTax);
 }

 public void setCityTax(double p_CityTax) {
  setPrimalMember(TypeCode.Double, m_CityTax, p_CityTax, TAG_CityTax,
   true);
 }

 public double getDistrictTax() {
  return (double)getPrimalMember(TypeCode.Double, m_DistrictTax, (string)null, true);
 }

 public bool hasDistrictTax() {
  return base.hasMember(m_DistrictTax);
 }

 public void setDistrictTax(double p_DistrictTax) {
  setPrimalMember(TypeCode.Double, m_DistrictTax, p_DistrictTax, TAG_DistrictTax,
   true);
 }

 /// <summary>
 /// Secondary figures use slots 11 to 13 with their own tags, separate from the primary country,
 /// city and district slots 8 to 10.
 /// </summary>
 public double getSecondaryCountryTax() {
  return (double)getPrimalMember(TypeCode.Double, m_SecondaryCountryTax, (string)null, true);
 }

 public bool hasSecondaryCountryTax() {
  return base.hasMember(m_SecondaryCountryTax);
 }

 public void setSecondaryCountryTax(double p_SecondaryCountryTax) {
  setPrimalMember(TypeCode.Double, m_SecondaryCountryTax, p_SecondaryCountryTax, TAG_SecondaryCountryTax,
   true);
 }

 public double getSecondaryCityTax() {
  return (double)getPrimalMember(TypeCode.Double, m_SecondaryCityTax, (string)null, true);
 }

 public bool hasSecondaryCityTax() {
  return base.hasMember(m_SecondaryCityTax);
 }

 public void setSecondaryCityTax(double p_SecondaryCityTax) {
  setPrimalMember(TypeCode.Double, m_SecondaryCityTax, p_SecondaryCityTax, TAG_SecondaryCityTax,
   true);
 }

 public double getSecondaryDistrictTax() {
  return (double)getPrimalMember(TypeCode.Double, m_SecondaryDistrictTax, (string)null, true);
 }

 public bool hasSecondaryDistrictTax() {
  return base.hasMember(m_SecondaryDistrictTax);
 }

 public void setSecondaryDistrictTax(double p_SecondaryDistrictTax) {
  setPrimalMember(TypeCode.Double, m_SecondaryDistrictTax, p_SecondaryDistrictTax, TAG_SecondaryDistrictTax,
   true);
 }


 /// <summary>
 /// Hides the base member with new; reading the static _TYPE_NAME runs the static constructor
 /// first, which is why the manager calls this before it returns its types.
 /// </summary>
 public new static Type initializeClass() {
  return Type.GetType(_TYPE_NAME);
 }

 /// <summary>
 /// Names and dependencies are set and the type info is initialized with the member count before
 /// any tag is mapped to a slot.
 /// </summary>
 static TaxRates()
 {
  // Registers both the table code and the class name as names for this type.
  setNames(Type.GetType(_TYPE_NAME), new string[] {_TAG_NAME, "TaxRates"});
  setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);

  // Declares 14 members and no vectors, so the tag registrations below must use slots 0 to 13.
  initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);

  // Each call maps one tag to its slot, with -1 passed for the last two arguments of every member.
  registerTagName(_TYPE_NAME, TAG_Configuration, m_Configuration, -1, -1);
  registerTagName(_TYPE_NAME, TAG_PreferredEngineer, m_PreferredEngineer, -1, -1);
  registerTagName(_TYPE_NAME, TAG_ProductCategory, m_ProductCategory, -1, -1);
  registerTagName(_TYPE_NAME, TAG_Level, m_Level, -1, -1);
  registerTagName(_TYPE_NAME, TAG_EffectiveDate, m_EffectiveDate, -1, -1);
  registerTagName(_TYPE_NAME, TAG_TaxBaseAmount, m_TaxBaseAmount, -1, -1);
  registerTagName(_TYPE_NAME, TAG_CalculationDate, m_CalculationDate, -1, -1);
  registerTagName(_TYPE_NAME, TAG_StateTax, m_StateTax, -1, -1);
  registerTagName(_TYPE_NAME, TAG_CountryTax, m_CountryTax, -1, -1);
  registerTagName(_TYPE_NAME, TAG_CityTax, m_CityTax, -1, -1);
  registerTagName(_TYPE_NAME, TAG_DistrictTax, m_DistrictTax, -1, -1);
  registerTagName(_TYPE_NAME, TAG_SecondaryCountryTax, m_SecondaryCountryTax, -1, -1);
  registerTagName(_TYPE_NAME, TAG_SecondaryCityTax, m_SecondaryCityTax, -1, -1);
  registerTagName(_TYPE_NAME, TAG_SecondaryDistrictTax, m_SecondaryDistrictTax, -1, -1);
 }
}
