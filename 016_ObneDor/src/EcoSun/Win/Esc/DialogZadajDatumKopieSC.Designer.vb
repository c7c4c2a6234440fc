Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DialogZadajDatumKopieSC
    Inherits ObneDor.Fw.Win._frmDialog

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DialogZadajDatumKopieSC))
        Me.bDateEditNovyDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BSimpleButtonOk = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelControl1 = New ObneDor.Fw.Win.bLabelControl()
        Me.BLabelControl2 = New ObneDor.Fw.Win.bLabelControl()
        Me.BTextEditPovodnyDatum = New ObneDor.Fw.Win.bTextEdit()
        CType(Me.bDateEditNovyDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEditNovyDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPovodnyDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bDateEditNovyDatum
        '
        resources.ApplyResources(Me.bDateEditNovyDatum, "bDateEditNovyDatum")
        Me.bDateEditNovyDatum.EnterMoveNextControl = True
        Me.bDateEditNovyDatum.HodnotaAutomatickyPamatat = False
        Me.bDateEditNovyDatum.Name = "bDateEditNovyDatum"
        Me.bDateEditNovyDatum.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.bDateEditNovyDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEditNovyDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEditNovyDatum.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEditNovyDatum.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEditNovyDatum.Properties.Mask.EditMask = resources.GetString("bDateEditNovyDatum.Properties.Mask.EditMask")
        Me.bDateEditNovyDatum.Properties.Mask.MaskType = CType(resources.GetObject("bDateEditNovyDatum.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEditNovyDatum.Properties.NullDate = New Date(0L)
        Me.bDateEditNovyDatum.Properties.ShowWeekNumbers = True
        Me.bDateEditNovyDatum.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        '
        'BSimpleButtonOk
        '
        Me.BSimpleButtonOk.DialogResult = System.Windows.Forms.DialogResult.OK
        resources.ApplyResources(Me.BSimpleButtonOk, "BSimpleButtonOk")
        Me.BSimpleButtonOk.Name = "BSimpleButtonOk"
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        resources.ApplyResources(Me.BSimpleButtonZrus, "BSimpleButtonZrus")
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        '
        'BLabelControl1
        '
        resources.ApplyResources(Me.BLabelControl1, "BLabelControl1")
        Me.BLabelControl1.Name = "BLabelControl1"
        '
        'BLabelControl2
        '
        resources.ApplyResources(Me.BLabelControl2, "BLabelControl2")
        Me.BLabelControl2.Name = "BLabelControl2"
        '
        'BTextEditPovodnyDatum
        '
        resources.ApplyResources(Me.BTextEditPovodnyDatum, "BTextEditPovodnyDatum")
        Me.BTextEditPovodnyDatum.EnterMoveNextControl = True
        Me.BTextEditPovodnyDatum.HodnotaAutomatickyPamatat = False
        Me.BTextEditPovodnyDatum.Name = "BTextEditPovodnyDatum"
        Me.BTextEditPovodnyDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPovodnyDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPovodnyDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPovodnyDatum.Properties.ReadOnly = True
        '
        'DialogZadajDatumKopieSC
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BTextEditPovodnyDatum)
        Me.Controls.Add(Me.BLabelControl2)
        Me.Controls.Add(Me.BLabelControl1)
        Me.Controls.Add(Me.BSimpleButtonZrus)
        Me.Controls.Add(Me.BSimpleButtonOk)
        Me.Controls.Add(Me.bDateEditNovyDatum)
        Me.Name = "DialogZadajDatumKopieSC"
        CType(Me.bDateEditNovyDatum.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEditNovyDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPovodnyDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents bDateEditNovyDatum As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BSimpleButtonOk As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLabelControl1 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BLabelControl2 As ObneDor.Fw.Win.bLabelControl
    Friend WithEvents BTextEditPovodnyDatum As ObneDor.Fw.Win.bTextEdit
End Class
End Namespace
