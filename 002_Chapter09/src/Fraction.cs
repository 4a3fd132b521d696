/*
 * Mixed-number fraction with + and *. Both operators cross-multiply without reducing, and
 * reduction happens only when the fraction is shown.
 */
using System;

namespace Chapter_09
{
    public class Fraction
    {
        // Kept as an improper fraction; ToString reduces it and splits off the whole part.
        private readonly int numerator;
        private readonly int denominator;

        public Fraction(int numerator, int denominator, int wholeNumber)
        {
            // For example, whole 3, numerator 1 and denominator 2 are stored as 7/2.
            this.numerator = wholeNumber * denominator + numerator;
            this.denominator = denominator;
        }

        public static Fraction operator +(Fraction first, Fraction second)
        {
            // For example, 1/2 + 1/3 gives (3 + 2) / 6 = 5/6.
            return new Fraction(first.numerator * second.denominator + second.numerator * first.denominator,
                                first.denominator * second.denominator, 0);
        }

        public static Fraction operator *(Fraction first, Fraction second)
        {
            return new Fraction(first.numerator * second.numerator, first.denominator * second.denominator, 0);
        }

        public override string ToString()
        {
            // With numerator 0 the divisor is the denominator, so the result shows as "0".
            int divisor = GreatestCommonDivisor(Math.Abs(numerator), denominator);
            int n = numerator / divisor, d = denominator / divisor;
            // Integer division truncates toward zero, so -7/2 gives whole -3 and rest 1, shown as
            // "-3 1/2".
            int whole = n / d, rest = Math.Abs(n % d);

            if (rest == 0)
                return whole.ToString();
            // A zero whole part would drop the sign, so it is taken from n; -1/2 shows as "-1/2".
            if (whole == 0)
                return (n < 0 ? "-" : "") + rest + "/" + d;
            return whole + " " + rest + "/" + d;
        }

        private static int GreatestCommonDivisor(int a, int b)
        {
            return b == 0 ? a : GreatestCommonDivisor(b, a % b);
        }
    }
}
