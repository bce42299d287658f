// Example for GarvaRex.Netrix.UserInterface.Style: a StyleList of font families, read as the
// joined list that a style attribute takes and as an array.
using System;
using GarvaRex.Netrix.UserInterface.StyleParser;

namespace StyleListExample
{
    public static class Program
    {
        public static void Main()
        {
            StyleList fonts = new StyleList();
            fonts.AddRange(new[] { "Verdana", "Arial", "sans-serif" });
            Console.WriteLine("font-family: " + fonts.JoinedList);

            string[] array = fonts.ToArray();
            Console.WriteLine("{0} entries, the first is {1}", array.Length, array[0]);
        }
    }
}
