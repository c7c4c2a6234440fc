' Lists tPamMzdove payroll items whose validity overlaps the application's current month, through
' a server-mode source. Load computes the month's first and last day, filters on them and
' initializes the grid panel with EditMzdovePolozky as the edit type.
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Pam
Public Class GridZaklMzdPolozky

    Public Sub New(ByVal lAplikaciaWin As Fw.Win.AplikaciaWin)

        ' Toto volanie je vyžadované dizajnérom.
        MyBase.New(lAplikaciaWin)

        ' Pridajte akýkoľvek inicializačný kód po volaní funkcie InitializeComponent().
        InitializeComponent()
    End Sub

    Private Sub GridZaklMzdPolozky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim lUow As New UnitOfWorkSelnerixPam(Me.AplikaciaData)
        Dim zZaklMzdPolzokyServerDS As New Fw.Data.XPServerCollectionSourceSun(lUow, GetType(tPamMzdove))

        Dim y As Integer = CInt(lUow.AplikaciaData.ROT.AppRok.Rok)
        Dim m As Integer = lUow.AplikaciaData.ROT.Obdobie
        Dim zObdobieCurrentDate As DateTime = New DateTime(y, m, 1)
        ' For month 12 this rolls to month 1 of the next year; stepping back one day gives the
        ' period's last day, whatever the month length.
        Dim lDatumDo As New DateTime(CInt(IIf(m = 12, y + 1, y)), CInt(IIf(m = 12, 1, m + 1)), 1)
        lDatumDo = lDatumDo.AddDays(-1)

        ' Keeps items that start by the last day and either end on or after the first day or have
        ' no end.
        Dim zFilter As DevExpress.Data.Filtering.CriteriaOperator = DevExpress.Data.Filtering.CriteriaOperator.Parse(
             String.Format("{0}<=? And ({1}>=? Or Isnull({2}))", "PlatnostOd", "PlatnostDo", "PlatnostDo"), lDatumDo, zObdobieCurrentDate)
        zZaklMzdPolzokyServerDS.FixedFilterCriteria = zFilter
        zZaklMzdPolzokyServerDS.FixCriteriaOdlozene = zFilter

        Me.UPanelGridZaklMzdPolozky1.InitAsParent(zZaklMzdPolzokyServerDS, GetType(EditMzdovePolozky), Me.AplikaciaWin, False, False)

    End Sub


End Class
End Namespace
