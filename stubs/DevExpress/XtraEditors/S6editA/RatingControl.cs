// Stands in for DevExpress.XtraEditors.RatingControl and its RepositoryItemRatingControl: a row of stars drawn on a
// Label; a click sets the rating (EditValue, a number from 0 to ItemCount), read-only keeps it.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public enum RatingItemFillPrecision { Full, Half, Exact }
    public partial class RatingControl : BaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() => new RepositoryItemRatingControl();
        public new RepositoryItemRatingControl Properties => (RepositoryItemRatingControl)((BaseEdit)this).Properties;
        public decimal Rating { get => Hodnota(EditValue); set => EditValue = value; }
        protected override Control CreateInnerControl()
        {
            var l = new Label { AutoSize = false, TextAlign = ContentAlignment.MiddleLeft };
            l.MouseClick += (s, e) =>
            {
                if (Properties.ReadOnly || !Enabled) return;
                int n = Math.Max(1, Properties.ItemCount);
                int w = Math.Max(1, l.Width / n);
                // Here a click always gives a whole rating, and FillPrecision is ignored. For
                // example, with 5 stars on a 100-pixel label a click at X 45 gives 45/20+1 = 3.
                // DevExpress can give half or fractional ratings under Half or Exact.
                InnerChanged((decimal)Math.Min(n, e.X / w + 1));
            };
            return l;
        }
        static decimal Hodnota(object v)
        {
            if (v == null || v is DBNull) return 0m;
            try { return Convert.ToDecimal(v); } catch { return 0m; }
        }
        public override string DisplayText
        {
            get
            {
                int n = Math.Max(1, Properties.ItemCount);
                int r = (int)Math.Round(Math.Max(0m, Math.Min(n, Hodnota(EditValue))));
                return new string('\u2605', r) + new string('\u2606', n - r);
            }
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItemRatingControl : RepositoryItem
    {
        public int ItemCount { get; set; } = 5;
        public RatingItemFillPrecision FillPrecision { get; set; }
        /// <summary>
        /// The glyph images are stored but never drawn here, because the stars are text characters.
        /// </summary>
        public Image Glyph { get; set; }
        public Image HoverGlyph { get; set; }
        public Image CheckedGlyph { get; set; }
        public int ItemIndent { get; set; }
        public ContentAlignment RatingAlignment { get; set; } = ContentAlignment.MiddleLeft;
        public bool ShowToolTips { get; set; }
        public override BaseEdit CreateEditor() => new RatingControl();
        public override string GetDisplayText(Utils.FormatInfo format, object editValue)
        {
            decimal v = 0m;
            if (editValue != null && !(editValue is DBNull)) { try { v = Convert.ToDecimal(editValue); } catch { } }
            int n = Math.Max(1, ItemCount);
            int r = (int)Math.Round(Math.Max(0m, Math.Min(n, v)));
            return new string('\u2605', r) + new string('\u2606', n - r);
        }
    }
}
