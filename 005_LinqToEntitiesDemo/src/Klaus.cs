/*
 * Chooses an urgency level at construction by comparing today's date with a fixed deadline, and
 * lets a later callback dispose the object once that deadline has passed. Subclasses supply the
 * storage for the level through the abstract property.
 */
using System;
using Microsoft.VisualBasic;

namespace LinqToEntitiesDemo
{
    public abstract class Klaus : NeedForPreface, IDisposable
    {
        public Klaus()
        {
            this.disposedValue = false;

            // Compare returns zero on the deadline itself and a positive value after it. Before
            // the deadline neither branch runs, and the level is whatever the subclass holds.
            if (DateTime.Compare(DateAndTime.Today, LastDateForPreface) == 0)
            {
                this.UrgencyLevel = UrgencyLevels.MustHaveOtherwiseTypeSetterGonnaKillWritingEntity;
            }
            else if (DateTime.Compare(DateAndTime.Today, LastDateForPreface) > 0)
            {
                this.UrgencyLevel = UrgencyLevels.TypeSetterKillsWritingEntity;
            }
        }

        public void CallbackByTypeSetter()
        {
            // Only the level chosen after the deadline leads to disposal.
            if (this.UrgencyLevel == UrgencyLevels.TypeSetterKillsWritingEntity)
            {
                Dispose();
            }
        }


        private bool disposedValue;
        protected virtual void Dispose(bool disposing)
        {
            if (!this.disposedValue)
            {
                if (disposing)
                {
                    // Hm, da ist nix Sinnvolles, diese Klasse läßt sich nicht initial instanziieren
                    // Also hier mal eine Seinsnotiz, das tut aber erstmal nix
                }
            }

            // Set on every call, so repeated Dispose calls change nothing.
            this.disposedValue = true;
        }

        public void Dispose()
        {
            this.Dispose(true);
            System.GC.SuppressFinalize(this);
        }


        [global::System.Runtime.CompilerServices.DateTimeConstant(633620448000000000L)]
        private static readonly DateTime LastDateForPreface = new DateTime(633620448000000000L);
        public abstract UrgencyLevels UrgencyLevel { get; set; }
    }
}
