using System;
using System.Linq;

namespace LinqToEntitiesDemo
{
    internal static class SpezielleAbfrageMethoden
    {
        /// <summary>
        /// Joins vendors and their addresses without an anonymous projection: the query yields
        /// VendorAddress entities, and Include loads each one's Vendor and Address with it, so the
        /// results stay tracked entity objects that can be navigated and changed.
        /// </summary>
        public static void AnonymisierungsvermeidungBeiVerknüpftenAbfragen()
        {
            using (AdventureWorksEntities context = new AdventureWorksEntities())
            {
                IQueryable<VendorAddress> lieferantenAdressen =
                    from lieferantenAdresse in context.VendorAddress.Include("Vendor").Include("Address")
                    orderby lieferantenAdresse.Vendor.Name, lieferantenAdresse.Address.City
                    select lieferantenAdresse;

                foreach (VendorAddress lieferantenAdresse in lieferantenAdressen)
                {
                    Console.WriteLine("{0}: {1}, {2} {3}", lieferantenAdresse.Vendor.Name,
                        lieferantenAdresse.Address.AddressLine1, lieferantenAdresse.Address.PostalCode,
                        lieferantenAdresse.Address.City);
                }
            }
        }
    }
}
