/*
 * Wraps a generic business object as one row of the tdpcg031 table, with fifteen fields each kept
 * in a numbered slot of the base object and paired with a short tag. The static constructor runs
 * before any instance or other static member is used. It registers the type name, tag name, slot
 * count and every tag-to-slot mapping with BusinessObject. The get, has and set methods then read
 * and write those slots by index. A slot index, its tag and its TypeCode must agree across the
 * field tables, the accessors and the registration calls.
 */
using System;
using OpenWorld.Adapter.Boi;
using System.Runtime.InteropServices;

/// <summary>
/// AutoDual generates a COM interface from the public members, so COM clients bind to this member
/// layout; adding, removing or reordering public methods changes that interface.
/// </summary>
[ ClassInterface(ClassInterfaceType.AutoDual) ]
public class PriceBooks
   : BusinessObject
{
   /// <summary>
   /// Tag name of the whole object, unlike the per-field tags below; the static constructor passes
   /// it to setNames and initializeTypeInfo.
   /// </summary>
   static        public string    _TAG_NAME                = "tdpcg031";

   /// <summary>
   /// Assembly-qualified name of this class, null until the static constructor fills it in; the
   /// default constructor and initializeClass both rely on it being set.
   /// </summary>
   static private string    _TYPE_NAME              = null;
   /// <summary>
   /// Per-field tags: registerTagName links each one to the slot index with the same suffix, and
   /// each setter passes its tag along with the value.
   /// </summary>
   static private string    TAG_PriceBookOrigin     = "pbor";
   static private string    TAG_PriceBook           = "prbk";
   static private string    TAG_Item                = "item";
   static private string    TAG_Currency            = "curn";
   static private string    TAG_MinimumQuantity     = "miqt";
   static private string    TAG_EffectiveDate       = "efdt";
   static private string    TAG_QuantityUnits       = "qtun";
   static private string    TAG_ExpirationDate      = "exdt";
   static private string    TAG_EntryDate           = "endt";
   static private string    TAG_BasePrice           = "bapr";
   static private string    TAG_PriceUnit           = "prun";
   static private string    TAG_DiscountScheduleOrigin = "dsor";
   static private string    TAG_DiscountSchedule    = "dssc";
   static private string    TAG_QuotationsOnly      = "quon";
   static private string    TAG_DefaultPriceBook    = "dfpb";
   /// <summary>
   /// Slot indices 0 to 14, one per field; they must stay unique and below s_memberCount, because
   /// getters, has-checks, setters and registerTagName all address fields by these numbers.
   /// </summary>
   static private int       m_PriceBookOrigin       = 0;
   static private int       m_PriceBook             = 1;
   static private int       m_Item                  = 2;
   static private int       m_Currency              = 3;
   static private int       m_MinimumQuantity       = 4;
   static private int       m_EffectiveDate         = 5;
   static private int       m_QuantityUnits         = 6;
   static private int       m_ExpirationDate        = 7;
   static private int       m_EntryDate             = 8;
   static private int       m_BasePrice             = 9;
   static private int       m_PriceUnit             = 10;
   static private int       m_DiscountScheduleOrigin = 11;
   static private int       m_DiscountSchedule      = 12;
   static private int       m_QuotationsOnly        = 13;
   static private int       m_DefaultPriceBook      = 14;
   /// <summary>
   /// Slot count passed to initializeTypeInfo, equal to the highest index plus one (14 + 1 = 15).
   /// Adding a field therefore means adding an index, a tag, accessors and a registration, and
   /// raising this count.
   /// </summary>
   static private int       s_memberCount           = 15;
   /// <summary>
   /// There are no vector or nested element types. Static initializers run in textual order, so
   /// s_typeElements is built from the zero count above. It is an empty array before the static
   /// constructor hands it to setDependencies and initializeTypeInfo.
   /// </summary>
   static private int       s_vectorCount           = 0;
   static private int       s_typeCount             = 0;
   static private Type[]    s_typeElements          = new Type[s_typeCount];


   /// <summary>
   /// C# runs the static constructor before this body, so base receives the assembly-qualified name
   /// rather than null.
   /// </summary>
   public PriceBooks()
   : base(_TYPE_NAME)
   {
   }

   /// <summary>
   /// Wraps an existing business object, as the iterator and the manager's Show do with query
   /// results, so its slots can be read through the typed accessors.
   /// </summary>
   public PriceBooks(BusinessObject bo)
   : base(bo)
   {
   }


   /// <summary>
   /// The (byte) cast unboxes the slot value and throws InvalidCastException unless the boxed value
   /// is exactly a byte. The other getters follow the same pattern with string, double or DateTime.
   /// </summary>
   public byte getPriceBookOrigin()
   {
      return (byte)getPrimalMember(System.TypeCode.Byte, m_PriceBookOrigin, null, true) ;
   }

   /// <summary>
   /// Checks the same slot index, 0, that the getter and setter use.
   /// </summary>
   public bool hasPriceBookOrigin()
   {
      return hasMember(m_PriceBookOrigin);
   }

   /// <summary>
   /// Writes slot 0 under TypeCode.Byte with the pbor tag; this TypeCode must match the cast in
   /// getPriceBookOrigin.
   /// </summary>
   public void setPriceBookOrigin(byte p_PriceBookOrigin)
   {
      setPrimalMember(System.TypeCode.Byte, m_PriceBookOrigin, p_PriceBookOrigin, TAG_PriceBookOrigin, true);
   }

   public string getPriceBook()
   {
      return (string)getPrimalMember(System.TypeCode.String, m_PriceBook, null, true) ;
   }

   public bool hasPriceBook()
   {
      return hasMember(m_PriceBook);
   }

   public void setPriceBook(string p_PriceBook)
   {
      setPrimalMember(System.TypeCode.String, m_PriceBook, p_PriceBook, TAG_PriceBook, true);
   }

   public string getItem()
   {
      return (string)getPrimalMember(System.TypeCode.String, m_Item, null, true) ;
   }

   public bool hasItem()
   {
      return hasMember(m_Item);
   }

   public void setItem(string p_Item)
   {
      setPrimalMember(System.TypeCode.String, m_Item, p_Item, TAG_Item, true);
   }

   public string getCurrency()
   {
      return (string)getPrimalMember(System.TypeCode.String, m_Currency, null, true) ;
   }

   public bool hasCurrency()
   {
      return hasMember(m_Currency);
   }

   public void setCurrency(string p_Currency)
   {
      setPrimalMember(System.TypeCode.String, m_Currency, p_Currency, TAG_Currency, true);
   }

   public double getMinimumQuantity()
   {
      return (double)getPrimalMember(System.TypeCode.Double, m_MinimumQuantity, null, true) ;
   }

   public bool hasMinimumQuantity()
   {
      return hasMember(m_MinimumQuantity);
   }

   public void setMinimumQuantity(double p_MinimumQuantity)
   {
      setPrimalMember(System.TypeCode.Double, m_MinimumQuantity, p_MinimumQuantity, TAG_MinimumQuantity, true);
   }

   /// <summary>
   /// The three DateTime fields (effective, expiration, entry) are stored under TypeCode.DateTime
   /// and unboxed back to DateTime in the same way.
   /// </summary>
   public DateTime getEffectiveDate()
   {
      return (DateTime)getPrimalMember(System.TypeCode.DateTime, m_EffectiveDate, null, true) ;
   }

   public bool hasEffectiveDate()
   {
      return hasMember(m_EffectiveDate);
   }

   public void setEffectiveDate(DateTime p_EffectiveDate)
   {
      setPrimalMember(System.TypeCode.DateTime, m_EffectiveDate, p_EffectiveDate, TAG_EffectiveDate, true);
   }

   public string getQuantityUnits()
   {
      return (string)getPrimalMember(System.TypeCode.String, m_QuantityUnits, null, true) ;
   }

   public bool hasQuantityUnits()
   {
      return hasMember(m_QuantityUnits);
   }

   public void setQuantityUnits(string p_QuantityUnits)
   {
      setPrimalMember(System.TypeCode.String, m_QuantityUnits, p_QuantityUnits, TAG_QuantityUnits, true);
   }

   public DateTime getExpirationDate()
   {
      return (DateTime)getPrimalMember(System.TypeCode.DateTime, m_ExpirationDate, null, true) ;
   }

   public bool hasExpirationDate()
   {
      return hasMember(m_ExpirationDate);
   }

   public void setExpirationDate(DateTime p_ExpirationDate)
   {
      setPrimalMember(System.TypeCode.DateTime, m_ExpirationDate, p_ExpirationDate, TAG_ExpirationDate, true);
   }

   public DateTime getEntryDate()
   {
      return (DateTime)getPrimalMember(System.TypeCode.DateTime, m_EntryDate, null, true) ;
   }

   public bool hasEntryDate()
   {
      return hasMember(m_EntryDate);
   }

   public void setEntryDate(DateTime p_EntryDate)
   {
      setPrimalMember(System.TypeCode.DateTime, m_EntryDate, p_EntryDate, TAG_EntryDate, true);
   }

   public double getBasePrice()
   {
      return (double)getPrimalMember(System.TypeCode.Double, m_BasePrice, null, true) ;
   }

   public bool hasBasePrice()
   {
      return hasMember(m_BasePrice);
   }

   public void setBasePrice(double p_BasePrice)
   {
      setPrimalMember(System.TypeCode.Double, m_BasePrice, p_BasePrice, TAG_BasePrice, true);
   }

   public string getPriceUnit()
   {
      return (string)getPrimalMember(System.TypeCode.String, m_PriceUnit, null, true) ;
   }

   public bool hasPriceUnit()
   {
      return hasMember(m_PriceUnit);
   }

   public void setPriceUnit(string p_PriceUnit)
   {
      setPrimalMember(System.TypeCode.String, m_PriceUnit, p_PriceUnit, TAG_PriceUnit, true);
   }

   public byte getDiscountScheduleOrigin()
   {
      return (byte)getPrimalMember(System.TypeCode.Byte, m_DiscountScheduleOrigin, null, true) ;
   }

   public bool hasDiscountScheduleOrigin()
   {
      return hasMember(m_DiscountScheduleOrigin);
   }

   public void setDiscountScheduleOrigin(byte p_DiscountScheduleOrigin)
   {
      setPrimalMember(System.TypeCode.Byte, m_DiscountScheduleOrigin, p_DiscountScheduleOrigin, TAG_DiscountScheduleOrigin, true);
   }

   public string getDiscountSchedule()
   {
      return (string)getPrimalMember(System.TypeCode.String, m_DiscountSchedule, null, true) ;
   }

   public bool hasDiscountSchedule()
   {
      return hasMember(m_DiscountSchedule);
   }

   public void setDiscountSchedule(string p_DiscountSchedule)
   {
      setPrimalMember(System.TypeCode.String, m_DiscountSchedule, p_DiscountSchedule, TAG_DiscountSchedule, true);
   }

   /// <summary>
   /// QuotationsOnly and DefaultPriceBook are held as bytes under TypeCode.Byte, not as bool.
   /// </summary>
   public byte getQuotationsOnly()
   {
      return (byte)getPrimalMember(System.TypeCode.Byte, m_QuotationsOnly, null, true) ;
   }

   public bool hasQuotationsOnly()
   {
      return hasMember(m_QuotationsOnly);
   }

   public void setQuotationsOnly(byte p_QuotationsOnly)
   {
      setPrimalMember(System.TypeCode.Byte, m_QuotationsOnly, p_QuotationsOnly, TAG_QuotationsOnly, true);
   }

   public byte getDefaultPriceBook()
   {
      return (byte)getPrimalMember(System.TypeCode.Byte, m_DefaultPriceBook, null, true) ;
   }

   public bool hasDefaultPriceBook()
   {
      return hasMember(m_DefaultPriceBook);
   }

   public void setDefaultPriceBook(byte p_DefaultPriceBook)
   {
      setPrimalMember(System.TypeCode.Byte, m_DefaultPriceBook, p_DefaultPriceBook, TAG_DefaultPriceBook, true);
   }


   /// <summary>
   /// Calling this static method forces the static constructor to run first, which is why
   /// PriceBooksManager calls it before handing out its type list.
   /// </summary>
   public static Type initializeClass() 
   { 
      return System.Type.GetType(_TYPE_NAME); 
   } 


   /// <summary>
   /// Runs once per application domain, before first use of the class; _TYPE_NAME is set first
   /// because every later call resolves or passes it.
   /// </summary>
   static PriceBooks()
   {
      // Type.GetType with a bare name finds this class only because it sits in the global
      // namespace of the calling assembly. Renaming it or moving it into a namespace would make
      // GetType return null, so this line would throw and the type initializer would fail.
      _TYPE_NAME = System.Type.GetType("PriceBooks").AssemblyQualifiedName;
      // Registers both the table tag and the plain class name for this type.
      BusinessObject.setNames( System.Type.GetType(_TYPE_NAME), new String[]{_TAG_NAME, "PriceBooks" });
      BusinessObject.setDependencies(System.Type.GetType(_TYPE_NAME), s_typeElements);
      BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
      // Maps each field tag to its slot index; the two -1 arguments are the same for all fifteen
      // fields.
      BusinessObject.registerTagName(_TYPE_NAME, TAG_PriceBookOrigin, m_PriceBookOrigin, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_PriceBook, m_PriceBook, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_Item, m_Item, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_Currency, m_Currency, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_MinimumQuantity, m_MinimumQuantity, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_EffectiveDate, m_EffectiveDate, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_QuantityUnits, m_QuantityUnits, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_ExpirationDate, m_ExpirationDate, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_EntryDate, m_EntryDate, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_BasePrice, m_BasePrice, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_PriceUnit, m_PriceUnit, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_DiscountScheduleOrigin, m_DiscountScheduleOrigin, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_DiscountSchedule, m_DiscountSchedule, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_QuotationsOnly, m_QuotationsOnly, -1, -1);
      BusinessObject.registerTagName(_TYPE_NAME, TAG_DefaultPriceBook, m_DefaultPriceBook, -1, -1);
   }
};
