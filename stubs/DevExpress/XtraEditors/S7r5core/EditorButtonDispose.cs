// Stands in for DevExpress.XtraEditors.Controls.EditorButton.Dispose (DevExpress WinForms): the editor
// controls of 014 (bButtonEditKurz, bButtonEditMail) dispose the buttons they added themselves.
using System;

namespace DevExpress.XtraEditors.Controls
{
    public partial class EditorButton : IDisposable
    {
        /// <summary>Takes the button out of its editor's button collection and drops its handlers and image.</summary>
        public void Dispose()
        {
            if (Collection != null && Collection.Contains(this)) Collection.Remove(this);
            Changed = null;
            image = null;
        }
    }
}
