/*
 * Checks the managers for parts 051 to 075 against the fixed rows of Parts051To075.xml, which the
 * constructor loads before each test because xUnit builds a new instance for every test. Each test
 * calls a manager's direct methods (list, show, or the function-style List, Show and
 * ListAllObjects), or queues calls with the add methods and runs them all through
 * runQueuedQueries. Results pass through the S overloads, which flatten an entity into one string,
 * and through L, which drains an iterator. That way a whole result compares to one expected string
 * array.
 */
using System;
using System.Collections.Generic;
using OpenWorld.Adapter.Boi;
using Xunit;

// Managers of parts 051-075 (C#, in the build) over Data/Parts051To075.xml.
public class Parts051To075Tests
{
	public Parts051To075Tests()
	{
		// Every test builds its managers after this call, so each of them reads this file's rows.
		BackEnd.Use("Parts051To075.xml");
	}

	// Drains an iterator into one line per element.
	static string[] L(Func<bool> more, Func<string> next)
	{
		List<string> l = new List<string>();
		// L calls more before each call to next. An empty iterator therefore gives an empty array
		// and next is never called past the end, and the order of elements is kept.
		while (more())
			l.Add(next());
		return l.ToArray();
	}

	/// <summary>
	/// Each S overload joins chosen getters with single spaces, except where key parts are
	/// concatenated with no separator. A field that is empty in the data still gets its space,
	/// which is why some expected strings end in a space or hold two spaces in a row.
	/// </summary>
	static string S(Contacts c) { return c.getContactCode() + " " + c.getSurname(); }
	static string S(Priorities p) { return p.getPriority() + " " + p.getDescription(); }
	/// <summary>
	/// Configuration, activity and activity number run together: F1, A and 1 give "F1A1".
	/// </summary>
	static string S(PlannedActivities a) { return a.getConfiguration() + a.getActivity() + a.getActivityNumber() + " " + a.getDescription(); }
	static string S(PriorityTimeScale t) { return t.getSolutionTimeInMinutes() + " " + t.getDescription(); }
	static string S(ServiceEmployees e) { return e.getServiceEmployee() + " " + e.getServiceArea() + " " + e.getServiceEmployeeName() + " " + e.getServiceCenter(); }
	static string S(ServiceOrderActivities a) { return a.getServiceOrder() + a.getActivityLineNumber() + " " + a.getActivityStatus() + " " + a.getDescription(); }
	static string S(ServiceOrderEngineers e) { return e.getServiceOrder() + e.getLineNumber() + " " + e.getServiceEngineer(); }
	static string S(ServiceOrders o) { return o.getServiceOrder() + " " + o.getOrderStatus() + " " + o.getSoldToBusinessPartner() + " " + o.getSoldToBusinessPartnerName() + " " + o.getSurname(); }
	static string S(Skills s) { return s.getSkill() + " " + s.getDescription(); }
	/// <summary>
	/// The three key parts run together: E1, SK1 and G1 give "E1SK1G1".
	/// </summary>
	static string S(SkillsByEmployee s) { return s.getServiceEmployee() + s.getSkill() + s.getObjectGroup() + " " + s.getSkillFactor(); }
	/// <summary>
	/// Synchronization object and method run together: SV1 with method 1 gives "SV11".
	/// </summary>
	static string S(ServerRuns r) { return r.getSynchronizationObject() + r.getSynchronizationMethod() + " " + r.getServerRun() + " " + r.getRunStatus(); }

	[Fact]
	public void ContactsListShow()
	{
		// Both bounds are included: the range C1 to C2 returns both C1 and C2.
		ContactsIterator it = new ContactsManager().list("C1", "C2");
		Assert.Equal(new[] { "C1 Smith", "C2 Jones" }, L(it.hasMoreElements, () => S(it.nextElement())));
		Assert.Equal("C3 Brown", S(new ContactsManager().show("C3")));
		// A show for a key with no row returns null rather than an empty entity.
		Assert.Null(new ContactsManager().show("C9"));
	}

	[Fact]
	public void ContactsQueued()
	{
		ContactsManager m = new ContactsManager();
		m.addShow("C3");
		m.addList("C2", "C3");
		// runQueuedQueries returns one untyped iterator over the results of every queued call, in
		// the order the calls were added. C3 from the show comes first and appears again from the
		// list, so overlapping queries are not merged. Each element is wrapped with the entity
		// constructor before S can read it.
		Iterator q = m.runQueuedQueries();
		Assert.Equal(new[] { "C3 Brown", "C2 Jones", "C3 Brown" }, L(q.hasMoreElements, () => S(new Contacts(q.nextElement()))));
	}

