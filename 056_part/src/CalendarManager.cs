/*
 * Exposes calendar lookups to COM clients by running Baan SQL queries and calls into Baan DLL
 * functions, each described by a spec object built once. The static constructor creates every
 * BaanSqlQuerySpec and BaanDllCallSpec, gives it its parameter list, and stores it in a static
 * field. Each public method copies its arguments, as text, into a string array in the order the
 * spec declares its parameters, then passes spec and array to an inherited helper. Query methods
 * return a typed iterator or one wrapped record, and their add* twins hand the same array to
 * addBaanSqlQuery and return nothing. DLL-call methods wrap the returned BusinessObject in a typed
 * result, or return null when the helper returns null.
 */
using System;
using System.Runtime.InteropServices ;
using OpenWorld.Adapter.Boi ;
      
/// <summary>
/// AutoDual generates a dual COM class interface from the public members, so adding, removing,
/// reordering or re-typing a public method here changes the interface that COM clients bind to.
/// </summary>
[ClassInterface(ClassInterfaceType.AutoDual)]
public class CalendarManager : OpenWorld.Adapter.Boi.BusinessObjectManager
{

	/// <summary>
	/// DLL-call specs, one per DLL-backed public method; each is null until the static constructor
	/// assigns it, and the runtime runs that constructor before any member of the class is used.
	/// </summary>
	private static BaanDllCallSpec s_bdc_listUTCCalendarLinesForScheduler ;
	private static BaanDllCallSpec s_bdc_getCalendarException ;
	private static BaanDllCallSpec s_bdc_listUTCActualCalendarforPlanner ;
	private static BaanDllCallSpec s_bdc_listCalendarSelectionForESP ;
	private static BaanDllCallSpec s_bdc_showUTCCalendarLinesForScheduler ;
	private static BaanDllCallSpec s_bdc_listUTCActualCalendarforScheduler ;
	private static BaanDllCallSpec s_bdc_ListUTCActualCalendarForBSS ;
	private static BaanDllCallSpec s_bdc_getDerivationPath ;
	private static BaanDllCallSpec s_bdc_showStandardCalendar ;
	private static BaanDllCallSpec s_bdc_getCompanyCalendar ;
	/// <summary>
	/// Result types handed to the base class through getBusinessObjectTypes. Type.GetType with a
	/// bare, namespace-less name finds a type only in the calling assembly or mscorlib and yields
	/// null otherwise, so these strings must stay in step with the class names. This field
	/// initializer runs before the static constructor body.
	/// </summary>
	private static Type[] s_businessObjectTypes = { 
		Type.GetType("CalendarSelectionForESPList"),
		Type.GetType("listUTCActualCalendarforPlannerSuccessFlag"),
		Type.GetType("listUTCCalendarForSchedulerSuccessFlag"),
		Type.GetType("CalendarException"),
		Type.GetType("ReturnedStandardCalendar"),
		Type.GetType("listUTCActualCalendarForBSSSuccessFlag"),
		Type.GetType("DerivationPath"),
		Type.GetType("listUTCActualCalendarForSchedulerSuccessFlag"),
		Type.GetType("ActualCalendar"),
		Type.GetType("CompanyCalendar"),
		Type.GetType("CalendarLines"),
		Type.GetType("CalendarCodes"),
		Type.GetType("showUTCCalendarForSchedulerSuccessFlag")
		};
	/// <summary>
	/// SQL query specs, one per query method. listCalendarForPlanner and listCalendarCodes carry
	/// identical SQL text but stay separate specs, because only the former gets a layout and a
	/// sub-layout in the static constructor.
	/// </summary>
	private static BaanSqlQuerySpec s_bsq_showForScheduler ;
	private static BaanSqlQuerySpec s_bsq_listCalendars ;
	private static BaanSqlQuerySpec s_bsq_listForPlanner ;
	private static BaanSqlQuerySpec s_bsq_listCalendarForPlanner ;
	private static BaanSqlQuerySpec s_bsq_listActualCalendar ;
	private static BaanSqlQuerySpec s_bsq_ListChangedCalendarCodes ;
	private static BaanSqlQuerySpec s_bsq_showCalendarLine ;
	private static BaanSqlQuerySpec s_bsq_listForScheduler ;
	private static BaanSqlQuerySpec s_bsq_list ;
	private static BaanSqlQuerySpec s_bsq_listCalendarCodes ;
	private static BaanSqlQuerySpec s_bsq_listCalendarForScheduler ;
	private static BaanSqlQuerySpec s_bsq_showActualCalendarLine ;
	private static BaanSqlQuerySpec s_bsq_listActualCalendarLine ;
	private static BaanSqlQuerySpec s_bsq_show ;
	private static BaanSqlQuerySpec s_bsq_showCalendar ;
	private static BaanSqlQuerySpec s_bsq_listCalendarLine ;

	/// <summary>
	/// Nothing to set up per instance: every spec is static and built by the static constructor.
	/// </summary>
	public CalendarManager ()
	{
	}


       /// <summary>
       /// Reads tcccp010 rows whose first index lies between the two calendar codes and whose luca
       /// is on or after the given date, yielding CalendarCodes. Its spec is the only one with a
       /// sub-layout, a tcccp030 layout linked to the listForPlanner spec.
       /// </summary>
       public CalendarCodesIterator listCalendarForPlanner(string p_FromCalendarCode, string p_ToCalendarCode, string p_FromAvailabilityType, string p_ToAvailabilityType, DateTime p_LastUpdatedDate)
       {
               // Slot order follows the paramDef order declared for this spec in the static
               // constructor; keep the two in step when either one changes.
               string[] paramValues = new string[5];
               paramValues[0] = p_FromCalendarCode;
               paramValues[1] = p_ToCalendarCode;
               paramValues[2] = p_FromAvailabilityType;
               paramValues[3] = p_ToAvailabilityType;
               // The DateTime is turned into text by the inherited DateTime2String before it joins
               // the other string slots.
               paramValues[4] = DateTime2String(p_LastUpdatedDate);
               // The raw iterator from the base class is wrapped so callers get CalendarCodes
               // items; no rows are read in this method itself.
               return new CalendarCodesIterator(baanSqlQueryIterator(s_bsq_listCalendarForPlanner, paramValues));
       }

       /// <summary>
       /// Builds exactly the same five slots as listCalendarForPlanner but hands them to
       /// addBaanSqlQuery and returns nothing to the caller.
       /// </summary>
       public void addListCalendarForPlanner(string p_FromCalendarCode, string p_ToCalendarCode, string p_FromAvailabilityType, string p_ToAvailabilityType, DateTime p_LastUpdatedDate)
       {
               string[] paramValues = new string[5];
               paramValues[0] = p_FromCalendarCode;
               paramValues[1] = p_ToCalendarCode;
               paramValues[2] = p_FromAvailabilityType;
               paramValues[3] = p_ToAvailabilityType;
               paramValues[4] = DateTime2String(p_LastUpdatedDate);
               addBaanSqlQuery(s_bsq_listCalendarForPlanner, paramValues);
       }

