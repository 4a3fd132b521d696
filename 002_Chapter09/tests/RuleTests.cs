/*
 * Tests the model types directly, with no forms: fraction reduction and mixed-number text, sums of
 * Job and SalesTransaction, the tax brackets, and the order Array.Sort gives each type through its
 * own comparison.
 */
using System;
using System.Linq;
using Xunit;

namespace Chapter_09.Tests
{
    public class RuleTests
    {
        [Fact]
        public void FractionsAreReducedMixedNumbers()
        {
            // The arguments are numerator, denominator and whole part, so 6/4 reduces to 1 1/2 and
            // 2/2 plus 2 gives 3.
            Assert.Equal("1 1/2", new Fraction(6, 4, 0).ToString());
            Assert.Equal("3", new Fraction(2, 2, 2).ToString());
            Assert.Equal("0", new Fraction(0, 1, 0).ToString());
            Assert.Equal("2/3", new Fraction(4, 6, 0).ToString());
            // A negative result puts its sign before the whole part: 1/2 × -3 = -3/2.
            Assert.Equal("-1 1/2", (new Fraction(1, 2, 0) * new Fraction(-3, 1, 0)).ToString());
            // 1/4 - 1/2 = -1/4, shown with no whole part.
            Assert.Equal("-1/4", (new Fraction(1, 4, 0) + new Fraction(-1, 2, 0)).ToString());
        }

        [Fact]
        public void JobSumsKeepTotalsAndDropEmptyDescriptions()
        {
            // Starting from an empty Job leaves its blank description out of the & join.
            Job sum = new Job("", 0, 0) + new Job("Paint", 2, 10) + new Job("Wash", 3, 20);

            Assert.Equal("Paint & Wash", sum.Description);
            Assert.Equal(5, sum.Hours);
            // The total adds hours × rate for each job, 2 × 10 + 3 × 20 = 80, and the summed Rate
            // is 80 / 5 = 16.
            Assert.Equal(80, sum.Total, 10);
            Assert.Equal(16, sum.Rate, 10);
            // With zero total hours, the summed Rate is 0.
            Assert.Equal(0, (new Job("", 0, 0) + new Job("Idle", 0, 5)).Rate);
        }

        [Fact]
        public void SalesTransactionSumsKeepCommissions()
        {
            // A parameterless SalesTransaction serves as the empty start of the sum.
            SalesTransaction sum = new SalesTransaction() + new SalesTransaction("Ann", 1000, 0.1) + new SalesTransaction("Bob", 3000, 0.2);

            Assert.Equal("Ann & Bob", sum.SpName);
            Assert.Equal(4000, sum.Sale);
            // Commissions add to 100 + 600 = 700, and the rate is 700 / 4000 = 0.175, weighted by
            // sale rather than averaged.
            Assert.Equal(700, sum.Commission, 10);
            Assert.Equal(0.175, sum.CommissionRate, 10);
            // A zero sale gives a rate of 0.
            Assert.Equal(0, (new SalesTransaction() + new SalesTransaction("Cy", 0, 0.5)).CommissionRate);
        }

        [Fact]
        public void TaxIs15PercentUnder30000And28PercentFrom30000()
        {
            // 15% of 29999 is 4499.85; at exactly 30000, 28% of the whole income gives 8400.
            Assert.Equal(4499.85, new TaxPayer("a", 29999).Owed, 10);
            Assert.Equal(8400, new TaxPayer("b", 30000).Owed, 10);
        }

        [Fact]
        public void SortOrders()
        {
            TaxPayer[] taxPayers = { new TaxPayer("a", 30000), new TaxPayer("b", 29999), new TaxPayer("c", 0) };
            School[] schools = { new School("a", 30), new School("b", 10), new School("c", 20) };
            Friend[] friends = { new Friend("Tom", "Smith", 0, 1, 1, 1), new Friend("Ann", "Smith", 0, 1, 1, 1), new Friend("Zed", "Adams", 0, 1, 1, 1) };

            Array.Sort(taxPayers);
            Array.Sort(schools);
            Array.Sort(friends);

            // c owes 0, b owes 4499.85 and a owes 8400.
            Assert.Equal("cba", string.Concat(taxPayers.Select(t => t.Ssn)));
            // Enrollments 10, 20 and 30.
            Assert.Equal("bca", string.Concat(schools.Select(s => s.SchoolName)));
            // Zed Adams comes first, then the Smiths by first name.
            Assert.Equal("Zed Ann Tom", string.Join(" ", friends.Select(f => f.FName)));
        }
    }
}
