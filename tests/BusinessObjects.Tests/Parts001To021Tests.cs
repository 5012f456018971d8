/*
 * Checks the business-object managers against the rows loaded from Parts001To021.xml, mostly with
 * two tests per manager. The direct test calls list or List with a range for each key field. It
 * turns each row into a string with a small formatter for that type and compares the strings, in
 * order, with the expected rows. It then shows one existing key and checks that an absent key
 * gives null. The queued test adds a list and a show to one manager and drains runQueuedQueries,
 * whose rows come back in the order the queries were added.
 */
using System;
using System.Collections.Generic;
using Xunit;

// Managers of parts 001-021 (006 is out of the build): list over a range, show, absent key,
// the queued add* forms and the ERP function calls, on Data/Parts001To021.xml.
public class Parts001To021Tests
{
	/// <summary>
	/// Min and Max serve as open bounds for date ranges. Jan1 is also used as a key value: for
	/// ProductCategoryTaxMatrix and MatrixSequences the show finds its row with Jan1 but not with
	/// Min.
	/// </summary>
	static readonly DateTime Min = DateTime.MinValue, Max = DateTime.MaxValue, Jan1 = new DateTime(2009, 1, 1);

	/// <summary>
	/// xUnit creates a new instance of the class for each test, so the backend is pointed at the
	/// data file before every test, not once for the class.
	/// </summary>
	public Parts001To021Tests()
	{
		BackEnd.Use("Parts001To021.xml");
	}

	// Drains a typed iterator or the queue's iterator into one string per element.
	static string[] All<T>(object it, Func<T, string> f)
	{
		List<string> l = new List<string>();
		// Looks up hasMoreElements and nextElement by name on the runtime type, so any iterator
		// that has those two methods works, whatever its declared type. If a method is missing,
		// GetMethod returns null and the Invoke call throws. An element that is not a T fails the
		// cast.
		Type t = it.GetType();
		// The loop ends at the first false, so an empty iterator gives an empty array. Elements
		// are formatted in the order the iterator yields them.
		while ((bool)t.GetMethod("hasMoreElements").Invoke(it, null))
			l.Add(f((T)t.GetMethod("nextElement").Invoke(it, null)));
		return l.ToArray();
	}

	/// <summary>
	/// Joins code, name and front-office number with single spaces. The field order is part of
	/// every expected string below.
	/// </summary>
	static string Adr(Addresses a) { return a.getAddressCode() + " " + a.getName() + " " + a.getFrontOfficeNumber(); }

	[Fact]
	public void Addresses()
	{
		var m = new AddressesManager();
		// A3 falls inside the code range A2..A4, but its front-office number 5 lies outside 2..3,
		// so only A2 and A4 come back. A row must match both ranges.
		Assert.Equal(new[] { "A2 South 2", "A4 West 3" }, All<Addresses>(m.list("A2", "A4", 2, 3), Adr));
		Assert.Equal("East", m.show("A3").getName());
		// An absent key gives null rather than throwing.
		Assert.Null(m.show("A9"));
	}

	[Fact]
	public void AddressesQueued()
	{
		var m = new AddressesManager();
		// Codes A1..A9 with numbers 5..9 let only A3 East 5 through. The queued show of A1 follows
		// that row because the queue keeps the order the queries were added.
		m.addList("A1", "A9", 5, 9);
		m.addShow("A1");
		Assert.Equal(new[] { "A3 East 5", "A1 North 1" }, All<Addresses>(m.runQueuedQueries(), Adr));
	}

	[Fact]
	public void AvailabilityTypeOtherQueries()
	{
		var m = new AvailabilityTypeManager();
		Func<AvailabilityType, string> f = a => a.getAvailabilityType() + " " + a.getDescription();
		Assert.Equal(new[] { "B Late", "C Night" }, All(m.listAvailabilityTypeforScheduling("B", "C"), f));
		Assert.Equal(new[] { "A Early", "B Late" }, All(m.listAllAvailable("A", "B"), f));
		Assert.Equal("Night", m.showAvailabilityTypeforScheduling("C").getDescription());
		// The scheduling show also returns null for an unknown type.
		Assert.Null(m.showAvailabilityTypeforScheduling("X"));
		Assert.Equal("Late", m.show("B").getDescription());
	}