	[Fact]
	public void PrioritiesList()
	{
		PrioritiesIterator it = new PrioritiesManager().list(2, 10);
		Assert.Equal(new[] { "2 Mid", "10 High" }, L(it.hasMoreElements, () => S(it.nextElement())));
		PrioritiesManager m = new PrioritiesManager();
		// Queued lists keep the inclusive bounds: 10 to 12 gives both 10 and 12.
		m.addList(10, 12);
		Iterator q = m.runQueuedQueries();
		Assert.Equal(new[] { "10 High", "12 Top" }, L(q.hasMoreElements, () => S(new Priorities(q.nextElement()))));
	}

	[Fact]
	public void PlannedActivitiesList()
	{
		// The ranges on configuration, activity and activity number apply together: F1, activities
		// A to B and numbers 1 to 2 give F1A1 and F1B2.
		PlannedActivitiesIterator it = new PlannedActivitiesManager().list("F1", "F1", "A", "B", 1, 2);
		Assert.Equal(new[] { "F1A1 Check", "F1B2 Clean" }, L(it.hasMoreElements, () => S(it.nextElement())));
		PlannedActivitiesManager m = new PlannedActivitiesManager();
		m.addList("F2", "F2", "A", "A", 1, 1);
		Iterator q = m.runQueuedQueries();
		// F2A1 has an empty description, so its line ends in the separating space.
		Assert.Equal(new[] { "F2A1 " }, L(q.hasMoreElements, () => S(new PlannedActivities(q.nextElement()))));
	}

	[Fact]
	public void PriorityTimeScaleList()
	{
		// Float bounds are inclusive as well, and 60.5 prints as 60.5 in the expected text.
		PriorityTimeScaleIterator it = new PriorityTimeScaleManager().list(30f, 60.5f);
		Assert.Equal(new[] { "30 Half", "60.5 Hour" }, L(it.hasMoreElements, () => S(it.nextElement())));
		PriorityTimeScaleManager m = new PriorityTimeScaleManager();
		// The upper bound need not match a row: 60.5 to 200 returns 60.5 and 120.
		m.addList(60.5f, 200f);
		Iterator q = m.runQueuedQueries();
		Assert.Equal(new[] { "60.5 Hour", "120 Two" }, L(q.hasMoreElements, () => S(new PriorityTimeScale(q.nextElement()))));
	}

	[Fact]
	public void ServiceEmployeesListJoinsEmployeeData()
	{
		// All three ranges must hold at once. Employees E1 to E9, narrowed to area AR1 and center
		// SC1, leave only E1, and the name Ann comes back with the row although it is not part of
		// the key.
		ServiceEmployeesIterator it = new ServiceEmployeesManager().list("E1", "E9", "AR1", "AR1", "SC1", "SC1");
		Assert.Equal(new[] { "E1 AR1 Ann SC1" }, L(it.hasMoreElements, () => S(it.nextElement())));
		ServiceEmployeesManager m = new ServiceEmployeesManager();
		// Widening the area to AR1 to AR2 and the center to SC1 to SC2 admits E2 (AR1, SC2) and E3
		// (AR2, SC1).
		m.addList("E2", "E3", "AR1", "AR2", "SC1", "SC2");
		Iterator q = m.runQueuedQueries();
		Assert.Equal(new[] { "E2 AR1 Bob SC2", "E3 AR2 Cy SC1" }, L(q.hasMoreElements, () => S(new ServiceEmployees(q.nextElement()))));
	}

	[Fact]
	public void ObjectsList()
	{
		// The function-style List returns a result object, not an iterator. Record count, call id
		// and set-complete flag sit beside a record set, here 2, 5 and "1".
		ListResultObjects r = new ObjectsManager().List("F1", "F1", "O1", "O2", 1, 2, 10, 0, "0");
		Assert.Equal(2, r.getNumberOfRecords());
		Assert.Equal(5, r.getCallId());
		Assert.Equal("1", r.getSetComplete());
		RecordSetObjects set = r.getRecordSetObjects();
		Assert.Equal(2, set.sizeObjects());
		// Object O1 with number 1 reads Pump; the second row is read without its number.
		Assert.Equal("O1 1 Pump", set.getObjectsAt(0).getObject() + " " + set.getObjectsAt(0).getObjectNumber() + " " + set.getObjectsAt(0).getDescription());
		Assert.Equal("O2 Valve", set.getObjectsAt(1).getObject() + " " + set.getObjectsAt(1).getDescription());
	}

