' Lists tPokladna records through a server-side collection source, showing only Cislo, Nazov and
' Mena, with EditPokladna as the edit form. When the Boolean constructor is passed True, Load
' filters the source to rows where Devizova equals True. Otherwise the criteria stays Nothing and
' every record is listed. The GridFormParametre constructor chains to the basic one and then
' copies the form mode from the parameters.
Option Compare Binary
Option Strict On
Option Explicit On

Imports DevExpress.XtraLayout
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTab
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo

Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base

Namespace EcoSun.Win.Pu
Public Class GridPokladna
    Inherits bXtraFormEcoSun

    ''' <summary>
    ''' True only when passed to the Boolean constructor.
    ''' </summary>
    Private filtrujIbaValutova As Boolean

    Public Overrides Property ModulLock As eAplikaciaTyp

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        ModulLock = eAplikaciaTyp.eUctovnictvo
        InitializeComponent()
        filtrujIbaValutova = False
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal filtrujIbaValutova As Boolean)
        MyBase.New(lAplikaciaWin)
        ModulLock = eAplikaciaTyp.eUctovnictvo
        InitializeComponent()
        Me.filtrujIbaValutova = filtrujIbaValutova
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' The chained constructor already sets filtrujIbaValutova to False, so the later
        ' assignment repeats that value.
        Me.New(lAplikaciaWin)
        GridFormParam = lGridFormParametre
        RezimFormu = GridFormParam.RezimFormu
        filtrujIbaValutova = False
    End Sub

    Private Sub GridPokladna_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim criteriaPokladnaValutova As CriteriaOperator = Nothing

        If filtrujIbaValutova Then
            ' The positional parameter True turns this into Devizova = True.
            criteriaPokladnaValutova = CriteriaOperator.Parse(String.Format("{0} = ?", "Devizova"), True)
        End If

        Dim vUOW = New UnitOfWorkEcoSun(Me.AplikaciaData)
        Dim XPSourceAnalytika As XPServerCollectionSourceSun = New XPServerCollectionSourceSun(vUOW, GetType(tPokladna), criteriaPokladnaValutova, False)
        ' A semicolon-separated list that limits the grid to these three columns.
        XPSourceAnalytika.DisplayablePropertiesSun = "Cislo;Nazov;Mena"
        Me.UPanelGridPokladna.InitAsParent(XPSourceAnalytika, GetType(EditPokladna), Me.AplikaciaWin, False, False)

    End Sub
End Class
End Namespace
