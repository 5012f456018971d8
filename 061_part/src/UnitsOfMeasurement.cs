/*
 * Maps one record, keyed by the tag "tsspc010", onto a COM-visible business object with four
 * string members, and adds an iterator and a manager that fetch such records through two query
 * specs. The static constructor of UnitsOfMeasurement gives each member a tag and a fixed index
 * and registers them with the base type. The typed accessors then read and write by index. The
 * manager runs "show" for one key or "list" for a key range, and wraps each raw BusinessObject the
 * adapter returns in a new UnitsOfMeasurement. Calling initializeClass first makes sure that
 * registration has run before the type is handed out.
 */
using System;
using System.Runtime;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class UnitsOfMeasurement : BusinessObject
{
    //---------------------------------- Static methods -----------------------------

    //======================== initializeClass() =====================================
    public static Type initializeClass()
    {
        // Any static member access runs the static constructor first, so this call also ensures
        // the tags are registered; it returns the Type resolved from the stored assembly-qualified
        // name.
        return Type.GetType(_TYPE_NAME);
    }

    //======================== Static initializations for this type ==================
    static UnitsOfMeasurement()
    {
        _TAG_NAME = "tsspc010"; 
        // The bare name resolves because the class is declared without a namespace. The
        // assembly-qualified form is kept so that later Type.GetType calls on _TYPE_NAME work from
        // any assembly.
        _TYPE_NAME = Type.GetType("UnitsOfMeasurement").AssemblyQualifiedName; 
        // Four scalar members and no vectors. s_typeCount is zero, so s_typeElements is an empty
        // array and setDependencies below receives no dependent types.
        s_memberCount = (int)4;
        s_vectorCount = (int)0;
        s_typeCount   = (int)0;
        s_typeElements = new Type[s_typeCount];
        	// Each member pairs a tag with a zero-based index, 0 through 3, which must stay below
        	// s_memberCount. The accessors pass these indexes to the base class, so changing one
        	// moves which stored value a getter reads.
        	TAG_unitsOfMeasurement = "cmqu";  	m_unitsOfMeasurement = (int)0;
	TAG_preDefinedUnit = "cuni";  	m_preDefinedUnit = (int)1;
	TAG_description = "desc";  	m_description = (int)2;
	TAG_userDefinedUnit = "unmq";  	m_userDefinedUnit = (int)3;


       // Registers the tag name and the readable class name for this type.
       setNames(Type.GetType(_TYPE_NAME), new string[] { _TAG_NAME, "UnitsOfMeasurement" });
       setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
    
        // Type info is built from the counts first; only after that are the four tags registered
        // against it, each with its index.
        initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, false);
    
            registerTagName(_TYPE_NAME, TAG_unitsOfMeasurement, m_unitsOfMeasurement, -1, -1);
    	    registerTagName(_TYPE_NAME, TAG_preDefinedUnit, m_preDefinedUnit, -1, -1);
    	    registerTagName(_TYPE_NAME, TAG_description, m_description, -1, -1);
    	    registerTagName(_TYPE_NAME, TAG_userDefinedUnit, m_userDefinedUnit, -1, -1);
    
    }

    //----------------------------------------- Public Interfaces ------------------------
    
		public UnitsOfMeasurement()
			: base(_TYPE_NAME)
		{
	    }
		
	    /// <summary>
	    /// Wraps an existing BusinessObject, as returned by the adapter, without creating a new one
	    /// from _TYPE_NAME.
	    /// </summary>
	    public UnitsOfMeasurement(BusinessObject bo)
            : base(bo)
        {
        }


        //======================== getUnitsOfMeasurement() ================================
        public string getUnitsOfMeasurement()
        {
            // Reads slot 0 as a string and casts the result. hasUnitsOfMeasurement tells whether
            // the member is present at all.
            return (string)getPrimalMember(TypeCode.String, m_unitsOfMeasurement, null, true);
        }

        //======================== hasUnitsOfMeasurement() ================================
        public bool hasUnitsOfMeasurement()
        {
            return hasMember(m_unitsOfMeasurement);
        }


        //======================== setUnitsOfMeasurement() ================================
        public void setUnitsOfMeasurement(string p_unitsOfMeasurement)
        {
            // The setter passes the tag as well as the index, unlike the getter.
            setPrimalMember(TypeCode.String, m_unitsOfMeasurement, p_unitsOfMeasurement, TAG_unitsOfMeasurement, true);
        }


        //======================== getPreDefinedUnit() ================================
        public string getPreDefinedUnit()
        {
            // Same pattern as above, for slot 1.
            return (string)getPrimalMember(TypeCode.String, m_preDefinedUnit, null, true);
        }

        //======================== hasPreDefinedUnit() ================================
        public bool hasPreDefinedUnit()
        {
            return hasMember(m_preDefinedUnit);
        }


        //======================== setPreDefinedUnit() ================================
        public void setPreDefinedUnit(string p_preDefinedUnit)
        {
            setPrimalMember(TypeCode.String, m_preDefinedUnit, p_preDefinedUnit, TAG_preDefinedUnit, true);
        }


        //======================== getDescription() ================================
        public string getDescription()
        {
            // Same pattern, for slot 2.
            return (string)getPrimalMember(TypeCode.String, m_description, null, true);
        }

        //======================== hasDescription() ================================
        public bool hasDescription()
        {
            return hasMember(m_description);
        }


        //======================== setDescription() ================================
        public void setDescription(string p_description)
        {
            setPrimalMember(TypeCode.String, m_description, p_description, TAG_description, true);
        }


        //======================== getUserDefinedUnit() ================================
        public string getUserDefinedUnit()
        {
            // Same pattern, for slot 3.
            return (string)getPrimalMember(TypeCode.String, m_userDefinedUnit, null, true);
        }

        //======================== hasUserDefinedUnit() ================================
        public bool hasUserDefinedUnit()
        {
            return hasMember(m_userDefinedUnit);
        }


        //======================== setUserDefinedUnit() ================================
        public void setUserDefinedUnit(string p_userDefinedUnit)
        {
            setPrimalMember(TypeCode.String, m_userDefinedUnit, p_userDefinedUnit, TAG_userDefinedUnit, true);
        }



        public static string _TAG_NAME;
        private static string _TYPE_NAME;
	    private static string TAG_unitsOfMeasurement;
		private static string TAG_preDefinedUnit;
		private static string TAG_description;
		private static string TAG_userDefinedUnit;

        private static int s_memberCount;
        private static int s_vectorCount;
        private static int s_typeCount;
	    private static Type[] s_typeElements;
		/// <summary>
		/// Set once in the static constructor and read-only afterwards; all instances share them.
		/// </summary>
		private static    int m_unitsOfMeasurement;
		private static    int m_preDefinedUnit;
		private static    int m_description;
		private static    int m_userDefinedUnit;
		
    
}
[ClassInterface(ClassInterfaceType.AutoDual)]
public class UnitsOfMeasurementIterator
{




