<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucZmenaCheckedComboBox
    Inherits bCheckPlusEditor

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucZmenaCheckedComboBox))
        Me.bChkEdit = New ObneDor.Fw.Win.bCheckEdit()
        Me.bLabel = New ObneDor.Fw.Win.bLabel()
        Me.bCheckedComboBoxEdit = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        CType(Me.bChkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bCheckedComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bChkEdit
        '
        Me.bChkEdit.EnterIndex = 0
        Me.bChkEdit.EnterMoveNextControl = True
        Me.bChkEdit.EnterStop = False
        Me.bChkEdit.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.bChkEdit, "bChkEdit")
        Me.bChkEdit.Name = "bChkEdit"
        Me.bChkEdit.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bChkEdit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bChkEdit.Properties.Caption = resources.GetString("bChkEdit.Properties.Caption")
        '
        'bLabel
        '
        Me.bLabel.AutoEllipsis = True
        resources.ApplyResources(Me.bLabel, "bLabel")
        Me.bLabel.Name = "bLabel"
        '
        'bCheckedComboBoxEdit
        '
        resources.ApplyResources(Me.bCheckedComboBoxEdit, "bCheckedComboBoxEdit")
        Me.bCheckedComboBoxEdit.EnterMoveNextControl = True
        Me.bCheckedComboBoxEdit.HodnotaAutomatickyPamatat = False
        Me.bCheckedComboBoxEdit.Name = "bCheckedComboBoxEdit"
        Me.bCheckedComboBoxEdit.NoUpAndDown = True
        Me.bCheckedComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(-5, DevExpress.XtraEditors.Controls.ButtonPredefines))})
        '
        'ucZmenaCheckedComboBox
        '
        Me.Controls.Add(Me.bCheckedComboBoxEdit)
        Me.Controls.Add(Me.bLabel)
        Me.Controls.Add(Me.bChkEdit)
        Me.Name = "ucZmenaCheckedComboBox"
        resources.ApplyResources(Me, "$this")
        CType(Me.bChkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bCheckedComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents bChkEdit As bCheckEdit
    Public WithEvents bLabel As bLabel
    Public WithEvents bCheckedComboBoxEdit As bCheckedComboBoxEdit
End Class
