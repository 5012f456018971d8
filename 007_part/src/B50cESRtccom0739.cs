/*
 * Maps one row of the table tagged tccom739 onto a business object with fifteen typed members, and
 * fetches such rows through two fixed queries. The static constructor of ProductCategoryTaxMatrix
 * gives each member a tag string and a slot index and registers both with BusinessObject, so the
 * typed get, has and set methods only pass a slot index, a type code and, for setters, a tag to
 * the inherited member store. ProductCategoryTaxMatrixManager builds a ranged List query and an
 * exact-match Show query and turns every argument into a string. It hands rows back either one at
 * a time, wrapped by ProductCategoryTaxMatrixIterator, or as a single object.
 * getBusinessObjectTypes calls initializeClass first, so the entity's registration has run before
 * its type reaches the base manager.
 */
#pragma warning disable 1591, 1573
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

/// <summary>
/// AutoDual exposes a dual COM interface generated from the public members, so renaming, reordering
/// or adding public methods changes the interface COM clients bind to.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ProductCategoryTaxMatrix : BusinessObject
{
   /// <summary>
   /// Table tag passed to setNames and initializeTypeInfo; unlike the per-member tags it is public,
   /// and it is the same string the manager's query text uses as its table.
   /// </summary>
   public static string _TAG_NAME;
   /// <summary>
   /// Assembly-qualified name of this class, computed once in the static constructor; the default
   /// constructor and every registration call identify the type by it.
   /// </summary>
   private static string _TYPE_NAME;
   /// <summary>
   /// Per-member tags, each paired with the slot index of the same name below: registerTagName
   /// links the two, and every setter passes its tag alongside the index.
   /// </summary>
   private static string TAG_ProductCategory;
   private static string TAG_ProductRelationType;
   private static string TAG_ItemGroupFrom;
   private static string TAG_ItemGroupTo;
   private static string TAG_ItemFrom;
   private static string TAG_ItemTo;
   private static string TAG_ContractTypeFrom;
   private static string TAG_ContractTypeTo;
   private static string TAG_AccountNumberFrom;
   private static string TAG_AccountNumberTo;
   private static string TAG_ServiceTypeFrom;
   private static string TAG_ServiceTypeTo;
   private static string TAG_EffectiveDate;
   private static string TAG_ExpiryDate;
   private static string TAG_ServiceCostType;
   /// <summary>
   /// Slot indexes 0 to 14 in declaration order; they must stay distinct and below s_memberCount,
   /// since every get, has and set call passes this number to address the member store.
   /// </summary>
   private static int m_ProductCategory;
   private static int m_ProductRelationType;
   private static int m_ItemGroupFrom;
   private static int m_ItemGroupTo;
   private static int m_ItemFrom;
   private static int m_ItemTo;
   private static int m_ContractTypeFrom;
   private static int m_ContractTypeTo;
   private static int m_AccountNumberFrom;
   private static int m_AccountNumberTo;
   private static int m_ServiceTypeFrom;
   private static int m_ServiceTypeTo;
   private static int m_EffectiveDate;
   private static int m_ExpiryDate;
   private static int m_ServiceCostType;
   /// <summary>
   /// Slot count given to initializeTypeInfo; 15 is the highest index, 14, plus one, so adding a
   /// member means raising this too.
   /// </summary>
   private static int s_memberCount;
   /// <summary>
   /// No vector members and no nested types: s_typeElements is created with length s_typeCount,
   /// which gives an empty dependency list.
   /// </summary>
   private static int s_vectorCount;
   private static int s_typeCount;
   private static Type[] s_typeElements;

   /// <summary>
   /// C# runs the static constructor before this constructor, so _TYPE_NAME is already set when it
   /// reaches the base constructor.
   /// </summary>
   public ProductCategoryTaxMatrix() : base(_TYPE_NAME)
   {
   }

   /// <summary>
   /// Wraps a BusinessObject obtained elsewhere, as the iterator and Show do with each row the base
   /// manager returns.
   /// </summary>
   public ProductCategoryTaxMatrix(BusinessObject bo) : base(bo)
   {
   }

   /// <summary>
   /// Reads slot 0 as a String; this cast is a reference conversion, so a null result passes
   /// through, while the byte and DateTime getters unbox instead.
   /// </summary>
   public String getProductCategory()
   {
      return (String)getPrimalMember(TypeCode.String,m_ProductCategory,null,true);
   }

   /// <summary>
   /// Presence is checked by slot index only; the type code and tag play no part here.
   /// </summary>
   public bool hasProductCategory()
   {
      return hasMember(m_ProductCategory);
   }

   /// <summary>
   /// Stores the value in slot 0 and also passes the tag; setters are the only member calls here
   /// that pass one, and the tag and index must match the pair given to registerTagName.
   /// </summary>
   public void setProductCategory(String p_ProductCategory)
   {
      setPrimalMember(TypeCode.String,m_ProductCategory,p_ProductCategory,TAG_ProductCategory,true);
   }

   /// <summary>
   /// Unboxing to byte only succeeds when the returned object is a boxed byte; a null or a boxed
   /// int throws, so check hasProductRelationType when the member may be absent.
   /// </summary>
   public byte getProductRelationType()
   {
      return (byte)getPrimalMember(TypeCode.Byte,m_ProductRelationType,null,true);
   }

   public bool hasProductRelationType()
   {
      return hasMember(m_ProductRelationType);
   }

   /// <summary>
   /// The byte is boxed into the object argument; reading it back through getProductRelationType
   /// relies on the same TypeCode.Byte.
   /// </summary>
   public void setProductRelationType(byte p_ProductRelationType)
   {
      setPrimalMember(TypeCode.Byte,m_ProductRelationType,p_ProductRelationType,TAG_ProductRelationType,true);
   }

   /// <summary>
   /// ItemGroupFrom and ItemGroupTo are separate members in slots 2 and 3; nothing in this class
   /// checks that the From value sorts before the To value.
   /// </summary>
   public String getItemGroupFrom()
   {
      return (String)getPrimalMember(TypeCode.String,m_ItemGroupFrom,null,true);
   }

   public bool hasItemGroupFrom()
   {
      return hasMember(m_ItemGroupFrom);
   }

   public void setItemGroupFrom(String p_ItemGroupFrom)
   {
      setPrimalMember(TypeCode.String,m_ItemGroupFrom,p_ItemGroupFrom,TAG_ItemGroupFrom,true);
   }

   public String getItemGroupTo()
   {
      return (String)getPrimalMember(TypeCode.String,m_ItemGroupTo,null,true);
   }

   public bool hasItemGroupTo()
   {
      return hasMember(m_ItemGroupTo);
   }

   public void setItemGroupTo(String p_ItemGroupTo)
   {
      setPrimalMember(TypeCode.String,m_ItemGroupTo,p_ItemGroupTo,TAG_ItemGroupTo,true);
   }

   public String getItemFrom()
   {
      return (String)getPrimalMember(TypeCode.String,m_ItemFrom,null,true);
   }

   public bool hasItemFrom()
   {
      return hasMember(m_ItemFrom);
   }

   public void setItemFrom(String p_ItemFrom)
   {
      setPrimalMember(TypeCode.String,m_ItemFrom,p_ItemFrom,TAG_ItemFrom,true);
   }

   public String getItemTo()
   {
      return (String)getPrimalMember(TypeCode.String,m_ItemTo,null,true);
   }

   public bool hasItemTo()
   {
      return hasMember(m_ItemTo);
   }

   public void setItemTo(String p_ItemTo)
   {
      setPrimalMember(TypeCode.String,m_ItemTo,p_ItemTo,TAG_ItemTo,true);
   }

   /// <summary>
   /// The contract type and account number members (slots 6 to 9) have accessors, yet the manager's
   /// queries fix these columns to '' and take no arguments for them.
   /// </summary>
   public String getContractTypeFrom()
   {
      return (String)getPrimalMember(TypeCode.String,m_ContractTypeFrom,null,true);
   }

   public bool hasContractTypeFrom()
   {
      return hasMember(m_ContractTypeFrom);
   }

   public void setContractTypeFrom(String p_ContractTypeFrom)
   {
      setPrimalMember(TypeCode.String,m_ContractTypeFrom,p_ContractTypeFrom,TAG_ContractTypeFrom,true);
   }

   public String getContractTypeTo()
   {
      return (String)getPrimalMember(TypeCode.String,m_ContractTypeTo,null,true);
   }

   public bool hasContractTypeTo()
   {
      return hasMember(m_ContractTypeTo);
   }

   public void setContractTypeTo(String p_ContractTypeTo)
   {
      setPrimalMember(TypeCode.String,m_ContractTypeTo,p_ContractTypeTo,TAG_ContractTypeTo,true);
   }

   public String getAccountNumberFrom()
   {
      return (String)getPrimalMember(TypeCode.String,m_AccountNumberFrom,null,true);
   }

   public bool hasAccountNumberFrom()
   {
      return hasMember(m_AccountNumberFrom);
   }

   public void setAccountNumberFrom(String p_AccountNumberFrom)
   {
      setPrimalMember(TypeCode.String,m_AccountNumberFrom,p_AccountNumberFrom,TAG_AccountNumberFrom,true);
   }

   public String getAccountNumberTo()
   {
      return (String)getPrimalMember(TypeCode.String,m_AccountNumberTo,null,true);
   }

   public bool hasAccountNumberTo()
   {
      return hasMember(m_AccountNumberTo);
   }

   public void setAccountNumberTo(String p_AccountNumberTo)
   {
      setPrimalMember(TypeCode.String,m_AccountNumberTo,p_AccountNumberTo,TAG_AccountNumberTo,true);
   }

   public String getServiceTypeFrom()
   {
      return (String)getPrimalMember(TypeCode.String,m_ServiceTypeFrom,null,true);
   }

   public bool hasServiceTypeFrom()
   {
      return hasMember(m_ServiceTypeFrom);
   }

   public void setServiceTypeFrom(String p_ServiceTypeFrom)
   {
      setPrimalMember(TypeCode.String,m_ServiceTypeFrom,p_ServiceTypeFrom,TAG_ServiceTypeFrom,true);
   }

   public String getServiceTypeTo()
   {
      return (String)getPrimalMember(TypeCode.String,m_ServiceTypeTo,null,true);
   }

   public bool hasServiceTypeTo()
   {
      return hasMember(m_ServiceTypeTo);
   }

   public void setServiceTypeTo(String p_ServiceTypeTo)
   {
      setPrimalMember(TypeCode.String,m_ServiceTypeTo,p_ServiceTypeTo,TAG_ServiceTypeTo,true);
   }

   /// <summary>
   /// DateTime is a value type, so this unboxes like the byte getters and needs a boxed DateTime in
   /// slot 12.
   /// </summary>
   public DateTime getEffectiveDate()
   {
      return (DateTime)getPrimalMember(TypeCode.DateTime,m_EffectiveDate,null,true);
   }

   public bool hasEffectiveDate()
   {
      return hasMember(m_EffectiveDate);
   }

   public void setEffectiveDate(DateTime p_EffectiveDate)
   {
      setPrimalMember(TypeCode.DateTime,m_EffectiveDate,p_EffectiveDate,TAG_EffectiveDate,true);
   }

   /// <summary>
   /// Slot 13; no ordering against the effective date in slot 12 is enforced here.
   /// </summary>
   public DateTime getExpiryDate()
   {
      return (DateTime)getPrimalMember(TypeCode.DateTime,m_ExpiryDate,null,true);
   }

   public bool hasExpiryDate()
   {
      return hasMember(m_ExpiryDate);
   }

   public void setExpiryDate(DateTime p_ExpiryDate)
   {
      setPrimalMember(TypeCode.DateTime,m_ExpiryDate,p_ExpiryDate,TAG_ExpiryDate,true);
   }

   /// <summary>
   /// Second byte member, in slot 14, the highest index, which is why s_memberCount is 15.
   /// </summary>
   public byte getServiceCostType()
   {
      return (byte)getPrimalMember(TypeCode.Byte,m_ServiceCostType,null,true);
   }

   public bool hasServiceCostType()
   {
      return hasMember(m_ServiceCostType);
   }

   public void setServiceCostType(byte p_ServiceCostType)
   {
      setPrimalMember(TypeCode.Byte,m_ServiceCostType,p_ServiceCostType,TAG_ServiceCostType,true);
   }

   /// <summary>
   /// Returns the Type for _TYPE_NAME; calling any static member runs the static constructor first,
   /// so the manager calls this before returning its type list to be sure registration has
   /// happened.
   /// </summary>
   public static Type initializeClass()
   {
      return Type.GetType(_TYPE_NAME);
   }

   /// <summary>
   /// Everything is assigned here rather than in field initializers; the tag and index fields must
   /// be set before the setNames, initializeTypeInfo and registerTagName calls that read them, so
   /// the order of these statements matters.
   /// </summary>
   static ProductCategoryTaxMatrix()
   {
      _TAG_NAME = "tccom739";
      // Type.GetType with a plain name searches only the calling assembly and the core library; it
      // finds this class because the class is in this assembly's global namespace, and the
      // assembly-qualified result can then be resolved from any assembly.
      _TYPE_NAME = Type.GetType("ProductCategoryTaxMatrix").AssemblyQualifiedName;
      TAG_ProductCategory = "pcat";
      TAG_ProductRelationType = "prel";
      TAG_ItemGroupFrom = "citgf";
      TAG_ItemGroupTo = "citgt";
      TAG_ItemFrom = "itemf";
      TAG_ItemTo = "itemt";
      TAG_ContractTypeFrom = "ctpcf";
      TAG_ContractTypeTo = "ctpct";
      TAG_AccountNumberFrom = "leacf";
      TAG_AccountNumberTo = "leact";
      TAG_ServiceTypeFrom = "cstpf";
      TAG_ServiceTypeTo = "cstpt";
      TAG_EffectiveDate = "efdat";
      TAG_ExpiryDate = "exdat";
      TAG_ServiceCostType = "cotp";
      m_ProductCategory = 0;
      m_ProductRelationType = 1;
      m_ItemGroupFrom = 2;
      m_ItemGroupTo = 3;
      m_ItemFrom = 4;
      m_ItemTo = 5;
      m_ContractTypeFrom = 6;
      m_ContractTypeTo = 7;
      m_AccountNumberFrom = 8;
      m_AccountNumberTo = 9;
      m_ServiceTypeFrom = 10;
      m_ServiceTypeTo = 11;
      m_EffectiveDate = 12;
      m_ExpiryDate = 13;
      m_ServiceCostType = 14;
      s_memberCount = 15;
      s_vectorCount = 0;
      s_typeCount = 0;
      s_typeElements = new Type[s_typeCount];
      // Registers the table tag and the class name together for this type.
      BusinessObject.setNames(Type.GetType(_TYPE_NAME),new String[]{_TAG_NAME,"ProductCategoryTaxMatrix"});
      BusinessObject.setDependencies(Type.GetType(_TYPE_NAME),s_typeElements);
      // Declares the layout: 15 slots, no vectors and no nested types.
      BusinessObject.initializeTypeInfo(_TYPE_NAME,_TAG_NAME,s_memberCount,s_vectorCount,s_typeElements,true);
      // Each call ties one tag to its slot for this type, e.g. "pcat" to 0 and "cotp" to 14; the
      // two -1 arguments are the same in all fifteen calls.
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ProductCategory,m_ProductCategory,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ProductRelationType,m_ProductRelationType,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ItemGroupFrom,m_ItemGroupFrom,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ItemGroupTo,m_ItemGroupTo,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ItemFrom,m_ItemFrom,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ItemTo,m_ItemTo,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ContractTypeFrom,m_ContractTypeFrom,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ContractTypeTo,m_ContractTypeTo,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_AccountNumberFrom,m_AccountNumberFrom,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_AccountNumberTo,m_AccountNumberTo,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ServiceTypeFrom,m_ServiceTypeFrom,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ServiceTypeTo,m_ServiceTypeTo,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_EffectiveDate,m_EffectiveDate,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ExpiryDate,m_ExpiryDate,-1,-1);
      BusinessObject.registerTagName(_TYPE_NAME,TAG_ServiceCostType,m_ServiceCostType,-1,-1);
   }
}
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ProductCategoryTaxMatrixIterator
{
   /// <summary>
   /// The untyped iterator from the base manager; this wrapper holds no other state.
   /// </summary>
   private Iterator m_impl;

   public ProductCategoryTaxMatrixIterator(Iterator pImpl)
   {
      m_impl = pImpl;
   }

   public bool hasMoreElements()
   {
      return m_impl.hasMoreElements();
   }

   /// <summary>
   /// Wraps each raw row in a new ProductCategoryTaxMatrix; call hasMoreElements first, because
   /// what happens past the end is left to the wrapped iterator.
   /// </summary>
   public ProductCategoryTaxMatrix nextElement()
   {
      return new ProductCategoryTaxMatrix(m_impl.nextElement());
   }

   /// <summary>
   /// Passed straight through to the wrapped iterator.
   /// </summary>
   public void setFetchSize(int iSize)
   {
      m_impl.setFetchSize(iSize);
   }
}
[ClassInterface(ClassInterfaceType.AutoDual)]
public class ProductCategoryTaxMatrixManager : BusinessObjectManager
{
   /// <summary>
   /// Holds only the ProductCategoryTaxMatrix type, which getBusinessObjectTypes returns.
   /// </summary>
   private static Type[] s_businessObjectTypes;
   /// <summary>
   /// Query specs built once in the static constructor and shared by every manager instance.
   /// </summary>
   private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_List;
   private static BusinessObjectManager.BaanSqlQuerySpec s_bsq_Show;

