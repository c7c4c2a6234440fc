<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _frmHromadnaZmena
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_frmHromadnaZmena))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.BSimpleButtonZrus = New bSimpleButton()
        Me.BSimpleButtonZapisat = New bSimpleButton()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.BSimpleButtonZrus)
        Me.Panel1.Controls.Add(Me.BSimpleButtonZapisat)
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'BSimpleButtonZrus
        '
        resources.ApplyResources(Me.BSimpleButtonZrus, "BSimpleButtonZrus")
        Me.BSimpleButtonZrus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = My.Resources.Action_Close
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        '
        'BSimpleButtonZapisat
        '
        resources.ApplyResources(Me.BSimpleButtonZapisat, "BSimpleButtonZapisat")
        Me.BSimpleButtonZapisat.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BSimpleButtonZapisat.EnterIndex = 0
        Me.BSimpleButtonZapisat.EnterMoveNextControl = False
        Me.BSimpleButtonZapisat.EnterStop = False
        Me.BSimpleButtonZapisat.ImageOptions.Image = My.Resources.Action_Grant
        Me.BSimpleButtonZapisat.Name = "BSimpleButtonZapisat"
        Me.BSimpleButtonZapisat.PaintDisabledAsEnabled = False
        '
        '_frmHromadnaZmena
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.Panel1)
        Me.Name = "_frmHromadnaZmena"
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents BSimpleButtonZrus As bSimpleButton
    Friend WithEvents BSimpleButtonZapisat As bSimpleButton
End Class
