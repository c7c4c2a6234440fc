Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class EditKmenZdravPoistovna
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Only this constructor runs InitProperties, and only after the designer controls exist.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        InitProperties()
    End Sub
    Private Sub InitProperties()

    End Sub

End Class
End Namespace
