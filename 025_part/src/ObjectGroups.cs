/*
 * Defines a record type with three string members, each held in a numbered slot of the
 * BusinessObject base and addressed by a short tag. The static constructor runs once per process,
 * before any instance is used. It registers the type's names, its empty dependency list, its slot
 * count and each tag-to-slot pairing. Each member has a get, has and set method that pass the same
 * slot index to the base, and initializeClass lets other code force that registration to run.
 */
using System;
using OpenWorld.Adapter.Boi;

[System.Runtime.InteropServices.ClassInterface(System.Runtime.InteropServices.ClassInterfaceType.AutoDual)]
public class ObjectGroups:BusinessObject
{
  public static string _TAG_NAME = "tscfg010";

  /// <summary>
  /// Type.GetType with a bare name resolves only while the class stays in the global namespace of
  /// this assembly; otherwise it returns null and reading AssemblyQualifiedName throws during type
  /// initialization.
  /// </summary>
  static private String _TYPE_NAME      =  Type.GetType("ObjectGroups").AssemblyQualifiedName;

  static private String TAG_ObjectGroup   =  "cogr";
  static private String TAG_Description   =  "desc";
  static private String TAG_LaborRate   =  "clrt";


  /// <summary>
  /// Slot indices must stay distinct and below s_memberCount, because each one is registered
  /// against a tag and used by the accessors.
  /// </summary>
  static private int  m_ObjectGroup   =  0;
  static private int  m_Description   =  1;
  static private int  m_LaborRate   =  2;


  static private int  s_memberCount     =  3;
  static private int  s_vectorCount     =  0;
  static private int  s_typeCount       =  0;
  /// <summary>
  /// Static initializers run in text order, so s_typeCount is already 0 here and the array is
  /// empty, which means no other types are registered as dependencies.
  /// </summary>
  static private Type[]  s_typeElements = new Type[s_typeCount];


/*--< static initializer >-----------------------------------------*/
	static ObjectGroups()
	{
    BusinessObject.setNames ( Type.GetType(_TYPE_NAME),new string[]{_TAG_NAME,"ObjectGroups"} );
    BusinessObject.setDependencies
           ( Type.GetType (_TYPE_NAME) , s_typeElements );
    BusinessObject.initializeTypeInfo ( _TYPE_NAME, _TAG_NAME,
          s_memberCount, s_vectorCount, s_typeElements , true );
    BusinessObject.registerTagName ( _TYPE_NAME, TAG_ObjectGroup,
          m_ObjectGroup , -1 , -1 );
    BusinessObject.registerTagName ( _TYPE_NAME, TAG_Description,
          m_Description , -1 , -1 );
    BusinessObject.registerTagName ( _TYPE_NAME, TAG_LaborRate,
          m_LaborRate , -1 , -1 );
  }



/*--< constructors >-----------------------------------------------*/
	public ObjectGroups():base (  _TYPE_NAME )
	{
  }


  /// <summary>
  /// Wraps an existing base object, as the iterator and manager do with query results.
  /// </summary>
  public ObjectGroups ( BusinessObject bo ):base (bo )
  {
  }


  /*--< class methods >----------------------------------------------*/
  public string getObjectGroup()
  { return /*m-getMemberValue*/ (string) getPrimalMember 
                ( TypeCode.String, m_ObjectGroup, null , true );
  }
  public System.Boolean hasObjectGroup()
  { return hasMember ( m_ObjectGroup ); }

  public void setObjectGroup( /*m-function-parameters*/String p_ObjectGroup)
  { setPrimalMember ( TypeCode.String , m_ObjectGroup, 
                          p_ObjectGroup /*m-compose*/, TAG_ObjectGroup, true ) ; }


  public string getDescription()
  { return /*m-getMemberValue*/ (string) getPrimalMember 
                ( TypeCode.String, m_Description, null , true );
  }
  public System.Boolean hasDescription()
  { return hasMember ( m_Description ); }

  public void setDescription( /*m-function-parameters*/String p_Description)
  { setPrimalMember ( TypeCode.String , m_Description, 
                          p_Description /*m-compose*/, TAG_Description, true ) ; }


  public string getLaborRate()
  { return /*m-getMemberValue*/ (string) getPrimalMember 
                ( TypeCode.String, m_LaborRate, null , true );
  }
  public System.Boolean hasLaborRate()
  { return hasMember ( m_LaborRate ); }

  /// <summary>
  /// The labor rate is stored as a string like the other members, with no numeric conversion.
  /// </summary>
  public void setLaborRate( /*m-function-parameters*/String p_LaborRate)
  { setPrimalMember ( TypeCode.String , m_LaborRate, 
                          p_LaborRate /*m-compose*/, TAG_LaborRate, true ) ; }



  /*--< initializeClass >-------------------------------------------*/
  public static System.Type initializeClass(){ 
    // Calling this static method runs the static constructor first, so the type is registered by
    // the time its Type is returned.
    return Type.GetType(_TYPE_NAME) ;
  }

} // class ObjectGroups
