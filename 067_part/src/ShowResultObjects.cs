/*
 * Wraps the result document of a show call, which holds an Int32 return value, an optional
 * RecordSetObjects element and an optional BaanErrorDoc element. Getters and setters forward to
 * the BusinessObject base by member index, and the element getters wrap what they find in the
 * matching typed class. The static constructor registers the three tag names, the two element
 * types and the counts with BusinessObject before first use.
 */
using System; 
using System.Runtime.InteropServices; 
using OpenWorld.Adapter.Boi; 
 
//----------------------------------------------- 
// 'ShowResultObjects' Business Object Document 
//----------------------------------------------- 
 
[ClassInterface(ClassInterfaceType.AutoDual)] 
public class ShowResultObjects : BusinessObject 
{ 
 
 /// <summary>
 /// _TAG_NAME and TAG_ShowRetval hold the same text, so the document and its return-value member
 /// share one tag name.
 /// </summary>
 public static string _TAG_NAME = "tsboidll350004.show"; 
 private static string _TYPE_NAME = typeof(ShowResultObjects).AssemblyQualifiedName; 
 
 // Definition of member- and vector-elements: 
 
 static string TAG_ShowRetval = "tsboidll350004.show"; 
 static string TAG_RecordSetObjects = "recordsetobjects"; 
 static string TAG_BaanErrorDoc = "BaanErrorDoc"; 
 
 /// <summary>
 /// The m_ values 0 to 2 are member positions, while the c_ values are slots in s_typeElements: 0
 /// for RecordSetObjects and 1 for BaanErrorDoc.
 /// </summary>
 static int m_ShowRetval = 0; 
 static int m_RecordSetObjects = 1; 
 static int c_RecordSetObjects = 0; 
 static int m_BaanErrorDoc = 2; 
 static int c_BaanErrorDoc = 1; 
 
 static int s_memberCount = 3; 
 static int s_vectorCount = 0; 
 static int s_typeCount = 2; 
 static Type[] s_typeElements = new Type[s_typeCount]; 
 
 public ShowResultObjects() : base(_TYPE_NAME) 
 {} 
 
 public ShowResultObjects(BusinessObject bo) : base(bo) 
 {} 
 
 public int getShowRetval() 
 { 
   return 
((Int32)base.getPrimalMember(TypeCode.Int32,m_ShowRetval,null,true)); 
 } 
 
 public bool hasShowRetval() 
 { 
   return base.hasMember(m_ShowRetval); 
 } 
 
 public void setShowRetval(int p_ShowRetval) 
 { 
   base.setPrimalMember(TypeCode.Int32,m_ShowRetval, p_ShowRetval, TAG_ShowRetval, true); 
 } 
 
 public RecordSetObjects getRecordSetObjects() 
 { 
   BusinessObject bo = base.getMemberElement(m_RecordSetObjects); 
   // A missing element gives null rather than an empty wrapper, so callers can test the result
   // directly.
   return bo==null ? null : new RecordSetObjects(bo); 
 } 
 
 public bool hasRecordSetObjects() 
 { 
   return base.hasMember(m_RecordSetObjects); 
 } 
 
 public void setRecordSetObjects(RecordSetObjects p_RecordSetObjects) 
 { 
   base.setMemberBusinessElement(m_RecordSetObjects, p_RecordSetObjects); 
 } 
 
 public BaanErrorDoc getBaanErrorDoc() 
 { 
   BusinessObject bo = base.getMemberElement(m_BaanErrorDoc); 
   return bo==null ? null : new BaanErrorDoc(bo); 
 } 
 
 public bool hasBaanErrorDoc() 
 { 
   return base.hasMember(m_BaanErrorDoc); 
 } 
 
 public void setBaanErrorDoc(BaanErrorDoc p_BaanErrorDoc) 
 { 
   base.setMemberBusinessElement(m_BaanErrorDoc, p_BaanErrorDoc); 
 } 
 
 public static Type initializeClass() 
 { 
 return(Type.GetType(_TYPE_NAME)); 
 } 
 
 static ShowResultObjects() 
 { 
 // initialize static fields of class ShowResultObjects 
 
 s_typeElements[0] = RecordSetObjects.initializeClass(); 
 // The slot order must match the c_ indices; the RecordSetObjects call also runs that class's
 // static constructor first.
 s_typeElements[1] = BaanErrorDoc.initializeClass(); 
 
 // Fill fieldNames-array: 
 
 BusinessObject.setNames(Type.GetType(_TYPE_NAME),new string[] 
                  {_TAG_NAME,"ShowResultObjects"}); 
 
 // Register type dependencies: 
 
 BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements); 
 
 // Store type-specific data: 
 BusinessObject.initializeTypeInfo(_TYPE_NAME,_TAG_NAME,s_memberCount,s_vectorCount,s_typeElements,false); 
 
 // Register tag names: 
 
 BusinessObject.registerTagName(_TYPE_NAME,TAG_ShowRetval,m_ShowRetval,-1,-1); 
 // ShowRetval is a primitive and the type has no vectors, so it gets -1 for both extra indices,
 // while each element member passes its s_typeElements slot.
 BusinessObject.registerTagName(_TYPE_NAME,TAG_RecordSetObjects,m_RecordSetObjects,-1,c_RecordSetObjects); 
 BusinessObject.registerTagName(_TYPE_NAME,TAG_BaanErrorDoc,m_BaanErrorDoc,-1,c_BaanErrorDoc); 
 } 
} 
