/*
 * Each button handler opens a demo dialog, usually in a fixed-count loop, builds an array of
 * domain objects from its input and reports results in message boxes. The same dialog instance is
 * shown again on every pass, so each pass reads the values from that dialog's latest close before
 * the next ShowDialog call. Several handlers sort with Array.Sort, which needs the element type to
 * supply its own comparison. Others combine objects with + and * operators defined on
 * SalesTransaction, Job and Fraction.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;

namespace Chapter_09
{
    public partial class frmSelector : Form
    {
        public frmSelector()
        {
            // Creates the eighteen buttons and attaches each Click event to its handler below, so
            // it must run before the form is shown.
            InitializeComponent();
        }

        private void cmdExercise_01_Click(object sender, EventArgs e)
        {
            frmTestFlight frmTestAircraft = new frmTestFlight();
            // ShowDialog is modal, so this handler returns only after the flight test form closes.
            frmTestAircraft.ShowDialog();
        }

        private void cmdExercise_02_Click(object sender, EventArgs e)
        {
            frmTestClassifiedAd frmTestClassifiedAd = new frmTestClassifiedAd();
            frmTestClassifiedAd.ShowDialog();
        }

        /// <summary>
        /// Collects three transactions through one reused dialog, shows each one, then adds them
        /// into a running total.
        /// </summary>
        private void cmdExercise_03_Click(object sender, EventArgs e)
        {
            frmSalesTransactionDemo frmDemo = new frmSalesTransactionDemo();
            SalesTransaction[] t = new SalesTransaction[3];
            string sp;
            double sale, rate;

            for (int i = 0; i < t.Length; i++)
            {
                // The dialog's properties are read after it closes, so each pass picks up the
                // values just entered.
                frmDemo.ShowDialog();

                sp = frmDemo.SpName;
                sale = frmDemo.Sale;
                rate = frmDemo.CommissionRate;
                t[i] = new SalesTransaction(sp, sale, rate);

                // "c2" gives currency with two decimals, and "p0" multiplies by 100 with no
                // decimals, so a rate of 0.05 shows as 5%.
                MessageBox.Show("Salesperson's Name: " + t[i].SpName +
                                "\nSale Total: " + t[i].Sale.ToString("c2") +
                                "\nCommission Rate: " + t[i].CommissionRate.ToString("p0") +
                                "\nCommission: " + t[i].Commission.ToString("c2"),
                                "Transaction " + (i + 1),
                                MessageBoxButtons.OK);
            }

            // The running total starts from the parameterless constructor, and each transaction is
            // added onto it.
            SalesTransaction total = new SalesTransaction();

            // total += transaction expands to total = total + transaction, so each pass rebinds
            // total to whatever SalesTransaction's + operator returns.
            foreach (SalesTransaction transaction in t)
                total += transaction;

            // Shows the combined fields exactly as the + operator produced them, including the
            // name and rate.
            MessageBox.Show("Salesperson's Name: " + total.SpName +
                            "\nSale Total: " + total.Sale.ToString("c2") +
                            "\nCommission Rate: " + total.CommissionRate.ToString("p0") +
                            "\nCommission: " + total.Commission.ToString("c2"),
                            "Total",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_04_Click(object sender, EventArgs e)
        {
            frmDemoSquares aDemoSq = new frmDemoSquares();
            aDemoSq.ShowDialog();
        }

        private void cmdExercise_05_Click(object sender, EventArgs e)
        {
            frmCarDemo demoFrm = new frmCarDemo();
            // Two cars are read, each one shown as soon as it is built.
            Car[] cars = new Car[2];
            string m;
            double mpg;

            for (int i = 0; i < cars.Length; i++)
            {
                demoFrm.ShowDialog(out m, out mpg);
                // A non-positive mpg is replaced by 20, so an entry of 0 or -3 builds Car(m, 20),
                // while 25.5 passes through unchanged.
                if (mpg > 0)
                    cars[i] = new Car(m, mpg);
                else
                    cars[i] = new Car(m, 20);
                MessageBox.Show("Car Model: " + cars[i].Model + "  MPG: " + cars[i].Mpg.ToString("n2"),
                                "Car " + (i + 1),
                                MessageBoxButtons.OK);
            }
        }

        /// <summary>
        /// Builds ten taxpayers and collects one formatted line per taxpayer into a single message.
        /// </summary>
        private void cmdExercise_06A_Click(object sender, EventArgs e)
        {
            frmTaxPayerDemo tDemo = new frmTaxPayerDemo();
            TaxPayer[] taxPayers = new TaxPayer[10];
            string s;
            double inc;
            string result = "";

            for (int i = 0; i < taxPayers.Length; i++)
            {
                tDemo.ShowDialog(out s, out inc);
                taxPayers[i] = new TaxPayer(s, inc);
                result += "SSN: " + taxPayers[i].Ssn + "  Income: " + taxPayers[i].Income.ToString("c2") + "  Owed: " + taxPayers[i].Owed.ToString("c2") + "\n";
            }

            MessageBox.Show(result,
                            "Output",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_06B_Click(object sender, EventArgs e)
        {
            frmTaxPayerDemo2 tDemo = new frmTaxPayerDemo2();
            TaxPayer[] taxPayers = new TaxPayer[10];
            string s;
            double inc;
            string result = "";

            for (int i = 0; i < taxPayers.Length; i++)
            {
                tDemo.ShowDialog(out s, out inc);
                taxPayers[i] = new TaxPayer(s, inc);
            }

            // Array.Sort without a comparer uses TaxPayer's own CompareTo, so the order of the
            // lines is whatever that comparison defines.
            Array.Sort(taxPayers);

            for (int i = 0; i < taxPayers.Length; i++)
            {
                // Income and Owed are joined with their default ToString here, not the "c2"
                // currency format used in Exercise 6A.
                result += "SSN: " + taxPayers[i].Ssn + "  Income: " + taxPayers[i].Income + "  Owed: " + taxPayers[i].Owed + "\n";
            }

            MessageBox.Show(result,
                            "Output",
                            MessageBoxButtons.OK);
        }

        /// <summary>
        /// Gathers up to 10 orders of up to 25 lunches each into a jagged array, then shows each
        /// order in its own message.
        /// </summary>
        private void cmdExercise_07_Click(object sender, EventArgs e)
        {
            frmLunchDemo lDemo = new frmLunchDemo();
            Lunch[][] lunches = new Lunch[10][];
            // A scratch buffer reused for every order; its contents are copied out at the end of
            // each order, so the next order can overwrite it.
            Lunch[] lunch = new Lunch[25];
            string entree, sd, d;
            int i = 0, j;
            bool flag;

            do
            {
                // Resets the per-order count, so each new order fills the buffer again from slot
                // 0.
                j = 0;
                do
                {
                    lDemo.ShowDialog(out entree, out sd, out d);
                    lunch[j] = new Lunch(entree, sd, d);
                    ++j;

                    // The loop continues only on Yes and while the buffer has room; after the 25th
                    // lunch, j < 25 is false and the order ends even if the answer was Yes.
                    flag = MessageBox.Show("Add another lunch object to this order?",
                                    "Add Object?",
                                    MessageBoxButtons.YesNo) == DialogResult.Yes && j < lunch.Length;
                } while (flag);

                // The order's array is sized to exactly j, so showLunch can walk its full length
                // without meeting empty slots.
                lunches[i] = new Lunch[j];
                // Array.Copy copies the Lunch references, so the order array and the buffer point
                // to the same objects until the buffer slots are overwritten.
                Array.Copy(lunch, lunches[i], j);
                ++i;

                // Limits the number of orders to the 10 rows of the jagged array.
                flag = MessageBox.Show("Add another order of lunch objects?",
                                    "Add Order?",
                                    MessageBoxButtons.YesNo) == DialogResult.Yes && i < lunches.Length;
            } while (flag);

            // Only the first i rows were filled; the rows after them stay null and are never
            // shown.
            for (int k = 0; k < i; k++)
                showLunch(lunches[k]);
        }

        /// <summary>
        /// params lets callers pass either an array or separate Lunch arguments; the caller above
        /// passes a whole order array.
        /// </summary>
        private void showLunch(params Lunch[] lunches)
        {
            string s = "";

            for (int i = 0; i < lunches.Length; i++)
            {
                // Lunches whose Drink is "" are left out of the message, but i + 1 still counts
                // them, so with three lunches where the second is skipped, the text shows Customer
                // 1 and Customer 3.
                if (lunches[i].Drink != "")
                {
                    s += "Customer " + (i + 1) + ":\n    Entree: " + lunches[i].Entree +
                        "  Side Dish: " + lunches[i].SideDish +
                        "  Drink: " + lunches[i].Drink + "\n";
                }
            }

            // If every lunch was skipped, the message box shows an empty string.
            MessageBox.Show(s,
                            "Lunch Order",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_08A_Click(object sender, EventArgs e)
        {
            frmSchoolsDemo sDemo = new frmSchoolsDemo();
            School[] schools = new School[5];
            string n;
            int ne;

            for (int i = 0; i < schools.Length; i++)
            {
                sDemo.ShowDialog(out n, out ne);
                schools[i] = new School(n, ne);
            }

            // The sort order comes from School's own comparison.
            Array.Sort(schools);

            string result = "";

            // The number printed is the position after sorting, not the order of entry.
            for (int i = 0; i < schools.Length; i++)
                result += (i + 1) + ") Name: " + schools[i].SchoolName +
                          "  Number of Students Enrolled: " + schools[i].NumStudents + "\n";

            MessageBox.Show(result,
                            "Schools Sorted By Enrollment",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_08B_Click(object sender, EventArgs e)
        {
            frmSchoolMinEnroll sDemo = new frmSchoolMinEnroll();
            School[] schools = new School[5];
            string n;
            int ne;
            // Stays 0 until the last pass, so if that read never changed it, every school would
            // pass the filter below.
            int minEnrolled = 0;

            for (int i = 0; i < schools.Length; i++)
            {
                // Only the fifth pass (i = 4) calls the dialog with true, and only then is
                // MinEnrolled read from the dialog.
                if (i + 1 == schools.Length)
                {
                    sDemo.ShowDialog(out n, out ne, true);
                    minEnrolled = sDemo.MinEnrolled;
                }
                else
                   sDemo.ShowDialog(out n, out ne, false);

                schools[i] = new School(n, ne);
            }

            Array.Sort(schools);

            string result = "";

            // Filtering keeps each school's sorted position as its number, so the listed numbers
            // can have gaps when some schools fall below the minimum.
            for (int i = 0; i < schools.Length; i++)
                if(schools[i].NumStudents >= minEnrolled)
                result += (i + 1) + ") Name: " + schools[i].SchoolName +
                          "  Number of Students Enrolled: " + schools[i].NumStudents + "\n";

            // If no school meets the minimum, the message is empty.
            MessageBox.Show(result,
                            "Schools Sorted By Enrollment",
                            MessageBoxButtons.OK);
        }

        /// <summary>
        /// Reads eight friends, sorts them by Friend's own comparison, and lists each one as name,
        /// phone and month-day-year.
        /// </summary>
        private void cmdExercise_09A_Click(object sender, EventArgs e)
        {
            frmFriendList fList = new frmFriendList();
            Friend[] friends = new Friend[8];
            string fn, ln;
            int p, bm, bd, by;

            for (int i = 0; i < friends.Length; i++)
            {
                fList.ShowDialog(out fn, out ln, out p, out bm, out bd, out by);
                friends[i] = new Friend(fn, ln, p, bm, bd, by);
            }

            Array.Sort(friends);

            string result = "";

            for (int i = 0; i < friends.Length; i++)
                result += friends[i].FName + " " + friends[i].LName +
                          " | " + friends[i].Phone + " | " + 
                          friends[i].BMonth + "-" + friends[i].BDay + "-" + friends[i].BYear + "\n";

            MessageBox.Show(result,
                            "Friend List",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_09B_Click(object sender, EventArgs e)
        {
            frmFriendBirthday fBday = new frmFriendBirthday();
            frmFriendList fList = new frmFriendList();
            Friend[] friends = new Friend[8];
            string fn, ln;
            int p, bm, bd, by;

            for (int i = 0; i < friends.Length; i++)
            {
                fList.ShowDialog(out fn, out ln, out p, out bm, out bd, out by);
                friends[i] = new Friend(fn, ln, p, bm, bd, by);
            }

            Array.Sort(friends);

            string result = "";

            for (int i = 0; i < friends.Length; i++)
                result += friends[i].FName + " " + friends[i].LName +
                          " | " + friends[i].Phone + " | " +
                          friends[i].BMonth + "-" + friends[i].BDay + "-" + friends[i].BYear + "\n";

            // Hands both the prepared text and the sorted array to the birthday form's
            // two-argument Show overload.
            fBday.Show(result, friends);
        }

        /// <summary>
        /// Extends Exercise 9B: the birthday dialog returns one chosen friend, and every friend
        /// born in that friend's month is listed.
        /// </summary>
        private void cmdExercise_09C_Click(object sender, EventArgs e)
        {
            frmAllFriendsInSameMonth fMonth = new frmAllFriendsInSameMonth();
            frmFriendBirthday fBday = new frmFriendBirthday();
            frmFriendList fList = new frmFriendList();
            Friend[] friends = new Friend[8];
            string fn, ln;
            int p, bm, bd, by;
            Friend selected;

            for (int i = 0; i < friends.Length; i++)
            {
                fList.ShowDialog(out fn, out ln, out p, out bm, out bd, out by);
                friends[i] = new Friend(fn, ln, p, bm, bd, by);
            }

            Array.Sort(friends);

            string result = "";

            for (int i = 0; i < friends.Length; i++)
                result += friends[i].FName + " " + friends[i].LName +
                          " | " + friends[i].Phone + " | " +
                          friends[i].BMonth + "-" + friends[i].BDay + "-" + friends[i].BYear + "\n";

            // The out parameter selected must come back as a Friend, because its BMonth is read
            // for every entry below.
            fBday.ShowDialog(result, friends, out selected);

            result = "";

            foreach(Friend friend in friends)
            {
                // The comparison is by month only, so the selected friend always appears in the
                // list along with any others from that month.
                if(friend.BMonth == selected.BMonth)
                    result += friend.FName + " " + friend.LName +
                              " | " + friend.Phone + " | " +
                              friend.BMonth + "-" + friend.BDay + "-" + friend.BYear + "\n";
            }

            fMonth.ShowDialog(result);
        }

        /// <summary>
        /// Merges five jobs into one: descriptions are joined with " &amp; ", hours are summed,
        /// rates are averaged, and the charge is total hours times the average rate.
        /// </summary>
        private void cmdExercise_10A_Click(object sender, EventArgs e)
        {
            frmDemoJobs jDemo = new frmDemoJobs();
            Job[] jobs = new Job[5];
            string d;
            double h, r;

            for(int i = 0; i < jobs.Length; i++)
            {
                jDemo.ShowDialog(out d, out h, out r);
                jobs[i] = new Job(d, h, r);
            }

            d = "";
            h = 0;
            r = 0;

            // The loop stops one short, so the last job is added after it without a trailing " &
            // ", giving "A & B & C & D & E".
            for (int i = 0; i < jobs.Length - 1; i++)
            {
                d += jobs[i].Description + " & ";
                h += jobs[i].Hours;
                r += jobs[i].Rate;
            }

            d += jobs[jobs.Length - 1].Description;
            h += jobs[jobs.Length - 1].Hours;
            r += jobs[jobs.Length - 1].Rate;
            // Averages the rates: rates of 10, 20, 30, 40 and 50 sum to 150, and 150 / 5 gives 30.
            r = r / jobs.Length;

            // With 2 hours per job, h is 10, so the total is 10 × 30 = 300.
            double total = h * r;

            MessageBox.Show("Description: " + d +
                            "\nHours Till Completion: " + h +
                            "\nRate: " + r.ToString("c2") + " per Hour" +
                            "\nTotal Charge: " + total.ToString("c2"),
                            "Result",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_10B_Click(object sender, EventArgs e)
        {
            frmDemoJobs2 jDemo = new frmDemoJobs2();
            Job[] jobs = new Job[5];
            // Seeds the sum with an empty Job, so the result of the additions rests on how Job's +
            // operator treats this seed.
            Job totalSum = new Job("", 0, 0);
            string d;
            double h, r;

            for (int i = 0; i < jobs.Length; i++)
            {
                jDemo.ShowDialog(out d, out h, out r);
                jobs[i] = new Job(d, h, r);
                totalSum += jobs[i];
            }

            // Description, Hours, Rate and Total all come from the Job built by the repeated +
            // calls.
            MessageBox.Show("Description: " + totalSum.Description +
                            "\nHours Till Completion: " + totalSum.Hours +
                            "\nRate: " + totalSum.Rate.ToString("c2") + " per Hour" +
                            "\nTotal Charge: " + totalSum.Total.ToString("c2"),
                            "Result",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_11A_Click(object sender, EventArgs e)
        {
            frmFractionDemo fDemo = new frmFractionDemo();
            Fraction[] fractions = new Fraction[4];
            // The seed passes 0, 1, 0 in the same (fd, fn, wN) argument order that the loop uses.
            Fraction sum = new Fraction(0, 1, 0);
            int wN, fd, fn;

            for (int i = 0; i < fractions.Length; i++)
            {
                fDemo.ShowDialog(out wN, out fd, out fn);
                // The dialog returns its values as (wN, fd, fn), but the constructor takes (fd,
                // fn, wN), so the arguments are reordered here.
                fractions[i] = new Fraction(fd, fn, wN);
                sum += fractions[i];
            }

            MessageBox.Show(sum.ToString(),
                            "Sum of Fractions",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_11B_Click(object sender, EventArgs e)
        {
            frmFractionDemo fDemo = new frmFractionDemo();
            Fraction[] fractions = new Fraction[2];
            Fraction sumOfFractions, productOfFractions;
            int wN, fd, fn;

            fDemo.ShowDialog(out wN, out fd, out fn);
            fractions[0] = new Fraction(fd, fn, wN);
            fDemo.ShowDialog(out wN, out fd, out fn);
            fractions[1] = new Fraction(fd, fn, wN);

            // Both results come from Fraction's overloaded + and * operators applied to the same
            // two inputs.
            sumOfFractions = fractions[0] + fractions[1];
            productOfFractions = fractions[0] * fractions[1];

            MessageBox.Show(sumOfFractions.ToString(),
                            "Sum of Fractions",
                            MessageBoxButtons.OK);

            MessageBox.Show(productOfFractions.ToString(),
                            "Product of Fractions",
                            MessageBoxButtons.OK);
        }

        private void cmdExercise_11C_Click(object sender, EventArgs e)
        {
            frmFractionDemo fDemo = new frmFractionDemo();
            Fraction[] fractions = new Fraction[4];
            // Sized 32 to hold 16 sums followed by 16 products, one for each ordered pair of the
            // four fractions.
            Fraction[] result = new Fraction[32];
            int wN, fd, fn;
            string s = "";

            for (int i = 0; i < fractions.Length; i++)
            {
                fDemo.ShowDialog(out wN, out fd, out fn);
                fractions[i] = new Fraction(fd, fn, wN);
            }

            int a = 0;

            // Pairs every fraction with every fraction, including itself and in both orders, so
            // fractions[1] + fractions[2] and fractions[2] + fractions[1] are both kept.
            for (int i = 0; i < fractions.Length; i++)
            {
                for (int j = 0; j < fractions.Length; j++)
                {
                    // Index a runs from 0 to 15: sums fill slots 0 to 15, and products fill slots
                    // 16 to 31; for example, i = 1, j = 2 gives a = 6, with the sum at 6 and the
                    // product at 22.
                    result[a] = fractions[i] + fractions[j];
                    result[a + 16] = fractions[i] * fractions[j];
                    ++a;
                }
            }

            // Joining a Fraction to a string uses its ToString, so each line shows Fraction's own
            // text form.
            for (int i = 0; i < result.Length; i++)
                s += result[i] + "\n";

            MessageBox.Show(s,
                            "Results",
                            MessageBoxButtons.OK);
        }
    }
}
