/*
 * Immutable record of an entree, side dish and drink, set once by the constructor.
 */
namespace Chapter_09
{
    public class Lunch
    {
        public Lunch(string entree, string sideDish, string drink)
        {
            Entree = entree;
            SideDish = sideDish;
            Drink = drink;
        }

        public string Entree { get; }
        public string SideDish { get; }
        public string Drink { get; }
    }
}
