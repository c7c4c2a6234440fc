Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FENREVEL

Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Fenrevel
''' <summary>
''' Hlavna forma pre napocet porovnania tabulky zakazky a produktivita
''' </summary>
Partial Public Class GridPorovnanieZakProd

    ''' <summary>
    ''' Comes either from the caller or from GenerujCelePorovnanie; Load binds the grid only when it
    ''' is not Nothing.
    ''' </summary>
    Private _porovnanieDataSource As XPCollectionSun(Of tPorovnanieProduktivitaZakazka)
    Private _prehladZakaziek As PrehladZakaziekHelper
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GenerujCelePorovnanie()

    End Sub

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        GenerujCelePorovnanie()

    End Sub

    ''' <summary>
    ''' Takes a ready comparison, so the user is not asked about the year and nothing is
    ''' regenerated.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lDataSource As XPCollectionSun(Of tPorovnanieProduktivitaZakazka))
        MyBase.New(lAplikaciaWin)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _porovnanieDataSource = lDataSource

    End Sub

    Private Sub GridPrehladZakaziek_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Me.DesignMode Then Return

        Me.UPanelGridPorovnanieZakProd.DC_Postfix = "PorovnanieZakProd"

        If _porovnanieDataSource IsNot Nothing Then
            Me.UPanelGridPorovnanieZakProd.InitAsParent(_porovnanieDataSource, Nothing, Me.AplikaciaWin, False, False, Nothing)
        End If
    End Sub

    Private Sub GenerujCelePorovnanie()
        ' Asked during construction, before the form is shown; the one answer applies to both the
        ' overview and the comparison.
        Dim zobrazitLenPre1Rocnik = Info.Yn({"Zobraziť prehľad zákazok len za posledný rok?"})
        _prehladZakaziek = New PrehladZakaziekHelper(New UnitOfWorkEcoSun(AplikaciaData))
        _prehladZakaziek.GenerujPrehladyZakaziek(zobrazitLenPre1Rocnik, False)

        Me._porovnanieDataSource = _prehladZakaziek.GenerujPorovnanie(zobrazitLenPre1Rocnik, False)

    End Sub

End Class
End Namespace
