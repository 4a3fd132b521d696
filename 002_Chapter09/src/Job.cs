/*
 * Job whose total is hours times rate. Adding two jobs merges them into one job with combined
 * hours and the same total pay.
 */
using System.Linq;

namespace Chapter_09
{
    public class Job
    {
        public Job(string description, double hours, double rate)
        {
            Description = description;
            Hours = hours;
            Rate = rate;
        }

        public string Description { get; }
        public double Hours { get; }
        public double Rate { get; }

        public double Total
        {
            get { return Hours * Rate; }
        }

        public static Job operator +(Job first, Job second)
        {
            // The rate is weighted by hours: 2h at 10 plus 3h at 20 gives 5h, a total of 80, and a
            // rate of 16.
            double hours = first.Hours + second.Hours;
            double total = first.Total + second.Total;

            // Empty descriptions are dropped from the join. Zero hours gives rate 0 instead of
            // dividing by zero.
            return new Job(string.Join(" & ", new[] { first.Description, second.Description }.Where(d => d != "")),
                           hours,
                           hours == 0 ? 0 : total / hours);
        }
    }
}