    //======================== hasMoreElements() ======================================
    // Purpose: Returns true if iterator has more elements.
    public bool hasMoreElements()
    {
        // Delegates directly to the wrapped adapter iterator.
        return m_impl.hasMoreElements();
    }
    //======================== nextElement() ==========================================
    // Purpose: Returns the next element in the iteration.
    public UnitsOfMeasurement nextElement()
    {
        // Each call builds a fresh wrapper around the next raw element, so two calls never return
        // the same wrapper instance.
        return new UnitsOfMeasurement( m_impl.nextElement());
    }

    //======================== setFetchSize() =========================================
    public void setFetchSize(int iSize)
    {
       // The size is handed to the adapter iterator unchanged.
       m_impl.setFetchSize(iSize);
    }

     //----------------------------------------- Private Attributes -----------------------
    private OpenWorld.Adapter.Boi.Iterator m_impl;
    //======================== Constructor  ==========================================
    public UnitsOfMeasurementIterator(OpenWorld.Adapter.Boi.Iterator pImpl)
    {
        // The iterator keeps no state of its own beyond this reference.
        m_impl = pImpl;
    }
}
[ClassInterface(ClassInterfaceType.AutoDual)]
public class UnitsOfMeasurementManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{
    /// <summary>
    /// Static field initializers run before the static constructor body, so this array exists
    /// before the query specs are built.
    /// </summary>
    private static Type[] s_businessObjectTypes = new Type[] { Type.GetType("UnitsOfMeasurement") };
    //======================== Constructor  ==========================================
    public UnitsOfMeasurementManager()
    {
    }

