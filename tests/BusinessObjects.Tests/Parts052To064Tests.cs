/*
 * Checks the cost component, service type, unit, unit of measurement and response time managers
 * against the rows of Parts052To064.xml, which the constructor loads before each test. Each test
 * reads a direct list or show, then queues show and list calls and drains runQueuedQueries, whose
 * untyped elements are wrapped in the entity constructor. L drains an iterator into an array. S
 * joins fields with single spaces and keeps the space for an empty field, so blanks show up as
 * trailing or doubled spaces.
 */
using System;
using System.Collections.Generic;
using OpenWorld.Adapter.Boi;
using Xunit;

// Managers of parts 052, 054, 055, 061 and 064 over Data/Parts052To064.xml.
public class Parts052To064Tests
{
	public Parts052To064Tests()
	{
		BackEnd.Use("Parts052To064.xml");
	}

	/// <summary>
	/// The loop asks for more before each next, so the array keeps iterator order and an empty
	/// result gives an empty array.
	/// </summary>
	static string[] L(Func<bool> more, Func<string> next)
	{
		List<string> l = new List<string>();
		while (more())
			l.Add(next());
		return l.ToArray();
	}

	/// <summary>
	/// Cost type prints as a number: K1 has type 1.
	/// </summary>
	static string S(CostComponents c) { return c.getCostComponent() + " " + c.getDescription() + " " + c.getCostType(); }
	static string S(ServiceTypes t) { return t.getServiceType() + " " + t.getDescription() + " " + t.getServiceProcedure() + " " + t.getAvailabilityType(); }
	/// <summary>
	/// Factors print in their shortest form, so g reads 0.001 and 0.5, and m reads 1 and 0.
	/// </summary>
	static string S(Units u) { return u.getUnit() + " " + u.getDescription() + " " + u.getConversionFactor() + " " + u.getRoundingFactor() + " " + u.getPhysicalQuantity(); }
	static string S(UnitsOfMeasurement u) { return u.getUnitsOfMeasurement() + " " + u.getPreDefinedUnit() + " " + u.getDescription() + " " + u.getUserDefinedUnit(); }
	static string S(ResponseTimes r) { return r.getResponseTime() + " " + r.getResponseTimeDescription() + " " + r.getCalendar() + " " + r.getReactionPeriod() + " " + r.getSolutionStartPeriod() + " " + r.getSolutionFinishPeriod(); }

	[Fact]
	public void CostComponentsList()
	{
		CostComponentsIterator it = new CostComponentsManager().list("K1", "K2");
		Assert.Equal(new[] { "K1 Labour 1", "K2 Parts 2" }, L(it.hasMoreElements, () => S(it.nextElement())));
		CostComponentsManager m = new CostComponentsManager();
		m.addList("K2", "K3");
		Iterator q = m.runQueuedQueries();
		Assert.Equal(new[] { "K2 Parts 2", "K3 Travel 3" }, L(q.hasMoreElements, () => S(new CostComponents(q.nextElement()))));
	}

	[Fact]
	public void ServiceTypesListShow()
	{
		ServiceTypesIterator it = new ServiceTypesManager().list("T2", "T3");
		// Both bounds are included, and T3 has no availability type, so its line ends in a space.
		Assert.Equal(new[] { "T2 Check 2 A2", "T3 Visit 3 " }, L(it.hasMoreElements, () => S(it.nextElement())));
		Assert.Equal("T1 Repair 1 A1", S(new ServiceTypesManager().show("T1")));
		// An absent key gives null rather than an empty entity.
		Assert.Null(new ServiceTypesManager().show("T9"));
	}

	[Fact]
	public void ServiceTypesQueued()
	{
		ServiceTypesManager m = new ServiceTypesManager();
		m.addShow("T2");
		m.addList("T1", "T2");
		Iterator q = m.runQueuedQueries();
		// T2 comes back twice, once from the show and once from the list, in queue order.
		Assert.Equal(new[] { "T2 Check 2 A2", "T1 Repair 1 A1", "T2 Check 2 A2" }, L(q.hasMoreElements, () => S(new ServiceTypes(q.nextElement()))));
	}

	[Fact]
	public void UnitsListShow()
	{
		UnitsIterator it = new UnitsManager().list("g", "kg");
		// Unit keys compare as strings: the range g to kg returns g and kg.
		Assert.Equal(new[] { "g Gram 0.001 0.5 2", "kg Kilo 1 0.01 2" }, L(it.hasMoreElements, () => S(it.nextElement())));
		Assert.Equal("m Metre 1 0 1", S(new UnitsManager().show("m")));
		Assert.Null(new UnitsManager().show("t"));
	}

	[Fact]
	public void UnitsQueued()
	{
		UnitsManager m = new UnitsManager();
		m.addShow("kg");
		m.addList("kg", "m");
		Iterator q = m.runQueuedQueries();
		// kg appears twice because the show and the overlapping list are not merged.
		Assert.Equal(new[] { "kg Kilo 1 0.01 2", "kg Kilo 1 0.01 2", "m Metre 1 0 1" }, L(q.hasMoreElements, () => S(new Units(q.nextElement()))));
	}

	[Fact]
	public void UnitsOfMeasurementListShow()
	{
		UnitsOfMeasurementIterator it = new UnitsOfMeasurementManager().list("M1", "M2");
		Assert.Equal(new[] { "M1 kg Mass U1", "M2 m Length " }, L(it.hasMoreElements, () => S(it.nextElement())));
		// M3 has no predefined unit, hence two spaces after the key.
		Assert.Equal("M3  Time U3", S(new UnitsOfMeasurementManager().show("M3")));
		Assert.Null(new UnitsOfMeasurementManager().show("M9"));
	}

	[Fact]
	public void UnitsOfMeasurementQueued()
	{
		UnitsOfMeasurementManager m = new UnitsOfMeasurementManager();
		m.addShow("M1");
		m.addList("M2", "M3");
		Iterator q = m.runQueuedQueries();
		Assert.Equal(new[] { "M1 kg Mass U1", "M2 m Length ", "M3  Time U3" }, L(q.hasMoreElements, () => S(new UnitsOfMeasurement(q.nextElement()))));
	}

	[Fact]
	public void ResponseTimesList()
	{
		ResponseTimesIterator it = new ResponseTimesManager().list("R1", "R2");
		// Periods keep their fractions: 1.5 and 48.5 print as written.
		Assert.Equal(new[] { "R1 Fast CA 1.5 2 4", "R2 Slow CB 8 24 48.5" }, L(it.hasMoreElements, () => S(it.nextElement())));
		ResponseTimesManager m = new ResponseTimesManager();
		m.addList("R2", "R3");
		Iterator q = m.runQueuedQueries();
		// R3 reads an empty calendar and periods of 0.
		Assert.Equal(new[] { "R2 Slow CB 8 24 48.5", "R3 Late  0 0 0" }, L(q.hasMoreElements, () => S(new ResponseTimes(q.nextElement()))));
	}
}
