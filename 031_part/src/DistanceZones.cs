/*
 * Represents one distance zone record with two string members, a zone code and a description, kept
 * in indexed member slots of the business object base. The static constructor must run before
 * anything else. It resolves the assembly-qualified type name, gives the members slots 0 and 1,
 * and registers names, counts and tag names. The accessors then read and write through those slot
 * indices, and each setter passes its matching tag.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDispatch)]
public class DistanceZones : BusinessObject
 {
  public static String _TAG_NAME = "tsmdm120";

  private static String _TYPE_NAME;

  private static String TAG_DistanceZone;

  private static String TAG_Description;

  private static int m_DistanceZone;

  private static int m_Description;

  private static int s_memberCount;

  private static int s_vectorCount;

  private static int s_typeCount;

  private static Type[] s_typeElements;

  /// <summary>
  /// Relies on the static constructor having already set _TYPE_NAME, which it always does before
  /// the first instance is built.
  /// </summary>
  public DistanceZones() : base(_TYPE_NAME)
   {
   }

  public DistanceZones(BusinessObject bo) : base(bo)
   {
   }

  public String getDistanceZone() => ((String)getPrimalMember(TypeCode.String, m_DistanceZone, null, true));

  public bool hasDistanceZone() => hasMember(m_DistanceZone);

  public void setDistanceZone(String p_DistanceZone)
   {
     setPrimalMember(TypeCode.String, m_DistanceZone, p_DistanceZone, TAG_DistanceZone, true);
   }

  public String getDescription() => ((String)getPrimalMember(TypeCode.String, m_Description, null, true));

  public bool hasDescription() => hasMember(m_Description);

  public void setDescription(String p_Description)
   {
     setPrimalMember(TypeCode.String, m_Description, p_Description, TAG_Description, true);
   }

  public static Type initializeClass() => Type.GetType(_TYPE_NAME);

  static DistanceZones()
   {
     // Resolves the unqualified class name in this assembly and keeps the assembly-qualified form
     // used by every registration call below.
     _TYPE_NAME = (Type.GetType("DistanceZones")).AssemblyQualifiedName;
     TAG_DistanceZone = "czon";
     TAG_Description = "desc";
     m_DistanceZone = 0;
     m_Description = 1;
     s_memberCount = 2;
     s_vectorCount = 0;
     s_typeCount = 0;
     // s_typeCount is zero, so this array is empty and no dependent types are registered.
     s_typeElements = new Type[s_typeCount];
     BusinessObject.setNames(Type.GetType(_TYPE_NAME), new[] {_TAG_NAME,"DistanceZones",});
     BusinessObject.setDependencies(Type.GetType(_TYPE_NAME), s_typeElements);
     BusinessObject.initializeTypeInfo(_TYPE_NAME, _TAG_NAME, s_memberCount, s_vectorCount, s_typeElements, true);
     // The tag strings and indices here must agree with the TAG_ and m_ fields: czon maps to slot
     // 0 and desc to slot 1.
     BusinessObject.registerTagName(_TYPE_NAME, "czon", 0, -1, -1);
     BusinessObject.registerTagName(_TYPE_NAME, "desc", 1, -1, -1);
   }
}
