/*
 * Exercises the managers of parts 022 to 049 against Parts022To049.xml, mostly with a direct
 * list-and-show test and a queued test per manager. Each row is turned into a string by the F
 * overload for its type. L drains an iterator and compares the whole sequence with the expected
 * strings, so row count and order both matter. J joins the values, printing numbers in the
 * invariant culture and null as nothing, so empty fields appear as doubled or trailing spaces. A
 * few tests call ERP functions directly and read their result wrappers, record sets and error
 * documents.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using com.baan.boi.netlist;
using OpenWorld.Adapter.Boi;
using Xunit;

// Managers of parts 022 to 049: list over a range (bounds included), show one key and an absent one,
// the queued add* forms, and the ERP function calls, against Data/Parts022To049.xml.
public class Parts022To049Tests
{
	/// <summary>
	/// xUnit builds a new instance for each test, so the data file is selected again before every
	/// test.
	/// </summary>
	public Parts022To049Tests()
	{
		BackEnd.Use("Parts022To049.xml");
	}

	/// <summary>
	/// Values that are IFormattable, such as numbers, are printed with the invariant culture, so
	/// 40.5 keeps its dot on any machine. Strings and other values go through concatenation, which
	/// turns null into an empty string. With single-space joining, an empty field leaves two spaces
	/// or a trailing one, as in "E2  Bob 0".
	/// </summary>
	static string J(params object[] v) => string.Join(" ", v.Select(x => x is IFormattable f ? f.ToString(null, System.Globalization.CultureInfo.InvariantCulture) : "" + x));

	/// <summary>
	/// Works through delegates instead of reflection. more is asked before each next, and the loop
	/// stops at the first false, so an empty iterator gives an empty list.
	/// </summary>
	static List<string> All<T>(Func<bool> more, Func<T> next, Func<T, string> f)
	{
		var l = new List<string>();
		while (more())
			l.Add(f(next()));
		return l;
	}

	/// <summary>
	/// T is inferred from the return type of next, usually the method group it.nextElement. That
	/// type then selects the matching F overload. Assert.Equal compares the two sequences element
	/// by element.
	/// </summary>
	static void L<T>(Func<bool> more, Func<T> next, Func<T, string> f, params string[] want) => Assert.Equal(want, All(more, next, f));

	// Runs the manager's queue; each result is an object of its query's class.
	static void Q<T>(BusinessObjectManager m, Func<T, string> f, params string[] want)
	{
		// The queue's iterator does not fix T, so callers name it explicitly.
		var it = m.runQueuedQueries();
		// The cast through object throws for any result that is not a T, so each queued batch here
		// holds only queries whose rows share one class.
		L(it.hasMoreElements, () => (T)(object)it.nextElement(), f, want);
	}

	/// <summary>
	/// Builds a key wrapper holding a single key-fields entry with only the configuration set, as
	/// Show expects.
	/// </summary>
	static ConfigurationsKeyFieldsWrapper Key(string c)
	{
		var k = new ConfigurationsKeyFields();
		k.setConfiguration(c);
		var w = new ConfigurationsKeyFieldsWrapper();
		w.addConfigurationsKeyFields(k);
		return w;
	}

	// 022 ConfigurationsManager (List is in SmokeTests)

	[Fact]
	public void ConfigurationsListAllCall()
	{
		var r = new ConfigurationsManager().ListAllConfigurations("F1", 10, 0, "0");
		var c = r.getRecordSetConfigurations().getConfigurationsAt(0);
		// The call's result carries the record count, call id and set-complete flag next to the
		// record set. The first record is read at index 0.
		Assert.Equal("1 8 1 F1 S1", J(r.getNumberOfRecords(), r.getCallId(), r.getSetComplete(), c.getConfiguration(), c.getServiceCenter()));
	}

	[Fact]
	public void ConfigurationsShowCallPassesTheKeyWrapper()
	{
		var m = new ConfigurationsManager();
		Assert.Equal("Crane", m.Show(Key("F2")).getRecordSetConfigurations().getConfigurationsAt(0).getConfigurationDescription());
		// An unknown configuration does not give null. The call returns a wrapper with no record
		// set and an error document whose first error code is E1.
		var bad = m.Show(Key("X"));
		Assert.False(bad.hasRecordSetConfigurations());
		Assert.Equal("E1", bad.getBaanErrorDoc().getBaanErrorStructureAt(0).getErrorCode());
	}

	// 023 ConfigurationTopObjectsManager

	static string F(ConfigurationTopObjects t) => J(t.getConfiguration(), t.getConfigurationVersion(), t.getSequenceNumber(), t.getObject())
		+ string.Concat(Enumerable.Range(0, t.sizeObjects()).Select(i => " " + t.getObjectsAt(i).getObjectNumber() + t.getObjectsAt(i).getDescription()));

	[Fact]
	public void TopObjectsListAndShow()
	{
		var m = new ConfigurationTopObjectsManager();
		var it = m.List("C1", "C1", 1, 1, 0, 9);
		// Rows from List carry no nested objects, so F prints only its four key fields.
		L(it.hasMoreElements, it.nextElement, F, "C1 1 1 O1", "C1 1 2 O2");
		var t = m.Show("C2", 1, 1);
		Assert.Equal("O3 I3 2.5", J(t.getObject(), t.getItem(), t.getNumberOfModels()));
		// Configuration C1 has no version 3.
		Assert.Null(m.Show("C1", 3, 1));
	}

	[Fact]
	public void TopObjectsListWithObjectsFillsTheObjectsOfEachRow()
	{
		var it = new ConfigurationTopObjectsManager().ListWithObjects("C1", "C1", "O1", "O2", 0, 9, 1, 1, 0, 9);
		// ListWithObjects fills each row's objects. F appends the object number and description
		// with no space between, so object 1 "Pump" prints as "1Pump".
		L(it.hasMoreElements, it.nextElement, F, "C1 1 1 O1 1Pump", "C1 1 2 O2 1Valve");
	}

	[Fact]
	public void TopObjectsQueued()
	{
		var m = new ConfigurationTopObjectsManager();
		m.addListWithObjects("C1", "C1", "O2", "O2", 0, 9, 1, 1, 0, 9);
		m.addList("C1", "C1", 2, 2, 0, 9);
		m.addShow("C2", 1, 1);
		// Three queued forms return in the order added: the O2 row with its object, the version-2
		// row from the plain list, then the shown C2 row, which carries no objects.
		Q<ConfigurationTopObjects>(m, F, "C1 1 2 O2 1Valve", "C1 2 1 O1", "C2 1 1 O3");
	}

	[Fact]
	public void TopObjectsListTopObjectsCall()
	{
		var r = new ConfigurationTopObjectsManager().ListTopObjects("C1", "C1", "", "ZZ", 0, 9, 10, 0, "0");
		var o = r.getRecordSetObjects().getObjectsAt(0);
		// The first object of the record set is read at index 0, together with the count and call
		// id of the call.
		Assert.Equal("1 5 O1 Pump", J(r.getNumberOfRecords(), r.getCallId(), o.getObject(), o.getDescription()));
	}

	[Fact]
	public void TopObjectsNetListObjectsFilter()
	{
		var it = new ConfigurationTopObjectsManager().NetListObjectsFilter(new NetListSelectionCriteria());
		// A default, empty selection criteria object returns both objects.
		L(it.hasMoreElements, it.nextElement, o => J(o.getObject(), o.getObjectNumber()), "O1 1", "O2 3");
	}

	// 024 ConfigurationVersionsManager

	static string F(ConfigurationVersions v) => J(v.getConfiguration(), v.getConfigurationVersion(), v.getVersionDescription(), v.getVersionStatus());

	[Fact]
	public void ConfigurationVersionsListAndShow()
	{
		var m = new ConfigurationVersionsManager();
		var it = m.List("C1", "C2", 1, 1);
		// Version range 1..1 gives C1 1 and C2 1. C1 version 2 falls outside and is read by Show
		// next.
		L(it.hasMoreElements, it.nextElement, F, "C1 1 Draft 1", "C2 1 Other 0");
		Assert.Equal("Final", m.Show("C1", 2).getVersionDescription());
		Assert.Null(m.Show("C1", 3));
	}

	[Fact]
	public void ConfigurationVersionsQueued()
	{
		var m = new ConfigurationVersionsManager();
		m.addList("C1", "C1", 2, 9);
		m.addShow("C2", 1);
		Q<ConfigurationVersions>(m, F, "C1 2 Final 0", "C2 1 Other 0");
	}

	// 025 ObjectGroupsManager

	static string F(ObjectGroups g) => J(g.getObjectGroup(), g.getDescription(), g.getLaborRate());

	[Fact]
	public void ObjectGroupsListAndShow()
	{
		var m = new ObjectGroupsManager();
		var it = m.List("G1", "G2");
		// G2 has no labor rate, so its string ends in a space.
		L(it.hasMoreElements, it.nextElement, F, "G1 Pumps L1", "G2 Valves ");
		Assert.Equal("Tanks", m.Show("G3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void ObjectGroupsQueued()
	{
		var m = new ObjectGroupsManager();
		m.addList("G2", "G3");
		m.addShow("G1");
		Q<ObjectGroups>(m, F, "G2 Valves ", "G3 Tanks ", "G1 Pumps L1");
	}

	// 026 ObjectRelationsManager (joins the child object's serial number)

	static string F(ObjectRelations r) => J(r.getChildObject(), r.getChildObjectNumber(), r.getPosition(), r.getSerialNumber());

	[Fact]
	public void ObjectRelationsListAndShow()
	{
		var m = new ObjectRelationsManager();
		var it = m.List("C1", "C1", "", "ZZ", 0, 9, 1, 2, 0, 9, 1, 1);
		// The fourth range pair, 1..2, bounds the position, so positions 1 and 2 come back. O2 has
		// no serial number, which leaves a trailing space. The queued list widens that pair to
		// 5..9 and gets the position-5 row.
		L(it.hasMoreElements, it.nextElement, F, "O1 1 1 SN1", "O2 1 2 ");
		Assert.Equal("O1 2 5 ", F(m.Show("C1", "O9", 1, 5, 1, 1)));
		// Position 3 under O9 has no row.
		Assert.Null(m.Show("C1", "O9", 1, 3, 1, 1));
	}

	[Fact]
	public void ObjectRelationsQueued()
	{
		var m = new ObjectRelationsManager();
		m.addList("C1", "C1", "", "ZZ", 0, 9, 5, 9, 0, 9, 1, 1);
		m.addShow("C1", "O9", 1, 1, 1, 1);
		Q<ObjectRelations>(m, F, "O1 2 5 ", "O1 1 1 SN1");
	}

	// 027 ProblemsManager

	static string F(Problems p) => J(p.getProblem(), p.getDescription(), p.getCallType(), p.getEstablishedProblem());

	[Fact]
	public void ProblemsListAndShow()
	{
		var m = new ProblemsManager();
		var it = m.List("P1", "P2");
		L(it.hasMoreElements, it.nextElement, F, "P1 Leak 2 1", "P2 Noise 0 0");
		Assert.Equal("Rust", m.Show("P3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void ProblemsQueued()
	{
		var m = new ProblemsManager();
		m.addList("P2", "P3");
		m.addShow("P1");
		Q<Problems>(m, F, "P2 Noise 0 0", "P3 Rust 0 0", "P1 Leak 2 1");
	}

	// 028 ProblemsByObjectGroupManager

	static string F(ProblemsByObjectGroup p) => p.getObjectGroup() + p.getProblem();

	[Fact]
	public void ProblemsByObjectGroupListAndShow()
	{
		var m = new ProblemsByObjectGroupManager();
		var it = m.List("G1", "G2", "P1", "P2");
		// Problems P1..P2 across groups G1..G2 give only G1P1 and G2P1. G1P3 is outside the
		// problem range and is shown directly.
		L(it.hasMoreElements, it.nextElement, F, "G1P1", "G2P1");
		Assert.Equal("G1P3", F(m.Show("G1", "P3")));
		// G2 has no P3 pairing.
		Assert.Null(m.Show("G2", "P3"));
	}

	[Fact]
	public void ProblemsByObjectGroupQueued()
	{
		var m = new ProblemsByObjectGroupManager();
		m.addList("G1", "G1", "P2", "P3");
		m.addShow("G2", "P1");
		Q<ProblemsByObjectGroup>(m, F, "G1P3", "G2P1");
	}

	// 029 SolutionsManager

	static string F(Solutions s) => J(s.getSolution(), s.getDescription(), s.getDuration(), s.getEstablishedSolution());

	[Fact]
	public void SolutionsListAndShow()
	{
		var m = new SolutionsManager();
		var it = m.List("S1", "S2");
		// Duration prints as 0.5 in the invariant culture. S2 has no duration and no flag set, so
		// both show 0.
		L(it.hasMoreElements, it.nextElement, F, "S1 Tighten 0.5 1", "S2 Replace 0 0");
		Assert.Equal("Clean", m.Show("S3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void SolutionsQueued()
	{
		var m = new SolutionsManager();
		m.addList("S2", "S3");
		m.addShow("S1");
		Q<Solutions>(m, F, "S2 Replace 0 0", "S3 Clean 0 0", "S1 Tighten 0.5 1");
	}

	// 030 SolutionsByObjectGroupManager

	static string F(SolutionsByObjectGroup s) => s.getObjectGroup() + s.getSolution();

	[Fact]
	public void SolutionsByObjectGroupListAndShow()
	{
		var m = new SolutionsByObjectGroupManager();
		var it = m.List("G1", "G2", "S1", "S2");
		// Like the problems pairing, G1S3 is outside the solution range and is reached only by
		// Show.
		L(it.hasMoreElements, it.nextElement, F, "G1S1", "G2S1");
		Assert.Equal("G1S3", F(m.Show("G1", "S3")));
		Assert.Null(m.Show("G2", "S3"));
	}

	[Fact]
	public void SolutionsByObjectGroupQueued()
	{
		var m = new SolutionsByObjectGroupManager();
		m.addList("G1", "G1", "S2", "S3");
		m.addShow("G2", "S1");
		Q<SolutionsByObjectGroup>(m, F, "G1S3", "G2S1");
	}

	// 031 DistanceZonesManager

	static string F(DistanceZones z) => J(z.getDistanceZone(), z.getDescription());

	[Fact]
	public void DistanceZonesListAndShow()
	{
		var m = new DistanceZonesManager();
		var it = m.List("Z1", "Z2");
		L(it.hasMoreElements, it.nextElement, F, "Z1 Near", "Z2 Far");
		Assert.Equal("Remote", m.Show("Z3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void DistanceZonesQueued()
	{
		var m = new DistanceZonesManager();
		m.addList("Z2", "Z3");
		m.addShow("Z1");
		Q<DistanceZones>(m, F, "Z2 Far", "Z3 Remote", "Z1 Near");
	}

	// 032 EmployeesManager (joins the employee's name and rate)

	static string F(Employees e) => J(e.getServiceEmployee(), e.getServiceArea(), e.getName(), e.getBillingRate());

	[Fact]
	public void EmployeesListAndShow()
	{
		var m = new EmployeesManager();
		var it = m.List("E1", "E2");
		// E2 has no service area, so two spaces separate E2 and Bob.
		L(it.hasMoreElements, it.nextElement, F, "E1 A1 Ann 30", "E2  Bob 0");
		Assert.Equal("Cy", m.Show("E3").getName());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void EmployeesQueued()
	{
		var m = new EmployeesManager();
		m.addList("E2", "E3");
		m.addShow("E1");
		Q<Employees>(m, F, "E2  Bob 0", "E3  Cy 0", "E1 A1 Ann 30");
	}

	// 033 HourlyLaborTypesManager

	static string F(HourlyLaborTypes h) => J(h.getHourlyLaborType(), h.getDescription(), h.getSurchargePercentage(), h.getTypeOfHour());

	[Fact]
	public void HourlyLaborTypesListAndShow()
	{
		var m = new HourlyLaborTypesManager();
		var it = m.List("H1", "H2");
		// H2 has no surcharge or hour type, so both print as 0.
		L(it.hasMoreElements, it.nextElement, F, "H1 Overtime 25 2", "H2 Night 0 0");
		Assert.Equal("Weekend", m.Show("H3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void HourlyLaborTypesQueued()
	{
		var m = new HourlyLaborTypesManager();
		m.addList("H2", "H3");
		m.addShow("H1");
		Q<HourlyLaborTypes>(m, F, "H2 Night 0 0", "H3 Weekend 0 0", "H1 Overtime 25 2");
	}

	// 034 LaborRatesManager

	static string F(LaborRates r) => J(r.getLaborRate(), r.getDescription(), r.getSalesRate(), r.getCurrency());

	[Fact]
	public void LaborRatesListAndShow()
	{
		var m = new LaborRatesManager();
		var it = m.List("L1", "L2");
		// L2 has no sales rate or currency: 0 is followed by a trailing space.
		L(it.hasMoreElements, it.nextElement, F, "L1 Basic 40.5 EUR", "L2 Senior 0 ");
		Assert.Equal("Expert", m.Show("L3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void LaborRatesQueued()
	{
		var m = new LaborRatesManager();
		m.addList("L2", "L3");
		m.addShow("L1");
		Q<LaborRates>(m, F, "L2 Senior 0 ", "L3 Expert 0 ", "L1 Basic 40.5 EUR");
	}

	// 035 PaymentModesManager

	static string F(PaymentModes p) => J(p.getPaymentMode(), p.getDescription(), p.getPaymentType(), p.getAllowed());

	[Fact]
	public void PaymentModesListAndShow()
	{
		var m = new PaymentModesManager();
		var it = m.List("M1", "M2");
		L(it.hasMoreElements, it.nextElement, F, "M1 Cash 1 2", "M2 Card 0 0");
		Assert.Equal("Check", m.Show("M3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void PaymentModesQueued()
	{
		var m = new PaymentModesManager();
		m.addList("M2", "M3");
		m.addShow("M1");
		Q<PaymentModes>(m, F, "M2 Card 0 0", "M3 Check 0 0", "M1 Cash 1 2");
	}

	// 036 ServiceAreasManager

	static string F(ServiceAreas a) => J(a.getServiceArea(), a.getDescription(), a.getServiceAreaType(), a.getAverageTravelingDistance(), a.getLaborRate());

	[Fact]
	public void ServiceAreasListAndShow()
	{
		var m = new ServiceAreasManager();
		var it = m.List("A1", "A2");
		// A2 prints 0 for its area type and distance, and an empty labor rate at the end.
		L(it.hasMoreElements, it.nextElement, F, "A1 North 2 12.5 L1", "A2 South 0 0 ");
		Assert.Equal("East", m.Show("A3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void ServiceAreasQueued()
	{
		var m = new ServiceAreasManager();
		m.addList("A2", "A3");
		m.addShow("A1");
		Q<ServiceAreas>(m, F, "A2 South 0 0 ", "A3 East 0 0 ", "A1 North 2 12.5 L1");
	}

	// 037 ServiceCarsManager (joins the warehouse description)

	static string F(ServiceCars c) => J(c.getServiceCar(), c.getServiceCarDescription(), c.getWarehouse(), c.getWarehouseDescription());

	[Fact]
	public void ServiceCarsListAndShow()
	{
		var m = new ServiceCarsManager();
		var it = m.List("V1", "V2");
		// V2 has no warehouse and no warehouse description, so two trailing spaces.
		L(it.hasMoreElements, it.nextElement, F, "V1 Van W1 Main store", "V2 Truck  ");
		Assert.Equal("Main store", m.Show("V3").getWarehouseDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void ServiceCarsQueued()
	{
		var m = new ServiceCarsManager();
		m.addList("V2", "V3");
		m.addShow("V1");
		Q<ServiceCars>(m, F, "V2 Truck  ", "V3 Car W1 Main store", "V1 Van W1 Main store");
	}

	// 038 ServiceCentersManager (joins labor rate, warehouse and work centre descriptions)

	static string F(ServiceCenters c) => J(c.getServiceCenter(), c.getLaborRate(), c.getLaborRateDescription(), c.getWarehouse(),
		c.getWarehouseDescription(), c.getServiceCenterDescription(), c.getServiceCenterType());

	[Fact]
	public void ServiceCentersListAndShow()
	{
		var m = new ServiceCentersManager();
		var it = m.List("S1", "S2");
		// S2 has no warehouse or warehouse description, which leaves three spaces before Depot.
		L(it.hasMoreElements, it.nextElement, F, "S1 L1 Basic W1 Main store Hub 3", "S2 L2 Senior   Depot 0");
		Assert.Equal("Expert", m.Show("S3").getLaborRateDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void ServiceCentersQueued()
	{
		var m = new ServiceCentersManager();
		m.addList("S2", "S3");
		m.addShow("S1");
		// S3 has no warehouse, warehouse description or centre description, so four spaces
		// separate Expert and the type 0.
		Q<ServiceCenters>(m, F, "S2 L2 Senior   Depot 0", "S3 L3 Expert    0", "S1 L1 Basic W1 Main store Hub 3");
	}

	// 039 ServiceItemDataManager (joins the item's description and sales price)

	static string F(ServiceItemData d) => J(d.getItem(), d.getServiceCenter(), d.getServicePrice(), d.getDescription(), d.getSalesPrice());

	[Fact]
	public void ServiceItemDataListAndShow()
	{
		var m = new ServiceItemDataManager();
		var it = m.List("I1", "I2");
		// I2 has no description, so two spaces sit between its service price 0 and sales price 0.
		L(it.hasMoreElements, it.nextElement, F, "I1 S1 9.5 Drill 12", "I2 S2 0  0");
		Assert.Equal("S2", m.Show("I2").getServiceCenter());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void ServiceItemDataQueued()
	{
		var m = new ServiceItemDataManager();
		m.addList("I2", "I3");
		m.addShow("I1");
		// I3 also has no service centre, adding a second doubled space.
		Q<ServiceItemData>(m, F, "I2 S2 0  0", "I3  0  0", "I1 S1 9.5 Drill 12");
	}

	// 040 ServiceKitsManager (joins the warehouse description)

	static string F(ServiceKits k) => J(k.getServiceKit(), k.getDescription(), k.getWarehouseDescription());

	[Fact]
	public void ServiceKitsListAndShow()
	{
		var m = new ServiceKitsManager();
		var it = m.List("K1", "K2");
		// K2 has no warehouse description, leaving a trailing space.
		L(it.hasMoreElements, it.nextElement, F, "K1 Basic kit Main store", "K2 Big kit ");
		Assert.Equal("Main store", m.Show("K3").getWarehouseDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void ServiceKitsQueued()
	{
		var m = new ServiceKitsManager();
		m.addList("K2", "K3");
		m.addShow("K1");
		Q<ServiceKits>(m, F, "K2 Big kit ", "K3 Small kit Main store", "K1 Basic kit Main store");
	}

	// 041 TasksManager (joins labor rate and cost component descriptions)

	static string F(Tasks t) => J(t.getTask(), t.getTaskDescription(), t.getLaborRateDescription(), t.getCostComponent(), t.getCostComponentDescription());

	[Fact]
	public void TasksListAndShow()
	{
		var m = new TasksManager();
		var it = m.List("T1", "T2");
		L(it.hasMoreElements, it.nextElement, F, "T1 Repair Basic K1 Labor", "T2 Clean Senior  ");
		Assert.Equal("Test", m.Show("T3").getTaskDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void TasksQueued()
	{
		var m = new TasksManager();
		m.addList("T2", "T3");
		m.addShow("T1");
		// T3 has no labor rate, cost component or cost component description, so three trailing
		// spaces follow Test.
		Q<Tasks>(m, F, "T2 Clean Senior  ", "T3 Test   ", "T1 Repair Basic K1 Labor");
	}

	// 042 ZoneClassesManager (string, r8 and date key)

	static string F(ZoneClasses z) => J(z.getDistanceZone(), z.getDistanceUpto(), z.getEffectiveDate(), z.getCallOutCharge());

	[Fact]
	public void ZoneClassesListAndShow()
	{
		var m = new ZoneClassesManager();
		// The date bounds are passed as strings. Distances 0..15 keep the 10 row of Z1 and leave
		// out its 20 row.
		var it = m.List("Z1", "Z1", 0, 15, "2009-01-01", "2009-12-31");
		L(it.hasMoreElements, it.nextElement, F, "Z1 10 2009-01-01 5");
		Assert.Equal(8, m.Show("Z1", 20, "2009-01-01").getCallOutCharge());
		// Distance 20 exists for 2009-01-01 but not for 2010-01-01: the date is part of the key.
		Assert.Null(m.Show("Z1", 20, "2010-01-01"));
	}

	[Fact]
	public void ZoneClassesQueued()
	{
		var m = new ZoneClassesManager();
		m.addList("Z1", "Z2", 0, 15, "2010-01-01", "2010-12-31");
		m.addShow("Z2", 10, "2009-01-01");
		Q<ZoneClasses>(m, F, "Z1 10 2010-01-01 6", "Z2 10 2009-01-01 7");
	}

	// 043 TaxRatesManager (five-column key)

	static string F(TaxRates t) => J(t.getConfiguration(), t.getLevel(), t.getEffectiveDate(), t.getStateTax());

	[Fact]
	public void TaxRatesListAndShow()
	{
		var m = new TaxRatesManager();
		// The level range 1..1 keeps only the level-1 row. The level-0 row, with state tax 6, is
		// reached by Show.
		var it = m.List("C1", "C1", "E1", "E1", "K1", "K1", 1, 1, "2009-01-01", "2009-12-31");
		L(it.hasMoreElements, it.nextElement, F, "C1 1 2009-01-01 5.5");
		Assert.Equal(6, m.Show("C1", "E1", "K1", 0, "2009-01-01").getStateTax());
		// The same four fields with a 2010 date match no row.
		Assert.Null(m.Show("C1", "E1", "K1", 0, "2010-01-01"));
	}

	[Fact]
	public void TaxRatesQueued()
	{
		var m = new TaxRatesManager();
		m.addList("C1", "C2", "E1", "E1", "K1", "K1", 1, 1, "2010-01-01", "2010-12-31");
		m.addShow("C2", "E1", "K1", 1, "2009-01-01");
		// C1..C2 with 2010 dates gives only C1's 2010 row. The shown C2 row from 2009 follows it.
		Q<TaxRates>(m, F, "C1 1 2010-01-01 7", "C2 1 2009-01-01 8");
	}

	// 044 LaborRequirementsByReferenceActivityManager

	static string F(LaborRequirementsByReferenceActivity l) => J(l.getReferenceActivity() + l.getLineNumber(), l.getTask(), l.getTimeQuantity());

	[Fact]
	public void LaborRequirementsListAndShow()
	{
		var m = new LaborRequirementsByReferenceActivityManager();
		var it = m.List("R1", "R2", 1, 2);
		L(it.hasMoreElements, it.nextElement, F, "R11 T1 1.5", "R21 T3 0");
		Assert.Equal("T2", m.Show("R1", 5).getTask());
		Assert.Null(m.Show("R1", 3));
	}

	[Fact]
	public void LaborRequirementsQueued()
	{
		var m = new LaborRequirementsByReferenceActivityManager();
		m.addList("R1", "R1", 2, 9);
		m.addShow("R2", 1);
		Q<LaborRequirementsByReferenceActivity>(m, F, "R15 T2 0", "R21 T3 0");
	}

	// 045 MaterialRequirementsByReferenceActivityManager

	static string F(MaterialRequirementsByReferenceActivity l) => J(l.getReferenceActivity() + l.getLineNumber(), l.getItem(), l.getQuantity());

	[Fact]
	public void MaterialRequirementsListAndShow()
	{
		var m = new MaterialRequirementsByReferenceActivityManager();
		var it = m.List("R1", "R2", 1, 2);
		L(it.hasMoreElements, it.nextElement, F, "R11 I1 4", "R21 I3 0");
		Assert.Equal("I2", m.Show("R1", 5).getItem());
		Assert.Null(m.Show("R1", 3));
	}

	[Fact]
	public void MaterialRequirementsQueued()
	{
		var m = new MaterialRequirementsByReferenceActivityManager();
		m.addList("R1", "R1", 2, 9);
		m.addShow("R2", 1);
		Q<MaterialRequirementsByReferenceActivity>(m, F, "R15 I2 0", "R21 I3 0");
	}

	// 046 MeasurementTypesManager (joins the tool type's item description)

	static string F(MeasurementTypes t) => J(t.getMeasurementType(), t.getDescription(), t.getToolType(), t.getToolTypeDescription());

	[Fact]
	public void MeasurementTypesListAndShow()
	{
		var m = new MeasurementTypesManager();
		var it = m.List("M1", "M2");
		// M2 has no tool type or description: two trailing spaces.
		L(it.hasMoreElements, it.nextElement, F, "M1 Pressure T1 Gauge", "M2 Heat  ");
		Assert.Equal("Gauge", m.Show("M3").getToolTypeDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void MeasurementTypesQueued()
	{
		var m = new MeasurementTypesManager();
		m.addList("M2", "M3");
		m.addShow("M1");
		Q<MeasurementTypes>(m, F, "M2 Heat  ", "M3 Flow T1 Gauge", "M1 Pressure T1 Gauge");
	}

	// 047 OtherRequirementsByReferenceActivityManager

	static string F(OtherRequirementsByReferenceActivity o) => J(o.getReferenceActivity() + o.getLineNumber(), o.getDescription(), o.getQuantity());

	[Fact]
	public void OtherRequirementsListAndShow()
	{
		var m = new OtherRequirementsByReferenceActivityManager();
		var it = m.List("R1", "R2", 1, 2);
		L(it.hasMoreElements, it.nextElement, F, "R11 Travel 3", "R21 Meals 0");
		Assert.Equal("Hotel", m.Show("R1", 5).getDescription());
		Assert.Null(m.Show("R1", 3));
	}

	[Fact]
	public void OtherRequirementsQueued()
	{
		var m = new OtherRequirementsByReferenceActivityManager();
		m.addList("R1", "R1", 2, 9);
		m.addShow("R2", 1);
		Q<OtherRequirementsByReferenceActivity>(m, F, "R15 Hotel 0", "R21 Meals 0");
	}

	// 048 ReferenceActivitiesManager (joins problem and solution descriptions)

	static string F(ReferenceActivities r) => J(r.getReferenceActivity(), r.getDescription(), r.getProblemDescription(), r.getSolutionDescription());

	[Fact]
	public void ReferenceActivitiesListAndShow()
	{
		var m = new ReferenceActivitiesManager();
		var it = m.List("R1", "R2");
		// R2 has a problem description but no solution description, so its string ends in a space.
		L(it.hasMoreElements, it.nextElement, F, "R1 Inspect Leak Tighten", "R2 Overhaul Noise ");
		Assert.Equal("Check", m.Show("R3").getDescription());
		Assert.Null(m.Show("X"));
	}

	[Fact]
	public void ReferenceActivitiesQueued()
	{
		var m = new ReferenceActivitiesManager();
		m.addList("R2", "R3");
		m.addShow("R1");
		// R3 has neither description, so two trailing spaces follow Check.
		Q<ReferenceActivities>(m, F, "R2 Overhaul Noise ", "R3 Check  ", "R1 Inspect Leak Tighten");
	}

	// 049 GeneralServiceParametersManager (the one parameter row)

	[Fact]
	public void GeneralServiceParametersShowAndQueued()
	{
		var m = new GeneralServiceParametersManager();
		// show takes no key and returns the single parameter row.
		var p = m.show();
		Assert.Equal("EUR 3 1", J(p.getCurrency(), p.getSequenceNumber(), p.getUseServiceAreas()));
		// addShow queues the same keyless show, so the batch yields exactly that one row.
		m.addShow();
		Q<GeneralServiceParameters>(m, g => g.getCurrency(), "EUR");
	}
}
