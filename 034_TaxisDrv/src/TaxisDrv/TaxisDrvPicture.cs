using System.Drawing.Imaging;

namespace TaxisDrv
{
    /// <summary>
    /// Trieda reprezentujuca obrazok.
    /// </summary>
    public class TaxisDrvPicture
    {
        #region Properties

        /// <summary>
        /// Format obrazka.
        /// </summary>
        public ImageFormat Format { get; set; }

        /// <summary>
        /// Data obrazka.
        /// </summary>
        public byte[] Data { get; set; }

        #endregion
    }
}