	/// <summary>
	/// Calls the list.calendarlines.for.scheduler function of otcboidll0003 with ten range bounds
	/// plus set size, call id and set-complete text, and wraps the result in
	/// listUTCCalendarForSchedulerSuccessFlag.
	/// </summary>
	public listUTCCalendarForSchedulerSuccessFlag listUTCCalendarLinesForScheduler(string p_fromCalendar, string p_toCalendar, short p_fromYear, short p_toYear, short p_fromYearPart, short p_toYearPart, string p_fromDate, string p_toDate, byte p_fromSequenceNumber, byte p_toSequenceNumber, int p_SetSize, int p_CallId, string p_SetComplete)
	{
		// The spec declares 14 entries, one of them the out-scope CalendarLinesWrapperList at
		// position 10; the 13 values here match the other 13 entries in order, so p_SetSize in
		// slot 10 pairs with ssiz.
		string[] paramValues = new string[13];

		paramValues[ 0 ] = p_fromCalendar;
		paramValues[ 1 ] = p_toCalendar;
		// short values become plain decimal text; a year of 7 gives "7" and a negative value keeps
		// its minus sign. The C# type already keeps them within the i2 range of -32768 to 32767.
		paramValues[ 2 ] = p_fromYear.ToString() ;
		paramValues[ 3 ] = p_toYear.ToString() ;
		paramValues[ 4 ] = p_fromYearPart.ToString() ;
		paramValues[ 5 ] = p_toYearPart.ToString() ;
		paramValues[ 6 ] = p_fromDate;
		paramValues[ 7 ] = p_toDate;
		// byte values can only be 0 to 255, the range of the ui1 type these slots are declared
		// with.
		paramValues[ 8 ] = p_fromSequenceNumber.ToString() ;
		paramValues[ 9 ] = p_toSequenceNumber.ToString() ;
		// Set size, call id and set-complete text fill ssiz, clid and stcm; the spec declares clid
		// and stcm with error scope and ssiz with in scope.
		paramValues[ 10 ] = p_SetSize.ToString() ;
		paramValues[ 11 ] = p_CallId.ToString() ;
		paramValues[ 12 ] = p_SetComplete;
		// An empty BusinessObject array is passed, so no input objects accompany the string
		// parameters.
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_listUTCCalendarLinesForScheduler, paramValues, new BusinessObject[ 0 ]) ;
		// A null from the helper is passed straight back to the caller instead of being wrapped.
		return bO != null ? new listUTCCalendarForSchedulerSuccessFlag(bO) : null  ;
	}

       /// <summary>
       /// Reads tcccp030 rows whose first index equals the calendar and availability-type pair,
       /// joined to tcccp001 on ract and kept only where tcccp001.avlb equals tcyesno.yes, yielding
       /// ActualCalendar items.
       /// </summary>
       public ActualCalendarIterator showActualCalendarLine(string p_calendar, string p_AvailabilityType)
       {
               string[] paramValues = new string[2];
               paramValues[0] = p_calendar;
               paramValues[1] = p_AvailabilityType;
               return new ActualCalendarIterator(baanSqlQueryIterator(s_bsq_showActualCalendarLine, paramValues));
       }

       /// <summary>
       /// Same two slots as showActualCalendarLine, handed to addBaanSqlQuery; nothing is returned.
       /// </summary>
       public void addShowActualCalendarLine(string p_calendar, string p_AvailabilityType)
       {
               string[] paramValues = new string[2];
               paramValues[0] = p_calendar;
               paramValues[1] = p_AvailabilityType;
               addBaanSqlQuery(s_bsq_showActualCalendarLine, paramValues);
       }

	/// <summary>
	/// Calls get.calendar.exceptions in otcboidll0011. Its spec has six entries with the out-scope
	/// CalendarExceptionReference last, so the five values here fill positions 0 to 4 in order.
	/// </summary>
	public CalendarException getCalendarException(string p_CalendarID, string p_AvailabilityType, int p_SetSize, int p_CallId, string p_SetComplete)
	{
		string[] paramValues = new string[5];

		paramValues[ 0 ] = p_CalendarID;
		paramValues[ 1 ] = p_AvailabilityType;
		// With p_SetSize 100 and p_CallId 0 the slots hold "100" and "0"; int.ToString gives
		// decimal text for the i4 entries.
		paramValues[ 2 ] = p_SetSize.ToString() ;
		paramValues[ 3 ] = p_CallId.ToString() ;
		paramValues[ 4 ] = p_SetComplete;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_getCalendarException, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new CalendarException(bO) : null  ;
	}

       /// <summary>
       /// Reads tcccp030 on its second index between the composite keys {from calendar, from
       /// availability type} and {to calendar, to availability type}, keeping rows whose tcccp001
       /// record, matched on ract, has avlb equal to tcyesno.yes.
       /// </summary>
       public ActualCalendarIterator listActualCalendarLine(string p_FromCalendarID, string p_ToCalendarID, string p_FromAvailabilityType, string p_ToAvailabilityType)
       {
               string[] paramValues = new string[4];
               paramValues[0] = p_FromCalendarID;
               paramValues[1] = p_ToCalendarID;
               paramValues[2] = p_FromAvailabilityType;
               paramValues[3] = p_ToAvailabilityType;
               return new ActualCalendarIterator(baanSqlQueryIterator(s_bsq_listActualCalendarLine, paramValues));
       }

       /// <summary>
       /// Same four range bounds as listActualCalendarLine, passed to addBaanSqlQuery without
       /// returning anything.
       /// </summary>
       public void addListActualCalendarLine(string p_FromCalendarID, string p_ToCalendarID, string p_FromAvailabilityType, string p_ToAvailabilityType)
       {
               string[] paramValues = new string[4];
               paramValues[0] = p_FromCalendarID;
               paramValues[1] = p_ToCalendarID;
               paramValues[2] = p_FromAvailabilityType;
               paramValues[3] = p_ToAvailabilityType;
               addBaanSqlQuery(s_bsq_listActualCalendarLine, paramValues);
       }

       /// <summary>
       /// Ranges over the four-part first index of tcccp030: calendar, availability type, start
       /// date and start time. The dates arrive as strings and are passed through unchanged, unlike
       /// the DateTime arguments elsewhere that go through DateTime2String.
       /// </summary>
       public ActualCalendarIterator listActualCalendar(string p_FromCalendar, string p_ToCalendar, string p_FromAvailabilityTypeSRV, string p_ToAvailabilityTypeSRV, string p_FromStartDate, string p_ToStartDate, short p_FromStartTime, short p_ToStartTime)
       {
               string[] paramValues = new string[8];
               paramValues[0] = p_FromCalendar;
               paramValues[1] = p_ToCalendar;
               paramValues[2] = p_FromAvailabilityTypeSRV;
               paramValues[3] = p_ToAvailabilityTypeSRV;
               paramValues[4] = p_FromStartDate;
               paramValues[5] = p_ToStartDate;
               // Start times are shorts matching the i2 type declared for tcccp030.sttm; 930
               // becomes "930".
               paramValues[6] = p_FromStartTime.ToString() ;
               paramValues[7] = p_ToStartTime.ToString() ;
               return new ActualCalendarIterator(baanSqlQueryIterator(s_bsq_listActualCalendar, paramValues));
       }

       /// <summary>
       /// Fills the same eight slots as listActualCalendar and passes them to addBaanSqlQuery; no
       /// iterator is created.
       /// </summary>
       public void addListActualCalendar(string p_FromCalendar, string p_ToCalendar, string p_FromAvailabilityTypeSRV, string p_ToAvailabilityTypeSRV, string p_FromStartDate, string p_ToStartDate, short p_FromStartTime, short p_ToStartTime)
       {
               string[] paramValues = new string[8];
               paramValues[0] = p_FromCalendar;
               paramValues[1] = p_ToCalendar;
               paramValues[2] = p_FromAvailabilityTypeSRV;
               paramValues[3] = p_ToAvailabilityTypeSRV;
               paramValues[4] = p_FromStartDate;
               paramValues[5] = p_ToStartDate;
               paramValues[6] = p_FromStartTime.ToString() ;
               paramValues[7] = p_ToStartTime.ToString() ;
               addBaanSqlQuery(s_bsq_listActualCalendar, paramValues);
       }

	/// <summary>
	/// Calls list.utcactualcalendar.for.planner in otcboidll0004. Its spec declares nine entries
	/// with the out-scope wrapper at position 5, between LastUpdatedDate and ssiz, so the eight
	/// values here line up with the other entries in order.
	/// </summary>
	public listUTCActualCalendarforPlannerSuccessFlag listUTCActualCalendarforPlanner(string p_FromCalendarCode, string p_ToCalendarCode, string p_FromAvailabilityType, string p_ToAvailabilityType, DateTime p_LastUpdatedDate, int p_SetSize, int p_CallId, string p_SetComplete)
	{
		string[] paramValues = new string[8];

		paramValues[ 0 ] = p_FromCalendarCode;
		paramValues[ 1 ] = p_ToCalendarCode;
		paramValues[ 2 ] = p_FromAvailabilityType;
		paramValues[ 3 ] = p_ToAvailabilityType;
		// The DateTime goes through DateTime2String, matching the dateTime type declared for
		// LastUpdatedDate.
		paramValues[ 4 ] = DateTime2String(p_LastUpdatedDate);
		paramValues[ 5 ] = p_SetSize.ToString() ;
		paramValues[ 6 ] = p_CallId.ToString() ;
		paramValues[ 7 ] = p_SetComplete;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_listUTCActualCalendarforPlanner, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new listUTCActualCalendarforPlannerSuccessFlag(bO) : null  ;
	}

	/// <summary>
	/// Calls the ESP calendar-selection function of otcboidll0013 with only the three paging
	/// values; the out-scope CalendarSelectionForESPListReference is the fourth spec entry.
	/// </summary>
	public CalendarSelectionForESPList listCalendarSelectionForESP(int p_SetSize, int p_CallId, string p_SetComplete)
	{
		string[] paramValues = new string[3];

		paramValues[ 0 ] = p_SetSize.ToString() ;
		paramValues[ 1 ] = p_CallId.ToString() ;
		paramValues[ 2 ] = p_SetComplete;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_listCalendarSelectionForESP, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new CalendarSelectionForESPList(bO) : null  ;
	}

       /// <summary>
       /// Reads tcccp020 on its second index between {from calendar, from availability type} and
       /// {to calendar, to availability type}, keeping rows whose tcccp001 record has avlb equal to
       /// tcyesno.yes, as CalendarLines items.
       /// </summary>
       public CalendarLinesIterator listCalendarLine(string p_FromCalendarID, string p_ToCalendarID, string p_FromAvailabilityType, string p_ToAvailabilityType)
       {
               string[] paramValues = new string[4];
               paramValues[0] = p_FromCalendarID;
               paramValues[1] = p_ToCalendarID;
               paramValues[2] = p_FromAvailabilityType;
               paramValues[3] = p_ToAvailabilityType;
               return new CalendarLinesIterator(baanSqlQueryIterator(s_bsq_listCalendarLine, paramValues));
       }

       /// <summary>
       /// Same four bounds as listCalendarLine, handed to addBaanSqlQuery; nothing is returned.
       /// </summary>
       public void addListCalendarLine(string p_FromCalendarID, string p_ToCalendarID, string p_FromAvailabilityType, string p_ToAvailabilityType)
       {
               string[] paramValues = new string[4];
               paramValues[0] = p_FromCalendarID;
               paramValues[1] = p_ToCalendarID;
               paramValues[2] = p_FromAvailabilityType;
               paramValues[3] = p_ToAvailabilityType;
               addBaanSqlQuery(s_bsq_listCalendarLine, paramValues);
       }

       /// <summary>
       /// Returns every column of tcccp010 rows whose first index lies between the two calendar
       /// IDs, as CalendarCodes items.
       /// </summary>
       public CalendarCodesIterator listCalendars(string p_FromCalendarID, string p_ToCalendarID)
       {
               string[] paramValues = new string[2];
               paramValues[0] = p_FromCalendarID;
               paramValues[1] = p_ToCalendarID;
               return new CalendarCodesIterator(baanSqlQueryIterator(s_bsq_listCalendars, paramValues));
       }

       /// <summary>
       /// Two-slot twin of listCalendars for addBaanSqlQuery.
       /// </summary>
       public void addListCalendars(string p_FromCalendarID, string p_ToCalendarID)
       {
               string[] paramValues = new string[2];
               paramValues[0] = p_FromCalendarID;
               paramValues[1] = p_ToCalendarID;
               addBaanSqlQuery(s_bsq_listCalendars, paramValues);
       }

	/// <summary>
	/// Calls show.calendarlines.for.scheduler in otcboidll0003 with one full key; unlike the list
	/// call from the same DLL it sends no set size, call id or set-complete values, and its spec
	/// has five in-scope entries plus one out-scope entry.
	/// </summary>
	public showUTCCalendarForSchedulerSuccessFlag showUTCCalendarLinesForScheduler(string p_calendar, short p_year, short p_yearPart, string p_date, byte p_sequenceNumber)
	{
		string[] paramValues = new string[5];

		paramValues[ 0 ] = p_calendar;
		paramValues[ 1 ] = p_year.ToString() ;
		paramValues[ 2 ] = p_yearPart.ToString() ;
		paramValues[ 3 ] = p_date;
		paramValues[ 4 ] = p_sequenceNumber.ToString() ;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_showUTCCalendarLinesForScheduler, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new showUTCCalendarForSchedulerSuccessFlag(bO) : null  ;
	}

       /// <summary>
       /// Runs the same SQL text as listCalendarForPlanner through a separate spec that has no
       /// layout or sub-layout, so results come back as plain CalendarCodes.
       /// </summary>
       public CalendarCodesIterator listCalendarCodes(string p_FromCalendarCode, string p_ToCalendarCode, string p_FromAvailabilityType, string p_ToAvailabilityType, DateTime p_LastUpdatedDate)
       {
               string[] paramValues = new string[5];
               paramValues[0] = p_FromCalendarCode;
               paramValues[1] = p_ToCalendarCode;
               paramValues[2] = p_FromAvailabilityType;
               paramValues[3] = p_ToAvailabilityType;
               paramValues[4] = DateTime2String(p_LastUpdatedDate);
               return new CalendarCodesIterator(baanSqlQueryIterator(s_bsq_listCalendarCodes, paramValues));
       }

       /// <summary>
       /// Five-slot twin of listCalendarCodes for addBaanSqlQuery.
       /// </summary>
       public void addListCalendarCodes(string p_FromCalendarCode, string p_ToCalendarCode, string p_FromAvailabilityType, string p_ToAvailabilityType, DateTime p_LastUpdatedDate)
       {
               string[] paramValues = new string[5];
               paramValues[0] = p_FromCalendarCode;
               paramValues[1] = p_ToCalendarCode;
               paramValues[2] = p_FromAvailabilityType;
               paramValues[3] = p_ToAvailabilityType;
               paramValues[4] = DateTime2String(p_LastUpdatedDate);
               addBaanSqlQuery(s_bsq_listCalendarCodes, paramValues);
       }

	/// <summary>
	/// Calls list.utcactualcalendar.for.scheduler in otcboidll0004. The out-scope
	/// UTCActualCalendarWrapper sits at spec position 2, so p_SetSize in slot 2 pairs with ssiz at
	/// position 3.
	/// </summary>
	public listUTCActualCalendarForSchedulerSuccessFlag listUTCActualCalendarforScheduler(string p_FromCalendarCode, string p_ToCalendarCode, int p_SetSize, int p_CallId, string p_SetComplete)
	{
		string[] paramValues = new string[5];

		paramValues[ 0 ] = p_FromCalendarCode;
		paramValues[ 1 ] = p_ToCalendarCode;
		paramValues[ 2 ] = p_SetSize.ToString() ;
		paramValues[ 3 ] = p_CallId.ToString() ;
		paramValues[ 4 ] = p_SetComplete;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_listUTCActualCalendarforScheduler, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new listUTCActualCalendarForSchedulerSuccessFlag(bO) : null  ;
	}

       /// <summary>
       /// Looks up one tcccp020 row by the full five-part first-index key, joined to tirou000 and
       /// kept only where tcccp020.ract differs from tirou000.ract; returns a single CalendarLines
       /// or null when the helper returns null.
       /// </summary>
       public CalendarLines showForScheduler(string p_calendar, short p_year, short p_yearPart, string p_date, byte p_sequenceNumber)
       {
               string[] paramValues = new string[5];
               paramValues[0] = p_calendar;
               paramValues[1] = p_year.ToString() ;
               paramValues[2] = p_yearPart.ToString() ;
               paramValues[3] = p_date;
               paramValues[4] = p_sequenceNumber.ToString() ;
               BusinessObject bO = baanSqlQueryBusinessObject(s_bsq_showForScheduler, paramValues);
               return bO != null ? new CalendarLines(bO) : null ;
       }
 
       /// <summary>
       /// Five-slot twin of showForScheduler for addBaanSqlQuery.
       /// </summary>
       public void addShowForScheduler(string p_calendar, short p_year, short p_yearPart, string p_date, byte p_sequenceNumber)
       {
               string[] paramValues = new string[5];
               paramValues[0] = p_calendar;
               paramValues[1] = p_year.ToString() ;
               paramValues[2] = p_yearPart.ToString() ;
               paramValues[3] = p_date;
               paramValues[4] = p_sequenceNumber.ToString() ;
               addBaanSqlQuery(s_bsq_showForScheduler, paramValues);
       }

       /// <summary>
       /// Matches tcccp020 on its second index with the calendar and availability type and the
       /// tcccp001 avlb filter, and returns an iterator rather than one object, unlike show and
       /// showForScheduler.
       /// </summary>
       public CalendarLinesIterator showCalendarLine(string p_calendar, string p_AvailabilityType)
       {
               string[] paramValues = new string[2];
               paramValues[0] = p_calendar;
               paramValues[1] = p_AvailabilityType;
               return new CalendarLinesIterator(baanSqlQueryIterator(s_bsq_showCalendarLine, paramValues));
       }

       /// <summary>
       /// Two-slot twin of showCalendarLine for addBaanSqlQuery.
       /// </summary>
       public void addShowCalendarLine(string p_calendar, string p_AvailabilityType)
       {
               string[] paramValues = new string[2];
               paramValues[0] = p_calendar;
               paramValues[1] = p_AvailabilityType;
               addBaanSqlQuery(s_bsq_showCalendarLine, paramValues);
       }

       /// <summary>
       /// Reads six columns of tcccp030 in the calendar-code range, joined to tcccp010 on ccal with
       /// pstr equal to tcccp.pstr.no.str, and keeps rows whose ract equals tirou000.ract, the
       /// opposite of the test in showForScheduler and listForScheduler.
       /// </summary>
       public ActualCalendarIterator listCalendarForScheduler(string p_FromCalendarCode, string p_ToCalendarCode)
       {
               string[] paramValues = new string[2];
               paramValues[0] = p_FromCalendarCode;
               paramValues[1] = p_ToCalendarCode;
               return new ActualCalendarIterator(baanSqlQueryIterator(s_bsq_listCalendarForScheduler, paramValues));
       }

       /// <summary>
       /// Two-slot twin of listCalendarForScheduler for addBaanSqlQuery.
       /// </summary>
       public void addListCalendarForScheduler(string p_FromCalendarCode, string p_ToCalendarCode)
       {
               string[] paramValues = new string[2];
               paramValues[0] = p_FromCalendarCode;
               paramValues[1] = p_ToCalendarCode;
               addBaanSqlQuery(s_bsq_listCalendarForScheduler, paramValues);
       }

	/// <summary>
	/// Calls list.utcactualcalendar.for.bss in otcboidll0004 with the same eight bounds as
	/// listActualCalendar plus paging values. The spec has twelve entries with the out-scope
	/// wrapper at position 8, so the eleven values fill the rest in order.
	/// </summary>
	public listUTCActualCalendarForBSSSuccessFlag ListUTCActualCalendarForBSS(string p_FromCalendar, string p_ToCalendar, string p_FromAvailabilityTypeSRV, string p_ToAvailabilityTypeSRV, string p_FromStartDate, string p_ToStartDate, short p_FromStartTime, short p_ToStartTime, int p_SetSize, int p_CallId, string p_SetComplete)
	{
		string[] paramValues = new string[11];

		paramValues[ 0 ] = p_FromCalendar;
		paramValues[ 1 ] = p_ToCalendar;
		paramValues[ 2 ] = p_FromAvailabilityTypeSRV;
		paramValues[ 3 ] = p_ToAvailabilityTypeSRV;
		paramValues[ 4 ] = p_FromStartDate;
		paramValues[ 5 ] = p_ToStartDate;
		paramValues[ 6 ] = p_FromStartTime.ToString() ;
		paramValues[ 7 ] = p_ToStartTime.ToString() ;
		paramValues[ 8 ] = p_SetSize.ToString() ;
		paramValues[ 9 ] = p_CallId.ToString() ;
		paramValues[ 10 ] = p_SetComplete;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_ListUTCActualCalendarForBSS, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new listUTCActualCalendarForBSSSuccessFlag(bO) : null  ;
	}

       /// <summary>
       /// Reads tcccp010 rows whose first index lies in the code range and whose luac lies between
       /// the two DateTimes, each converted by DateTime2String.
       /// </summary>
       public CalendarCodesIterator ListChangedCalendarCodes(string p_FromChangedCalendarCode, string p_ToChangedCalendarCode, DateTime p_FromActualCalendarUpdatedOn, DateTime p_ToActualCalendarUpdatedOn)
       {
               string[] paramValues = new string[4];
               paramValues[0] = p_FromChangedCalendarCode;
               paramValues[1] = p_ToChangedCalendarCode;
               paramValues[2] = DateTime2String(p_FromActualCalendarUpdatedOn);
               paramValues[3] = DateTime2String(p_ToActualCalendarUpdatedOn);
               return new CalendarCodesIterator(baanSqlQueryIterator(s_bsq_ListChangedCalendarCodes, paramValues));
       }

       /// <summary>
       /// Four-slot twin of ListChangedCalendarCodes for addBaanSqlQuery.
       /// </summary>
       public void addListChangedCalendarCodes(string p_FromChangedCalendarCode, string p_ToChangedCalendarCode, DateTime p_FromActualCalendarUpdatedOn, DateTime p_ToActualCalendarUpdatedOn)
       {
               string[] paramValues = new string[4];
               paramValues[0] = p_FromChangedCalendarCode;
               paramValues[1] = p_ToChangedCalendarCode;
               paramValues[2] = DateTime2String(p_FromActualCalendarUpdatedOn);
               paramValues[3] = DateTime2String(p_ToActualCalendarUpdatedOn);
               addBaanSqlQuery(s_bsq_ListChangedCalendarCodes, paramValues);
       }

	/// <summary>
	/// Calls get.derivation.path in otcboidll0011 with two inputs and no paging values; the
	/// out-scope DerivationPathReference is the third spec entry.
	/// </summary>
	public DerivationPath getDerivationPath(string p_CalendarID, string p_AvailabilityType)
	{
		string[] paramValues = new string[2];

		paramValues[ 0 ] = p_CalendarID;
		paramValues[ 1 ] = p_AvailabilityType;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_getDerivationPath, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new DerivationPath(bO) : null  ;
	}

       /// <summary>
       /// Uses p_RefCalendar at both ends of the tcccp030 first-index range, so only the
       /// availability type varies and every row returned belongs to that one calendar. This spec
       /// also backs the sub-layout of listCalendarForPlanner.
       /// </summary>
       public ActualCalendarIterator listForPlanner(string p_RefCalendar, string p_FromAvailabilityType, string p_ToAvailabilityType)
       {
               string[] paramValues = new string[3];
               paramValues[0] = p_RefCalendar;
               paramValues[1] = p_FromAvailabilityType;
               paramValues[2] = p_ToAvailabilityType;
               return new ActualCalendarIterator(baanSqlQueryIterator(s_bsq_listForPlanner, paramValues));
       }

       /// <summary>
       /// Three-slot twin of listForPlanner for addBaanSqlQuery.
       /// </summary>
       public void addListForPlanner(string p_RefCalendar, string p_FromAvailabilityType, string p_ToAvailabilityType)
       {
               string[] paramValues = new string[3];
               paramValues[0] = p_RefCalendar;
               paramValues[1] = p_FromAvailabilityType;
               paramValues[2] = p_ToAvailabilityType;
               addBaanSqlQuery(s_bsq_listForPlanner, paramValues);
       }

	/// <summary>
	/// Calls show.standard.calendar in otcboidll0010 with only the availability type; the out-scope
	/// StandardCalendarReference is the second spec entry.
	/// </summary>
	public ReturnedStandardCalendar showStandardCalendar(string p_AvailabilityType)
	{
		string[] paramValues = new string[1];

		paramValues[ 0 ] = p_AvailabilityType;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_showStandardCalendar, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new ReturnedStandardCalendar(bO) : null  ;
	}

       /// <summary>
       /// Ranges over the full five-part first index of tcccp020 with no join, so it returns the
       /// rows listForScheduler would return plus those its tirou000 test removes.
       /// </summary>
       public CalendarLinesIterator list(string p_fromCalendar, string p_toCalendar, short p_fromYear, short p_toYear, short p_fromYearPart, short p_toYearPart, string p_fromDate, string p_toDate, byte p_fromSequenceNumber, byte p_toSequenceNumber)
       {
               string[] paramValues = new string[10];
               paramValues[0] = p_fromCalendar;
               paramValues[1] = p_toCalendar;
               paramValues[2] = p_fromYear.ToString() ;
               paramValues[3] = p_toYear.ToString() ;
               paramValues[4] = p_fromYearPart.ToString() ;
               paramValues[5] = p_toYearPart.ToString() ;
               paramValues[6] = p_fromDate;
               paramValues[7] = p_toDate;
               paramValues[8] = p_fromSequenceNumber.ToString() ;
               paramValues[9] = p_toSequenceNumber.ToString() ;
               return new CalendarLinesIterator(baanSqlQueryIterator(s_bsq_list, paramValues));
       }

       /// <summary>
       /// Ten-slot twin of list for addBaanSqlQuery.
       /// </summary>
       public void addList(string p_fromCalendar, string p_toCalendar, short p_fromYear, short p_toYear, short p_fromYearPart, short p_toYearPart, string p_fromDate, string p_toDate, byte p_fromSequenceNumber, byte p_toSequenceNumber)
       {
               string[] paramValues = new string[10];
               paramValues[0] = p_fromCalendar;
               paramValues[1] = p_toCalendar;
               paramValues[2] = p_fromYear.ToString() ;
               paramValues[3] = p_toYear.ToString() ;
               paramValues[4] = p_fromYearPart.ToString() ;
               paramValues[5] = p_toYearPart.ToString() ;
               paramValues[6] = p_fromDate;
               paramValues[7] = p_toDate;
               paramValues[8] = p_fromSequenceNumber.ToString() ;
               paramValues[9] = p_toSequenceNumber.ToString() ;
               addBaanSqlQuery(s_bsq_list, paramValues);
       }

	/// <summary>
	/// Calls get.company.calendar in otcboidll0010. The int company number becomes decimal text for
	/// the i4 Company entry, and the out-scope CompanyCalendarReference is the sixth spec entry.
	/// </summary>
	public CompanyCalendar getCompanyCalendar(int p_CompanyNumber, string p_AvailabilityType, int p_SetSize, int p_CallId, string p_SetComplete)
	{
		string[] paramValues = new string[5];

		paramValues[ 0 ] = p_CompanyNumber.ToString() ;
		paramValues[ 1 ] = p_AvailabilityType;
		paramValues[ 2 ] = p_SetSize.ToString() ;
		paramValues[ 3 ] = p_CallId.ToString() ;
		paramValues[ 4 ] = p_SetComplete;
		BusinessObject bO = baanDllCallBusinessObject(s_bdc_getCompanyCalendar, paramValues, new BusinessObject[ 0 ]) ;
		return bO != null ? new CompanyCalendar(bO) : null  ;
	}

       /// <summary>
       /// Fetches one tcccp010 row by its first-index key and wraps it as CalendarCodes, or returns
       /// null when the helper returns null.
       /// </summary>
       public CalendarCodes showCalendar(string p_CalendarID)
       {
               string[] paramValues = new string[1];
               paramValues[0] = p_CalendarID;
               BusinessObject bO = baanSqlQueryBusinessObject(s_bsq_showCalendar, paramValues);
               return bO != null ? new CalendarCodes(bO) : null ;
       }

       /// <summary>
       /// One-slot twin of showCalendar for addBaanSqlQuery.
       /// </summary>
       public void addShowCalendar(string p_CalendarID)
       {
               string[] paramValues = new string[1];
               paramValues[0] = p_CalendarID;
               addBaanSqlQuery(s_bsq_showCalendar, paramValues);
       }

       /// <summary>
       /// Same exact-key lookup on tcccp020 as showForScheduler but without the tirou000 join, so
       /// no test on ract is applied.
       /// </summary>
       public CalendarLines show(string p_calendar, short p_year, short p_yearPart, string p_date, byte p_sequenceNumber)
       {
               string[] paramValues = new string[5];
               paramValues[0] = p_calendar;
               paramValues[1] = p_year.ToString() ;
               paramValues[2] = p_yearPart.ToString() ;
               paramValues[3] = p_date;
               paramValues[4] = p_sequenceNumber.ToString() ;
               BusinessObject bO = baanSqlQueryBusinessObject(s_bsq_show, paramValues);
               return bO != null ? new CalendarLines(bO) : null ;
       }
 
       /// <summary>
       /// Five-slot twin of show for addBaanSqlQuery.
       /// </summary>
       public void addShow(string p_calendar, short p_year, short p_yearPart, string p_date, byte p_sequenceNumber)
       {
               string[] paramValues = new string[5];
               paramValues[0] = p_calendar;
               paramValues[1] = p_year.ToString() ;
               paramValues[2] = p_yearPart.ToString() ;
               paramValues[3] = p_date;
               paramValues[4] = p_sequenceNumber.ToString() ;
               addBaanSqlQuery(s_bsq_show, paramValues);
       }

       /// <summary>
       /// Five-part range on the tcccp020 first index, joined to tirou000 and keeping rows whose
       /// ract differs from tirou000.ract.
       /// </summary>
       public CalendarLinesIterator listForScheduler(string p_fromCalendar, string p_toCalendar, short p_fromYear, short p_toYear, short p_fromYearPart, short p_toYearPart, string p_fromDate, string p_toDate, byte p_fromSequenceNumber, byte p_toSequenceNumber)
       {
               string[] paramValues = new string[10];
               paramValues[0] = p_fromCalendar;
               paramValues[1] = p_toCalendar;
               paramValues[2] = p_fromYear.ToString() ;
               paramValues[3] = p_toYear.ToString() ;
               paramValues[4] = p_fromYearPart.ToString() ;
               paramValues[5] = p_toYearPart.ToString() ;
               paramValues[6] = p_fromDate;
               paramValues[7] = p_toDate;
               paramValues[8] = p_fromSequenceNumber.ToString() ;
               paramValues[9] = p_toSequenceNumber.ToString() ;
               return new CalendarLinesIterator(baanSqlQueryIterator(s_bsq_listForScheduler, paramValues));
       }

       /// <summary>
       /// Ten-slot twin of listForScheduler for addBaanSqlQuery.
       /// </summary>
       public void addListForScheduler(string p_fromCalendar, string p_toCalendar, short p_fromYear, short p_toYear, short p_fromYearPart, short p_toYearPart, string p_fromDate, string p_toDate, byte p_fromSequenceNumber, byte p_toSequenceNumber)
       {
               string[] paramValues = new string[10];
               paramValues[0] = p_fromCalendar;
               paramValues[1] = p_toCalendar;
               paramValues[2] = p_fromYear.ToString() ;
               paramValues[3] = p_toYear.ToString() ;
               paramValues[4] = p_fromYearPart.ToString() ;
               paramValues[5] = p_toYearPart.ToString() ;
               paramValues[6] = p_fromDate;
               paramValues[7] = p_toDate;
               paramValues[8] = p_fromSequenceNumber.ToString() ;
               paramValues[9] = p_toSequenceNumber.ToString() ;
               addBaanSqlQuery(s_bsq_listForScheduler, paramValues);
       }

	/// <summary>
	/// Calls initializeClass on each of the thirteen result types, in the same order as the entries
	/// of s_businessObjectTypes, before handing back that static array; it returns the array
	/// itself, so a caller that writes into it changes it for every instance.
	/// </summary>
	protected override Type[] getBusinessObjectTypes()
	{
		CalendarSelectionForESPList.initializeClass() ;
		listUTCActualCalendarforPlannerSuccessFlag.initializeClass() ;
		listUTCCalendarForSchedulerSuccessFlag.initializeClass() ;
		CalendarException.initializeClass() ;
		ReturnedStandardCalendar.initializeClass() ;
		listUTCActualCalendarForBSSSuccessFlag.initializeClass() ;
		DerivationPath.initializeClass() ;
		listUTCActualCalendarForSchedulerSuccessFlag.initializeClass() ;
		ActualCalendar.initializeClass() ;
		CompanyCalendar.initializeClass() ;
		CalendarLines.initializeClass() ;
		CalendarCodes.initializeClass() ;
		showUTCCalendarForSchedulerSuccessFlag.initializeClass() ;
		return s_businessObjectTypes ;
	}

	/// <summary>
	/// Runs once, before first use of the class. It reuses the locals bsqLayout, paramDef and
	/// bdcParamDef for every spec, but gives each a fresh array, so no two specs share a parameter
	/// list.
	/// </summary>
	static CalendarManager()
	{

		BaanSqlQueryLayoutSpec bsqLayout;
		BaanSqlQueryParameterSpec[] paramDef ;
		BaanSqlQuerySubLayoutSpec[] subLayout ;
		BaanDllCallParameterSpec[] bdcParamDef;

		// bsqLayout is reset to null before each query spec that takes no layout, so a layout
		// built for one spec never carries over to the next.
		bsqLayout = null;
		// Constructor arguments are the SQL text, the query name, the layout and the result type;
		// the :names in the SQL are the parameter names declared next.
		s_bsq_showForScheduler = new BaanSqlQuerySpec(
			"select tcccp020.* from tcccp020, tirou000 where tcccp020._index1 = {:calendar, :year, :yearPart, :date, :sequenceNumber} and tcccp020.ract != tirou000.ract",
			"showForScheduler", bsqLayout, Type.GetType("CalendarLines") ) ;
		// Each parameter spec gives a name matching a :placeholder, a type string and a column;
		// the i2, ui1 and date types line up with the short, byte and string arguments of show and
		// showForScheduler.
		paramDef = new BaanSqlQueryParameterSpec[5];
		paramDef[0] = new BaanSqlQueryParameterSpec("calendar", "string", "tcccp020.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("year", "i2", "tcccp020.year");
		paramDef[2] = new BaanSqlQueryParameterSpec("yearPart", "i2", "tcccp020.yrpt");
		paramDef[3] = new BaanSqlQueryParameterSpec("date", "date", "tcccp020.date");
		paramDef[4] = new BaanSqlQueryParameterSpec("sequenceNumber", "ui1", "tcccp020.sern");
		s_bsq_showForScheduler.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_listCalendars = new BaanSqlQuerySpec(
			"select tcccp010.* from tcccp010 where tcccp010._index1 inrange {:FromCalendarID} and {:ToCalendarID}",
			"listCalendars", bsqLayout, Type.GetType("CalendarCodes") ) ;
		paramDef = new BaanSqlQueryParameterSpec[2];
		paramDef[0] = new BaanSqlQueryParameterSpec("FromCalendarID", "string", "tcccp030.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("ToCalendarID", "string", "tcccp030.ccal");
		s_bsq_listCalendars.setParameters(paramDef);
		bsqLayout = null;
		// The SQL literal is joined from two pieces; the embedded tab characters are only
		// whitespace inside the statement.
		s_bsq_listForPlanner = new BaanSqlQuerySpec(
			"select tcccp030.ccal, tcccp030.ract,tcccp030.stdt, tcccp030.sttm, tcccp030.endt, tcccp030.entm from tcccp030  " + 
			"\t\twhere tcccp030._index1 inrange {:RefCalendar, :FromAvailabilityType } and {:RefCalendar, :ToAvailabilityType}",
			"listForPlanner", bsqLayout, Type.GetType("ActualCalendar") ) ;
		paramDef = new BaanSqlQueryParameterSpec[3];
		paramDef[0] = new BaanSqlQueryParameterSpec("RefCalendar", "string", "tcccp010.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("FromAvailabilityType", "string", null);
		paramDef[2] = new BaanSqlQueryParameterSpec("ToAvailabilityType", "string", null);
		s_bsq_listForPlanner.setParameters(paramDef);
		// listCalendarForPlanner is the one query spec in this sequence built with a non-null
		// layout, over tcccp010, and it later receives the tcccp030 sub-layout.
		bsqLayout = new BaanSqlQueryLayoutSpec( "tcccp010", false);
		s_bsq_listCalendarForPlanner = new BaanSqlQuerySpec(
			"select tcccp010.ccal, tcccp010.dsca, tcccp010.luca from tcccp010 where tcccp010._index1 inrange {:FromCalendarCode} and {:ToCalendarCode} and tcccp010.luca >= :LastUpdatedDate",
			"listCalendarForPlanner", bsqLayout, Type.GetType("CalendarCodes") ) ;
		paramDef = new BaanSqlQueryParameterSpec[5];
		paramDef[0] = new BaanSqlQueryParameterSpec("FromCalendarCode", "string", "tcccp030.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("ToCalendarCode", "string", "tcccp030.ccal");
		paramDef[2] = new BaanSqlQueryParameterSpec("FromAvailabilityType", "string", null);
		paramDef[3] = new BaanSqlQueryParameterSpec("ToAvailabilityType", "string", null);
		paramDef[4] = new BaanSqlQueryParameterSpec("LastUpdatedDate", "dateTime", null);
		s_bsq_listCalendarForPlanner.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_listActualCalendar = new BaanSqlQuerySpec(
			"select tcccp030.* from tcccp030 where tcccp030._index1 inrange {:FromCalendar,:FromAvailabilityTypeSRV,:FromStartDate,:FromStartTime} and {:ToCalendar,:ToAvailabilityTypeSRV,:ToStartDate,:ToStartTime}",
			"listActualCalendar", bsqLayout, Type.GetType("ActualCalendar") ) ;
		paramDef = new BaanSqlQueryParameterSpec[8];
		paramDef[0] = new BaanSqlQueryParameterSpec("FromCalendar", "string", "tcccp030.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("ToCalendar", "string", "tcccp030.ccal");
		paramDef[2] = new BaanSqlQueryParameterSpec("FromAvailabilityTypeSRV", "string", "tcccp030.ract");
		paramDef[3] = new BaanSqlQueryParameterSpec("ToAvailabilityTypeSRV", "string", "tcccp030.ract");
		paramDef[4] = new BaanSqlQueryParameterSpec("FromStartDate", "date", "tcccp030.stdt");
		paramDef[5] = new BaanSqlQueryParameterSpec("ToStartDate", "date", "tcccp030.stdt");
		paramDef[6] = new BaanSqlQueryParameterSpec("FromStartTime", "i2", "tcccp030.sttm");
		paramDef[7] = new BaanSqlQueryParameterSpec("ToStartTime", "i2", "tcccp030.sttm");
		s_bsq_listActualCalendar.setParameters(paramDef);
		bsqLayout = null;
		// Two range conditions apply together: the code range on the first index and the luac
		// range on the last-update column.
		s_bsq_ListChangedCalendarCodes = new BaanSqlQuerySpec(
			"select tcccp010.* from tcccp010 where tcccp010._index1 inrange {:FromChangedCalendarCode} and {:ToChangedCalendarCode} and tcccp010.luac inrange :FromActualCalendarUpdatedOn and :ToActualCalendarUpdatedOn",
			"ListChangedCalendarCodes", bsqLayout, Type.GetType("CalendarCodes") ) ;
		paramDef = new BaanSqlQueryParameterSpec[4];
		paramDef[0] = new BaanSqlQueryParameterSpec("FromChangedCalendarCode", "string", "tcccp010.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("ToChangedCalendarCode", "string", "tcccp010.ccal");
		paramDef[2] = new BaanSqlQueryParameterSpec("FromActualCalendarUpdatedOn", "dateTime", "tcccp010.luac");
		paramDef[3] = new BaanSqlQueryParameterSpec("ToActualCalendarUpdatedOn", "dateTime", "tcccp010.luac");
		s_bsq_ListChangedCalendarCodes.setParameters(paramDef);
		bsqLayout = null;
		// The braces form {tcccp020.ract} keys tcccp001 by the joined row's ract, so each calendar
		// line is checked against its own tcccp001 record.
		s_bsq_showCalendarLine = new BaanSqlQuerySpec(
			"select tcccp020.* from tcccp020, tcccp001 where tcccp020._index2 = {:calendar, :AvailabilityType} and tcccp001._index1 = {tcccp020.ract} and tcccp001.avlb = tcyesno.yes",
			"showCalendarLine", bsqLayout, Type.GetType("CalendarLines") ) ;
		paramDef = new BaanSqlQueryParameterSpec[2];
		paramDef[0] = new BaanSqlQueryParameterSpec("calendar", "string", "tcccp020.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("AvailabilityType", "string", "tcccp020.ract");
		s_bsq_showCalendarLine.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_listForScheduler = new BaanSqlQuerySpec(
			"select tcccp020.* from tcccp020, tirou000 where tcccp020._index1 inrange {:fromCalendar, :fromYear, :fromYearPart, :fromDate, :fromSequenceNumber} and {:toCalendar,:toYear,:toYearPart,:toDate,:toSequenceNumber} and tcccp020.ract != tirou000.ract",
			"listForScheduler", bsqLayout, Type.GetType("CalendarLines") ) ;
		paramDef = new BaanSqlQueryParameterSpec[10];
		paramDef[0] = new BaanSqlQueryParameterSpec("fromCalendar", "string", "tcccp020.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("toCalendar", "string", "tcccp020.ccal");
		paramDef[2] = new BaanSqlQueryParameterSpec("fromYear", "i2", "tcccp020.year");
		paramDef[3] = new BaanSqlQueryParameterSpec("toYear", "i2", "tcccp020.year");
		paramDef[4] = new BaanSqlQueryParameterSpec("fromYearPart", "i2", "tcccp020.yrpt");
		paramDef[5] = new BaanSqlQueryParameterSpec("toYearPart", "i2", "tcccp020.yrpt");
		paramDef[6] = new BaanSqlQueryParameterSpec("fromDate", "date", "tcccp020.date");
		paramDef[7] = new BaanSqlQueryParameterSpec("toDate", "date", "tcccp020.date");
		paramDef[8] = new BaanSqlQueryParameterSpec("fromSequenceNumber", "ui1", "tcccp020.sern");
		paramDef[9] = new BaanSqlQueryParameterSpec("toSequenceNumber", "ui1", "tcccp020.sern");
		s_bsq_listForScheduler.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_list = new BaanSqlQuerySpec(
			"select tcccp020.* from tcccp020 where tcccp020._index1 inrange {:fromCalendar,:fromYear,:fromYearPart,:fromDate,:fromSequenceNumber} and {:toCalendar,:toYear,:toYearPart,:toDate,:toSequenceNumber}",
			"list", bsqLayout, Type.GetType("CalendarLines") ) ;
		paramDef = new BaanSqlQueryParameterSpec[10];
		paramDef[0] = new BaanSqlQueryParameterSpec("fromCalendar", "string", "tcccp020.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("toCalendar", "string", "tcccp020.ccal");
		paramDef[2] = new BaanSqlQueryParameterSpec("fromYear", "i2", "tcccp020.year");
		paramDef[3] = new BaanSqlQueryParameterSpec("toYear", "i2", "tcccp020.year");
		paramDef[4] = new BaanSqlQueryParameterSpec("fromYearPart", "i2", "tcccp020.yrpt");
		paramDef[5] = new BaanSqlQueryParameterSpec("toYearPart", "i2", "tcccp020.yrpt");
		paramDef[6] = new BaanSqlQueryParameterSpec("fromDate", "date", "tcccp020.date");
		paramDef[7] = new BaanSqlQueryParameterSpec("toDate", "date", "tcccp020.date");
		paramDef[8] = new BaanSqlQueryParameterSpec("fromSequenceNumber", "ui1", "tcccp020.sern");
		paramDef[9] = new BaanSqlQueryParameterSpec("toSequenceNumber", "ui1", "tcccp020.sern");
		s_bsq_list.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_listCalendarCodes = new BaanSqlQuerySpec(
			"select tcccp010.ccal, tcccp010.dsca, tcccp010.luca from tcccp010 where tcccp010._index1 inrange {:FromCalendarCode} and {:ToCalendarCode} and tcccp010.luca >= :LastUpdatedDate",
			"listCalendarCodes", bsqLayout, Type.GetType("CalendarCodes") ) ;
		paramDef = new BaanSqlQueryParameterSpec[5];
		paramDef[0] = new BaanSqlQueryParameterSpec("FromCalendarCode", "string", "tcccp030.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("ToCalendarCode", "string", "tcccp030.ccal");
		paramDef[2] = new BaanSqlQueryParameterSpec("FromAvailabilityType", "string", null);
		paramDef[3] = new BaanSqlQueryParameterSpec("ToAvailabilityType", "string", null);
		paramDef[4] = new BaanSqlQueryParameterSpec("LastUpdatedDate", "dateTime", null);
		s_bsq_listCalendarCodes.setParameters(paramDef);
		bsqLayout = null;
		// tcccp010 is joined only to test pstr against tcccp.pstr.no.str; its columns are not
		// selected.
		s_bsq_listCalendarForScheduler = new BaanSqlQuerySpec(
			"select tcccp030.ccal, tcccp030.ract,tcccp030.stdt, tcccp030.sttm, tcccp030.endt, tcccp030.entm from tcccp030, tirou000, tcccp010 where tcccp030._index1 inrange {:FromCalendarCode} and {:ToCalendarCode}  and  tcccp010.ccal = tcccp030.ccal and tcccp010.pstr = tcccp.pstr.no.str and tcccp030.ract = tirou000.ract",
			"listCalendarForScheduler", bsqLayout, Type.GetType("ActualCalendar") ) ;
		paramDef = new BaanSqlQueryParameterSpec[2];
		paramDef[0] = new BaanSqlQueryParameterSpec("FromCalendarCode", "string", "tcccp030.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("ToCalendarCode", "string", "tcccp030.ccal");
		s_bsq_listCalendarForScheduler.setParameters(paramDef);
		bsqLayout = null;
		// Two pieces joined with +, the second starting with tab characters that serve as
		// whitespace.
		s_bsq_showActualCalendarLine = new BaanSqlQuerySpec(
			"select tcccp030.* from tcccp030, tcccp001 where tcccp030._index1 = {:calendar, :AvailabilityType} and  " +
			"\t\ttcccp001._index1 = {tcccp030.ract} and tcccp001.avlb = tcyesno.yes",
			"showActualCalendarLine", bsqLayout, Type.GetType("ActualCalendar") ) ;
		paramDef = new BaanSqlQueryParameterSpec[2];
		paramDef[0] = new BaanSqlQueryParameterSpec("calendar", "string", "tcccp020.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("AvailabilityType", "string", "tcccp020.ract");
		s_bsq_showActualCalendarLine.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_listActualCalendarLine = new BaanSqlQuerySpec(
			"select tcccp030.* from tcccp030, tcccp001 where tcccp030._index2 inrange {:FromCalendarID, :FromAvailabilityType} and {:ToCalendarID,:ToAvailabilityType} " +
			"\t\tand tcccp001._index1 = {tcccp030.ract} and tcccp001.avlb = tcyesno.yes",
			"listActualCalendarLine", bsqLayout, Type.GetType("ActualCalendar") ) ;
		paramDef = new BaanSqlQueryParameterSpec[4];
		paramDef[0] = new BaanSqlQueryParameterSpec("FromCalendarID", "string", "tcccp030.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("ToCalendarID", "string", "tcccp030.ccal");
		paramDef[2] = new BaanSqlQueryParameterSpec("FromAvailabilityType", "string", null);
		paramDef[3] = new BaanSqlQueryParameterSpec("ToAvailabilityType", "string", null);
		s_bsq_listActualCalendarLine.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_show = new BaanSqlQuerySpec(
			"select tcccp020.* from tcccp020 where tcccp020._index1 = {:calendar, :year, :yearPart, :date, :sequenceNumber}",
			"show", bsqLayout, Type.GetType("CalendarLines") ) ;
		paramDef = new BaanSqlQueryParameterSpec[5];
		paramDef[0] = new BaanSqlQueryParameterSpec("calendar", "string", "tcccp020.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("year", "i2", "tcccp020.year");
		paramDef[2] = new BaanSqlQueryParameterSpec("yearPart", "i2", "tcccp020.yrpt");
		paramDef[3] = new BaanSqlQueryParameterSpec("date", "date", "tcccp020.date");
		paramDef[4] = new BaanSqlQueryParameterSpec("sequenceNumber", "ui1", "tcccp020.sern");
		s_bsq_show.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_showCalendar = new BaanSqlQuerySpec(
			"select tcccp010.* from tcccp010 where tcccp010._index1 = {:CalendarID}",
			"showCalendar", bsqLayout, Type.GetType("CalendarCodes") ) ;
		paramDef = new BaanSqlQueryParameterSpec[1];
		paramDef[0] = new BaanSqlQueryParameterSpec("CalendarID", "string", "tcccp010.ccal");
		s_bsq_showCalendar.setParameters(paramDef);
		bsqLayout = null;
		s_bsq_listCalendarLine = new BaanSqlQuerySpec(
			"select tcccp020.* from tcccp020, tcccp001 where tcccp020._index2  " +
			"\t\tinrange {:FromCalendarID, :FromAvailabilityType} and {:ToCalendarID,:ToAvailabilityType} and tcccp001._index1 = {tcccp020.ract} and  " +
			"\t\ttcccp001.avlb = tcyesno.yes",
			"listCalendarLine", bsqLayout, Type.GetType("CalendarLines") ) ;
		paramDef = new BaanSqlQueryParameterSpec[4];
		paramDef[0] = new BaanSqlQueryParameterSpec("FromCalendarID", "string", "tcccp030.ccal");
		paramDef[1] = new BaanSqlQueryParameterSpec("ToCalendarID", "string", "tcccp030.ccal");
		paramDef[2] = new BaanSqlQueryParameterSpec("FromAvailabilityType", "string", null);
		paramDef[3] = new BaanSqlQueryParameterSpec("ToAvailabilityType", "string", null);
		s_bsq_listCalendarLine.setParameters(paramDef);
		// The sub-layout is built only after both s_bsq_listForPlanner and
		// s_bsq_listCalendarForPlanner exist; moved above their construction, the layoutDef access
		// on the still-null field would throw NullReferenceException.
		subLayout = new BaanSqlQuerySubLayoutSpec[ 1 ];
		// Reassigning the local creates a new tcccp030 layout object and leaves the tcccp010
		// layout already given to listCalendarForPlanner untouched.
		bsqLayout = new BaanSqlQueryLayoutSpec( "tcccp030", false);
		// Links the tcccp030 layout to the listForPlanner spec, with the three boolean flags given
		// as shown.
		subLayout[0] = new BaanSqlQuerySubLayoutSpec( bsqLayout , true,
		s_bsq_listForPlanner, true, true );
		// Attaches the single-entry sub-layout array to the layout held by the
		// listCalendarForPlanner spec.
		s_bsq_listCalendarForPlanner.layoutDef.setSubLayouts(subLayout);

		// DLL-call spec arguments are the DLL name, the function name, then either null and
		// "elements" or "i4" and null, then the result type; the three otcboidll0004 functions use
		// the "i4" form.
		s_bdc_listUTCCalendarLinesForScheduler = new BaanDllCallSpec( "otcboidll0003", "tcboi.dll0003.list.calendarlines.for.scheduler", null, "elements", Type.GetType("listUTCCalendarForSchedulerSuccessFlag" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 14 ];
		// Each parameter spec takes a flag that is true only for out-scope entries, the scope, the
		// name, the type and an extra string that appears only on string-typed entries.
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "fromCalendar", "string", "9" );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "toCalendar", "string", "9" );
		bdcParamDef[2] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "fromYear", "i2", null );
		bdcParamDef[3] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "toYear", "i2", null );
		bdcParamDef[4] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "fromYearPart", "i2", null );
		bdcParamDef[5] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "toYearPart", "i2", null );
		bdcParamDef[6] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "fromDate", "date", null );
		bdcParamDef[7] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "toDate", "date", null );
		bdcParamDef[8] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "fromSequenceNumber", "ui1", null );
		bdcParamDef[9] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "toSequenceNumber", "ui1", null );
		// The out-scope entry takes no value from the caller's array, which is why
		// listUTCCalendarLinesForScheduler builds 13 values for these 14 entries.
		bdcParamDef[10] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "CalendarLinesWrapperList", "CalendarLinesWrapperList", null );
		bdcParamDef[11] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ssiz", "i4", null );
		bdcParamDef[12] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "clid", "i4", null );
		bdcParamDef[13] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "stcm", "string", "1" );
		s_bdc_listUTCCalendarLinesForScheduler.setParameters(bdcParamDef);
		// Six entries, the out-scope reference last; getCalendarException supplies the first five.
		s_bdc_getCalendarException = new BaanDllCallSpec( "otcboidll0011", "tcboidll0011.get.calendar.exceptions", null, "elements", Type.GetType("CalendarException" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 6 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "CalendarID", "string", "9" );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "AvailabilityType", "string", "6" );
		bdcParamDef[2] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ssiz", "i4", null );
		bdcParamDef[3] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "clid", "i4", null );
		bdcParamDef[4] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "stcm", "string", "1" );
		bdcParamDef[5] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "CalendarExceptionReference", "CalendarExceptionReference", null );
		s_bdc_getCalendarException.setParameters(bdcParamDef);
		// Nine entries with the out-scope wrapper at index 5; listUTCActualCalendarforPlanner
		// supplies values for the other eight in this order.
		s_bdc_listUTCActualCalendarforPlanner = new BaanDllCallSpec( "otcboidll0004", "tcboi.dll0004.list.utcactualcalendar.for.planner", "i4", null, Type.GetType("listUTCActualCalendarforPlannerSuccessFlag" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 9 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "FromCalendarCode", "string", "9" );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ToCalendarCode", "string", "9" );
		bdcParamDef[2] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "FromAvailabilityType", "string", "6" );
		bdcParamDef[3] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ToAvailabilityType", "string", "6" );
		bdcParamDef[4] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "LastUpdatedDate", "dateTime", null );
		bdcParamDef[5] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "UTCPlannerActualCalendarWrapper", "UTCPlannerActualCalendarWrapper", null );
		bdcParamDef[6] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ssiz", "i4", null );
		bdcParamDef[7] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "clid", "i4", null );
		bdcParamDef[8] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "stcm", "string", "1" );
		s_bdc_listUTCActualCalendarforPlanner.setParameters(bdcParamDef);
		// Four entries, three paging values then the out-scope reference, matching the three
		// values listCalendarSelectionForESP sends.
		s_bdc_listCalendarSelectionForESP = new BaanDllCallSpec( "otcboidll0013", "tcboidll0013.listcalendarsselectionsforesp", null, "elements", Type.GetType("CalendarSelectionForESPList" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 4 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ssiz", "i4", null );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "clid", "i4", null );
		bdcParamDef[2] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "stcm", "string", "1" );
		bdcParamDef[3] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "CalendarSelectionForESPListReference", "CalendarSelectionForESPListReference", null );
		s_bdc_listCalendarSelectionForESP.setParameters(bdcParamDef);
		// Same DLL as the scheduler list call but a different function; five in-scope key parts
		// and no paging entries.
		s_bdc_showUTCCalendarLinesForScheduler = new BaanDllCallSpec( "otcboidll0003", "tcboi.dll0003.show.calendarlines.for.scheduler", null, "elements", Type.GetType("showUTCCalendarForSchedulerSuccessFlag" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 6 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "calendar", "string", "9" );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "year", "i2", null );
		bdcParamDef[2] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "yearPart", "i2", null );
		bdcParamDef[3] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "date", "date", null );
		bdcParamDef[4] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "sequenceNumber", "ui1", null );
		bdcParamDef[5] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "CalendarLinesWrapperShow", "CalendarLinesWrapperShow", null );
		s_bdc_showUTCCalendarLinesForScheduler.setParameters(bdcParamDef);
		// Six entries with the out-scope wrapper at index 2, between the two codes and ssiz.
		s_bdc_listUTCActualCalendarforScheduler = new BaanDllCallSpec( "otcboidll0004", "tcboi.dll0004.list.utcactualcalendar.for.scheduler", "i4", null, Type.GetType("listUTCActualCalendarForSchedulerSuccessFlag" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 6 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "FromCalendarCode", "string", "9" );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ToCalendarCode", "string", "9" );
		bdcParamDef[2] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "UTCActualCalendarWrapper", "UTCActualCalendarWrapper", null );
		bdcParamDef[3] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ssiz", "i4", null );
		bdcParamDef[4] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "clid", "i4", null );
		bdcParamDef[5] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "stcm", "string", "1" );
		s_bdc_listUTCActualCalendarforScheduler.setParameters(bdcParamDef);
		// Twelve entries mirroring listActualCalendar's eight bounds, then the out-scope wrapper,
		// then ssiz, clid and stcm.
		s_bdc_ListUTCActualCalendarForBSS = new BaanDllCallSpec( "otcboidll0004", "tcboi.dll0004.list.utcactualcalendar.for.bss", "i4", null, Type.GetType("listUTCActualCalendarForBSSSuccessFlag" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 12 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "FromCalendar", "string", "9" );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ToCalendar", "string", "9" );
		bdcParamDef[2] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "FromAvailabilityTypeSRV", "string", "6" );
		bdcParamDef[3] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ToAvailabilityTypeSRV", "string", "6" );
		bdcParamDef[4] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "FromStartDate", "date", null );
		bdcParamDef[5] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ToStartDate", "date", null );
		bdcParamDef[6] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "FromStartTime", "i2", null );
		bdcParamDef[7] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ToStartTime", "i2", null );
		bdcParamDef[8] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "UTCActualCalendarForBSSWrapper", "UTCActualCalendarForBSSWrapper", null );
		bdcParamDef[9] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ssiz", "i4", null );
		bdcParamDef[10] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "clid", "i4", null );
		bdcParamDef[11] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "stcm", "string", "1" );
		s_bdc_ListUTCActualCalendarForBSS.setParameters(bdcParamDef);
		// Three entries, two inputs then the out-scope reference.
		s_bdc_getDerivationPath = new BaanDllCallSpec( "otcboidll0011", "tcboi.dll0011.get.derivation.path", null, "elements", Type.GetType("DerivationPath" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 3 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "CalendarID", "string", "9" );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "AvailabilityType", "string", "6" );
		bdcParamDef[2] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "DerivationPathReference", "DerivationPathReference", null );
		s_bdc_getDerivationPath.setParameters(bdcParamDef);
		// Two entries: the availability type and the out-scope reference.
		s_bdc_showStandardCalendar = new BaanDllCallSpec( "otcboidll0010", "tcboi.dll0010.show.standard.calendar", null, "elements", Type.GetType("ReturnedStandardCalendar" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 2 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "AvailabilityType", "string", "6" );
		bdcParamDef[1] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "StandardCalendarReference", "StandardCalendarReference", null );
		s_bdc_showStandardCalendar.setParameters(bdcParamDef);
		// Six entries; Company is declared i4, matching the int argument of getCompanyCalendar.
		s_bdc_getCompanyCalendar = new BaanDllCallSpec( "otcboidll0010", "tcboi.dll0010.get.company.calendar", null, "elements", Type.GetType("CompanyCalendar" ) );
		bdcParamDef = new BaanDllCallParameterSpec[ 6 ];
		bdcParamDef[0] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "Company", "i4", null );
		bdcParamDef[1] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "AvailabilityType", "string", "6" );
		bdcParamDef[2] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_IN, "ssiz", "i4", null );
		bdcParamDef[3] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "clid", "i4", null );
		bdcParamDef[4] = new BaanDllCallParameterSpec( false, BaanDllCallParameterSpec.SCOPE_ERROR, "stcm", "string", "1" );
		bdcParamDef[5] = new BaanDllCallParameterSpec( true, BaanDllCallParameterSpec.SCOPE_OUT, "CompanyCalendarReference", "CompanyCalendarReference", null );
		s_bdc_getCompanyCalendar.setParameters(bdcParamDef);
	}
}
