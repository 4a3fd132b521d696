/*
 * Each test drives one of frmSelector's exercise buttons through Exercise.Run, feeding queued
 * answers to its dialogs in order: a string of |-separated text box values, a DialogResult for a
 * question, or an Action<Form>. It then checks the message-box texts Run collected. Run also fails
 * a test that leaves any answer unused.
 */
using System;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace Chapter_09.Tests
{
    /// <summary>
    /// The dollar signs, commas and decimal points expected here hold because Run sets the thread
    /// culture to en-US before any form runs.
    /// </summary>
    public class ExerciseTests
    {
        /// <summary>
        /// Builds count answer steps by calling answer with 0 to count-1, so Repeat(2, i =&gt; "J"
        /// + i) gives "J0", "J1"; ToArray&lt;object&gt; yields the object[] that Run's params
        /// takes, one step per string.
        /// </summary>
        private static object[] Repeat(int count, Func<int, string> answer)
        {
            return Enumerable.Range(0, count).Select(answer).ToArray<object>();
        }

        /// <summary>
        /// Eight friend dialogs' answers; the last three values come back as month-day-year in the
        /// lists, so 3|14|1990 shows as 3-14-1990.
        /// </summary>
        private static readonly object[] Friends =
        {
            "Tom|Smith|5550001|3|14|1990",
            "Ann|Smith|5550002|7|1|1985",
            "Bob|Adams|5550003|3|2|1992",
            "Zoe|Young|5550004|12|25|1988",
            "Eve|Brown|5550005|7|9|1991",
            "Dan|Clark|5550006|1|30|1979",
            "Amy|Adams|5550007|5|5|2000",
            "Lou|Moore|5550008|3|28|1983",
        };

        /// <summary>
        /// The friends ordered by last name, then first name, so Amy precedes Bob among the Adamses
        /// and Ann precedes Tom among the Smiths, one \n-ended line each.
        /// </summary>
        private const string SortedFriends =
            "Amy Adams | 5550007 | 5-5-2000\nBob Adams | 5550003 | 3-2-1992\nEve Brown | 5550005 | 7-9-1991\n" +
            "Dan Clark | 5550006 | 1-30-1979\nLou Moore | 5550008 | 3-28-1983\nAnn Smith | 5550002 | 7-1-1985\n" +
            "Tom Smith | 5550001 | 3-14-1990\nZoe Young | 5550004 | 12-25-1988\n";

        [Fact]
        public void Exercise01ShowsTheFlightTime()
        {
            // 500 and 1250 fill the two boxes in tab order, and 1250 / 500 gives the expected
            // 2.50.
            Assert.Equal(new[] { "Flight Time: 2.50 hours" }, Exercise.Run("01", "500|1250"));
        }

        [Fact]
        public void Exercise02ShowsTheAdsPrice()
        {
            // 10 words at 0.09 each give $0.90.
            Assert.Equal(new[] { "Category: Pets\nNumber of Words: 10\nPrice: $0.90" },
                         Exercise.Run("02", "Pets|10"));
        }

        [Fact]
        public void Exercise03ShowsEachTransactionAndTheTotal()
        {
            // Three transactions, the last with a zero sale.
            var texts = Exercise.Run("03", "Ann|1000|0.1", "Bob|2000|0.05", "Cy|0|0.2");

            // One message per transaction, plus one for the combined total.
            Assert.Equal(4, texts.Count);
            // Only the start of the rate line is checked, so any digits or symbols after 10 are
            // accepted.
            Assert.StartsWith("Salesperson's Name: Ann\nSale Total: $1,000.00\nCommission Rate: 10", texts[0]);
            Assert.EndsWith("\nCommission: $100.00", texts[0]);
            // Sales add to 1000 + 2000 + 0 = 3000 and commissions to 100 + 100 + 0 = 200; the rate
            // is only checked to start with 7.
            Assert.StartsWith("Salesperson's Name: Ann & Bob & Cy\nSale Total: $3,000.00\nCommission Rate: 7", texts[3]);
            Assert.EndsWith("\nCommission: $200.00", texts[3]);
        }

        [Fact]
        public void Exercise04ShowsTheSquaresArea()
        {
            // A side of 3 gives an area of 9, shown to two decimals.
            Assert.Equal(new[] { "Area: 9.00" }, Exercise.Run("04", "3"));
        }

        [Fact]
        public void Exercise05ShowsEachCarWith20MpgForANonNumber()
        {
            // "lots" does not parse as a number, so that car is shown with 20 MPG.
            Assert.Equal(new[] { "Car Model: Civic  MPG: 35.00", "Car Model: Beetle  MPG: 20.00" },
                         Exercise.Run("05", "Civic|35", "Beetle|lots"));
        }

        [Fact]
        public void Exercise06AShowsWhatEachTaxPayerOwes()
        {
            // Ten payers with incomes 0, 10000, and so on up to 90000.
            var texts = Exercise.Run("06A", Repeat(10, i => "SSN" + i + "|" + i * 10000));

            // A single message with one \n-ended line per payer, so splitting gives eleven pieces,
            // the last one empty.
            Assert.Equal(10, texts.Single().Split('\n').Length - 1);
            // Below 30000 the tax is 15%, so 10000 owes 1500.
            Assert.StartsWith("SSN: SSN0  Income: $0.00  Owed: $0.00\nSSN: SSN1  Income: $10,000.00  Owed: $1,500.00\n", texts[0]);
            // From 30000 up the tax is 28% of the whole income, so 90000 owes 25200.
            Assert.EndsWith("SSN: SSN9  Income: $90,000.00  Owed: $25,200.00\n", texts[0]);
        }

        [Fact]
        public void Exercise06BSortsTaxPayersByWhatTheyOwe()
        {
            // Incomes fall by 5000 from 45000 to 0 at SSN9, so sorting by amount owed reverses the
            // entry order; here the numbers are shown without currency formatting.
            var texts = Exercise.Run("06B", Repeat(10, i => "SSN" + i + "|" + (45000 - i * 5000)));

            // Single() also asserts that exactly one message was shown.
            Assert.StartsWith("SSN: SSN9  Income: 0  Owed: 0\nSSN: SSN8  Income: 5000  Owed: 750\n", texts.Single());
            Assert.EndsWith("SSN: SSN1  Income: 40000  Owed: 11200\nSSN: SSN0  Income: 45000  Owed: 12600\n", texts[0]);
        }

        [Fact]
        public void Exercise07ShowsEachOrderLeavingOutLunchesWithoutADrink()
        {
            // First order: Burger, yes to another lunch, a Salad with an empty drink, no more
            // lunches, yes to another order. Second order: Taco, then no and no.
            var texts = Exercise.Run("07",
                "Burger|Fries|Cola", DialogResult.Yes, "Salad|Soup|", DialogResult.No, DialogResult.Yes,
                "Taco|Rice|Tea", DialogResult.No, DialogResult.No);

            // All five questions come first, then one summary per order; the drinkless Salad is
            // missing, and each order numbers its customers from 1.
            Assert.Equal(new[]
            {
                "Add another lunch object to this order?", "Add another lunch object to this order?", "Add another order of lunch objects?",
                "Add another lunch object to this order?", "Add another order of lunch objects?",
                "Customer 1:\n    Entree: Burger  Side Dish: Fries  Drink: Cola\n",
                "Customer 1:\n    Entree: Taco  Side Dish: Rice  Drink: Tea\n",
            }, texts);
        }

        [Fact]
        public void Exercise08ASortsSchoolsByEnrollment()
        {
            // Five schools entered out of order.
            var texts = Exercise.Run("08A", "Oak|300", "Elm|100", "Ash|500", "Fir|200", "Yew|400");

            // Sorted by ascending enrollment and numbered from 1.
            Assert.Equal(new[]
            {
                "1) Name: Elm  Number of Students Enrolled: 100\n2) Name: Fir  Number of Students Enrolled: 200\n" +
                "3) Name: Oak  Number of Students Enrolled: 300\n4) Name: Yew  Number of Students Enrolled: 400\n" +
                "5) Name: Ash  Number of Students Enrolled: 500\n",
            }, texts);
        }

        [Fact]
        public void Exercise08BListsOnlySchoolsWithTheMinimumEnrollment()
        {
            // The last answer has a third value, the minimum enrollment of 300, so that dialog
            // must show three visible text boxes for Run to accept it.
            var texts = Exercise.Run("08B", "Oak|300", "Elm|100", "Ash|500", "Fir|200", "Yew|400|300");

            // Schools under 300 are omitted, while the rest keep their positions 3 to 5 from the
            // full sorted list.
            Assert.Equal(new[]
            {
                "3) Name: Oak  Number of Students Enrolled: 300\n4) Name: Yew  Number of Students Enrolled: 400\n" +
                "5) Name: Ash  Number of Students Enrolled: 500\n",
            }, texts);
        }

        [Fact]
        public void Exercise09ASortsFriendsByLastThenFirstName()
        {
            // Passing the array itself makes each friend string its own step.
            Assert.Equal(new[] { SortedFriends }, Exercise.Run("09A", Friends));
        }

        [Fact]
        public void Exercise09BShowsTheBirthdayOfTheFriendPicked()
        {
            // Run returns while a frmFriendBirthday form is still open; Single() fails if there is
            // none or more than one.
            Exercise.Run("09B", Friends);
            frmFriendBirthday form = Application.OpenForms.OfType<frmFriendBirthday>().Single();

            // Index 4 in the sorted list is Lou Moore, whose birthday is checked below.
            form.Controls.OfType<ComboBox>().Single().SelectedIndex = 4;

            Assert.Equal(SortedFriends, form.Controls["lblList"].Text);
            Assert.Equal("Birthday: 3-28-1983", form.Controls["lblBirthday"].Text);
            // Closing the form keeps it out of Application.OpenForms for later tests.
            form.Close();
        }

        [Fact]
        public void Exercise09CListsTheFriendsBornInTheMonthOfTheOnePicked()
        {
            // The actions store what they read in these locals so the asserts can check it after
            // Run returns.
            string birthday = null, sameMonth = null;
            // After the eight friends, one action picks index 1, Bob Adams, and reads his
            // birthday; a second action reads the list shown by the next dialog Run meets.
            var steps = Friends.Concat(new object[]
            {
                (Action<Form>)(form => { form.Controls.OfType<ComboBox>().Single().SelectedIndex = 1; birthday = form.Controls["lblBirthday"].Text; }),
                (Action<Form>)(form => sameMonth = form.Controls["lblList"].Text),
            }).ToArray();

            Exercise.Run("09C", steps);

            Assert.Equal("Birthday: 3-2-1992", birthday);
            // Bob was born in March, so the list holds the March birthdays of Bob, Lou and Tom, in
            // name order.
            Assert.Equal("Bob Adams | 5550003 | 3-2-1992\nLou Moore | 5550008 | 3-28-1983\nTom Smith | 5550001 | 3-14-1990\n", sameMonth);
        }

        [Fact]
        public void Exercise10AAddsHoursAndAveragesRates()
        {
            // Job i has i + 1 hours and a rate of 10 × i, so the hours add up to 1 + 2 + 3 + 4 + 5
            // = 15.
            var texts = Exercise.Run("10A", Repeat(5, i => "Job" + i + "|" + (i + 1) + "|" + 10 * i));

            // The rates are averaged, (0 + 10 + 20 + 30 + 40) / 5 = 20, and the charge is 15 × 20
            // = 300.
            Assert.Equal(new[]
            {
                "Description: Job0 & Job1 & Job2 & Job3 & Job4\nHours Till Completion: 15\nRate: $20.00 per Hour\nTotal Charge: $300.00",
            }, texts);
        }

        [Fact]
        public void Exercise10BAddsTheJobsTotals()
        {
            var texts = Exercise.Run("10B", Repeat(5, i => "Job" + i + "|" + (i + 1) + "|" + 10 * i));

            // Here the per-job charges are added, 0 + 20 + 60 + 120 + 200 = 400, and the rate
            // becomes 400 / 15 = 26.67.
            Assert.Equal(new[]
            {
                "Description: Job0 & Job1 & Job2 & Job3 & Job4\nHours Till Completion: 15\nRate: $26.67 per Hour\nTotal Charge: $400.00",
            }, texts);
        }

        [Fact]
        public void Exercise11AAddsFourFractions()
        {
            // Each answer is whole|numerator|denominator: 1 1/2 + 1/3 + 1/4 + 1/3 = 29/12 = 2
            // 5/12.
            Assert.Equal(new[] { "2 5/12" }, Exercise.Run("11A", "1|1|2", "0|1|3", "0|1|4", "0|1|3"));
        }

        [Fact]
        public void Exercise11BAddsAndMultipliesTwoFractions()
        {
            // 1 1/2 + 2/3 = 13/6 = 2 1/6, and 3/2 × 2/3 = 1.
            Assert.Equal(new[] { "2 1/6", "1" }, Exercise.Run("11B", "1|1|2", "0|2|3"));
        }

        [Fact]
        public void Exercise11CAddsAndMultipliesEveryPair()
        {
            // The four fractions are 1/2, 1, 1/3 and 2 1/4.
            var texts = Exercise.Run("11C", "0|1|2", "1|0|1", "0|1|3", "2|1|4");

            string[] results = texts.Single().Split('\n');
            // 32 \n-ended results, 16 sums and 16 products over every ordered pair including
            // self-pairs, plus the empty piece after the last.
            Assert.Equal(33, results.Length);
            // The first four sums add 1/2 to each fraction in turn.
            Assert.Equal(new[] { "1", "1 1/2", "5/6", "2 3/4" }, results.Take(4));
            // The products start at index 16; these four multiply 1/2 by each fraction.
            Assert.Equal(new[] { "1/4", "1/2", "1/6", "1 1/8" }, results.Skip(16).Take(4));
            // The last result is 2 1/4 squared, 81/16.
            Assert.Equal("5 1/16", results[31]);
        }
    }
}
