' Shows statistics rows of type tZapozickyVyuzitelnost in a read-only grid for a date range the
' user picks. Load sets the default range, then creates the unit of work and the collection the
' grid is bound to, so it must run before the Generate button is used. Generate clears that
' collection, splits the range with DajRocneObdobia and calls
' StatistikaZapoziciek.GenerujStatistikuZapoziciek once per period. Each call gets an
' IPridajDoStatistiky sink that either adds every row or merges rows by KatalogCislo.
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Public Class FormStatistikaZapoziciek



    Dim uow As Data.UnitOfWorkEcoSun
    Dim zoznam As Fw.Data.XPCollectionSun(Of tZapozickyVyuzitelnost)

    Sub New()

        InitializeComponent()

    End Sub

    Sub New(ByVal lAplikaciaWin As Win.AplikaciaWinEcoSun)

        MyBase.New(lAplikaciaWin)
        InitializeComponent()

    End Sub

    Private Sub FormStatistikaZapoziciek_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim datumDnes As DateTime = DateTime.Today
        ' For a calendar app year the range is 1 January to today. Otherwise it starts at the app
        ' year's start, with today kept inside that year.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            DateEditOdObdobia.EditValue = New DateTime(datumDnes.Year, 1, 1)
            DateEditDoObdobia.EditValue = datumDnes
        Else
            Dim rok = AplikaciaData.ROT.AppRok
            DateEditOdObdobia.EditValue = rok.RokuZaciatok.Date
            ' Today is clamped to the year's bounds. For a year running 1 July to 30 June, a today
            ' before 1 July gives 1 July, and a today after 30 June gives 30 June.
            DateEditDoObdobia.EditValue =
                If(datumDnes < rok.RokuZaciatok.Date, rok.RokuZaciatok.Date,
                   If(datumDnes > rok.RokuKoniec.Date, rok.RokuKoniec.Date, datumDnes)
                   )
        End If

        BCheckEditRozdelitPoMesiacoch.Checked = True

        UPanelGridZoznam.ZobrazitBarNadpis = False
        UPanelGridZoznam.ZakazEdit = True
        UPanelGridZoznam.NechcemNovyDvojklik = True
        UPanelGridZoznam.NieBaseGridDvojklik = True

        uow = New Data.UnitOfWorkEcoSun(AplikaciaData)
        ' The grid and both sinks share this one collection, so rows added by a sink appear in the
        ' grid.
        zoznam = New XPCollectionSun(Of tZapozickyVyuzitelnost)(uow, False)

        UPanelGridZoznam.InitAsParent(zoznam, Nothing, AplikaciaWin, False, False, Nothing)
    End Sub

    Private Function DajRozdelitPoMesiacoch() As Boolean
        Return BCheckEditRozdelitPoMesiacoch.Checked
    End Function

    Private Function DajObdobia() As IReadOnlyCollection(Of Tuple(Of Date, Date))
        Dim odObdobia = CDate(DateEditOdObdobia.EditValue)
        Dim doObdobia = CDate(DateEditDoObdobia.EditValue)
        Return DateExtensions.DajRocneObdobia(odObdobia, doObdobia)
    End Function

    Private Sub OnGenerovatClicked(sender As Object, e As EventArgs) Handles BSimpleButtonGenerovat.Click
        Dim rozdelitPoMesiacoch As Boolean = DajRozdelitPoMesiacoch()
        ' Clears earlier results so that repeated clicks do not pile up rows.
        zoznam.RemoveAll()
        Dim pridajDoStatistiky As IPridajDoStatistiky =
                If(rozdelitPoMesiacoch,
                   DirectCast(New PridajDoStatistikyZaMesiace(zoznam), IPridajDoStatistiky),
                   New PridajDoStatistiky(zoznam))

        For Each obdobie As Tuple(Of Date, Date) In DajObdobia()
            StatistikaZapoziciek.GenerujStatistikuZapoziciek(AplikaciaData, uow, obdobie.Item1, obdobie.Item2, pridajDoStatistiky)
        Next
    End Sub

    Private Class PridajDoStatistikyZaMesiace
        Implements IPridajDoStatistiky

        Private ReadOnly zoznam As Fw.Data.XPCollectionSun(Of tZapozickyVyuzitelnost)

        Sub New(zoznam As Fw.Data.XPCollectionSun(Of tZapozickyVyuzitelnost))
            Me.zoznam = zoznam
        End Sub

        Public Sub Pridaj(zapozickyVyuzitelnost As tZapozickyVyuzitelnost) Implements IPridajDoStatistiky.Pridaj
            zoznam.Add(zapozickyVyuzitelnost)
        End Sub

    End Class

    Private Class PridajDoStatistiky
        Implements IPridajDoStatistiky

        ''' <summary>
        ''' A new sink is built on each click, so merging covers all periods of one generation but
        ''' never spans two clicks.
        ''' </summary>
        Private ReadOnly zapozickyVyuzitelnostPodlaKatalogCislo As New Dictionary(Of String, tZapozickyVyuzitelnost)
        Private ReadOnly zoznam As Fw.Data.XPCollectionSun(Of tZapozickyVyuzitelnost)

        Sub New(zoznam As Fw.Data.XPCollectionSun(Of tZapozickyVyuzitelnost))
            Me.zoznam = zoznam
        End Sub

        Public Sub Pridaj(zapozickyVyuzitelnost As tZapozickyVyuzitelnost) Implements IPridajDoStatistiky.Pridaj
            ' The first row for a catalog number becomes the aggregate and is shown with Mesiac
            ' and Rok cleared, since it covers the whole range. Later rows with that number are
            ' folded into it through PridajVyuzitelnost and are not added. For example, rows for
            ' January, February and March with the same number give one grid row.
            Dim kl = zapozickyVyuzitelnost.KatalogCislo
            Dim n As tZapozickyVyuzitelnost = Nothing
            If zapozickyVyuzitelnostPodlaKatalogCislo.TryGetValue(kl, n) Then
                n.PridajVyuzitelnost(zapozickyVyuzitelnost)
            Else
                zapozickyVyuzitelnostPodlaKatalogCislo.Add(kl, zapozickyVyuzitelnost)
                zapozickyVyuzitelnost.Mesiac = Nothing
                zapozickyVyuzitelnost.Rok = Nothing
                zoznam.Add(zapozickyVyuzitelnost)
            End If
        End Sub

    End Class

End Class
End Namespace
