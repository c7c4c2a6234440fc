Namespace EcoSun.Win.Esw
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ParaKeyGen
    Inherits ParametreBase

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ParaKeyGen))
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.None
        resources.ApplyResources(Me.cmdOK, "cmdOK")
        '
        'ParaKeyGen
        '
        resources.ApplyResources(Me, "$this")
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ParaKeyGen"
        Me.RezimOknaParametrov = ObneDor.EcoSun.Win.eTypOknaParametrov.AktivaciaESW
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