	[Fact]
	public void ObjectsShowByKeyFieldsWrapper()
	{
		// Show takes its key through a KeyFields wrapper, whose slot 0 carries configuration F1,
		// object O2 and number 2.
		KeyFields k = new KeyFields();
		k.setConfiguration("F1");
		k.setObject("O2");
		k.setObjectNumber(2);
		ObjectsKeyFieldsWrapper w = new ObjectsKeyFieldsWrapper();
		w.addKeyFields(k);
		ShowResultObjects r = new ObjectsManager().Show(w);
		Assert.Equal(1, r.getShowRetval());
		Assert.Equal("Valve", r.getRecordSetObjects().getObjectsAt(0).getDescription());
		// A successful show returns retval 1 and no error document.
		Assert.False(r.hasBaanErrorDoc());
		// Setting the number to 3 and putting the same KeyFields back in slot 0 asks for a row
		// that is not in the data, and Show then returns null instead of a result.
		k.setObjectNumber(3);
		w.setKeyFieldsAt(k, 0);
		Assert.Null(new ObjectsManager().Show(w));
	}

	[Fact]
	public void ObjectsListAllObjectsGivesErrorDoc()
	{
		// The call fails on the data side. The result still carries retval 1 and call id 6, but it
		// holds no record set, and its error document's first entry has code E42.
		ListResultAllObjects r = new ObjectsManager().ListAllObjects("F1", "O1", 1, 3, 10, 0, "0");
		Assert.Equal(1, r.getListRetvalAllObjects());
		Assert.Equal(6, r.getCallId());
		Assert.False(r.hasRecordSetObjects());
		Assert.Equal("E42", r.getBaanErrorDoc().getBaanErrorStructureAt(0).getErrorCode());
	}

	[Fact]
	public void ServiceOrderActivitiesLists()
	{
		ServiceOrderActivitiesManager m = new ServiceOrderActivitiesManager();
		ServiceOrderActivitiesIterator it = m.list("S1", "S1", 1, 2);
		Assert.Equal(new[] { "S11 1 Fix", "S12 3 Test" }, L(it.hasMoreElements, () => S(it.nextElement())));
		it = m.listServiceOrderActivities("S1", "S2", 2, 3, 3, 3);
		Assert.Equal(new[] { "S12 3 Test", "S13 3 " }, L(it.hasMoreElements, () => S(it.nextElement())));
	}

	[Fact]
	public void ServiceOrderActivitiesQueued()
	{
		ServiceOrderActivitiesManager m = new ServiceOrderActivitiesManager();
		m.addList("S2", "S2", 1, 1);
		m.addListServiceOrderActivities("S1", "S1", 1, 3, 1, 1);
		Iterator q = m.runQueuedQueries();
		Assert.Equal(new[] { "S21 3 ", "S11 1 Fix" }, L(q.hasMoreElements, () => S(new ServiceOrderActivities(q.nextElement()))));
	}

	[Fact]
	public void ServiceOrderEngineersList()
	{
		ServiceOrderEngineersIterator it = new ServiceOrderEngineersManager().list("S1", "S1", 1, 2);
		Assert.Equal(new[] { "S11 E1", "S12 E2" }, L(it.hasMoreElements, () => S(it.nextElement())));
		ServiceOrderEngineersManager m = new ServiceOrderEngineersManager();
		m.addList("S2", "S3", 1, 1);
		Iterator q = m.runQueuedQueries();
		Assert.Equal(new[] { "S21 E3" }, L(q.hasMoreElements, () => S(new ServiceOrderEngineers(q.nextElement()))));
	}

	[Fact]
	public void ServiceOrdersShowAndStatusList()
	{
		ServiceOrdersManager m = new ServiceOrdersManager();
		ServiceOrders o = m.show("S1");
		// show leaves the sold-to name and surname empty, which gives two trailing spaces, whereas
		// the listServiceOrders call below fills them for S1.
		Assert.Equal("S1 5 B1  ", S(o));
		Assert.Equal(new DateTime(2020, 1, 2), o.getOrderDate());
		Assert.False(o.hasSoldToContact());
		Assert.Null(m.show("S9"));
		// The plain list filters on order range and status: S1 to S3 at status 5 skips S2, whose
		// status is 8.
		ServiceOrdersIterator it = m.list("S1", "S3", 5, 5);
		Assert.Equal(new[] { "S1 5 B1  ", "S3 5 B1  " }, L(it.hasMoreElements, () => S(it.nextElement())));
	}

