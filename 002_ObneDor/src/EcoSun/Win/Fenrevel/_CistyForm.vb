Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class _CistyForm

    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Ties the form to the running application before building its controls.
    ''' </summary>
    Public Sub New(pAppWin As AplikaciaWin)
        MyBase.New(pAppWin)
        InitializeComponent()
    End Sub

End Class
End Namespace
