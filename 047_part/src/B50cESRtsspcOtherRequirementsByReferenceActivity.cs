using OpenWorld.Adapter.Boi;
using System;
using System.Collections.Generic;
using System.Runtime.InteropServices;
//----------------------------------------------------------------------------
//        Class           : OtherRequirementsByReferenceActivity
//
//      public string getReferenceActivity()
//      public bool   hasReferenceActivity()
//      public void   setReferenceActivity( string p_ReferenceActivity )
//      public short  getLineNumber()
//      public bool   hasLineNumber()
//      public void   setLineNumber( short p_LineNumber )
//      public byte   getCostType()
//      public bool   hasCostType()
//      public void   setCostType( byte p_CostType )
//      public string getCostComponent()
//      public bool   hasCostComponent()
//      public void   setCostComponent( string p_CostComponent )
//      public string getDescription()
//      public bool   hasDescription()
//      public void   setDescription( string p_Description )
//      public double getQuantity()
//      public bool   hasQuantity()
//      public void   setQuantity( double p_Quantity )
//      public string getUnitOfQuantity()
//      public bool   hasUnitOfQuantity()
//      public void   setUnitOfQuantity( string p_UnitOfQuantity )
//      static Type   initializeClass()
//
//        Iterator class  : OtherRequirementsByReferenceActivityIterator
//
//      public                        OtherRequirementsByReferenceActivityIterator( Iterator pImpl )
//      public bool                   hasMoreElements()
//      public OtherRequirementsByReferenceActivity nextElement()
//      public void                   setFetchSize( int iSize )
//
//        Manager class   : OtherRequirementsByReferenceActivityManager
//
//      protected Type[] getBusinessObjectTypes()
//
//      public void addList( string p_FromReferenceActivity, string p_ToReferenceActivity, short p_FromLineNumber, short p_ToLineNumber )
//      public void addShow( string p_ThisReferenceActivity, short p_ThisLineNumber )
//
//      public OtherRequirementsByReferenceActivityIterator List( string p_FromReferenceActivity, string p_ToReferenceActivity, short p_FromLineNumber, short p_ToLineNumber )
//      public OtherRequirementsByReferenceActivity Show( string p_ThisReferenceActivity, short p_ThisLineNumber )
//----------------------------------------------------------------------------

/// <summary>
///  BOI class OtherRequirementsByReferenceActivity implements
///     a BOI wrapper for the Baan Business Object OtherRequirementsByReferenceActivity
/// </summary>
/// 
[ClassInterface(ClassInterfaceType.AutoDual)]
public class OtherRequirementsByReferenceActivity : BusinessObject
{
//----------------------------------------------------------------------------
//        type and table names
//----------------------------------------------------------------------------
  public static String          _TAG_NAME       = "tsspc112";
  private static String         _TYPE_NAME      = System.Type.GetType( "OtherRequirementsByReferenceActivity" ).AssemblyQualifiedName;

//----------------------------------------------------------------------------
//        registration of member names
//----------------------------------------------------------------------------
  private static String         TAG_ReferenceActivity      = "crac";
  private static String         TAG_LineNumber                 = "lino";
  private static String         TAG_CostType                    = "cotp";
  private static String         TAG_CostComponent              = "ccmp";
  private static String         TAG_Description                 = "desc";
  private static String         TAG_Quantity                 = "qoth";
  private static String         TAG_UnitOfQuantity             = "cuni";

//----------------------------------------------------------------------------
//        caching of member indexes (avoiding getMemberIndex)
//----------------------------------------------------------------------------
  private static int            m_ReferenceActivity        /* string 18    */ = 0;
  private static int            m_LineNumber                   /* short  7     */ = 1;
  private static int            m_CostType                      /* byte   6     */ = 2;
  private static int            m_CostComponent                /* string 18    */ = 3;
  private static int            m_Description                   /* string 18    */ = 4;
  private static int            m_Quantity                   /* double 14    */ = 5;
  private static int            m_UnitOfQuantity               /* string 18    */ = 6;

//----------------------------------------------------------------------------
//        class setup information
//----------------------------------------------------------------------------
  private static int            s_memberCount  = 7;         /* number of members */
  private static int            s_vectorCount  = 0;         /* number of vectors */
  private static int            s_typeCount    = 0;         /* number of type dependencies */
  private static Type[]         s_typeElements = new Type[s_typeCount];

//----------------------------------------------------------------------------
//        constructors
//----------------------------------------------------------------------------
  public OtherRequirementsByReferenceActivity() : base( _TYPE_NAME )
    {
    }
  public OtherRequirementsByReferenceActivity( BusinessObject bo ) : base( bo )
    {
    }

//----------------------------------------------------------------------------
//        member access
//----------------------------------------------------------------------------
  /// <summary>Get member: ReferenceActivity.</summary>
  public String getReferenceActivity()
    {
    return (String) getPrimalMember( TypeCode.String, m_ReferenceActivity, null, true );
    }
  /// <summary>Check existence of member: ReferenceActivity.</summary>
  public bool hasReferenceActivity()
    {
    return hasMember( m_ReferenceActivity );
    }
  /// <summary>Set member: ReferenceActivity.</summary>
  public void setReferenceActivity(String p_ReferenceActivity)
    {
    setPrimalMember( TypeCode.String, m_ReferenceActivity, p_ReferenceActivity, TAG_ReferenceActivity, true );
    }

