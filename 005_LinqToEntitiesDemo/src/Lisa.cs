/*
 * Adds a date to the preface provider base. It is kept in a private field, and any assigned value
 * is stored unchecked.
 */
using System;

namespace LinqToEntitiesDemo
{
    public class Lisa : PrefaceProvider
    {
        private DateTime myProvideDate;

        [global::System.Diagnostics.DebuggerNonUserCode()]
        public Lisa()
        {
        }

        public DateTime ProvideDate
        {
            get
            {
                return this.myProvideDate;
            }
            set
            {
                this.myProvideDate = value;
            }
        }
    }
}
