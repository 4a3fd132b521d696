/*
 * Sale with a commission rate, where commission is sale times rate. Adding transactions merges
 * them while keeping the combined commission.
 */
using System.Linq;

namespace Chapter_09
{
    public class SalesTransaction
    {
        public SalesTransaction(string spName, double sale, double commissionRate)
        {
            SpName = spName;
            Sale = sale;
            CommissionRate = commissionRate;
        }

        /// <summary>
        /// The empty name and zeros make this an identity for +, since empty names are dropped and
        /// zero sale adds nothing.
        /// </summary>
        public SalesTransaction() : this("", 0, 0)
        {
        }

        public string SpName { get; }
        public double Sale { get; }
        public double CommissionRate { get; }

        public double Commission
        {
            get { return Sale * CommissionRate; }
        }

        public static SalesTransaction operator +(SalesTransaction first, SalesTransaction second)
        {
            double sale = first.Sale + second.Sale;
            double commission = first.Commission + second.Commission;

            // For example, 100 at 0.1 plus 300 at 0.2 gives sale 400, commission 70, and rate
            // 0.175. A zero sale gives rate 0.
            return new SalesTransaction(string.Join(" & ", new[] { first.SpName, second.SpName }.Where(n => n != "")),
                                        sale,
                                        sale == 0 ? 0 : commission / sale);
        }
    }
}