   public ProductCategoryTaxMatrixManager()
   {
   }

   /// <summary>
   /// Runs the range query and wraps the result iterator. The 20 values follow the parameter order:
   /// each From/To pair bounds one key column. For example, p_FromProductRelationType 1 and
   /// p_ToProductRelationType 3 become "1" and "3" for the prel column. Contract type and account
   /// number get no arguments because the query text fixes them to ''.
   /// </summary>
   public ProductCategoryTaxMatrixIterator List(String p_FromProductCategory , String p_ToProductCategory , byte p_FromProductRelationType , byte p_ToProductRelationType , String p_FromItemGroupFrom , String p_ToItemGroupFrom , String p_FromItemGroupTo , String p_ToItemGroupTo , String p_FromItemFrom , String p_ToItemFrom , String p_FromItemTo , String p_ToItemTo , String p_FromServiceTypeFrom , String p_ToServiceTypeFrom , String p_FromServiceTypeTo , String p_ToServiceTypeTo , DateTime p_FromEffectiveDate , DateTime p_ToEffectiveDate , DateTime p_FromExpiryDate , DateTime p_ToExpiryDate)
   {
      return new ProductCategoryTaxMatrixIterator(baanSqlQueryIterator(s_bsq_List,new String[]
      {
         p_FromProductCategory,
         p_ToProductCategory,
         p_FromProductRelationType.ToString(),
         p_ToProductRelationType.ToString(),
         p_FromItemGroupFrom,
         p_ToItemGroupFrom,
         p_FromItemGroupTo,
         p_ToItemGroupTo,
         p_FromItemFrom,
         p_ToItemFrom,
         p_FromItemTo,
         p_ToItemTo,
         p_FromServiceTypeFrom,
         p_ToServiceTypeFrom,
         p_FromServiceTypeTo,
         p_ToServiceTypeTo,
         DateTime2String(p_FromEffectiveDate),
         DateTime2String(p_ToEffectiveDate),
         DateTime2String(p_FromExpiryDate),
         DateTime2String(p_ToExpiryDate)
      }));
   }

