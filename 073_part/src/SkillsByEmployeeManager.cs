/*
 * Queries table tsmdm135 for SkillsByEmployee records whose first index falls between a lower and
 * an upper bound, each made of employee, skill and object group. list runs the query and returns a
 * typed iterator. addList hands the same query spec and values to the base class and returns
 * nothing. A static field initializer builds the query spec, and the static constructor then
 * attaches its six named parameters.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterface(ClassInterfaceType.AutoDual)]
public class SkillsByEmployeeManager : BusinessObjectManager
{
    private static Type[] s_businessObjectTypes = new Type[] { Type.GetType(typeof(SkillsByEmployee).AssemblyQualifiedName) } ;

    public SkillsByEmployeeManager () {
    }

    //----------------------------------------------------

    public SkillsByEmployeeIterator list( string p_FromServiceEmployee, string p_ToServiceEmployee, string p_FromSkill, string p_ToSkill, string p_FromObjectGroup, string p_ToObjectGroup )
    {
        // The six values are listed in the same order as the parameter specs set in the static
        // constructor, each From bound followed by its To bound.
        return new SkillsByEmployeeIterator ( baanSqlQueryIterator(
                s_bsq_list,
                new String[]{ p_FromServiceEmployee, p_ToServiceEmployee, p_FromSkill, p_ToSkill, p_FromObjectGroup, p_ToObjectGroup  } ) );
    }

    public void addList( string p_FromServiceEmployee, string p_ToServiceEmployee, string p_FromSkill, string p_ToSkill, string p_FromObjectGroup, string p_ToObjectGroup )
    {
        addBaanSqlQuery(
                s_bsq_list,
                new String[]{ p_FromServiceEmployee, p_ToServiceEmployee, p_FromSkill, p_ToSkill, p_FromObjectGroup, p_ToObjectGroup  } );
    }


    protected override Type[] getBusinessObjectTypes() {
        // Calling a static method forces SkillsByEmployee's static constructor to run, so its type
        // information is registered before the manager uses the type.
        SkillsByEmployee.initializeClass() ;
        return s_businessObjectTypes ;
    }

    //----------------------------------------------------

    private static BaanSqlQueryLayoutSpec s_layout;

    /// <summary>
    /// The lower bound is the tuple of the three From values and the upper bound is the tuple of
    /// the three To values, in index field order.
    /// </summary>
    private static BaanSqlQuerySpec s_bsq_list
    = new BaanSqlQuerySpec  (
        "select tsmdm135.* from tsmdm135 where tsmdm135._index1 inrange {:FromServiceEmployee,:FromSkill,:FromObjectGroup} and {:ToServiceEmployee,:ToSkill,:ToObjectGroup}",
            "list",
            s_layout, // null for BaanSqlQueryLayoutSpec,
            Type.GetType(typeof(SkillsByEmployee).AssemblyQualifiedName)
    );

    static SkillsByEmployeeManager(){
    // Runs after the s_bsq_list initializer has built the spec. s_layout has no initializer, so it
    // is null when that initializer reads it.
    s_bsq_list.setParameters(   new BaanSqlQueryParameterSpec[] {
        new BaanSqlQueryParameterSpec( "FromServiceEmployee", "string", "tsmdm135.emno" ),
        new BaanSqlQueryParameterSpec( "ToServiceEmployee", "string", "tsmdm135.emno" ),
        new BaanSqlQueryParameterSpec( "FromSkill", "string", "tsmdm135.skll" ),
        new BaanSqlQueryParameterSpec( "ToSkill", "string", "tsmdm135.skll" ),
        new BaanSqlQueryParameterSpec( "FromObjectGroup", "string", "tsmdm135.cogr" ),
        new BaanSqlQueryParameterSpec( "ToObjectGroup", "string", "tsmdm135.cogr" )  }  );
}
}