  /// <summary>Get member: LineNumber.</summary>
  public short getLineNumber()
    {
    return (short) getPrimalMember( TypeCode.Int16, m_LineNumber, null, true );
    }
  /// <summary>Check existence of member: LineNumber.</summary>
  public bool hasLineNumber()
    {
    return hasMember( m_LineNumber );
    }
  /// <summary>Set member: LineNumber.</summary>
  public void setLineNumber(short p_LineNumber)
    {
    setPrimalMember( TypeCode.Int16, m_LineNumber, p_LineNumber, TAG_LineNumber, true );
    }

  /// <summary>Get member: CostType.</summary>
  public byte getCostType()
    {
    return (byte) getPrimalMember( TypeCode.Byte, m_CostType, null, true );
    }
  /// <summary>Check existence of member: CostType.</summary>
  public bool hasCostType()
    {
    return hasMember( m_CostType );
    }
  /// <summary>Set member: CostType.</summary>
  public void setCostType(byte p_CostType)
    {
    setPrimalMember( TypeCode.Byte, m_CostType, p_CostType, TAG_CostType, true );
    }

  /// <summary>Get member: CostComponent.</summary>
  public String getCostComponent()
    {
    return (String) getPrimalMember( TypeCode.String, m_CostComponent, null, true );
    }
  /// <summary>Check existence of member: CostComponent.</summary>
  public bool hasCostComponent()
    {
    return hasMember( m_CostComponent );
    }
  /// <summary>Set member: CostComponent.</summary>
  public void setCostComponent(String p_CostComponent)
    {
    setPrimalMember( TypeCode.String, m_CostComponent, p_CostComponent, TAG_CostComponent, true );
    }

  /// <summary>Get member: Description.</summary>
  public String getDescription()
    {
    return (String) getPrimalMember( TypeCode.String, m_Description, null, true );
    }
  /// <summary>Check existence of member: Description.</summary>
  public bool hasDescription()
    {
    return hasMember( m_Description );
    }
  /// <summary>Set member: Description.</summary>
  public void setDescription(String p_Description)
    {
    setPrimalMember( TypeCode.String, m_Description, p_Description, TAG_Description, true );
    }

  /// <summary>Get member: Quantity.</summary>
  public double getQuantity( )
    {
    return (double) getPrimalMember( TypeCode.Double, m_Quantity, null, true );
    }
  /// <summary>Check existence of member: Quantity.</summary>
  public bool hasQuantity()
    {
    return hasMember( m_Quantity );
    }
  /// <summary>Set member: Quantity.</summary>
  public void setQuantity(double p_Quantity)
    {
    setPrimalMember( TypeCode.Double, m_Quantity, p_Quantity, TAG_Quantity, true );
    }

