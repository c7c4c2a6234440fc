// s18c: stands in for DevExpress.Images (the suite's image gallery), which 002's ShopUzavierkaDennaForm designer asks for
// the gallery images it puts into its ImageCollection.
namespace DevExpress.Images
{
    /// <summary>As DevExpress: the cache of the suite's gallery images, looked up by their path.</summary>
    public class ImageResourceCache
    {
        public static ImageResourceCache Default { get; } = new ImageResourceCache();
        readonly System.Collections.Generic.Dictionary<string, System.Drawing.Image> images = new System.Collections.Generic.Dictionary<string, System.Drawing.Image>(System.StringComparer.OrdinalIgnoreCase);

        /// <summary>The gallery's image for a path such as "images/actions/apply_32x32.png". The suite's images are not here:
        /// a blank image of the size the name gives (16 when it names none), made once per path.</summary>
        public System.Drawing.Image GetImage(string path)
        {
            if (string.IsNullOrEmpty(path)) return null;
            lock (images)
            {
                if (!images.TryGetValue(path, out var img))
                {
                    var m = System.Text.RegularExpressions.Regex.Match(path, @"_(\d+)x(\d+)\.");
                    int w = m.Success ? int.Parse(m.Groups[1].Value) : 16, h = m.Success ? int.Parse(m.Groups[2].Value) : 16;
                    img = new System.Drawing.Bitmap(w, h);
                    images[path] = img;
                }
                return img;
            }
        }
    }
}
