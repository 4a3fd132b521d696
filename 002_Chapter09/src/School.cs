/*
 * Schools compare by student count alone, so sorting orders them from smallest to largest and
 * names play no part.
 */
using System;

namespace Chapter_09
{
    public class School : IComparable<School>
    {
        public School(string schoolName, int numStudents)
        {
            SchoolName = schoolName;
            NumStudents = numStudents;
        }

        public string SchoolName { get; }
        public int NumStudents { get; }

        public int CompareTo(School other)
        {
            return NumStudents.CompareTo(other.NumStudents);
        }
    }
}
