' Dialog that generates the year-end exchange-rate difference document for one cash-desk or bank
' agenda (tAgendaPenaznyDennik). The constructor computes the closing date and fills read-only
' controls from the agenda's settings: document type, the two movement lookups and the next
' document number. OK runs GenerujZkr, which validates those values and the currency rate, calls
' the agenda's GenerujZavierkovyKR, commits the agenda's unit of work, then refreshes the optional
' panel grid. With no agenda, the fields stay empty and only show a placeholder text.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class FormZavierkoveKrJU

    ''' <summary>
    ''' With an agenda, the answer comes from comparing its Kod with eJUagenda.Pokladna. Without
    ''' one, it falls back to the flag passed to the constructor.
    ''' </summary>
    Public Function jePokladna() As Boolean
        If PokladnaBanka Is Nothing Then Return JePokladnaVolba
        If PokladnaBanka.Kod = eJUagenda.Pokladna Then
            Return True
        Else
            Return False
        End If

    End Function

    Private CisloDokladu As Long = 0
    ''' <summary>
    ''' Form-owned session, used only for the lookup views and the rate-list query. Generation
    ''' commits the agenda's own Uow instead.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    ''' <summary>
    ''' Closing date: 31 December of the application year for calendar years, otherwise the date
    ''' part of the fiscal year's RokuKoniec. It feeds the date field, the next document number and
    ''' the rate-list check.
    ''' </summary>
    Private datum As Date
    Private PokladnaBanka As tAgendaPenaznyDennik
    Private Panel As uPanelGrid
    Private JePokladnaVolba As Boolean
    ''' <summary>
    ''' pPokladnaBanka and pPanel may be Nothing. pJePokladna only matters when no agenda is given.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal pJePokladna As Boolean, ByVal pPokladnaBanka As tAgendaPenaznyDennik, ByVal pPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()
        JePokladnaVolba = pJePokladna
        PokladnaBanka = pPokladnaBanka
        Panel = pPanel

        If PokladnaBanka Is Nothing Then
            lblRok.Text = String.Format("{0} pre rok {1}", If(jePokladna, "Všetky pokladne", "Všetky banky"), AplikaciaData.Rok)
        Else
            lblRok.Text = String.Format(" č.{0} pre rok {1}", PokladnaBanka.Cislo, AplikaciaData.Rok)
        End If

        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            datum = New Date(AplikaciaData.Rok, 12, 31)
        Else
            datum = AplikaciaData.ROT.AppRok.RokuKoniec.Date
        End If

        uow = New UnitOfWorkEcoSun(AplikaciaData)

        If PokladnaBanka IsNot Nothing Then
            ' The lookups are bound to the agenda's UctDoklad, PrijemJU and VydajJU, so they
            ' display its stored settings. Because they are made read-only below, these settings
            ' change only through the parameter dialog.
            SpolFun.BindXpoLookupView(BLookUpEditDruhZKR, "Druh", DataSpolFun.GetView(Of tDruhUctDokladu)(uow, Nothing, Nothing), _frmEditDetail.BindProperty("UctDoklad"), New String() _
                                    {tDruhUctDokladu.Fields.Druh.PropertyName,
                                     tDruhUctDokladu.Fields.Nazov.PropertyName}, PokladnaBanka, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetZKrZisk, "DruhPohybu", DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(uow, Nothing, Nothing), _frmEditDetail.BindProperty("PrijemJU"), New String() {"DruhPohybu", "NazovPohybu"}, PokladnaBanka, 0, -1, "EditValueObject")
            SpolFun.BindXpoLookupView(BLookUpEditUcetZKrStrata, "DruhPohybu", DataSpolFun.GetView(Of tPohybCleneniePenaznyDennik)(uow, Nothing, Nothing), _frmEditDetail.BindProperty("VydajJU"), New String() {"DruhPohybu", "NazovPohybu"}, PokladnaBanka, 0, -1, "EditValueObject")

            Dim cisloDok As Long = 0
            ' The number stays 0 when the agenda has no document type. Otherwise it is the
            ' document type's next number for the closing date.
            If PokladnaBanka.UctDoklad IsNot Nothing Then cisloDok = PokladnaBanka.UctDoklad.DajDalsieCislo(datum, -1)
            BCalcEditCisloDokladu.EditValue = cisloDok
        Else
            ' Without an agenda the required fields remain Nothing. SkontrolujParametre therefore
            ' rejects OK with its message before the agenda is ever used.
            Dim sprava = "Podľa " & If(jePokladna, "pokladne", "banky")
            BCalcEditCisloDokladu.ReadOnly = True
            BCalcEditCisloDokladu.EditValue = Nothing
            BCalcEditCisloDokladu.Properties.NullText = sprava

            BLookUpEditDruhZKR.EditValue = Nothing
            BLookUpEditDruhZKR.Properties.NullText = sprava

            BLookUpEditUcetZKrStrata.EditValue = Nothing
            BLookUpEditUcetZKrStrata.Properties.NullText = sprava

            BLookUpEditUcetZKrZisk.EditValue = Nothing
            BLookUpEditUcetZKrZisk.Properties.NullText = sprava
        End If

        BLookUpEditDruhZKR.ReadOnly = True
        BLookUpEditDruhZKR.VypniTriBodkyTlacitka = True
        BLookUpEditUcetZKrStrata.ReadOnly = True
        BLookUpEditUcetZKrStrata.VypniTriBodkyTlacitka = True
        BLookUpEditUcetZKrZisk.ReadOnly = True
        BLookUpEditUcetZKrZisk.VypniTriBodkyTlacitka = True

        BDateEditZKR.ReadOnly = True
        BDateEditZKR.EditValue = datum
    End Sub

    Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click
        If jePokladna() Then
            GenerujZkr(AplikaciaData)
        Else
            GenerujZkr(AplikaciaData)
        End If
        ' Reached whether or not GenerujZkr generated anything, so the dialog always closes after
        ' OK.
        If Panel IsNot Nothing Then
            Panel.RefreshGrid()
        End If
        Close()
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        Close()
    End Sub

    ''' <summary>
    ''' Setting the ByRef flag tells ProcessCmdKey to discard the keystroke after the cancel button
    ''' has closed the form.
    ''' </summary>
    Private Sub BoloStlaceneEsc(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = True
        BSimpleButtonZrusit.PerformClick()
    End Sub

    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean

        Dim VyprazdnitBuffer As Boolean = False

        Select Case keyData
            Case Keys.Escape
                BoloStlaceneEsc(VyprazdnitBuffer)
        End Select

        If VyprazdnitBuffer Then
            ' Replacing msg with an empty Message keeps the base handler from acting on Escape a
            ' second time.
            msg = New Message
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub


    Private Sub BSimpleButtonKL_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKL.Click
        Dim grid As New GridKurzovyListok(AplikaciaWin)
        grid.ShowDialogSun(Me)
        ' The rate list may have been edited in that dialog, so the missing-rate warning is
        ' recomputed.
        SkontrolujKurz()

    End Sub

    Public Sub GenerujZkr(ByVal AplikaciaData As AplikaciaData)

        ' Validation must pass before any document is created. On failure the method returns
        ' without generating or committing.
        If Not SkontrolujParametre(PokladnaBanka) Then Return

        ' Calendar years pass just the year number; other fiscal years pass the closing date.
        ' Lookup keys are resolved through the agenda's own Uow so the objects belong to the
        ' session being committed.
        If AplikaciaData.ROT.AppRok.JeKalendarny Then
            Dim rok As Integer = AplikaciaData.Rok
            PokladnaBanka.GenerujZavierkovyKR(rok, jePokladna, CType(BCalcEditCisloDokladu.EditValue, Integer), PokladnaBanka.Uow.GetObjectByKey(Of tDruhUctDokladu)(BLookUpEditDruhZKR.EditValue), PokladnaBanka.Uow.GetObjectByKey(Of tPohybCleneniePenaznyDennik)(BLookUpEditUcetZKrZisk.EditValue), PokladnaBanka.Uow.GetObjectByKey(Of tPohybCleneniePenaznyDennik)(BLookUpEditUcetZKrStrata.EditValue))
        Else
            PokladnaBanka.GenerujZavierkovyKR(datum, jePokladna, CType(BCalcEditCisloDokladu.EditValue, Integer), PokladnaBanka.Uow.GetObjectByKey(Of tDruhUctDokladu)(BLookUpEditDruhZKR.EditValue), PokladnaBanka.Uow.GetObjectByKey(Of tPohybCleneniePenaznyDennik)(BLookUpEditUcetZKrZisk.EditValue), PokladnaBanka.Uow.GetObjectByKey(Of tPohybCleneniePenaznyDennik)(BLookUpEditUcetZKrStrata.EditValue))
        End If
        CType(PokladnaBanka.Uow, UnitOfWorkSun).CommitChanges()
    End Sub

    Private Function SkontrolujParametre(ByVal pb As tAgendaPenaznyDennik) As Boolean

        ' Or does not short-circuit, so every condition is evaluated. The date check compares
        ' against the default Date value.
        If CDate(BDateEditZKR.EditValue) = Nothing Or
           BLookUpEditDruhZKR.EditValue Is Nothing Or
           BCalcEditCisloDokladu.EditValue Is Nothing Or
           BLookUpEditUcetZKrZisk.EditValue Is Nothing Or
           BLookUpEditUcetZKrStrata.EditValue Is Nothing Then

            Info.Zakaz("Generovanie kurzových rozdielov nie je možné, lebo nie sú vyplnené potrebné nastavenia v agende Pokladňa/Banka v časti Nastavenie pre závierkový kurzový rozdiel")
            Return False

        End If

        If AplikaciaData.ROT.AppRok.JeKalendarny Then

            ' A returned rate of 0 is treated as no rate entered for that day.
            Dim kurz = pb.Mena.DajKurzPreDatum(New Date(AplikaciaData.ROT.AppRok.Rok, 12, 31))

            If kurz = 0 Then
                Info.Zakaz("Generovanie kurzových rozdielov nie je možné, lebo nie je v kurzovom lístku vyplnený kurz k 31.12. daného roka.")
                Return False
            End If

        Else

            ' For a non-calendar fiscal year, the rate required is the one for the day after
            ' RokuKoniec. SkontrolujKurz instead looks for a rate list dated exactly RokuKoniec.
            Dim kurz = pb.Mena.DajKurzPreDatum(AplikaciaData.ROT.AppRok.RokuKoniec.Date.AddDays(1))

            If kurz = 0 Then
                Info.Zakaz($"Generovanie kurzových rozdielov nie je možné, lebo nie je v kurzovom lístku vyplnený kurz k {AplikaciaData.ROT.AppRok.RokuKoniec.AddDays(1):d.M.yyyy}.")
                Return False
            End If

        End If

        Return True
    End Function

    Private Sub FormZavierkoveKrFa_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        SkontrolujKurz()
    End Sub

    Private Sub SkontrolujKurz()
        ' Only sets a warning label. A missing rate list does not disable OK; SkontrolujParametre
        ' performs the blocking check.
        Dim bolOK = uow.Query(Of tKurzovyListok).Where(Function(k) k.Datum = datum).Any()
        If bolOK Then
            ' A single space rather than an empty string keeps the label's text non-empty.
            lblError.Text = " "
        Else
            lblError.Text = "Nie je načítaný kurzový lístok pre " & datum.Date.ToShortDateString
        End If

    End Sub

    Private Sub BSimpleButtonParUct_Click(sender As Object, e As EventArgs) Handles BSimpleButtonParUct.Click

        ' Opens the parameter option for cash desks or banks according to jePokladna. Only the
        ' cash-desk call passes this form as the calling object.
        If jePokladna() Then
            MostikyWinEcosun.Instance.MostikPu.VolajVolbu(AplikaciaWin, 20, New MostikParams With {
                    .VolaciObjekt = Me})
        Else
            MostikyWinEcosun.Instance.MostikPu.VolajVolbu(AplikaciaWin, 21, New MostikParams)

        End If

        ' Reloads the agenda from the database after that dialog returns, so a later generation
        ' reads the saved settings rather than the cached ones.
        If PokladnaBanka IsNot Nothing Then PokladnaBanka.ReloadFromDB()

    End Sub
End Class
