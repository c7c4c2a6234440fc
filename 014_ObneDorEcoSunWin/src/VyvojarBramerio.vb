' A form that, when it loads, opens its own unit of work, finds the tDokladVE whose CisloFa equals
' a fixed number, and passes it with the EcoSun window object to UPanelDokladDiagram1.InitAsForm.
' One button calls GO and the other closes the form.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun
Imports DevExpress.Xpo

Public Class VyvojarBramerio
    Inherits bXtraForm

    ''' <summary>
    ''' Created in Load and kept for the form's lifetime, because the record it loads belongs to it.
    ''' </summary>
    Dim Uow As UnitOfWorkEcoSun

    ''' <summary>
    ''' CType throws InvalidCastException if AplikaciaData is not an AplikaciaDataEcosun.
    ''' </summary>
    Private Shadows ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private Shadows ReadOnly Property AWE() As AplikaciaWinEcoSun
        Get
            Return CType(AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property


    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal pAppWin As AplikaciaWin)
        MyBase.New(pAppWin)
        InitializeComponent()
    End Sub


    Private Sub GO()
    End Sub

    Private Sub VyvojarBramerio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Uow = New UnitOfWorkEcoSun(ADE)
        ' If no record matches, FindObject returns Nothing, and Nothing is what reaches
        ' InitAsForm.
        Dim D As tDokladVE = Uow.FindObject(Of tDokladVE)(CriteriaOperator.Parse("CisloFa = ?", 23000064))

        UPanelDokladDiagram1.InitAsForm(AWE, D)
    End Sub

    Private Sub BSimpleButtonGO_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGO.Click
        GO()
    End Sub


    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        Close()
    End Sub


End Class