	[Fact]
	public void AvailabilityTypeQueued()
	{
		var m = new AvailabilityTypeManager();
		m.addList("A", "A");
		m.addShow("B");
		m.addListAvailabilityTypeforScheduling("C", "C");
		m.addShowAvailabilityTypeforScheduling("A");
		m.addListAllAvailable("B", "B");
		// Five queries of five forms run in one batch, and each yields one row. The result A, B,
		// C, A, B follows the order of the add calls, so any reordering in the queue would fail
		// here.
		Assert.Equal(new[] { "A", "B", "C", "A", "B" }, All<AvailabilityType>(m.runQueuedQueries(), a => a.getAvailabilityType()));
	}

	/// <summary>
	/// Formats order and line as "S1/2", then the engineer. The list and show keys are this pair.
	/// </summary>
	static string Sea(ServiceExecutionAssignments a) { return a.getServiceOrder() + "/" + a.getAssignmentLine() + " " + a.getServiceEngineer(); }

	[Fact]
	public void ServiceExecutionAssignments()
	{
		var m = new ServiceExecutionAssignmentsManager();
		Assert.Equal(new[] { "S1/2 E2", "S1/3 E4" }, All<ServiceExecutionAssignments>(m.list("S1", "S1", 2, 3), Sea));
		Assert.Equal(new DateTime(2009, 1, 5, 8, 0, 0), m.show("S1", 1).getPlannedStartTime());
		Assert.Null(m.show("S2", 2));
	}

	[Fact]
	public void ServiceExecutionAssignmentsQueued()
	{
		var m = new ServiceExecutionAssignmentsManager();
		m.addList("S2", "S2", 0, 9);
		m.addShow("S1", 3);
		Assert.Equal(new[] { "S2/1 E3", "S1/3 E4" }, All<ServiceExecutionAssignments>(m.runQueuedQueries(), Sea));
	}

	[Fact]
	public void BackendDates()
	{
		BackendDates d = new DateManager().GetBackendDates();
		// Both dates are joined into one string, so the assertion checks how they print, not only
		// their values.
		Assert.Equal("1970-01-01 2038-01-19", d.getMinDate() + " " + d.getMaxDate());
	}

	[Fact]
	public void CompanyParametersShow()
	{
		ShowResultCompanyParameters r = new CompanyParametersManager().Show(100);
		// Show returns a result object with a return value and a record set. The unknown company
		// 101 gives null, not a result with an empty set.
		Assert.Equal(3, r.getShowRetval());
		CompanyParameters p = r.getRecordSetCompanyParameters().getCompanyParameters();
		Assert.Equal("100 EUR 2", p.getCompanyNumber() + " " + p.getCurrency() + " " + p.getNumberOfDiscountLevels());
		Assert.Null(new CompanyParametersManager().Show(101));
	}

	static string Pct(ProductCategoryTaxMatrix p) { return p.getProductCategory() + "/" + p.getProductRelationType() + " " + p.getServiceCostType(); }

	[Fact]
	public void ProductCategoryTaxMatrix()
	{
		var m = new ProductCategoryTaxMatrixManager();
		// The "" and "~" pairs bound the other string key fields, and Min/Max bound the two dates.
		// The rows that come back are set by the category range P1..P2 and the relation-type range
		// 0..5.
		Assert.Equal(new[] { "P1/1 4", "P2/2 5" }, All<ProductCategoryTaxMatrix>(m.List("P1", "P2", 0, 5, "", "~", "", "~", "", "~", "", "~", "", "~", "", "~", Min, Max, Min, Max), Pct));
		// The ninth argument is a date in the key. With Jan1 the P2/2 row is found. With Min, on
		// the next line, nothing matches.
		Assert.Equal(5, m.Show("P2", 2, "", "", "", "", "", "", Jan1, Min).getServiceCostType());
		Assert.Null(m.Show("P2", 2, "", "", "", "", "", "", Min, Min));
	}

