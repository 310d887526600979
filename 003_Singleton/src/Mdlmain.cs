/*
 * Fetches the singleton twice and prints whether both references are the same object, which is
 * True because GetInstance reuses its first instance.
 */
using System;
using Microsoft.VisualBasic;

namespace Singleton
{
[Microsoft.VisualBasic.CompilerServices.StandardModule]
internal sealed class mdlMain
{
	private static int varModule = 5;
	public static int test
	{
		get
		{
			return 0;
		}
		set
		{
		}
	}

	[STAThread]
	public static void Main()
	{
		Singleton first = Singleton.GetInstance();
		Singleton second = Singleton.GetInstance();
		Console.WriteLine(ReferenceEquals(first, second));
	}
}

}