   /// <summary>
   /// Takes the same arguments and builds the same array as List, but hands it to the inherited add
   /// call instead of running a query, so nothing is returned; keep both arrays in step with the
   /// parameter list.
   /// </summary>
   public void addList(String p_FromProductCategory , String p_ToProductCategory , byte p_FromProductRelationType , byte p_ToProductRelationType , String p_FromItemGroupFrom , String p_ToItemGroupFrom , String p_FromItemGroupTo , String p_ToItemGroupTo , String p_FromItemFrom , String p_ToItemFrom , String p_FromItemTo , String p_ToItemTo , String p_FromServiceTypeFrom , String p_ToServiceTypeFrom , String p_FromServiceTypeTo , String p_ToServiceTypeTo , DateTime p_FromEffectiveDate , DateTime p_ToEffectiveDate , DateTime p_FromExpiryDate , DateTime p_ToExpiryDate)
   {
      addBaanSqlQuery(s_bsq_List,new String[]
      {
         p_FromProductCategory,
         p_ToProductCategory,
         p_FromProductRelationType.ToString(),
         p_ToProductRelationType.ToString(),
         p_FromItemGroupFrom,
         p_ToItemGroupFrom,
         p_FromItemGroupTo,
         p_ToItemGroupTo,
         p_FromItemFrom,
         p_ToItemFrom,
         p_FromItemTo,
         p_ToItemTo,
         p_FromServiceTypeFrom,
         p_ToServiceTypeFrom,
         p_FromServiceTypeTo,
         p_ToServiceTypeTo,
         DateTime2String(p_FromEffectiveDate),
         DateTime2String(p_ToEffectiveDate),
         DateTime2String(p_FromExpiryDate),
         DateTime2String(p_ToExpiryDate)
      });
   }

