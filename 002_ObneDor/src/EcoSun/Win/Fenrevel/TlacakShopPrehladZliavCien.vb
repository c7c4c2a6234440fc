' Builds a discount overview report from receipt line items and is reachable only from the shop
' sales overview panel, whose filters it copies. PoShowGroup loads the panel's period, state and
' DKP filters into this form's editors, and the Load handler fills the combo lists. Tlac then runs
' PripravKolekciuNaTlac, which filters discounted items by date, state, DKP and seller and wraps
' them in a single tParagonHeader. That header is passed through the base print flow to the
' RPT_SHOP_PrehladZliav2 report.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakShopPrehladZliavCien
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Stays Nothing when the form was opened from any other panel; PoShowGroup and NastavDatumy
    ''' dereference it without a check.
    ''' </summary>
    Private panelPredaja As uPanelGridShopPredaj
    ''' <summary>
    ''' Set only when both date editors hold a value; otherwise the values from an earlier run, or
    ''' Date.MinValue, feed the period text.
    ''' </summary>
    Private DatumOd As Date
    Private Datumdo As Date
    ''' <summary>
    ''' Built up one Where at a time; nothing reaches the database until Count or For Each runs it.
    ''' </summary>
    Private queryPolozky As IQueryable(Of tParagonPol)

    Public Sub New()
        MyBase.New()

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)
        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        Me.Uow = New UnitOfWorkEcoSun(lAplikaciaWinEcoSun.AplikaciaData)
        Dim lpanelShopPredaj = TryCast(lParamParEcoSun.Panel, uPanelGridShopPredaj)
        ' With a foreign panel, only a warning is shown and the designer components are not
        ' initialized.
        If lpanelShopPredaj Is Nothing Then
            Info.Vystraha({"Táto voľba tlače funguje správne len z prehľadu predaja!"})
        Else

            panelPredaja = lpanelShopPredaj
            Call InitializeComponent()
        End If
    End Sub
    Public Overrides Function Tlac(ByVal TypTlace As eGroupNastavenieTlace, ByVal TypDokumentuTlace As eTypTlace) As Boolean
        Cursor.Current = Cursors.WaitCursor

        ' The collection is built before the base print runs, with a wait cursor shown while the
        ' query executes.
        MainCollection = PripravKolekciuNaTlac(TypTlace)
        Cursor.Current = Cursors.Default
        TypCollection = GetType(tParagonHeader)
        If MyBase.Tlac(TypTlace, TypDokumentuTlace) Then
            If PripravMainKolekciu(TypTlace) Then
                Call PripravReport("RPT_SHOP_PrehladZliav2", oTlacakTree.NodeNazov)
            End If

        End If
        ' Returns True whether or not the report was prepared.
        Return True
    End Function

    Private Function PripravKolekciuNaTlac(ByVal odkial As Integer) As XPCollectionSunDisplay
        Dim coll As New XPCollectionSunDisplay(Uow, GetType(tParagonHeader), False)
        Dim lParagon As New tParagonHeader(Uow)
        Dim lstavBlockov = String.Empty
        Dim lDKP = String.Empty
        Dim lObdobie = String.Empty
        Dim lZoskupenie As eZoskupenieParagonov = DajTypZoskupenieParagonov()

        queryPolozky = New XPQuery(Of tParagonPol)(Uow)
        If Not BDateEditOd?.EditValue Is Nothing AndAlso Not BDateEditDo?.EditValue Is Nothing Then
            DatumOd = CDate(BDateEditOd.EditValue).Date
            Datumdo = CDate(BDateEditDo.EditValue).Date
            ' Compares date parts only, so both ends are inclusive: a receipt from late in the
            ' evening of the end day is still included.
            queryPolozky = queryPolozky.Where(Function(x) x.Paragon.Datum.Date >= DatumOd AndAlso x.Paragon.Datum.Date <= Datumdo)
        End If
        ' Keeps only items with a line discount or on a receipt with an individual percentage
        ' discount, so undiscounted sales never appear.
        queryPolozky = queryPolozky.Where(Function(x) x.Paragon IsNot Nothing AndAlso (x.ZlavaPercentoSpolu <> 0 OrElse x.Paragon.ZlavaIndividualnaPerc <> 0))

        If BComboBoxEditStavBlockov.EditValue IsNot Nothing Then
            lstavBlockov = BComboBoxEditStavBlockov.EditValue.ToString
            ' Option Compare Text makes these labels match without regard to case; any other value
            ' adds no state filter.
            Select Case lstavBlockov
                Case "Uzatvorené"
                    queryPolozky = queryPolozky.Where(Function(x) x.Paragon.Stav = "U"c)
                Case "Otvorené"
                    ' Open receipts are those whose state is still the null character.
                    queryPolozky = queryPolozky.Where(Function(x) x.Paragon.Stav = vbNullChar)
                Case "Chybné"
                    queryPolozky = queryPolozky.Where(Function(x) x.Paragon.Stav = "E"c)
            End Select
        End If

        If BComboBoxEditDKP.EditValue IsNot Nothing Then
            lDKP = BComboBoxEditDKP.EditValue.ToString
            ' "Všetky" means no DKP filter; the selected text is also copied to the header below.
            If lDKP <> "Všetky" Then
                queryPolozky = queryPolozky.Where(Function(x) x.Paragon.DKP = lDKP)
            End If
        End If

        ' Yields one date when both ends fall on the same day, otherwise "from - to".
        lParagon.Obdobie = VratRozsahDatumov(DatumOd, Datumdo)
        lParagon.DKP = lDKP

        lParagon.Zoskupenie = lZoskupenie
        ' Both lists are created up front so Zoznam is never Nothing at the single-seller check
        ' below, even when grouping by days.
        lParagon.DatumDen = New List(Of tParagonPomocnyPredavac)
        lParagon.Zoznam = New List(Of tParagonPomocnyPredavac)

        If lZoskupenie = eZoskupenieParagonov.PoDnoch Then
            lParagon.DatumDen = New List(Of tParagonPomocnyPredavac)

        Else
            lParagon.Zoznam = New List(Of tParagonPomocnyPredavac)
            ' The seller filter applies only outside day grouping, and only when the selected user
            ' has a login name.
            If BLookUpEditPredavac.EditValue IsNot Nothing AndAlso CType(BLookUpEditPredavac.EditValue, Fw.Data.tUzivatel).LoginMeno IsNot Nothing Then
                queryPolozky = queryPolozky.Where(Function(x) x.Paragon.LogVytvorilLogin = CType(Me.BLookUpEditPredavac.EditValue, Fw.Data.tUzivatel).LoginMeno)
                lParagon.Predavac = CType(BLookUpEditPredavac.EditValue, Fw.Data.tUzivatel).LoginMeno
            End If
        End If

        Dim pomPredavac As tParagonPomocnyPredavac

        ' Count issues its own query before the loop enumerates it again; with no rows the
        ' returned collection is empty, which CheckDataSource reports as no data.
        If queryPolozky.Count > 0 Then
            For Each polozka In queryPolozky
                Dim pomocnyPredavac As New tParagonPomocnyPredavac(Uow)

                pomocnyPredavac.Cislo = polozka.CisloPolozky
                pomocnyPredavac.Nazov = polozka.NazovPolozky
                pomocnyPredavac.CisloParagonu = CType(polozka.Paragon.CisloDokladu, Long)
                pomocnyPredavac.Datum = polozka.Paragon.Datum.ToString("dd.MM.yyyy")
                pomocnyPredavac.Predavac = polozka.Paragon.LogVytvorilLogin
                ' Takes the first non-zero price before discount (P, then D), falling back to the
                ' discounted price: P = 0, D = 12, CenaDph = 10 gives 12.
                pomocnyPredavac.CenaPredZlavou = If(polozka.CenaDphPredZlP <> 0, polozka.CenaDphPredZlP, If(polozka.CenaDphPredZlD <> 0, polozka.CenaDphPredZlD, polozka.CenaDph))
                pomocnyPredavac.CenaPoZlave = polozka.CenaDph

                ' Discount value comes from line totals: a total of 24 before and 20 after gives
                ' 4; when both pre-discount totals are zero it is 0.
                pomocnyPredavac.HodnotaZlavy = If(polozka.CenaCelkomDphPredZlP <> 0, polozka.CenaCelkomDphPredZlP - polozka.CenaCelkomDph, If(polozka.CenaCelkomDphPredZlD <> 0, polozka.CenaCelkomDphPredZlD - polozka.CenaCelkomDph, 0))
                pomPredavac = pomocnyPredavac
                If lZoskupenie = eZoskupenieParagonov.PoDnoch Then
                    lParagon.DatumDen.Add(pomPredavac)
                Else
                    lParagon.Zoznam.Add(pomPredavac)
                End If
            Next
            ' When every item in Zoznam has the same seller, that seller is shown even if none was
            ' picked; with day grouping Zoznam is empty and nothing is set.
            If lParagon.Zoznam.Select(Function(x) x.Predavac).Distinct.Count = 1 Then
                lParagon.Predavac = lParagon.Zoznam.Select(Function(x) x.Predavac).FirstOrDefault
            End If
            ' All rows are held inside one header, so the collection has at most one element.
            coll.Add(lParagon)
        End If

        Return coll
    End Function

    Public Overrides Function JeTlacZGridu() As (Boolean, eAkeZaznamyGridu)
        Return (True, eAkeZaznamyGridu.Tie)
    End Function

    ''' <summary>
    ''' Any source other than a non-empty XPCollectionSunDisplay counts as no data.
    ''' </summary>
    Protected Overrides Function CheckDataSource(lDataSource As Object) As Boolean
        Dim lColl = TryCast(lDataSource, XPCollectionSunDisplay)
        If lColl IsNot Nothing Then
            Return lColl.Count > 0
        End If

        Return False
    End Function

    Private Function VratRozsahDatumov(ByVal DatumOd As Date, ByVal lDatumDo As Date) As String
        Dim lrozsah As String
        If DatumOd.Date = lDatumDo.Date Then
            lrozsah = DatumOd.ToString("dd.MM.yyyy")
        Else
            lrozsah = DatumOd.ToString("dd.MM.yyyy") + " - " + lDatumDo.ToString("dd.MM.yyyy")
        End If
        Return lrozsah
    End Function

    Private Function DajTypZoskupenieParagonov() As eZoskupenieParagonov
        Dim selectedIndex = BRadioGroupData.SelectedIndex
        Dim blyInt As eZoskupenieParagonov
        ' Goes through the index's text form, so index 1 maps to the enum member with value 1; the
        ' parse result is ignored, and a failed parse leaves the default value 0.
        Dim result As Boolean = [Enum].TryParse(selectedIndex.ToString(), blyInt)
        Return blyInt
    End Function

    Public WithEvents EditParagon As Fw.Win.bLookUpEdit

    Public Overrides Sub PoShowGroup()
        MyBase.PoShowGroup()
        ' Takes the from and to bounds of the period currently selected on the sales panel.
        Dim DatumOdDo = panelPredaja.DajHraniceDatumov(panelPredaja.BarEditItemBlockyObdobieFilter.EditValue.ToString)
        BDateEditOd.EditValue = DatumOdDo.Item1
        BDateEditDo.EditValue = DatumOdDo.Item2

        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditPredavac, "LoginMeno", New XPServerCollectionSourceSun(Uow, GetType(Fw.Data.tUzivatel)), Nothing, {"LoginMeno"}, Nothing, 0)
        BComboBoxEditStavBlockov.EditValue = panelPredaja.BarEditItemBlockyStavFilter.EditValue
        ' Setting the period raises EditValueChanged, so NastavDatumy recomputes the same bounds
        ' from this editor.
        BComboBoxEditObdobie.EditValue = panelPredaja.BarEditItemBlockyObdobieFilter.EditValue
        BComboBoxEditDKP.EditValue = panelPredaja.BarEditItemBlockyDKPFilter.EditValue

    End Sub
    Public Overrides Sub OznamPrazdneData()
        ' Reads the date editors directly, even when they are hidden.
        Info.Oznam($"Podľa aktuálneho triedenia nie sú pre tlač v rozahu dátumu od {CDate(BDateEditOd.EditValue).ToString("dd.MM.yyyy")} do {CDate(BDateEditDo.EditValue).ToString("dd.MM.yyyy")} žiadne dáta.")
    End Sub
    Private Sub InitValues()
        If Me.panelPredaja Is Nothing Then Exit Sub
        ' Copies the panel's combo choices so the labels match the Select Case texts in
        ' PripravKolekciuNaTlac.
        BComboBoxEditObdobie.Properties.Items.AddRange(CType(panelPredaja.BarEditItemBlockyObdobieFilter.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox).Items)
        BComboBoxEditStavBlockov.Properties.Items.AddRange(CType(panelPredaja.BarEditItemBlockyStavFilter.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox).Items)
        BComboBoxEditDKP.Properties.Items.AddRange(CType(panelPredaja.BarEditItemBlockyDKPFilter.Edit, DevExpress.XtraEditors.Repository.RepositoryItemComboBox).Items)

        ' Defaults to the first grouping option when none is selected.
        If BRadioGroupData.SelectedIndex = -1 Then
            BRadioGroupData.SelectedIndex = 0
        End If
        NastavVisibilityDatumov()
        NastavVisibilityPredavacov()

    End Sub

    Private Sub NastavVisibilityPredavacov()
        ' The seller picker is shown only for the second grouping option.
        BLayoutControlItemPredavac.ContentVisible = If(BRadioGroupData.SelectedIndex = 1, True, False)
    End Sub

    Private Sub NastavVisibilityDatumov()
        ' Only visibility changes; PripravKolekciuNaTlac filters by the date editors whenever both
        ' hold values, checked or not.
        BLayoutControlItemOd.ContentVisible = BCheckEditZaDatumy.Checked
        BLayoutControlItemDo.ContentVisible = BCheckEditZaDatumy.Checked
    End Sub

    Private Sub NastavDatumy()
        Dim DatumOdDo = panelPredaja.DajHraniceDatumov(BComboBoxEditObdobie.EditValue.ToString)
        BDateEditOd.EditValue = DatumOdDo.Item1
        BDateEditDo.EditValue = DatumOdDo.Item2
    End Sub

    Private Sub BCheckEditZaDatumy_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZaDatumy.CheckedChanged
        NastavVisibilityDatumov()
    End Sub

    Private Sub TlacakShopPrehladZliavCien_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        InitValues()
    End Sub

    Private Sub BRadioGroupData_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupData.SelectedIndexChanged
        NastavVisibilityPredavacov()
    End Sub

    Private Sub BComboBoxEditObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditObdobie.EditValueChanged
        NastavDatumy()
    End Sub
End Class
End Namespace
