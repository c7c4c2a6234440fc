Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakEcoSunZGriduDashPrehlady
    Inherits TlacakEcoSunZGridu

#Region "Dispose based on components"
    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    ''' <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso (components IsNot Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
#End Region

#Region "Component Designer generated code"
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Required method for Designer support - do not modify
    ''' the contents of this method with the code editor.
    ''' </summary>
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakEcoSunZGriduDashPrehlady))
        Me.SuspendLayout()
        '
        'TlacakEcoSunZGriduDashPrehlady
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakEcoSunZGriduDashPrehlady"
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
End Namespace