	[Fact]
	public void ProductCategoryTaxMatrixQueued()
	{
		var m = new ProductCategoryTaxMatrixManager();
		m.addList("P3", "P3", 0, 9, "", "~", "", "~", "", "~", "", "~", "", "~", "", "~", Min, Max, Min, Max);
		m.addShow("P1", 1, "", "", "", "", "", "", Min, Min);
		// P3/1 has service cost type 0. The queued show of P1/1 with Min finds its row, unlike
		// P2/2 above.
		Assert.Equal(new[] { "P3/1 0", "P1/1 4" }, All<ProductCategoryTaxMatrix>(m.runQueuedQueries(), Pct));
	}

	/// <summary>
	/// The credit rating comes last, so a partner without one ends in a trailing space, as in "C2
	/// A2 Bolt ".
	/// </summary>
	static string Stbp(SoldToBusinessPartners b) { return b.getBusinessPartner() + " " + b.getAddress() + " " + b.getName() + " " + b.getCreditRating(); }

	[Fact]
	public void SoldToBusinessPartners()
	{
		var m = new SoldToBusinessPartnersManager();
		Assert.Equal(new[] { "C1 A1 Acme AA", "C2 A2 Bolt " }, All<SoldToBusinessPartners>(m.List("C1", "C2"), Stbp));
		// Compared with a DateTime at midnight, so any time part in the stored date would fail the
		// test.
		Assert.Equal(new DateTime(2009, 3, 1), m.Show("C3").getLastCreditReviewDate());
		Assert.Null(m.Show("C4"));
	}

	[Fact]
	public void SoldToBusinessPartnersQueued()
	{
		var m = new SoldToBusinessPartnersManager();
		m.addList("C2", "C2");
		m.addShow("C3");
		Assert.Equal(new[] { "C2 A2 Bolt ", "C3 A3 Crow CC" }, All<SoldToBusinessPartners>(m.runQueuedQueries(), Stbp));
	}

	static string Comp(Companies c) { return c.getCompany() + " " + c.getDescription(); }

	[Fact]
	public void Companies()
	{
		var m = new CompaniesManager();
		// Integer key range 100..200 includes both ends.
		Assert.Equal(new[] { "100 Main", "200 Second" }, All<Companies>(m.List(100, 200), Comp));
		Assert.Equal("USD", m.Show(300).getLogisticCurrency());
		Assert.Null(m.Show(400));
	}

	[Fact]
	public void CompaniesQueued()
	{
		var m = new CompaniesManager();
		m.addList(200, 300);
		m.addShow(100);
		// The range 200..300 yields two rows, and the shown company 100 comes after them.
		Assert.Equal(new[] { "200 Second", "300 Third", "100 Main" }, All<Companies>(m.runQueuedQueries(), Comp));
	}

	static string Conv(ConversionFactors c) { return c.getItem() + " " + c.getBaseUnit() + ">" + c.getUnit() + " " + c.getConversionFactor(); }

	[Fact]
	public void ConversionFactors()
	{
		var m = new ConversionFactorsManager();
		// Item I1..I1, base unit kg..kg and unit "".."m" let the g and lb rows through. The m>cm
		// row of I1, shown next, is kept out by its base unit.
		Assert.Equal(new[] { "I1 kg>g 1000", "I1 kg>lb 2.2" }, All<ConversionFactors>(m.List("I1", "I1", "", "", "kg", "kg", "", "m"), Conv));
		Assert.Equal(2, m.Show("I1", "", "m", "cm").getRaise10ToThePower());
		// No kg>cm row exists for I1, so null.
		Assert.Null(m.Show("I1", "", "kg", "cm"));
	}

	[Fact]
	public void ConversionFactorsQueued()
	{
		var m = new ConversionFactorsManager();
		m.addList("I2", "I9", "", "", "", "~", "", "~");
		m.addShow("I1", "", "m", "cm");
		// Items I2..I9 with open unit ranges give only the I2 row.
		Assert.Equal(new[] { "I2 kg>g 1000", "I1 m>cm 100" }, All<ConversionFactors>(m.runQueuedQueries(), Conv));
	}

	static string Crat(CreditRatings c) { return c.getCreditRating() + " " + c.getDescription(); }

