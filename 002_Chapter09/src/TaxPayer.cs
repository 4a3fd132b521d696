/*
 * Taxpayer ordered by tax owed. The rate is 15% below 30000 and 28% from 30000 up, applied to the
 * whole income.
 */
using System;

namespace Chapter_09
{
    public class TaxPayer : IComparable<TaxPayer>
    {
        public TaxPayer(string ssn, double income)
        {
            Ssn = ssn;
            Income = income;
        }

        public string Ssn { get; }
        public double Income { get; }

        public double Owed
        {
            // For example, 29999 owes 4499.85, while 30000 owes 8400.
            get { return Income * (Income < 30000 ? 0.15 : 0.28); }
        }

        public int CompareTo(TaxPayer other)
        {
            return Owed.CompareTo(other.Owed);
        }
    }
}
