// Stand-in for the embedded resources of System.Data.Entity: Mono's build of that assembly ships
// without its CSDL/SSDL/MSL schema files and without the SqlClient provider manifest, so an
// ObjectContext can neither load its metadata nor generate T-SQL. Entity Framework 6.1.3 embeds
// the same resources under the same names in EntityFramework.dll and EntityFramework.SqlServer.dll;
// this handler answers System.Data.Entity's failed resource look-ups with those two assemblies.
using System;
using System.IO;
using System.Linq;
using System.Reflection;

namespace EntityResources
{
    public static class ResourceResolver
    {
        private static readonly object installLock = new object();
        private static Assembly[] resourceAssemblies;

        /// <summary>
        /// Installs the AppDomain.ResourceResolve handler once; call it before the first
        /// ObjectContext is made.
        /// </summary>
        public static void Install()
        {
            lock (installLock)
            {
                if (resourceAssemblies != null)
                    return;
                string folder = AppDomain.CurrentDomain.BaseDirectory;
                resourceAssemblies = new[] { "EntityFramework.dll", "EntityFramework.SqlServer.dll" }
                    .Select(file => Assembly.LoadFrom(Path.Combine(folder, file)))
                    .ToArray();
                AppDomain.CurrentDomain.ResourceResolve += (sender, args) =>
                    resourceAssemblies.FirstOrDefault(assembly => assembly.GetManifestResourceNames().Contains(args.Name));
            }
        }
    }
}
