// Stands in for small DevExpress.Data types the data framework uses: the resource-backed display-name
// attribute and the display-name provider interface.
using System;
using System.Resources;

namespace System.ComponentModel
{
    /// <summary>A display name read from a resource file next to the given type, else the default text.</summary>
    [AttributeUsage(AttributeTargets.All)]
    public partial class DXDisplayNameAttribute : DisplayNameAttribute
    {
        readonly Type resourceFinder; readonly string resourceFile, resourceName, defaultName;
        /// <summary>Whether display names are looked up in the resources at all (else the default text is used).</summary>
        public static bool UseResourceManager { get; set; } = true;
        public string ResourceFile => resourceFile;
        // Not given (041 tZmluvaBase: DXDisplayName(GetType(tZmluvaBase), "EcoSunDataRes", , "Číslo")): no key, found in no resources.
        public string ResourceName => resourceName ?? "";
        public DXDisplayNameAttribute(Type resourceFinder, string resourceName) : this(resourceFinder, null, resourceName, resourceName) { }
        public DXDisplayNameAttribute(Type resourceFinder, string resourceFile, string resourceName) : this(resourceFinder, resourceFile, resourceName, resourceName) { }
        public DXDisplayNameAttribute(Type resourceFinder, string resourceFile, string resourceName = null, string defaultDisplayName = null) : base(defaultDisplayName)
        { this.resourceFinder = resourceFinder; this.resourceFile = resourceFile; this.resourceName = resourceName; defaultName = defaultDisplayName; }
        public override string DisplayName
        {
            get
            {
                try
                {
                    if (UseResourceManager && resourceFinder != null && resourceFile != null && resourceName != null)
                    {
                        foreach (var rm in Manazery(resourceFinder.Assembly, resourceFile))
                        {
                            var s = rm.GetString(resourceName);
                            if (!string.IsNullOrEmpty(s)) return s;
                        }
                    }
                }
                catch { }
                return defaultName ?? resourceName;
            }
        }
        // One resource manager per resource file, as a resource manager is meant to be kept: a new one looks for
        // satellite assemblies again at each lookup (every logged change of a record asks for its display name).
        static readonly Collections.Concurrent.ConcurrentDictionary<(Reflection.Assembly, string), ResourceManager[]> manazery =
            new Collections.Concurrent.ConcurrentDictionary<(Reflection.Assembly, string), ResourceManager[]>();
        static ResourceManager[] Manazery(Reflection.Assembly asm, string file) => manazery.GetOrAdd((asm, file), k =>
            Array.ConvertAll(Array.FindAll(asm.GetManifestResourceNames(), n => n.EndsWith("." + file + ".resources", StringComparison.OrdinalIgnoreCase)),
                n => new ResourceManager(n.Substring(0, n.Length - ".resources".Length), asm)));
    }
}

namespace DevExpress.Data
{
    public interface IDisplayNameProvider
    {
        string GetDataSourceDisplayName();
        string GetFieldDisplayName(string[] fieldAccessors);
    }
    public enum UnboundColumnType { Bound, Integer, Decimal, DateTime, String, Boolean, Object }
}

namespace DevExpress.Data
{
    public enum ColumnSortOrder { None, Ascending, Descending }
}

namespace System.ComponentModel
{
    /// <summary>A description read like DXDisplayName (resource, else the given text).</summary>
    [AttributeUsage(AttributeTargets.All)]
    public partial class DXLocalizedDescriptionAttribute : DescriptionAttribute
    {
        public DXLocalizedDescriptionAttribute(string description) : base(description) { }
        public DXLocalizedDescriptionAttribute(Type resourceFinder, string resourceFile, string resourceName, string defaultDescription) : base(defaultDescription) { }
    }
}
