/*
 * Creates one shared instance on first request; a static mutex serializes the null check and
 * creation so racing threads get the same object.
 */
using Microsoft.VisualBasic;
using System.Threading;

namespace Singleton
{
	/// <summary>
	/// Singleton Pattern.
	/// </summary>
	internal class Singleton
	{
		
		private static Singleton locSingleton;
        private static Mutex locMutex = new Mutex();
		
		private Singleton()
		{
		}


        public static Singleton GetInstance()
		{
            locMutex.WaitOne();   
            try
            {
                if (locSingleton == null)
                    locSingleton = new Singleton();
            }
            finally
            {
                // Released in finally so a throwing constructor never leaves the mutex held.
                locMutex.ReleaseMutex();
            }
			return locSingleton;
		}
		
	}
	
}
