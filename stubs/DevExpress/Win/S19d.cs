// DevExpress.Utils.Images, the image list of an ImageCollection (ImageCollection.Images). The designers load the
// images from ImageStream and then name them (Images.SetKeyName(i, name)); the plain .resx files hold no images, so
// naming a position the stream did not fill first fills it with a blank image (002's shop sale window, its coin panel
// and daily closing, 014's time measuring). Handed on to the collection's Windows Forms ImageList.
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace DevExpress.Utils
{
    public partial class Images : IEnumerable<Image>
    {
        readonly ImageList.ImageCollection inner;
        readonly ImageCollection owner;
        internal Images(ImageList.ImageCollection inner, ImageCollection owner) { this.inner = inner; this.owner = owner; }
        public int Count => inner.Count;
        public Image this[int index] => inner[index];
        public Image this[string key] => inner[key];
        public IList Keys => inner.Keys;
        public ImageList.ImageCollection InnerImages => inner;
        public void Add(Image image) => inner.Add(image ?? Blank());
        public void Add(Image image, string name) => inner.Add(name, image ?? Blank());
        public void AddRange(Image[] images) { foreach (var i in images) Add(i); }
        public void SetKeyName(int index, string name)
        {
            while (inner.Count <= index) inner.Add(Blank());
            inner.SetKeyName(index, name);
        }
        public int IndexOfKey(string key) => inner.IndexOfKey(key);
        public bool ContainsKey(string key) => inner.ContainsKey(key);
        public void RemoveAt(int index) => inner.RemoveAt(index);
        public void Clear() => inner.Clear();
        Image Blank() => new Bitmap(owner.ImageSize.Width, owner.ImageSize.Height);
        public IEnumerator<Image> GetEnumerator() { foreach (Image i in inner) yield return i; }
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
        public static implicit operator ImageList.ImageCollection(Images images) => images?.inner;
    }
}
