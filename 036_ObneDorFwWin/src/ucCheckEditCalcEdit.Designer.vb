<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucCheckEditCalcEdit
    Inherits bCheckPlusEditor

    'UserControl overrides dispose to clean up the component list.
    <Global.System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As Global.System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucCheckEditCalcEdit))
        Me.bChkEdit = New ObneDor.Fw.Win.bCheckEdit
        Me.bCalcEdit = New ObneDor.Fw.Win.bCalcEdit
        CType(Me.bChkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCalcEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bChkEdit
        '
        Me.bChkEdit.AutoSizeInLayoutControl = True
        resources.ApplyResources(Me.bChkEdit, "bChkEdit")
        Me.bChkEdit.EnterIndex = 0
        Me.bChkEdit.EnterMoveNextControl = True
        Me.bChkEdit.EnterStop = False
        Me.bChkEdit.HodnotaAutomatickyPamatat = False
        Me.bChkEdit.Name = "bChkEdit"
        Me.bChkEdit.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bChkEdit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bChkEdit.Properties.Caption = resources.GetString("bChkEdit.Properties.Caption")
        '
        'bCalcEdit
        '
        resources.ApplyResources(Me.bCalcEdit, "bCalcEdit")
        Me.bCalcEdit.EnterIndex = 0
        Me.bCalcEdit.EnterMoveNextControl = True
        Me.bCalcEdit.EnterStop = False
        Me.bCalcEdit.HodnotaAutomatickyPamatat = False
        Me.bCalcEdit.Name = "bCalcEdit"
        Me.bCalcEdit.NemenitDisabledColor = False
        Me.bCalcEdit.NezobrazovatKalkulacku = True
        Me.bCalcEdit.NezobrazovatNulu = False
        Me.bCalcEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bCalcEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bCalcEdit.ZobrazovatNulyZaDesCiarkou = False
        '
        'ucCheckEditCalcEdit
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.bCalcEdit)
        Me.Controls.Add(Me.bChkEdit)
        Me.Name = "ucCheckEditCalcEdit"
        CType(Me.bChkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCalcEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents bChkEdit As ObneDor.Fw.Win.bCheckEdit
    Public WithEvents bCalcEdit As ObneDor.Fw.Win.bCalcEdit

End Class
