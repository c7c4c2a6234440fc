<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class _parEcoSun

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If (disposing AndAlso components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_parEcoSun))
        Me.SuspendLayout()
        '
        '_parEcoSun
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "_parEcoSun"
        Me.ResumeLayout(False)

    End Sub

End Class
