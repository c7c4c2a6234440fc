// Stands in for DevExpress.XtraEditors.Controls.ByteImageConverter (DevExpress WinForms): turns the bytes of a
// stored picture into an Image and back (014 bDotyk/bDotykSkupina show tDotyk/tDotykSkupina.Obrazok on tiles).
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;

namespace DevExpress.XtraEditors.Controls
{
    public static class ByteImageConverter
    {
        /// <summary>The image the bytes hold; Nothing for no bytes or bytes that are no image.</summary>
        public static Image FromByteArray(byte[] bytes)
        {
            if (bytes == null || bytes.Length == 0) return null;
            try
            {
                using (var ms = new MemoryStream(bytes))
                using (var img = Image.FromStream(ms))
                    return new Bitmap(img);
            }
            catch (System.ArgumentException) { return null; }
        }

        /// <summary>The image as PNG bytes; Nothing for no image.</summary>
        public static byte[] ToByteArray(Image image, ImageFormat format = null)
        {
            if (image == null) return null;
            using (var ms = new MemoryStream())
            {
                image.Save(ms, format ?? ImageFormat.Png);
                return ms.ToArray();
            }
        }
    }
}
