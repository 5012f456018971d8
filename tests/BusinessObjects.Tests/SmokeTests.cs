/*
 * Runs a minimal check of the back end over Smoke.xml. It covers an inclusive range list, a null
 * show for an absent key, and a function-style List whose result carries a record count, a call id
 * and a vector of records.
 */
using System.Collections.Generic;
using Xunit;

public class SmokeTests
{
	public SmokeTests()
	{
		BackEnd.Use("Smoke.xml");
	}

	[Fact]
	public void ListReturnsTheRowsInsideTheRangeBoundsIncluded()
	{
		AvailabilityTypeIterator it = new AvailabilityTypeManager().list("A", "B");
		List<string> found = new List<string>();
		while (it.hasMoreElements())
		{
			AvailabilityType t = it.nextElement();
			found.Add(t.getAvailabilityType() + " " + t.getDescription() + " " + t.getNoOfHoursPerDay());
		}
		// The hours value 7.5 keeps its fraction, while 8 prints without one.
		Assert.Equal(new[] { "A Early 8", "B Late 7.5" }, found);
	}

	[Fact]
	public void ShowOfAnAbsentKeyGivesNull()
	{
		Assert.Null(new AvailabilityTypeManager().show("X"));
	}

	[Fact]
	public void FunctionCallFillsSubElementsAndVectors()
	{
		ListResultConfigurations r = new ConfigurationsManager().List("F1", "F9", 10, 0, "0");
		Assert.Equal(2, r.getNumberOfRecords());
		Assert.Equal(7, r.getCallId());
		Assert.False(r.hasBaanErrorDoc());
		RecordSetConfigurations set = r.getRecordSetConfigurations();
		// The vector size matches the record count: 2 for the range F1 to F9.
		Assert.Equal(2, set.sizeConfigurations());
		Assert.Equal("Boiler", set.getConfigurationsAt(0).getConfigurationDescription());
		Assert.Equal(12.5, set.getConfigurationsAt(0).getDistance());
		Assert.Equal("F2", set.getConfigurationsAt(1).getConfiguration());
	}
}