  /// <summary>Get member: UnitOfQuantity.</summary>
  public String getUnitOfQuantity()
    {
    return (String) getPrimalMember( TypeCode.String, m_UnitOfQuantity, null, true );
    }
  /// <summary>Check existence of member: UnitOfQuantity.</summary>
  public bool hasUnitOfQuantity()
    {
    return hasMember( m_UnitOfQuantity );
    }
  /// <summary>Set member: UnitOfQuantity.</summary>
  public void setUnitOfQuantity(String p_UnitOfQuantity)
    {
    setPrimalMember( TypeCode.String, m_UnitOfQuantity, p_UnitOfQuantity, TAG_UnitOfQuantity, true );
    }

//----------------------------------------------------------------------------
//        class initialization
//----------------------------------------------------------------------------
  /// <summary>
  ///   Initialize this class, to ensure class structure is open now
  /// </summary>
  public static Type initializeClass(  )
  {
    Type result = System.Type.GetType( _TYPE_NAME );
    return result;
  }
  
  static OtherRequirementsByReferenceActivity( )
  {
      setNames( System.Type.GetType( _TYPE_NAME ), new String[] { (String)_TAG_NAME, "OtherRequirementsByReferenceActivity" } );
      setDependencies( Type.GetType( _TYPE_NAME ), s_typeElements );

      initializeTypeInfo( _TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true );
      
      registerTagName( _TYPE_NAME, TAG_ReferenceActivity  , m_ReferenceActivity      , -1, -1 );
      registerTagName( _TYPE_NAME, TAG_LineNumber             , m_LineNumber              , -1, -1 );
      registerTagName( _TYPE_NAME, TAG_CostType               , m_CostType                , -1, -1 );
      registerTagName( _TYPE_NAME, TAG_CostComponent         , m_CostComponent          , -1, -1 );
      registerTagName( _TYPE_NAME, TAG_Description            , m_Description             , -1, -1 );
      registerTagName( _TYPE_NAME, TAG_Quantity            , m_Quantity             , -1, -1 );
      registerTagName( _TYPE_NAME, TAG_UnitOfQuantity        , m_UnitOfQuantity         , -1, -1 );
  }
  
} // class OtherRequirementsByReferenceActivity 


//****************************************************************************
//* Iterator class  : OtherRequirementsByReferenceActivityIterator
//****************************************************************************

[ClassInterface(ClassInterfaceType.AutoDual)]
  public class OtherRequirementsByReferenceActivityIterator 
  {
    private Iterator m_impl;
    public OtherRequirementsByReferenceActivityIterator( Iterator pImpl )
      { m_impl             = pImpl; }
    public bool hasMoreElements()
      { return m_impl.hasMoreElements(); }
    public OtherRequirementsByReferenceActivity nextElement()
      { return new OtherRequirementsByReferenceActivity( m_impl.nextElement() ); }
    public void setFetchSize( int iSize )
      { m_impl.setFetchSize( iSize ); }
  }


//****************************************************************************
//* Manager class   : OtherRequirementsByReferenceActivityManager
//****************************************************************************

[ClassInterface(ClassInterfaceType.AutoDual)]
public class OtherRequirementsByReferenceActivityManager : BusinessObjectManager
{
//----------------------------------------------------------------------------
//        class setup information
//----------------------------------------------------------------------------
  private static Type[] s_businessObjectTypes = 
  {
    System.Type.GetType( "OtherRequirementsByReferenceActivity" )
  };

//  Boi catalog definitions