   /// <summary>
   /// Looks up one row by equality on every key column; a row whose contract type or account number
   /// columns are not empty cannot match, since the query fixes those four columns to ''.
   /// </summary>
   public ProductCategoryTaxMatrix Show(String p_ThisProductCategory , byte p_ThisProductRelationType , String p_ThisItemGroupFrom , String p_ThisItemGroupTo , String p_ThisItemFrom , String p_ThisItemTo , String p_ThisServiceTypeFrom , String p_ThisServiceTypeTo , DateTime p_ThisEffectiveDate , DateTime p_ThisExpiryDate)
   {
      BusinessObject bo = baanSqlQueryBusinessObject(s_bsq_Show,new String[]
      {
         p_ThisProductCategory,
         p_ThisProductRelationType.ToString(),
         p_ThisItemGroupFrom,
         p_ThisItemGroupTo,
         p_ThisItemFrom,
         p_ThisItemTo,
         p_ThisServiceTypeFrom,
         p_ThisServiceTypeTo,
         DateTime2String(p_ThisEffectiveDate),
         DateTime2String(p_ThisExpiryDate)
      });
      // A missing row comes back as null rather than as an empty wrapper, so callers must check
      // the result.
      return (bo==null) ? null : new ProductCategoryTaxMatrix(bo);
   }

