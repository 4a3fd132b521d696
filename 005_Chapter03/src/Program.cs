/*
 * Creates a Cat and a Dog and has each one eat and then sleep, the cat first.
 */
namespace Chapter_03
{
    public class Program
    {
        public static void Main()
        {
            Cat dave = new Cat();
            Dog cheyenne = new Dog();

            dave.Eat();
            dave.Sleep();
            cheyenne.Eat();
            cheyenne.Sleep();
        }
    }
}