    //======================== BaanSqlQueryBusinessObject show ==========================
    public UnitsOfMeasurement show
    ( 
        string p_thisUnitsOfMeasurement

    )
    {
        // The argument order must match the order of the parameter specs set on s_bsq_show.
        string[] args = new string[] 
        { 
            p_thisUnitsOfMeasurement
        };


        BusinessObject returnValue = baanSqlQueryBusinessObject(s_bsq_show,args);
        // A null query result stays null instead of being wrapped.
        return(returnValue == null? null : new UnitsOfMeasurement(returnValue));
    }

    //======================== addShow() ==============================================
    public void addShow
    (
        string p_thisUnitsOfMeasurement

    )
    {
        string[] args = new string[] 
        { 
            p_thisUnitsOfMeasurement
        };


        // Hands the same spec and arguments to addBaanSqlQuery rather than running the query, so
        // nothing is returned here.
        addBaanSqlQuery(s_bsq_show, args);
    }

    //======================== UnitsOfMeasurementIterator list ================================
    public UnitsOfMeasurementIterator list
    ( 
        string p_fromUnitsOfMeasurement, 

        string p_toUnitsOfMeasurement

    )
    {
        // Position matters. For example, list("A","C") binds "A" to :fromUnitsOfMeasurement and
        // "C" to :toUnitsOfMeasurement, following the order of the spec list on s_bsq_list.
        string[] args = new string[] 
        { 
            p_fromUnitsOfMeasurement,

            p_toUnitsOfMeasurement
        };



        // The raw adapter iterator is wrapped so that callers receive typed elements.
        return new UnitsOfMeasurementIterator(baanSqlQueryIterator(s_bsq_list,args));
    }

    //======================== addList() ==============================================
    public void addList
    (
        string p_fromUnitsOfMeasurement, 

        string p_toUnitsOfMeasurement

    )
    {
        string[] args = new string[] 
        { 
            p_fromUnitsOfMeasurement,

            p_toUnitsOfMeasurement
        };


        // Queues the list spec with the range arguments instead of executing it.
        addBaanSqlQuery(s_bsq_list, args);
    }




    //======================== getBusinessObjectTypes() ==============================
    protected override Type[] getBusinessObjectTypes()
    {
        // The returned Type is discarded; the call exists only to trigger UnitsOfMeasurement's
        // static registration before its type is reported.
        UnitsOfMeasurement.initializeClass();
        return s_businessObjectTypes;
    }


    //-- BaanSqlQuery specifications ------------------------------------------------
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_show;
    private static OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec s_bsq_list;

    static UnitsOfMeasurementManager()
    {
        // A null layout spec is passed to both query specs; the variable is only a named null.
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryLayoutSpec dummy;
        OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] bsq_parameters;


        dummy = null;
        // The :thisUnitsOfMeasurement placeholder in the SQL text is filled from the parameter
        // spec of the same name set below.
        s_bsq_show = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec(
                                 "select tsspc010.* from tsspc010 where tsspc010.cmqu = :thisUnitsOfMeasurement",   
                                 "show", dummy, Type.GetType("UnitsOfMeasurement")
                                 );
        // Binds the placeholder as a string against column tsspc010.cmqu.
        bsq_parameters = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] {
                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("thisUnitsOfMeasurement", "string", "tsspc010.cmqu")
               };
        s_bsq_show.setParameters(bsq_parameters);


        dummy = null;
        // Filters on _index1 between the two placeholders, so the from and to values are given in
        // key order.
        s_bsq_list = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQuerySpec(
                                 "select tsspc010.* from tsspc010 where tsspc010._index1 inrange {:fromUnitsOfMeasurement} and {:toUnitsOfMeasurement}",   
                                 "list", dummy, Type.GetType("UnitsOfMeasurement")
                                 );
        // Both bounds are typed as strings and tied to the same column, tsspc010.cmqu.
        bsq_parameters = new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec[] {
                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("fromUnitsOfMeasurement", "string", "tsspc010.cmqu"),

                new OpenWorld.Adapter.Boi.BusinessObjectManager.BaanSqlQueryParameterSpec("toUnitsOfMeasurement", "string", "tsspc010.cmqu")
               };
        // Parameters are attached after construction, so the spec is only complete once this call
        // has run.
        s_bsq_list.setParameters(bsq_parameters);
    }
}
