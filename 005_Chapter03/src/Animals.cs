/*
 * A base Animal prints fixed eating and sleeping messages; Cat overrides only Eat and Dog only
 * Sleep, each inheriting the other.
 */
using System;

namespace Chapter_03
{
    public class Animal
    {
        /// <summary>
        /// Virtual, so a call through an Animal reference runs the runtime type's override.
        /// </summary>
        public virtual void Eat()
        {
            Console.WriteLine("Yum!");
        }

        public virtual void Sleep()
        {
            Console.WriteLine("Zzzzz");
        }
    }

    public class Cat : Animal
    {
        public override void Eat() => Console.WriteLine("Yum, Yum...Meow, Meow!");
    }

    public class Dog : Animal
    {
        public override void Sleep() => Console.WriteLine("Zzzzzz...woofwoofwoofwoof...zzzzzz!");
    }
}
