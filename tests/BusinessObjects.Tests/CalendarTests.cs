using System.Collections.Generic;
using OpenWorld.Adapter.Boi;
using Xunit;

// Calendar part (056): CalendarManager's queries, queued queries and ERP function calls.
public class CalendarTests
{
	/// <summary>
	/// xUnit builds a new instance for each test, so every test points the back end at Calendar.xml
	/// before its calls; the back end reads the variable again at each call.
	/// </summary>
	public CalendarTests()
	{
		BackEnd.Use("Calendar.xml");
	}

	/// <summary>
	/// Example: a line of calendar CAL1, year 2009, year part 1, date 2009-01-05, sequence 1 and
	/// type DAY reads "CAL1 2009/1 2009-01-05 #1 DAY".
	/// </summary>
	static string Line(CalendarLines l)
	{
		return l.getCalendar() + " " + l.getYear() + "/" + l.getYearPart() + " " + l.getDate() + " #" + l.getSequenceNumber() + " " + l.getAvailabilityType();
	}

	[Fact]
	public void ListReturnsTheCalendarLinesOfTheKeyRange()
	{
		CalendarLinesIterator it = new CalendarManager().list("CAL1", "CAL2", 2009, 2009, 0, 9, "2009-01-01", "2009-06-30", 0, 9);
		List<string> found = new List<string>();
		while (it.hasMoreElements())
			found.Add(Line(it.nextElement()));
		// The expected lines and their order are the ones the back end keeps after filtering and
		// ordering the rows of Calendar.xml.
		Assert.Equal(new[] { "CAL1 2009/1 2009-01-05 #1 DAY", "CAL1 2009/1 2009-01-10 #2 WKND" }, found);
	}

	[Fact]
	public void ShowReturnsTheLineOfTheKeyOrNull()
	{
		CalendarManager m = new CalendarManager();
		Assert.Equal("CAL1 2009/1 2009-01-10 #2 WKND", Line(m.show("CAL1", 2009, 1, "2009-01-10", 2)));
		// Sequence 3 matches no row, so baanSqlQueryBusinessObject gets an empty list and returns
		// null rather than throwing.
		Assert.Null(m.show("CAL1", 2009, 1, "2009-01-10", 3));
	}

	[Fact]
	public void QueuedQueriesReturnTheirObjectsInTheOrderQueued()
	{
		CalendarManager m = new CalendarManager();
		m.addListCalendars("CAL2", "CAL3");
		m.addShow("CAL2", 2009, 2, "2009-07-01", 1);
		// runQueuedQueries runs both queued queries in the order queued and empties the queue, so
		// the two calendar codes come before the line from addShow.
		Iterator it = m.runQueuedQueries();
		// The iterator yields plain BusinessObject instances, so each one is wrapped in the type
		// its query returns before its getters are read.
		Assert.Equal("CAL2", new CalendarCodes(it.nextElement()).getCalendarCode());
		Assert.Equal("CAL3", new CalendarCodes(it.nextElement()).getCalendarCode());
		Assert.Equal("CAL2 2009/2 2009-07-01 #1 DAY", Line(new CalendarLines(it.nextElement())));
		Assert.False(it.hasMoreElements());
	}

	[Fact]
	public void FunctionCallReturnsTheCalendarLinesOfItsResult()
	{
		listUTCCalendarForSchedulerSuccessFlag r = new CalendarManager().listUTCCalendarLinesForScheduler("CAL1", "CAL1", 2009, 2009, 1, 1, "2009-01-01", "2009-01-31", 0, 9, 10, 0, "0");
		Assert.Equal(11, r.getCallId());
		Assert.Equal("1", r.getSetComplete());
		CalendarLinesWrapperList list = r.getCalendarLinesWrapperList();
		Assert.Equal(2, list.sizeCalendarLines());
		Assert.Equal("CAL1 2009/1 2009-01-10 #2 WKND", Line(list.getCalendarLinesAt(1)));
		// No stored call for "NIGHT" has inputs equal to this call's, so Find returns null and the
		// call result is null.
		Assert.Null(new CalendarManager().showStandardCalendar("NIGHT"));
	}

	// The planner list nests each calendar's actual calendar (sub-layout tcccp030 over tcccp010)
	// and keeps only the calendars updated since the date.
	[Fact]
	public void CalendarForPlannerNestsTheActualCalendarOfEachCalendar()
	{
		CalendarCodesIterator it = new CalendarManager().listCalendarForPlanner("CAL1", "CAL3", "DAY", "DAY", new System.DateTime(2009, 1, 1));
		CalendarCodes cal1 = it.nextElement();
		Assert.Equal("CAL1", cal1.getCalendarCode());
		Assert.Equal(2, cal1.sizeActualCalendar());
		CalendarCodes cal3 = it.nextElement();
		Assert.Equal("CAL3", cal3.getCalendarCode());
		Assert.Equal("2009-02-02", cal3.getActualCalendarAt(0).getStartDate());
		Assert.False(it.hasMoreElements());
	}

	// Each function result type reads its own wrapper and the calendar objects inside it.
	[Fact]
	public void FunctionResultsHoldTheirWrappedCalendarObjects()
	{
		CalendarManager m = new CalendarManager();
		Assert.Equal("CAL2 2009/2 2009-07-01 #1 DAY", Line(m.showUTCCalendarLinesForScheduler("CAL2", 2009, 2, "2009-07-01", 1).getCalendarLinesWrapperShow().getCalendarLinesAt(0)));
		Assert.Equal("2009-01-10", m.getCalendarException("CAL1", "WKND", 10, 0, "0").getCalendarExceptionReference().getCalendarLinesAt(0).getDate());
		UTCPlannerActualCalendarWrapper planner = m.listUTCActualCalendarforPlanner("CAL1", "CAL3", "DAY", "DAY", new System.DateTime(2009, 1, 1), 10, 0, "0").getUTCPlannerActualCalendarWrapper();
		Assert.Equal(2, planner.sizeActualCalendar());
		// The UTC start is compared as a DateTime including its time of 06:00, not as a date
		// string.
		Assert.Equal(new System.DateTime(2009, 2, 2, 6, 0, 0), planner.getActualCalendarAt(1).getStartutcdate());
		listUTCActualCalendarForSchedulerSuccessFlag scheduler = m.listUTCActualCalendarforScheduler("CAL1", "CAL1", 10, 0, "0");
		Assert.Equal(14, scheduler.getCallId());
		Assert.Equal("WKND", scheduler.getUTCActualCalendarWrapper().getActualCalendarAt(0).getAvailabilityType());
		Assert.Equal("CAL1", m.showStandardCalendar("DAY").getStandardCalendarReference().getStandardCalendarAt(0).getCalendar());
	}
}
