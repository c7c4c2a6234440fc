' A form built on bXtraForm whose constructors pass the application, and optionally form
' parameters, to the base before calling InitializeComponent, and which exposes that application
' as AplikaciaWinEcoSun.
Namespace EcoSun.Win.Fenrevel
Public Class VyvojarFenrevel
    Inherits ObneDor.Fw.Win.bXtraForm

    Public ReadOnly Property AplikaciaWinEcoSun As AplikaciaWinEcoSun
        Get
            ' DirectCast throws InvalidCastException if AplikaciaWin holds another type, and
            ' returns Nothing if it is Nothing.
            Return DirectCast(Me.AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin, ByVal lFormParam As Fw.Win.FormParam)
        MyBase.New(lAplikaciaWin, lFormParam)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub BSimpleButtonPupcek_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPupcek.Click

    End Sub
End Class
End Namespace