   /// <summary>
   /// Same ten values as Show, in the same order, passed to the inherited add call; nothing is
   /// returned.
   /// </summary>
   public void addShow(String p_ThisProductCategory , byte p_ThisProductRelationType , String p_ThisItemGroupFrom , String p_ThisItemGroupTo , String p_ThisItemFrom , String p_ThisItemTo , String p_ThisServiceTypeFrom , String p_ThisServiceTypeTo , DateTime p_ThisEffectiveDate , DateTime p_ThisExpiryDate)
   {
      addBaanSqlQuery(s_bsq_Show,new String[]
      {
         p_ThisProductCategory,
         p_ThisProductRelationType.ToString(),
         p_ThisItemGroupFrom,
         p_ThisItemGroupTo,
         p_ThisItemFrom,
         p_ThisItemTo,
         p_ThisServiceTypeFrom,
         p_ThisServiceTypeTo,
         DateTime2String(p_ThisEffectiveDate),
         DateTime2String(p_ThisExpiryDate)
      });
   }

   /// <summary>
   /// initializeClass runs first so the entity's static registration is complete even if no
   /// ProductCategoryTaxMatrix has been created yet.
   /// </summary>
   protected override Type[] getBusinessObjectTypes()
   {
      ProductCategoryTaxMatrix.initializeClass();
      return s_businessObjectTypes;
   }

