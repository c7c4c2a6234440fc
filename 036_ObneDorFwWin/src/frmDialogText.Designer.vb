<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDialogText
    Inherits _frmDialog

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDialogText))
        Me.cmdZatvorit = New bSimpleButton()
        Me.MemoEditText = New bMemoEdit()
        Me.cmdUlozitAko = New bSimpleButton()
        Me.OK = New bSimpleButton()
        CType(Me.MemoEditText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdZatvorit
        '
        resources.ApplyResources(Me.cmdZatvorit, "cmdZatvorit")
        Me.cmdZatvorit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZatvorit.EnterIndex = 0
        Me.cmdZatvorit.EnterMoveNextControl = False
        Me.cmdZatvorit.EnterStop = False
        Me.cmdZatvorit.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.cmdZatvorit.Name = "cmdZatvorit"
        '
        'MemoEditText
        '
        resources.ApplyResources(Me.MemoEditText, "MemoEditText")
        Me.MemoEditText.Name = "MemoEditText"
        Me.MemoEditText.NoUpAndDown = False
        Me.MemoEditText.Properties.Appearance.Font = CType(resources.GetObject("MemoEditText.Properties.Appearance.Font"), System.Drawing.Font)
        Me.MemoEditText.Properties.Appearance.Options.UseFont = True
        Me.MemoEditText.Properties.ReadOnly = True
        '
        'cmdUlozitAko
        '
        resources.ApplyResources(Me.cmdUlozitAko, "cmdUlozitAko")
        Me.cmdUlozitAko.EnterIndex = 0
        Me.cmdUlozitAko.EnterMoveNextControl = False
        Me.cmdUlozitAko.EnterStop = False
        Me.cmdUlozitAko.ImageOptions.Image = My.Resources.Resources.Action_Save
        Me.cmdUlozitAko.Name = "cmdUlozitAko"
        '
        'OK
        '
        resources.ApplyResources(Me.OK, "OK")
        Me.OK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OK.EnterIndex = 0
        Me.OK.EnterMoveNextControl = False
        Me.OK.EnterStop = False
        Me.OK.ImageOptions.Image = My.Resources.Resources.Card_Edit
        Me.OK.Name = "OK"
        '
        'frmDialogText
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.cmdZatvorit
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.cmdUlozitAko)
        Me.Controls.Add(Me.MemoEditText)
        Me.Controls.Add(Me.cmdZatvorit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "frmDialogText"
        CType(Me.MemoEditText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdZatvorit As bSimpleButton
    Friend WithEvents MemoEditText As bMemoEdit
    Friend WithEvents cmdUlozitAko As bSimpleButton
    Friend WithEvents OK As bSimpleButton
End Class
