' Shows catalog records that match criteria supplied at construction in a read-only parent grid,
' with two child grids that follow the selected record's receipt and issue unit collections. The
' constructor stores the criteria, and the Load handler runs the setup, which is skipped in design
' mode.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports DevExpress.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports

Namespace EcoSun.Win.Fenrevel
Public Class GridKatalogMJV
    Inherits bXtraFormEcoSun
    ''' <summary>
    ''' Stored at construction and read only during Load, when the catalog source is built.
    ''' </summary>
    Private akePodmienky As DevExpress.Data.Filtering.CriteriaOperator

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lakePodmienky As DevExpress.Data.Filtering.CriteriaOperator)
        MyBase.New(lAplikaciaWin)

        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Pridajte všetok inicializačný kód po volaní funkcie InitializeComponent().
        akePodmienky = lakePodmienky
    End Sub
    Private Sub sdsdsds()
        If Not Systemove.IsDesignMode Then

            Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
            Dim dsXP As New XPServerCollectionSourceSun(uow, GetType(tKatalog), akePodmienky, False)
            dsXP.DisplayablePropertiesSun = "Cislo;Nazov"
            Me.RezimFormu = eFormRezim.Zobrazit
            UPanelGridKarta.InitAsParent(dsXP, GetType(EditKatalogKarta), Me.AplikaciaWin, False, False)
            ' The child panels attach to UPanelGridKarta, so the parent must be initialized first;
            ' both use EditMJPV and differ only in the property they follow and their UplatnitMJ
            ' mode.
            UPanelGridMJprijem.InitAsChildPanel(Me.UPanelGridKarta, "PrijmoveMJ", GetType(EditMJPV), Me.AplikaciaWin, False, False)
            Me.UPanelGridMJprijem.UplatnitMJ = eUplatnitMJ.Príjem
            UPanelGridMJVydaj.InitAsChildPanel(Me.UPanelGridKarta, "VydajoveMJ", GetType(EditMJPV), Me.AplikaciaWin, False, False)
            Me.UPanelGridMJVydaj.UplatnitMJ = eUplatnitMJ.Výdaj

        End If
    End Sub

    Private Sub GridKatalog_Load(sender As Object, e As EventArgs) Handles Me.Load
        sdsdsds()
    End Sub
End Class
End Namespace
