' Adds two editor buttons, one combo-style and one glyph, to the date editor's button collection.
' Both are public fields, so forms can reach them directly.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraScheduler.Native
Imports ObneDor.Fw.Base.Localizer

<System.Drawing.ToolboxBitmap(GetType(DevExpress.XtraEditors.DateEdit)), System.ComponentModel.ToolboxItem(True)>
Public Class bDateEditPlus
    Inherits bDateEdit
    Public DefaultButton As DevExpress.XtraEditors.Controls.EditorButton = New DevExpress.XtraEditors.Controls.EditorButton
    Public NewButton As DevExpress.XtraEditors.Controls.EditorButton = New DevExpress.XtraEditors.Controls.EditorButton
    ''' <summary>
    ''' Separate from bDateEdit's private Hodnoty property, and not assigned here.
    ''' </summary>
    Private Hodnoty As ControlsHodnoty
    Public Sub New()
        MyBase.New()
        DefaultButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Combo
        DefaultButton.Visible = True
        DefaultButton.Enabled = True
        ' The base constructor has already run, so these buttons come after the editor's own
        ' dropdown button. Unlike the base defaults, they are added in design mode too.
        CType(Me.Properties, RepositoryItemButtonEdit).Buttons.Add(DefaultButton)

        NewButton.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
        NewButton.Visible = True
        NewButton.Enabled = True
        CType(Me.Properties, RepositoryItemButtonEdit).Buttons.Add(NewButton)
    End Sub
End Class
