/*
 * Immutable pair of a model name and a miles-per-gallon figure.
 */
namespace Chapter_09
{
    public class Car
    {
        public Car(string model, double mpg)
        {
            Model = model;
            Mpg = mpg;
        }

        public string Model { get; }
        public double Mpg { get; }
    }
}
