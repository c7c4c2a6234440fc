' Keeps the supplier selection and warehouse id passed to the constructor and, when the form
' loads, hands them with the application object to the embedded grid panel's Init.
Namespace EcoSun.Win.Fenrevel

Public Class FormPrehladKomisPredaj

#Region "Membres"

    Private _vybraniDodavatelia() As Object
    Private _vybranySkladOid As Guid

#End Region

#Region "Konstruktory"
    Public Sub New(lAplikaciaWin As AplikaciaWinEcoSun, lVybraniDodavatelia() As Object, lVybranySkladOid As Guid)

        MyBase.New(lAplikaciaWin)

        InitializeComponent()

        _vybraniDodavatelia = lVybraniDodavatelia
        _vybranySkladOid = lVybranySkladOid

    End Sub

#End Region

#Region "Inicializacia"

    Private Sub FormPrehladKomisPredaj_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Deferred to Load, so the panel is set up when the form first loads rather than at
        ' construction.
        UPanelGridKomisPredaj1.Init(AplikaciaWin, _vybraniDodavatelia, _vybranySkladOid)

    End Sub

#End Region


End Class
End Namespace
