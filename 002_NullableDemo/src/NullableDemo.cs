/*
 * Shows how a nullable int boxes: an int? without a value boxes to a null object reference, and a
 * boxed value can be unboxed to either int? or int.
 */
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using System;

namespace NullableDemo
{
    [StandardModule]
    internal sealed class NullableDemo
    {
        [STAThread()]
        public static void Main()
        {
            int locInt;
            int? locNullOfInt;
            object locObj;

            locNullOfInt = null;
            Console.WriteLine("Hat locNullOfInt einen Wert: " + locNullOfInt.HasValue.ToString());

            // Ok
            locObj = locNullOfInt;
            // Prints True, because boxing an int? with no value gives null rather than a boxed
            // empty struct.
            Console.WriteLine("Ist locObj Nothing? " + (locObj == null).ToString());
            Console.WriteLine();

            // Ok
            locNullOfInt = (int?)locObj;

            // Ok
            locNullOfInt = null;

            // Ok
            locNullOfInt = 10;

            // Ok
            locObj = locNullOfInt;

            // This works only because locObj now holds a boxed 10; unboxing null to int would
            // throw.
            locInt = (int)locObj;

            Console.WriteLine("Taste drücken zum Beenden!");
            Console.ReadKey();
        }
    }
}