	[Fact]
	public void ServiceOrdersListsJoinPartnerAndContact()
	{
		ServiceOrdersManager m = new ServiceOrdersManager();
		ServiceOrdersIterator it = m.listServiceOrders("S1", "S2");
		// listServiceOrders adds the partner name and contact surname where the data has them. S1
		// gets Acme and Smith, while S2 with partner B9 gets neither.
		Assert.Equal(new[] { "S1 5 B1 Acme Smith", "S2 8 B9  " }, L(it.hasMoreElements, () => S(it.nextElement())));
		it = m.listServiceOrdersWithStatus("S2", "S3", 5, 8);
		// S3 gets the partner name Acme but no surname, so the two additions are filled
		// independently.
		Assert.Equal(new[] { "S2 8 B9  ", "S3 5 B1 Acme " }, L(it.hasMoreElements, () => S(it.nextElement())));
	}

	[Fact]
	public void ServiceOrdersQueued()
	{
		ServiceOrdersManager m = new ServiceOrdersManager();
		m.addShow("S3");
		m.addList("S1", "S2", 8, 8);
		m.addListServiceOrders("S1", "S1");
		m.addListServiceOrdersWithStatus("S1", "S3", 8, 8);
		Iterator q = m.runQueuedQueries();
		// Four queued calls give four rows in queue order. The queued listServiceOrders still
		// fills Acme and Smith for S1, just as the direct call does.
		Assert.Equal(new[] { "S3 5 B1  ", "S2 8 B9  ", "S1 5 B1 Acme Smith", "S2 8 B9  " }, L(q.hasMoreElements, () => S(new ServiceOrders(q.nextElement()))));
	}

	[Fact]
	public void SkillsList()
	{
		SkillsIterator it = new SkillsManager().list("SK1", "SK2");
		Assert.Equal(new[] { "SK1 Weld", "SK2 Wire" }, L(it.hasMoreElements, () => S(it.nextElement())));
		SkillsManager m = new SkillsManager();
		m.addList("SK3", "SK9");
		Iterator q = m.runQueuedQueries();
		// An upper bound past the last key still works: SK3 to SK9 returns only SK3.
		Assert.Equal(new[] { "SK3 Drive" }, L(q.hasMoreElements, () => S(new Skills(q.nextElement()))));
	}

	[Fact]
	public void SkillsByEmployeeList()
	{
		SkillsByEmployeeIterator it = new SkillsByEmployeeManager().list("E1", "E1", "SK1", "SK2", "G1", "G1");
		// The skill factor prints as a number, here 0.5 and 1.
		Assert.Equal(new[] { "E1SK1G1 0.5", "E1SK2G1 1" }, L(it.hasMoreElements, () => S(it.nextElement())));
		SkillsByEmployeeManager m = new SkillsByEmployeeManager();
		m.addList("E1", "E2", "SK1", "SK1", "G1", "G2");
		Iterator q = m.runQueuedQueries();
		// E2 has skill SK1 under G1 with factor 0, and the range G1 to G2 returns no G2 row for
		// these employees.
		Assert.Equal(new[] { "E1SK1G1 0.5", "E2SK1G1 0" }, L(q.hasMoreElements, () => S(new SkillsByEmployee(q.nextElement()))));
	}

	[Fact]
	public void ServerRunsShowLatestRunAndList()
	{
		ServerRunsManager m = new ServerRunsManager();
		// show on SV1 and method 1 returns run 2 with status 3, although the queued test finds a
		// run 1 for the same object and method.
		Assert.Equal("SV11 2 3", S(m.show("SV1", 1)));
		// SV3 has no run for method 1, so show gives null.
		Assert.Null(m.show("SV3", 1));
		// The last pair bounds the run number: runs 2 to 5 across methods 1 to 2 give SV1 run 2 on
		// method 1 and run 5 on method 2.
		ServerRunsIterator it = m.list("SV1", "SV1", 1, 2, 2, 5);
		Assert.Equal(new[] { "SV11 2 3", "SV12 5 0" }, L(it.hasMoreElements, () => S(it.nextElement())));
	}

	[Fact]
	public void ServerRunsQueued()
	{
		ServerRunsManager m = new ServerRunsManager();
		m.addShow("SV2", 1);
		m.addList("SV1", "SV2", 1, 1, 1, 1);
		Iterator q = m.runQueuedQueries();
		// The show of SV2 method 1 and the list both return run 1 of SV2, so that row appears
		// twice; SV1 run 1 has status 2.
		Assert.Equal(new[] { "SV21 1 0", "SV11 1 2", "SV21 1 0" }, L(q.hasMoreElements, () => S(new ServerRuns(q.nextElement()))));
	}
}
