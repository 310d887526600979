/*
 * Entry point that only runs one query demonstration.
 */
using Microsoft.VisualBasic;

namespace LinqToEntitiesDemo
{
	internal static class Module1
	{
		public static void Main()
		{
            SpezielleAbfrageMethoden.AnonymisierungsvermeidungBeiVerknüpftenAbfragen();
		}

	}
}
