/*
 * Tests the vendor demo in two ways: by running its executable and comparing the whole printed
 * output, and by using its entity context directly to check explicit loading of related entities.
 * It also tests the Klaus type through a small subclass whose urgency can be set freely.
 */
using System.Linq;
using LinqToEntitiesDemo;
using Xunit;

namespace CSharpTests
{
    public class LinqToEntitiesDemoTests
    {
        [Fact]
        public void MainPrintsEachVendorWithItsAddress()
        {
            // The demo prints one line per vendor address, so Hybrid Bicycle Center appears once
            // for each of its two addresses.
            Assert.Equal(
                "Alpine Gear Works: 27 Linden Court, 97205 Portland\n" +
                "Bright Spoke Imports: 905 Mill Creek Drive, 98011 Bothell\n" +
                "Cascade Components: 4410 Granite Avenue, 80203 Denver\n" +
                "Electronic Bike Repair & Supplies: 50 Circuit Road, 98052 Redmond\n" +
                "Hill Bicycle Center: 6789 Hilltop Road, 98403 Tacoma\n" +
                "Holiday Skate & Cycle: 75 Holiday Lane, 97301 Salem\n" +
                "Hybrid Bicycle Center: 2 Hybrid Way, 98201 Everett\n" +
                "Hybrid Bicycle Center: 118 Crossroads Street, 99202 Spokane\n" +
                "Northway Cycle Supply: 1480 Harbor View Road, 98104 Seattle\n" +
                "Wood Fitness: 12 Timber Lane, 97401 Eugene\n",
                ProgramRun.Output("LinqToEntitiesDemo.exe"));
        }

        [Fact]
        public void VendorAddressNavigatesToItsVendorAndTheVendorsProducts()
        {
            using (var context = new AdventureWorksEntities())
            {
                VendorAddress vendorAddress = context.VendorAddress.Single(address => address.AddressID == 13);
                // The vendor stays null until its reference is loaded explicitly, so this context
                // does not load navigation properties lazily.
                Assert.Null(vendorAddress.Vendor);
                vendorAddress.VendorReference.Load();
                Assert.Equal("Hybrid Bicycle Center", vendorAddress.Vendor.Name);
                vendorAddress.Vendor.ProductVendor.Load();
                // Sorting the IDs keeps the assertion independent of the order in which the
                // collection is loaded.
                Assert.Equal(new[] { 10, 12 }, vendorAddress.Vendor.ProductVendor.Select(productVendor => productVendor.ProductID).OrderBy(id => id));
            }
        }

        /// <summary>
        /// The auto-property override of UrgencyLevel starts at the enum's zero value. The first
        /// Klaus test relies on TypeSetterKillsWritingEntity being that value.
        /// </summary>
        private class Author : Klaus
        {
            public bool DisposedByTypeSetter;

            public override UrgencyLevels UrgencyLevel { get; set; }

            protected override void Dispose(bool disposing)
            {
                // This records the flag on the dispose call, so a test can see whether
                // CallbackByTypeSetter disposed the object through Dispose(true).
                DisposedByTypeSetter = disposing;
                base.Dispose(disposing);
            }
        }

        [Fact]
        public void KlausPastTheDeadlineIsDisposedByTheTypeSetter()
        {
            var author = new Author();
            Assert.Equal(UrgencyLevels.TypeSetterKillsWritingEntity, author.UrgencyLevel);
            author.CallbackByTypeSetter();
            Assert.True(author.DisposedByTypeSetter);
        }

        [Fact]
        public void KlausIsSparedWhileTheTypeSetterCanStillWait()
        {
            var author = new Author { UrgencyLevel = UrgencyLevels.MustHaveOtherwiseTypeSetterGonnaKillWritingEntity };
            author.CallbackByTypeSetter();
            Assert.False(author.DisposedByTypeSetter);
        }
    }
}
