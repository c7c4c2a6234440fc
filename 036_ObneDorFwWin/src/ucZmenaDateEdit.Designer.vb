<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucZmenaDateEdit
    Inherits ObneDor.Fw.Win.bCheckPlusEditor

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucZmenaDateEdit))
        Me.bChkEdit = New ObneDor.Fw.Win.bCheckEdit()
        Me.bLabel = New ObneDor.Fw.Win.bLabel()
        Me.bDateEdit = New ObneDor.Fw.Win.bDateEdit()
        CType(Me.bChkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'bDateEdit
        '
        resources.ApplyResources(Me.bDateEdit, "bDateEdit")
        Me.bDateEdit.EnterIndex = 0
        Me.bDateEdit.EnterMoveNextControl = True
        Me.bDateEdit.EnterStop = False
        Me.bDateEdit.HodnotaAutomatickyPamatat = False
        Me.bDateEdit.Name = "bDateEdit"
        Me.bDateEdit.NoUpAndDown = True
        Me.bDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bDateEdit.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bDateEdit.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bDateEdit.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.bDateEdit.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.bDateEdit.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.bDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.bDateEdit.Properties.Mask.EditMask = resources.GetString("bDateEdit.Properties.Mask.EditMask")
        Me.bDateEdit.Properties.Mask.MaskType = CType(resources.GetObject("bDateEdit.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.bDateEdit.Properties.ShowWeekNumbers = True
        Me.bDateEdit.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        '
        'ucZmenaDateEdit
        '
        Me.Controls.Add(Me.bDateEdit)
        Me.Controls.Add(Me.bLabel)
        Me.Controls.Add(Me.bChkEdit)
        Me.Name = "ucZmenaDateEdit"
        resources.ApplyResources(Me, "$this")
        CType(Me.bChkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents bChkEdit As ObneDor.Fw.Win.bCheckEdit
    Public WithEvents bLabel As ObneDor.Fw.Win.bLabel
    Public WithEvents bDateEdit As ObneDor.Fw.Win.bDateEdit
End Class
