namespace LinqToEntitiesDemo
{
    public partial class AdventureWorksEntities
    {
        /// <summary>
        /// Mono's System.Data.Entity lacks its schema and provider resources; the stand-in of
        /// stubs/EntityResources supplies them before the first context loads its metadata.
        /// </summary>
        static AdventureWorksEntities()
        {
            EntityResources.ResourceResolver.Install();
        }
    }
}
