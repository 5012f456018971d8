/*
 * Wraps a business object record with two members: a single-precision solution time in minutes at
 * index 0 and a string description at index 1. The static constructor registers the type's names,
 * its empty dependency list, its member count and each tag-to-index pair with the base class. The
 * getters, has-checks and setters then pass those indexes and type codes to the base class
 * members.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class PriorityTimeScale : BusinessObject {
   public static readonly String _TAG_NAME = "tsclm024";
   private static readonly String _TYPE_NAME = Type.GetType("PriorityTimeScale").AssemblyQualifiedName;

   private static readonly string TAG_SolutionTimeInMinutes = "sltt";
   private static readonly string TAG_Description = "desc";

   /// <summary>
   /// Member indexes must stay distinct, must stay below s_memberCount and must match the pairs
   /// given to registerTagName.
   /// </summary>
   private readonly static int m_SolutionTimeInMinutes = 0;
   private readonly static int m_Description = 1;

   private static readonly int s_memberCount = 2;
   private static readonly int s_vectorCount = 0;
   private static readonly int s_typeCount = 0;

   private static readonly Type[] s_typeElements = new Type[s_typeCount];

   static PriorityTimeScale() {
      setNames(Type.GetType(_TYPE_NAME), new String[] { _TAG_NAME, "PriorityTimeScale" });
      setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
      initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
      registerTagName(_TYPE_NAME, TAG_SolutionTimeInMinutes, m_SolutionTimeInMinutes);
      registerTagName(_TYPE_NAME, TAG_Description, m_Description);
   }

   public PriorityTimeScale() : base(_TYPE_NAME) {
   }

   public PriorityTimeScale(BusinessObject bo) : base(bo) {
   }

   public Single getSolutionTimeInMinutes() {
      return (Single)getPrimalMember(TypeCode.Single, m_SolutionTimeInMinutes, null, true);
   }
   public bool hasSolutionTimeInMinutes() {
      return hasMember(m_SolutionTimeInMinutes);
   }
   public void setSolutionTimeInMinutes(Single p_SolutionTimeInMinutes) {
      setPrimalMember(TypeCode.Single, m_SolutionTimeInMinutes, p_SolutionTimeInMinutes, TAG_SolutionTimeInMinutes, true);
   }
   public String getDescription() {
      return (String)getPrimalMember(TypeCode.String, m_Description, null, true);
   }
   public bool hasDescription() {
      return hasMember(m_Description);
   }
   public void setDescription(String p_Description) {
      setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
   }

   /// <summary>
   /// Calling this static method makes the static constructor run first, so the type's registration
   /// is complete before the type is returned.
   /// </summary>
   public static Type initializeClass() {
      return Type.GetType(_TYPE_NAME);
   }
}