  private static BaanSqlQuerySpec s_bsq_List;
  private static BaanSqlQuerySpec s_bsq_Show;

//----------------------------------------------------------------------------
//        constructors
//----------------------------------------------------------------------------
  public OtherRequirementsByReferenceActivityManager() { }

//----------------------------------------------------------------------------
//        element access
//----------------------------------------------------------------------------
  public OtherRequirementsByReferenceActivityIterator List( String p_FromReferenceActivity, String p_ToReferenceActivity, short p_FromLineNumber, short p_ToLineNumber )
    {
      String[] parameterArray =
      {
        p_FromReferenceActivity , p_ToReferenceActivity, p_FromLineNumber.ToString(), p_ToLineNumber.ToString()
      };
      return new OtherRequirementsByReferenceActivityIterator( baanSqlQueryIterator( s_bsq_List, parameterArray ) );
    }
  /// <summary>Add [List] request for Baan</summary>
  public void addList( String p_FromReferenceActivity, String p_ToReferenceActivity, short p_FromLineNumber, short p_ToLineNumber )
    {
      String[] parameterArray =
      {
        p_FromReferenceActivity , p_ToReferenceActivity, p_FromLineNumber.ToString(), p_ToLineNumber.ToString()
      };
      addBaanSqlQuery( s_bsq_List, parameterArray );
    }
  public OtherRequirementsByReferenceActivity Show( String p_ThisReferenceActivity, short p_ThisLineNumber )
    {
      String[] parameterArray =
      {
        p_ThisReferenceActivity , p_ThisLineNumber.ToString()
      };
      BusinessObject bo = baanSqlQueryBusinessObject( s_bsq_Show, parameterArray );
      return bo != null ? new OtherRequirementsByReferenceActivity( bo ) : null;
    }
  /// <summary>Add [Show] request for Baan</summary>
  public void addShow( String p_ThisReferenceActivity, short p_ThisLineNumber )
    {
      String[] parameterArray =
      {
        p_ThisReferenceActivity , p_ThisLineNumber.ToString()
      };
      addBaanSqlQuery( s_bsq_Show, parameterArray );
    }

  protected override Type[] getBusinessObjectTypes() { OtherRequirementsByReferenceActivity.initializeClass(); return s_businessObjectTypes; }
  
  static OtherRequirementsByReferenceActivityManager ()
  {
    BaanSqlQueryLayoutSpec bsql_ls;
    BaanSqlQueryParameterSpec[] arrayOfBsqParameterSpecs;
//
//    baansqlquery List definitions
//
    bsql_ls = null;
    s_bsq_List = new BaanSqlQuerySpec( 
      "select tsspc112.* from tsspc112 where tsspc112._index1 inrange {:FromReferenceActivity,:FromLineNumber} and {:ToReferenceActivity,:ToLineNumber}",
      "List",
      bsql_ls,
      System.Type.GetType( "OtherRequirementsByReferenceActivity" ) );
     
    arrayOfBsqParameterSpecs = new BaanSqlQueryParameterSpec[ 4 ];
    arrayOfBsqParameterSpecs[0] = new BaanSqlQueryParameterSpec( "FromReferenceActivity", "string", "tsspc112.crac"  );
    arrayOfBsqParameterSpecs[1] = new BaanSqlQueryParameterSpec( "ToReferenceActivity", "string", "tsspc112.crac"  );
    arrayOfBsqParameterSpecs[2] = new BaanSqlQueryParameterSpec( "FromLineNumber", "i2", "tsspc112.lino"  );
    arrayOfBsqParameterSpecs[3] = new BaanSqlQueryParameterSpec( "ToLineNumber", "i2"  , "tsspc112.lino"  );
    s_bsq_List.setParameters( arrayOfBsqParameterSpecs );
//
//    baansqlquery Show definitions
//
    bsql_ls = null;
    s_bsq_Show = new BaanSqlQuerySpec( 
      "select tsspc112.crac,tsspc112.lino,tsspc112.cotp,tsspc112.ccmp,tsspc112.desc,tsspc112.qoth,tsspc112.cuni from tsspc112 where tsspc112.crac = :ThisReferenceActivity and tsspc112.lino = :ThisLineNumber",
      "Show",
      bsql_ls,
      System.Type.GetType( "OtherRequirementsByReferenceActivity" ) );
     
    arrayOfBsqParameterSpecs = new BaanSqlQueryParameterSpec[ 2 ];
    arrayOfBsqParameterSpecs[0] = new BaanSqlQueryParameterSpec( "ThisReferenceActivity", "string", "tsspc112.crac"  );
    arrayOfBsqParameterSpecs[1] = new BaanSqlQueryParameterSpec( "ThisLineNumber", "i2", "tsspc112.lino"  );
    s_bsq_Show.setParameters( arrayOfBsqParameterSpecs );
  }

} // class OtherRequirementsByReferenceActivityManager 
