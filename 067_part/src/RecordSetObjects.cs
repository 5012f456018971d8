/*
 * Wraps a business object whose only content is a repeatable list of Objects elements. Each
 * accessor forwards to the BusinessObject base with member index 0 and vector index 0. The static
 * constructor runs once, before first use, and registers the type's names, element type and counts
 * with BusinessObject.
 */
using System; 
using System.Runtime.InteropServices; 
using OpenWorld.Adapter.Boi; 
 
//----------------------------------------------- 
// 'RecordSetObjects' Business Object Document 
//----------------------------------------------- 
 
[ClassInterface(ClassInterfaceType.AutoDual)] 
public class RecordSetObjects : BusinessObject 
{ 
 
 public static string _TAG_NAME = "recordsetobjects"; 
 private static string _TYPE_NAME = typeof(RecordSetObjects).AssemblyQualifiedName; 
 
 // Definition of member- and vector-elements: 
 
 static string TAG_Objects = Objects._TAG_NAME; 
 
 /// <summary>
 /// All three are 0 because Objects is the only member, the only vector and the only entry in
 /// s_typeElements; registerTagName receives the same values, so the accessors and the registration
 /// agree.
 /// </summary>
 static int m_Objects = 0; 
 static int v_Objects = 0; 
 static int c_Objects = 0; 
 
 static int s_memberCount = 1; 
 static int s_vectorCount = 1; 
 static int s_typeCount = 1; 
 /// <summary>
 /// Static initializers run in textual order, so s_typeCount is already 1 here and the array gets
 /// one slot.
 /// </summary>
 static Type[] s_typeElements = new Type[s_typeCount]; 
 
 public RecordSetObjects() : base(_TYPE_NAME) 
 {} 
 
 public RecordSetObjects(BusinessObject bo) : base(bo) 
 {} 
 
 public int sizeObjects() 
 { 
   return (base.sizeVectorElements(v_Objects)); 
 } 
 
 public Objects getObjectsAt(int index) 
 { 
   return(new Objects(base.getMemberBusinessElementAt(v_Objects,index))); 
 } 
 
 public void addObjects(Objects p_Objects) 
 { 
   base.addMemberBusinessElement(m_Objects, p_Objects, v_Objects); 
 } 
 
 public void setObjectsAt(Objects p_Objects, int index) 
 { 
   base.setMemberBusinessElementAt(m_Objects, p_Objects, v_Objects,index); 
 } 
 
 public void insertObjectsAt(Objects p_Objects, int index) 
 { 
   base.insertMemberBusinessElementAt(m_Objects, p_Objects, v_Objects, index); 
 } 
 
 public void removeAllObjects() 
 { 
   base.removeAllMemberBusinessElement(m_Objects, v_Objects); 
 } 
 
 public void removeObjectsAt(int index) 
 { 
   base.removeMemberBusinessElementAt(m_Objects, v_Objects,index,"v_Objects"); 
 } 
 
 public bool removeObjects(Objects p_Objects) 
 { 
   return (base.removeMemberBusinessElement(m_Objects, p_Objects, v_Objects,"v_Objects")); 
 } 
 
 public static Type initializeClass() 
 { 
 // Calling this static method first runs the static constructor, so ShowResultObjects gets this
 // type registered before its own registration.
 return(Type.GetType(_TYPE_NAME)); 
 } 
 
 /// <summary>
 /// The slot is filled before setDependencies and initializeTypeInfo read s_typeElements; in the
 /// reverse order they would see null.
 /// </summary>
 static RecordSetObjects() 
 { 
 // initialize static fields of class RecordSetObjects 
 
 s_typeElements[0] = Objects.initializeClass(); 
 
 // Fill fieldNames-array: 
 
 BusinessObject.setNames(Type.GetType(_TYPE_NAME),new string[] 
                  {_TAG_NAME,"RecordSetObjects"}); 
 
 // Register type dependencies: 
 
 BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements); 
 
 // Store type-specific data: 
 BusinessObject.initializeTypeInfo(_TYPE_NAME,_TAG_NAME,s_memberCount,s_vectorCount,s_typeElements,false); 
 
 // Register tag names: 
 
 BusinessObject.registerTagName(_TYPE_NAME,TAG_Objects,m_Objects,v_Objects,c_Objects); 
 } 
} 