   static ProductCategoryTaxMatrixManager()
   {
      // The plain-name lookup works for the same reason as in the entity's static constructor: the
      // class is in this assembly's global namespace.
      s_businessObjectTypes = new Type[]{Type.GetType("ProductCategoryTaxMatrix")};
      // Bounds the composite key _index1 by a lower tuple of From values and an upper tuple of To
      // values, 14 parts each. The four '' literals fill the contract type and account number
      // positions, so those columns take no parameters. Changing a tuple means changing the
      // parameter list and both argument arrays with it.
      s_bsq_List = new BusinessObjectManager.BaanSqlQuerySpec("select tccom739.* from tccom739 where tccom739._index1 inrange {:FromProductCategory,:FromProductRelationType,:FromItemGroupFrom,:FromItemGroupTo,:FromItemFrom,:FromItemTo,'','','','',:FromServiceTypeFrom,:FromServiceTypeTo,:FromEffectiveDate,:FromExpiryDate} and {:ToProductCategory,:ToProductRelationType,:ToItemGroupFrom,:ToItemGroupTo,:ToItemFrom,:ToItemTo,'','','','',:ToServiceTypeFrom,:ToServiceTypeTo,:ToEffectiveDate,:ToExpiryDate}","List",null,Type.GetType("ProductCategoryTaxMatrix"));
      // Twenty specs in the same order as the arrays that List and addList build; each names its
      // placeholder, a type word ("string", "ui1" for the byte pair, "dateTime") and the column it
      // binds to.
      s_bsq_List.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[]
      {
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromProductCategory","string","tccom739.pcat"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToProductCategory","string","tccom739.pcat"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromProductRelationType","ui1","tccom739.prel"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToProductRelationType","ui1","tccom739.prel"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromItemGroupFrom","string","tccom739.citgf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToItemGroupFrom","string","tccom739.citgf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromItemGroupTo","string","tccom739.citgt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToItemGroupTo","string","tccom739.citgt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromItemFrom","string","tccom739.itemf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToItemFrom","string","tccom739.itemf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromItemTo","string","tccom739.itemt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToItemTo","string","tccom739.itemt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceTypeFrom","string","tccom739.cstpf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceTypeFrom","string","tccom739.cstpf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromServiceTypeTo","string","tccom739.cstpt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToServiceTypeTo","string","tccom739.cstpt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromEffectiveDate","dateTime","tccom739.efdat"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToEffectiveDate","dateTime","tccom739.efdat"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("FromExpiryDate","dateTime","tccom739.exdat"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ToExpiryDate","dateTime","tccom739.exdat")
      });
      // Exact match on all fourteen key columns, ten bound and four fixed to ''; the ten
      // placeholders line up with the ten-value arrays in Show and addShow.
      s_bsq_Show = new BusinessObjectManager.BaanSqlQuerySpec("select tccom739.* from tccom739 where tccom739.pcat = :ThisProductCategory and tccom739.prel = :ThisProductRelationType and tccom739.citgf = :ThisItemGroupFrom and tccom739.citgt = :ThisItemGroupTo and tccom739.itemf = :ThisItemFrom and tccom739.itemt = :ThisItemTo and tccom739.ctpcf = '' and tccom739.ctpct = '' and tccom739.leacf = '' and tccom739.leact = '' and tccom739.cstpf = :ThisServiceTypeFrom and tccom739.cstpt = :ThisServiceTypeTo and tccom739.efdat = :ThisEffectiveDate and tccom739.exdat = :ThisExpiryDate","Show",null,Type.GetType("ProductCategoryTaxMatrix"));
      // The order matches the Show array: category, relation type, item groups, items, service
      // types, then the two dates.
      s_bsq_Show.setParameters(new BusinessObjectManager.BaanSqlQueryParameterSpec[]
      {
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisProductCategory","string","tccom739.pcat"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisProductRelationType","ui1","tccom739.prel"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisItemGroupFrom","string","tccom739.citgf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisItemGroupTo","string","tccom739.citgt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisItemFrom","string","tccom739.itemf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisItemTo","string","tccom739.itemt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisServiceTypeFrom","string","tccom739.cstpf"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisServiceTypeTo","string","tccom739.cstpt"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisEffectiveDate","dateTime","tccom739.efdat"),
         new BusinessObjectManager.BaanSqlQueryParameterSpec("ThisExpiryDate","dateTime","tccom739.exdat")
      });
   }
}
