// Stands in for DevExpress.XtraEditors.Controls.EditorButton's constructor with the image options as the last argument
// (kind, caption, width, enabled, visible, isLeft, imageOptions), which 035's designer files (subFormCena, subFormFakturacia,
// TechParamDrahaVTZV3) call; it sets what the longer overload with the same options sets.
namespace DevExpress.XtraEditors.Controls
{
    public partial class EditorButton
    {
        public EditorButton(ButtonPredefines kind, string caption, int width, bool enabled, bool visible, bool isLeft, EditorButtonImageOptions imageOptions)
        { Kind = kind; Caption = caption; Width = width; Enabled = enabled; Visible = visible; IsLeft = isLeft; if (imageOptions != null) Image = imageOptions.Image; }
    }
}
