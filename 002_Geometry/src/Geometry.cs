/*
 * Circle keeps one radius, and Area and Circumference compute their results from it each time they
 * are called, so a change to Radius shows up in the next call. CircleCOM adds a parameterless
 * constructor that starts the radius at 1.0. The Test classes each return a fixed string.
 */
using System;
namespace Geometry
{
    public class Circle
    {
        private double RadiusVal;

        public Circle(double Radius) =>
            RadiusVal = Radius;

        public double Radius
        {
            get
            {
                return RadiusVal;
            }

            set
            {
                RadiusVal = value;
            }
        }

        /// <summary>
        /// Squares the radius and multiplies by π, so a radius of 2 gives 4π, about 12.566.
        /// </summary>
        public double Area()
        {
            return Math.Pow(Radius, 2.0) * Math.PI;
        }

        public double Circumference()
        {
            // A radius of 2 gives 4π, the same number as its area.
            return 2.0 * Radius * Math.PI;
        }
    }

    // End Circle

    public class CircleCOM : Circle
    {
        /// <summary>
        /// Passes 1.0 to the base constructor, so a new instance starts with area π and
        /// circumference 2π.
        /// </summary>
        public CircleCOM() : base(1.0)
        {
        }
    }

    // End CircleCom
}

// End Geometry

namespace Geometry
{
    public class Test
    {
        public Test()
        {
        }

        /// <summary>
        /// The declared type is object, so callers must cast to get the string back.
        /// </summary>
        public object a()
        {
            return "This is a test";
        }
    }
}

namespace Geometry
{

    public class Test2
    {
        public Test2()
        {
        }

        public object Test()
        {
            return "This is a test";
        }
    }
}

namespace Geometry
{

    public class Test3
    {
        public Test3()
        {
        }

        public object Test()
        {
            return "This is a test";
        }
    }
}