	[Fact]
	public void CreditRatings()
	{
		var m = new CreditRatingsManager();
		Assert.Equal(new[] { "A Good", "B Fair" }, All<CreditRatings>(m.List("A", "B"), Crat));
		Assert.Equal(6, m.Show("C").getReviewCreditRatingAfter());
		Assert.Null(m.Show("D"));
	}

	[Fact]
	public void CreditRatingsQueued()
	{
		var m = new CreditRatingsManager();
		m.addList("C", "C");
		m.addShow("A");
		Assert.Equal(new[] { "C Poor", "A Good" }, All<CreditRatings>(m.runQueuedQueries(), Crat));
	}

	static string Cur(Currencies c) { return c.getCurrency() + " " + c.getDescription(); }

	[Fact]
	public void Currencies()
	{
		var m = new CurrenciesManager();
		Assert.Equal(new[] { "EUR Euro", "GBP Pound" }, All<Currencies>(m.List("EUR", "GBP"), Cur));
		// The rounding factor is compared as an exact double.
		Assert.Equal(0.01, m.Show("USD").getRoundingFactor());
		Assert.Null(m.Show("YEN"));
	}

	[Fact]
	public void CurrenciesQueued()
	{
		var m = new CurrenciesManager();
		m.addList("GBP", "USD");
		m.addShow("EUR");
		Assert.Equal(new[] { "GBP Pound", "USD Dollar", "EUR Euro" }, All<Currencies>(m.runQueuedQueries(), Cur));
	}

	/// <summary>
	/// Prints only month and day of the effective date, so the year is not checked.
	/// </summary>
	static string Rate(CurrencyRates r) { return r.getCurrency() + " " + r.getEffectiveDate().ToString("MM-dd") + " " + r.getCurrencyRate(); }

	[Fact]
	public void CurrencyRates()
	{
		var m = new CurrencyRatesManager();
		// EUR to USD, type R, dated Jan1 to Jan 31, gives the 01-01 and 01-15 rates. The 02-01
		// rate of 1.4, shown next, falls outside the range.
		Assert.Equal(new[] { "USD 01-01 1.3", "USD 01-15 1.35" }, All<CurrencyRates>(m.List("EUR", "EUR", "USD", "USD", "R", "R", Jan1, new DateTime(2009, 1, 31)), Rate));
		Assert.Equal(1.4, m.Show("EUR", "USD", "R", new DateTime(2009, 2, 1)).getCurrencyRate());
		// The same currencies and date with type S match no row.
		Assert.Null(m.Show("EUR", "USD", "S", Jan1));
	}

	[Fact]
	public void CurrencyRatesQueued()
	{
		var m = new CurrencyRatesManager();
		m.addList("EUR", "EUR", "USD", "USD", "R", "R", new DateTime(2009, 2, 1), Max);
		m.addShow("EUR", "USD", "R", Jan1);
		// A date range from Feb 1 up to Max yields only the 02-01 rate. The shown Jan1 rate
		// follows it.
		Assert.Equal(new[] { "USD 02-01 1.4", "USD 01-01 1.3" }, All<CurrencyRates>(m.runQueuedQueries(), Rate));
	}

	static string Rsn(Reasons r) { return r.getReason() + " " + r.getDescription(); }

	[Fact]
	public void Reasons()
	{
		var m = new ReasonsManager();
		Assert.Equal(new[] { "R1 Broken", "R2 Late" }, All<Reasons>(m.List("R1", "R2"), Rsn));
		Assert.Equal(2, m.Show("R3").getReasonType());
		Assert.Null(m.Show("R4"));
	}

	[Fact]
	public void ReasonsQueued()
	{
		var m = new ReasonsManager();
		m.addList("R3", "R9");
		m.addShow("R1");
		// R3..R9 holds only R3.
		Assert.Equal(new[] { "R3 Lost", "R1 Broken" }, All<Reasons>(m.runQueuedQueries(), Rsn));
	}

	static string Whs(Warehouses w) { return w.getWarehouse() + " " + w.getDescription() + " " + w.getAddressCode() + " " + w.getAddressDescription(); }

