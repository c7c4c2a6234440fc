<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ucZmenaEnum
    Inherits bCheckPlusEditor

    'Upozornenie: Nasledujúca procedura je vyžadovaná dizajnérom Windows Forms.
    'Môže sa modifikovať pomocou dizajnéra.  
    'Nepoužívajte na to editor kódu.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents bChkEdit As bCheckEdit
    Public WithEvents bLookUp As bImageComboBoxEdit
    Public WithEvents bLabel As bLabel

    'Vyžadovaná premenná dizajnéra.
    Private components As System.ComponentModel.IContainer

    'Pozn.: Nasledujúca procedura je vyžadovaná dizajnérom Windows Forms
    'Môže sa modifikovať pomocou dizajnéra.  
    'Nepoužívajte na to editor kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ucZmenaLookUp))
        Me.bChkEdit = New ObneDor.Fw.Win.bCheckEdit()
        Me.bLookUp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.bLabel = New ObneDor.Fw.Win.bLabel()
        CType(Me.bChkEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'bLookUp
        '
        resources.ApplyResources(Me.bLookUp, "bLookUp")
        Me.bLookUp.EnterIndex = 0
        Me.bLookUp.EnterMoveNextControl = True
        Me.bLookUp.EnterStop = False
        Me.bLookUp.HodnotaAutomatickyPamatat = False
        Me.bLookUp.Name = "bLookUp"
        Me.bLookUp.NoUpAndDown = True
        Me.bLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bLookUp.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bLookUp.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("bLookUp.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.bLookUp.Properties.NullText = resources.GetString("bLookUp.Properties.NullText")
        '
        'bLabel
        '
        Me.bLabel.AutoEllipsis = True
        resources.ApplyResources(Me.bLabel, "bLabel")
        Me.bLabel.Name = "bLabel"
        '
        'ucZmenaLookUp
        '
        Me.Controls.Add(Me.bLabel)
        Me.Controls.Add(Me.bLookUp)
        Me.Controls.Add(Me.bChkEdit)
        Me.Name = "ucZmenaLookUp"
        resources.ApplyResources(Me, "$this")
        CType(Me.bChkEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
