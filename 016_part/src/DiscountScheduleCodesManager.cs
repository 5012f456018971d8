/*
 * Runs two fixed queries on the tdpcg012 table and returns the rows as DiscountScheduleCodes. List
 * returns an iterator over a key range, and Show returns one record or null. The add variants pass
 * the same spec and arguments to addBaanSqlQuery instead of running the query. The static
 * constructor builds both query specs and their typed parameters before any instance method runs.
 */
using System;
using System.Runtime.InteropServices;
using OpenWorld.Adapter.Boi;

[ClassInterfaceAttribute(ClassInterfaceType.AutoDual)]
public class DiscountScheduleCodesManager : BusinessObjectManager {
    
    private static Type[] s_businessObjectTypes;
    private static BaanSqlQuerySpec s_bsq_List;
    private static BaanSqlQuerySpec s_bsq_Show;
    
    public DiscountScheduleCodesManager() {
    }
    
    public DiscountScheduleCodesIterator List(byte p_FromDiscountScheduleOrigin, byte p_ToDiscountScheduleOrigin, String p_FromDiscountSchedule, String p_ToDiscountSchedule) {
        // Arguments go in the order of the parameter specs at 196, not their order in the SQL
        // text; origins 1 to 3 with schedules "A" to "Z" become {"1","3","A","Z"}.
        return (new DiscountScheduleCodesIterator(this.baanSqlQueryIterator(s_bsq_List, new String[4] {p_FromDiscountScheduleOrigin.ToString(), p_ToDiscountScheduleOrigin.ToString(), p_FromDiscountSchedule, p_ToDiscountSchedule})));
    }

    public void addList(byte p_FromDiscountScheduleOrigin, byte p_ToDiscountScheduleOrigin, String p_FromDiscountSchedule, String p_ToDiscountSchedule) {
        this.addBaanSqlQuery(s_bsq_List, new String[4] {p_FromDiscountScheduleOrigin.ToString(), p_ToDiscountScheduleOrigin.ToString(), p_FromDiscountSchedule, p_ToDiscountSchedule});
    }
    
    public DiscountScheduleCodes Show(byte p_ThisDiscountScheduleOrigin, String p_ThisDiscountSchedule) {
        BusinessObject bo = this.baanSqlQueryBusinessObject(s_bsq_Show, new String[2] {p_ThisDiscountScheduleOrigin.ToString(), p_ThisDiscountSchedule});
        // A missing row comes back as null and is passed through, not wrapped.
        return ((bo != null) ? new DiscountScheduleCodes(bo) : null);
    }

    public void addShow(byte p_ThisDiscountScheduleOrigin, String p_ThisDiscountSchedule) {
        this.addBaanSqlQuery(s_bsq_Show, new String[2] {p_ThisDiscountScheduleOrigin.ToString(), p_ThisDiscountSchedule});
    }
    
    protected override Type[] getBusinessObjectTypes() {
        // Calling initializeClass ensures the DiscountScheduleCodes static registration has run
        // before its type is returned.
        DiscountScheduleCodes.initializeClass();
        return (s_businessObjectTypes);
    }
    
    static DiscountScheduleCodesManager() {
        s_businessObjectTypes = new Type[1] {Type.GetType("DiscountScheduleCodes")};
        
        // The range is taken on _index1 with paired bounds, so each bound combines an origin and a
        // schedule.
        s_bsq_List = new BaanSqlQuerySpec("select tdpcg012.* from tdpcg012 where tdpcg012._index1 inrange {:FromDiscountScheduleOrigin,:FromDiscountSchedule} and {:ToDiscountScheduleOrigin,:ToDiscountSchedule}", "List", null, Type.GetType("DiscountScheduleCodes"));
        // Byte parameters are typed "ui1" and bound to dsor; string parameters are bound to dssc.
        s_bsq_List.setParameters(new BaanSqlQueryParameterSpec[4] {new BaanSqlQueryParameterSpec("FromDiscountScheduleOrigin", "ui1", "tdpcg012.dsor"), new BaanSqlQueryParameterSpec("ToDiscountScheduleOrigin", "ui1", "tdpcg012.dsor"), new BaanSqlQueryParameterSpec("FromDiscountSchedule", "string", "tdpcg012.dssc"), new BaanSqlQueryParameterSpec("ToDiscountSchedule", "string", "tdpcg012.dssc")});

        // Matches both key columns exactly, so at most the single keyed row is expected.
        s_bsq_Show = new BaanSqlQuerySpec("select tdpcg012.* from tdpcg012 where tdpcg012.dsor = :ThisDiscountScheduleOrigin and tdpcg012.dssc = :ThisDiscountSchedule", "Show", null, Type.GetType("DiscountScheduleCodes"));
        s_bsq_Show.setParameters(new BaanSqlQueryParameterSpec[2] {new BaanSqlQueryParameterSpec("ThisDiscountScheduleOrigin", "ui1", "tdpcg012.dsor"), new BaanSqlQueryParameterSpec("ThisDiscountSchedule", "string", "tdpcg012.dssc")});
    }
}