	[Fact]
	public void Warehouses()
	{
		var m = new WarehousesManager();
		Assert.Equal(new[] { "W1 Main A1 North", "W2 Spare A2 South" }, All<Warehouses>(m.List("W1", "W2"), Whs));
		Assert.Equal("West", m.Show("W3").getAddressDescription());
		Assert.Null(m.Show("W4"));
	}

	[Fact]
	public void WarehousesQueued()
	{
		var m = new WarehousesManager();
		m.addList("W3", "W9");
		m.addShow("W1");
		// W3..W9 holds only W3, with its address description.
		Assert.Equal(new[] { "W3 Dock A4 West", "W1 Main A1 North" }, All<Warehouses>(m.runQueuedQueries(), Whs));
	}

	static string Dsc(DiscountScheduleCodes d) { return d.getDiscountScheduleOrigin() + "/" + d.getDiscountSchedule() + " " + d.getDescription(); }

	[Fact]
	public void DiscountScheduleCodes()
	{
		var m = new DiscountScheduleCodesManager();
		// Origin 1..1 and schedules D1..D2. D2 exists only under origin 1, so show(2, "D2") gives
		// null.
		Assert.Equal(new[] { "1/D1 Small", "1/D2 Big" }, All<DiscountScheduleCodes>(m.List(1, 1, "D1", "D2"), Dsc));
		Assert.Equal("pcs", m.Show(2, "D1").getQuantityUnits());
		Assert.Null(m.Show(2, "D2"));
	}

	[Fact]
	public void DiscountScheduleCodesQueued()
	{
		var m = new DiscountScheduleCodesManager();
		m.addList(2, 9, "", "~");
		m.addShow(1, "D2");
		Assert.Equal(new[] { "2/D1 Other", "1/D2 Big" }, All<DiscountScheduleCodes>(m.runQueuedQueries(), Dsc));
	}

	static string Ds(DiscountSchedules d) { return d.getCurrency() + " " + d.getBreakQuantityValue() + " " + d.getDiscountPercentage(); }

	[Fact]
	public void DiscountSchedules()
	{
		var m = new DiscountSchedulesManager();
		// Break quantities 0..100 include both ends, giving rows 0 and 100. The USD row at 0,
		// shown next, is kept out by the currency range EUR..EUR.
		Assert.Equal(new[] { "EUR 0 5", "EUR 100 10" }, All<DiscountSchedules>(m.List(1, 1, "S1", "S1", "EUR", "EUR", 0, 100), Ds));
		Assert.Equal(2.5, m.Show(1, "S1", "USD", 0).getDiscountAmount());
		// USD has a row at break 0 but none at 100.
		Assert.Null(m.Show(1, "S1", "USD", 100));
	}

	[Fact]
	public void DiscountSchedulesQueued()
	{
		var m = new DiscountSchedulesManager();
		m.addList(1, 1, "S1", "S1", "EUR", "EUR", 200, 900);
		m.addShow(1, "S1", "EUR", 100);
		// Breaks 200..900 give only the 500 row. The shown 100 row follows it.
		Assert.Equal(new[] { "EUR 500 15", "EUR 100 10" }, All<DiscountSchedules>(m.runQueuedQueries(), Ds));
	}

	static string Md(MatrixDefinitions d) { return d.getMatrixType() + "/" + d.getMatrixDefinition() + " " + d.getDescription(); }

	[Fact]
	public void MatrixDefinitions()
	{
		var m = new MatrixDefinitionsManager();
		Assert.Equal(new[] { "1/M1 Item", "1/M2 Group" }, All<MatrixDefinitions>(m.List(1, 1, "M1", "M2"), Md));
		MatrixDefinitions buyer = m.Show(2, "M1");
		Assert.Equal("Buyer", buyer.getDescription());
		// The shown definition carries a nested segments object, read here through its first
		// segment getter.
		Assert.Equal(7, buyer.getSalesLineMatrixSegments().getSalesLineMatrixSegments_1());
		Assert.Null(m.Show(2, "M2"));
	}

