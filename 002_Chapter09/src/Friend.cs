/*
 * Friend record with name, phone and birth date. It sorts by last name, and friends with the same
 * last name sort by first name.
 */
using System;

namespace Chapter_09
{
    public class Friend : IComparable<Friend>
    {
        public Friend(string fName, string lName, int phone, int bMonth, int bDay, int bYear)
        {
            FName = fName;
            LName = lName;
            Phone = phone;
            BMonth = bMonth;
            BDay = bDay;
            BYear = bYear;
        }

        public string FName { get; }
        public string LName { get; }
        public int Phone { get; }
        public int BMonth { get; }
        public int BDay { get; }
        public int BYear { get; }

        public int CompareTo(Friend other)
        {
            // Culture-aware comparison. A tie on last name falls through to first name.
            int order = string.Compare(LName, other.LName);
            return order != 0 ? order : string.Compare(FName, other.FName);
        }
    }
}