	[Fact]
	public void MatrixDefinitionsQueued()
	{
		var m = new MatrixDefinitionsManager();
		// Type 2 with an open definition range returns only M1 "Buyer".
		m.addList(2, 2, "", "~");
		m.addShow(1, "M2");
		Assert.Equal(new[] { "2/M1 Buyer", "1/M2 Group" }, All<MatrixDefinitions>(m.runQueuedQueries(), Md));
	}

	static string Ms(MatrixSequences s) { return s.getMatrixLevel() + "/" + s.getMatrixSequence() + " " + s.getMatrixDefinition(); }

	[Fact]
	public void MatrixSequences()
	{
		var m = new MatrixSequencesManager();
		// Level 1 with sequences 10..20 and open dates gives the 10 and 20 rows.
		Assert.Equal(new[] { "1/10 M1", "1/20 M2" }, All<MatrixSequences>(m.List(3, 3, 1, 1, 10, 20, Min, Max), Ms));
		// Level 2, sequence 10, is found with Jan1 but not with Min: the date is part of the key.
		Assert.Equal("M4", m.Show(3, 2, 10, Jan1).getMatrixDefinition());
		Assert.Null(m.Show(3, 2, 10, Min));
	}

	[Fact]
	public void MatrixSequencesQueued()
	{
		var m = new MatrixSequencesManager();
		m.addList(3, 3, 2, 2, 0, 99, Min, Max);
		m.addShow(3, 1, 30, Min);
		Assert.Equal(new[] { "2/10 M4", "1/30 M3" }, All<MatrixSequences>(m.runQueuedQueries(), Ms));
	}

	static string Pb(PriceBooks p) { return p.getPriceBook() + " " + p.getItem() + " " + p.getBasePrice(); }

	[Fact]
	public void PriceBooks()
	{
		var m = new PriceBooksManager();
		// With the last two pairs 0,0 and 1,1 the rows are I1 and I2. The queued list with 1,1 and
		// 0,9 in those places gets I3 instead.
		Assert.Equal(new[] { "B1 I1 10", "B1 I2 20" }, All<PriceBooks>(m.List(1, 1, "B1", "B1", "", "~", "", "~", 0, 1000, Min, Max, 0, 0, 1, 1), Pb));
		Assert.Equal(20, m.Show(1, "B1", "I2", "EUR", 0, Jan1).getBasePrice());
		// Currency is part of the key: I2 has an EUR row but no USD row.
		Assert.Null(m.Show(1, "B1", "I2", "USD", 0, Jan1));
	}

	[Fact]
	public void PriceBooksQueued()
	{
		var m = new PriceBooksManager();
		m.addList(1, 1, "B1", "B1", "", "~", "", "~", 0, 1000, Min, Max, 1, 1, 0, 9);
		m.addShow(1, "B1", "I1", "EUR", 0, Min);
		Assert.Equal(new[] { "B1 I3 30", "B1 I1 10" }, All<PriceBooks>(m.runQueuedQueries(), Pb));
	}

	static string Pdm(PriceDiscountMatrices p) { return p.getMatrixDefinition() + "/" + p.getSequence() + " " + p.getDiscountPercentage(); }

	[Fact]
	public void PriceDiscountMatrices()
	{
		var m = new PriceDiscountMatricesManager();
		// Matrix M1 at level 1, sequences 1..2, yields discounts 5 and 7.5.
		Assert.Equal(new[] { "M1/1 5", "M1/2 7.5" }, All<PriceDiscountMatrices>(m.List(3, 3, 1, 1, "M1", "M1", 1, 2), Pdm));
		Assert.Equal(4, m.Show(3, 2, "M2", 3).getDiscountAmount());
		Assert.Null(m.Show(3, 2, "M2", 1));
	}

	[Fact]
	public void PriceDiscountMatricesQueued()
	{
		var m = new PriceDiscountMatricesManager();
		m.addList(3, 3, 2, 2, "", "~", 0, 9);
		m.addShow(3, 1, "M1", 2);
		// Level 2 with open definitions gives only M2/3, with a discount percentage of 0.
		Assert.Equal(new[] { "M2/3 0", "M1/2 7.5" }, All<PriceDiscountMatrices>(m.runQueuedQueries(), Pdm));
	}
}
