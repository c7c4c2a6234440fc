' Shows how an employee's average earnings for wage compensation were obtained for one month, and
' where it can, recomputes that average from the previous quarter's pay. The caller sets the unit
' of work, year, month and employment Oid before the form loads. The Load handler reads everything
' through them, and moves a quarter index and a year back and forth with VypocetMzdy.DalsiKvartal.
' It then fills the text boxes and the label that names where the average came from. A second unit
' of work is opened only when the previous quarter lies in another year, and Load disposes it at
' its end. The quarterly bonus grid is bound during Load and made read-only when its tab is
' opened.
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Pam
Public Class ViewPriemer
    '* Premenne
    Public ViewPriemer_uow As UnitOfWorkSun = Nothing
    ''' <summary>
    ''' Year of the shown month; when the previous quarter falls in another year, that quarter is
    ''' read through a separate unit of work for that year.
    ''' </summary>
    Public Rok As System.Int32 = 0
    ''' <summary>
    ''' Month 1 to 12; its quarter decides which three months feed the recomputed average.
    ''' </summary>
    Public Mesiac As System.Int32 = 0
    Public lParentPanel As Object = Nothing  '* Parent panel, pre ktory sa panel ViewTax vola
    ''' <summary>
    ''' Employment Oid; every query in Load filters on it.
    ''' </summary>
    Public OidPracovnyPomer As Guid = Nothing

    '*** Event handlery ********************************************************************************************************************************************
    '* Click pre button
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Close()
    End Sub

    ''' <summary>
    ''' Fills the form in a fixed order of sources: a manually entered average, then an imported
    ''' one, then a "probable" one when the previous quarter has too few hours or no income, and
    ''' otherwise an average recomputed from the previous quarter.
    ''' </summary>
    Private Sub ViewPriemer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ActiveControl = Button1             '*** Kvoli pohladu
        '** Vybatie priemeru *************************************************************************************************************************************************
        Dim oVypocetMzdy As New VypocetMzdy(AplikaciaData)
        ' Starts from the average stored on the month's payroll record, which stays on screen
        ' unless the recomputation below replaces it; a missing record gives Nothing, which
        ' converts to zero.
        BTextEdit14.EditValue = CType(ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("{0}", "PriemerNaNahradu"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}=? ", "PracPomer", "Oid", "Rok", "Mesiac"), New Object() {OidPracovnyPomer, Rok, Mesiac})), Decimal)
        '* Zarobok 
        Dim lIdx As System.Int32 = DatoveFunkciePAM.DajKvartal(Mesiac) '* Kvartal pre vypocet zarobku 
        ' lKvartal and lRokIdx keep the month's own quarter and year, because each DalsiKvartal
        ' call shifts lIdx and lRok; the bonus sum and the grid filter at the end use the saved
        ' pair.
        Dim lRok As System.Int32 = Rok '* Rok pre vypocet zarobku 
        Dim lKvartal As Int32 = lIdx
        Dim lRokIdx As System.Int32 = lRok    '* Rok pre vytiahnutie priemeru
        ' Stepping back one quarter is only a probe for a year change: for month 2 the quarter is
        ' 1, so stepping back lands in quarter 4 of the year before, and a unit of work for that
        ' year is opened.
        oVypocetMzdy.DalsiKvartal(lIdx, lRok, -1)
        Dim uOWproFChild As UnitOfWorkSun = Nothing
        If lRok <> Rok Then
            uOWproFChild = DatoveFunkcieSelnerix.VytvorUOWPodlaRoka(AplikaciaData, lRok, eAplikaciaTyp.pam, "1")
        End If
        ' Paired with the -1 step, this returns lIdx and lRok to the month's own quarter, which
        ' the import check below uses.
        oVypocetMzdy.DalsiKvartal(lIdx, lRok)     '*** Naposledy je kvartal v kt. bol zaznam naplneny priemerom z informacnej sluzby NUP
        ' The same payroll record as above is loaded as an object, so that its list of manually
        ' changed fields can be read.
        Dim oVypocetMzdy_lastuse = ViewPriemer_uow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? and {3}=? ", "PracPomer", "Oid", "Rok", "Mesiac"), New Object() {OidPracovnyPomer, Rok, Mesiac}))
        Dim sPriemerManual As String = Nothing
        If oVypocetMzdy_lastuse IsNot Nothing Then
            sPriemerManual = oVypocetMzdy_lastuse.ManualneZmenenaPolozka
        End If
        ' A manual edit of the average wins over every other source, and the stored value from the
        ' start of Load stays shown.
        If (Not IsNothing(sPriemerManual)) AndAlso (Not String.IsNullOrEmpty(sPriemerManual)) AndAlso sPriemerManual.Contains(String.Format("{0}", "PriemerNaNahradu")) Then
            BLabel13.Text = "ručne zadaný"
        ElseIf CType(ViewPriemer_uow.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse(String.Format("{0}", "Importovane"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3} > ?", "PracPomer", "Rok", "Kvartal", "Priemer"), New Object() {OidPracovnyPomer, lRok, lIdx, 0})), Boolean) Then
            BLabel13.Text = "importovaný"
        Else
            ' h1 collects the previous quarter's hours; prijem_m1 to prijem_m3 hold the income of
            ' its three months from items flagged for averages.
            Dim h1 As Decimal = Decimal.Zero
            Dim prijem_m1 As Decimal = 0
            Dim prijem_m2 As Decimal = 0
            Dim prijem_m3 As Decimal = 0
            '
            oVypocetMzdy.DalsiKvartal(lIdx, lRok, -1)
            If lRok = Rok Then

                '** test zobratie hodin **********************
                prijem_m1 = ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}.{4}=?", "PracovnyPomer", "Rok", "Mesiac", "MzdovaPolozka", "PriemerPrePPU"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 1, enumKamPriemerPPU.pre_PPU_odmeny}))
                prijem_m2 = ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=? And {3}.{4}=?", "PracovnyPomer", "Rok", "Mesiac", "MzdovaPolozka", "PriemerPrePPU"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 2, enumKamPriemerPPU.pre_PPU_odmeny}))
                prijem_m3 = ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? and {2}=? And {3}.{4}=?", "PracovnyPomer", "Rok", "Mesiac", "MzdovaPolozka", "PriemerPrePPU"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 3, enumKamPriemerPPU.pre_PPU_odmeny}))
                ' The range is open at both ends: for quarter 2 it is Mesiac > 3 and Mesiac < 7,
                ' so months 4 to 6. Worked hours and recorded overtime hours are added together.
                h1 = ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "OdpracovaneHodiny"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? and {2}>? And {3}<?", "PracPomer", "Rok", "Mesiac", "Mesiac"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3, (lIdx - 1) * 3 + 4}))
                h1 += CType(ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "NadcasHodEvidencia"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}=? And {1}=? and {2}>? And {3}<?", "PracPomer", "Rok", "Mesiac", "Mesiac"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3, (lIdx - 1) * 3 + 4})), Decimal)
                ' Amounts of items whose code matches the listed codes are added to the hours,
                ' once for each of the three months.
                h1 += CType(ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And ({4}.{5}=? Or {6}.{7}=? Or {8}.{9}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 1, "M917", "M918", "M2917", "M3918"})), Decimal)
                h1 += CType(ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And ({4}.{5}=? Or {6}.{7}=? Or {8}.{9}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 2, "M917", "M918", "M2917", "M3918"})), Decimal)
                h1 += CType(ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And ({4}.{5}=? Or {6}.{7}=? Or {8}.{9}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 3, "M917", "M918", "M2917", "M3918"})), Decimal)
            Else
                '** test zobratie hodin **********************
                prijem_m1 = uOWproFChild.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? and Mesiac=? And MzdovaPolozka.PriemerPrePPU =?", New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 1, enumKamPriemerPPU.pre_PPU_odmeny}))
                prijem_m2 = uOWproFChild.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? and Mesiac=? And MzdovaPolozka.PriemerPrePPU =?", New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 2, enumKamPriemerPPU.pre_PPU_odmeny}))
                prijem_m3 = uOWproFChild.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse("PracovnyPomer.Oid=? And Rok=? and Mesiac=? And MzdovaPolozka.PriemerPrePPU =?", New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 3, enumKamPriemerPPU.pre_PPU_odmeny}))
                h1 = uOWproFChild.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "OdpracovaneHodiny"), New Object() {}), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? and Mesiac>? And Mesiac<?", New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3, (lIdx - 1) * 3 + 4}))
                h1 += CType(uOWproFChild.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0})", "NadcasHodEvidencia"), New Object() {}), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? and Mesiac>? And Mesiac<?", New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3, (lIdx - 1) * 3 + 4})), Decimal)
                h1 += CType(uOWproFChild.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And ({4}.{5}=? Or {6}.{7}=? Or {8}.{9}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 1, "M917", "M918", "M2917", "M3918"})), Decimal)
                h1 += CType(uOWproFChild.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And ({4}.{5}=? Or {6}.{7}=? Or {8}.{9}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 2, "M917", "M918", "M2917", "M3918"})), Decimal)
                h1 += CType(uOWproFChild.Evaluate(GetType(tPamMzdyVypocetPolozky), CriteriaOperator.Parse(String.Format("Sum({0})", "Ciastka"), New Object() {}), CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}=? And {3}=? And ({4}.{5}=? Or {6}.{7}=? Or {8}.{9}=?)", "PracovnyPomer", "Oid", "Rok", "Mesiac", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod", "MzdovaPolozka", "Kod"), New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3 + 3, "M917", "M918", "M2917", "M3918"})), Decimal)
            End If
            ' Under 170 hours or no income in the previous quarter leaves the stored average in
            ' place, marked only as probable.
            If (h1 < 170) OrElse ((prijem_m1 + prijem_m2 + prijem_m3) = 0) Then
                BLabel13.Text = "pravdepodobný"
            Else
                ' An empty label means the average shown is the one computed below.
                BLabel13.Text = String.Empty

                '* Kvartal pre urcenie priemeru
                oVypocetMzdy.DalsiKvartal(lIdx, lRok)      '*** Toto je kvartal, pre ktory je to vypocitane (ev. budem dalej posuvat)

                ' Sums the quarterly bonuses recorded for the month's own quarter, using the saved
                ' quarter and year rather than lIdx and lRok.
                BTextEdit11.EditValue = CType(ViewPriemer_uow.Evaluate(GetType(tPamPriemeryNaNahradu), CriteriaOperator.Parse("Sum(KvartalnaOdmena)", New Object() {}), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? and Kvartal =?", New Object() {OidPracovnyPomer, lRokIdx, lKvartal})), Decimal)
                BTextEdit13.EditValue = h1 '*** Pocet hodin v pre kvartale
                '*** Osetrenie ci nieje kompenzacka nad 20 v aktualnom kvartali
                If CType(BTextEdit11.EditValue, Decimal) > 0 Then
                    oVypocetMzdy.DalsiKvartal(lIdx, lRok, -1)
                    ' Fund hours minus holiday compensation hours over the previous quarter's
                    ' months, read through the main unit of work.
                    Dim nahr = CType(ViewPriemer_uow.Evaluate(GetType(tPamMzdyVypocet), CriteriaOperator.Parse(String.Format("Sum({0}-{1})", "Fond", "PocetHodNahrZaSviatok"), New Object() {}), CriteriaOperator.Parse("PracPomer.Oid=? And Rok=? and Mesiac>? And Mesiac<?", New Object() {OidPracovnyPomer, lRok, (lIdx - 1) * 3, (lIdx - 1) * 3 + 4})), Decimal)
                    oVypocetMzdy.DalsiKvartal(lIdx, lRok)  '*** Vratim naspat mesiac
                    If nahr <> 0 Then
                        ' The bonus is scaled by hours worked over fund hours, e.g. 300 * (480 /
                        ' 500) = 288; a zero fund leaves the bonus unscaled and avoids division by
                        ' zero.
                        BTextEdit11.EditValue = CType(BTextEdit11.EditValue, Decimal) * (CType(BTextEdit13.EditValue, Decimal) / nahr)
                    End If
                End If
                '* Test Kvartalna odmena 
                oVypocetMzdy.DalsiKvartal(lIdx, lRok, -1)
                BTextEdit1.EditValue = CDec((lIdx - 1) * 3 + 1)
                BTextEdit2.EditValue = prijem_m1
                BTextEdit3.EditValue = CDec((lIdx - 1) * 3 + 2)
                BTextEdit4.EditValue = prijem_m2
                BTextEdit5.EditValue = CDec((lIdx - 1) * 3 + 3)
                BTextEdit6.EditValue = prijem_m3
                ' Total income used for the average: the three months plus the scaled bonus.
                BTextEdit12.EditValue = CType(BTextEdit2.EditValue, Decimal) + CType(BTextEdit4.EditValue, Decimal) + CType(BTextEdit6.EditValue, Decimal) + CType(BTextEdit11.EditValue, Decimal)
                If CType(BTextEdit13.EditValue, Decimal) > 0 AndAlso CType(BTextEdit12.EditValue, Decimal) > 0 Then
                    ' The recomputed average replaces the stored one, e.g. (1000 + 1100 + 900 +
                    ' 288) / 480 = 6.85; if hours or total are not positive, the stored value
                    ' stays.
                    BTextEdit14.EditValue = CType(BTextEdit12.EditValue, Decimal) / CType(BTextEdit13.EditValue, Decimal)
                End If
            End If
        End If

        ' Bonus records for the month's own quarter that have a paid-for period filled in, loaded
        ' through the form's unit of work.
        Dim xpChpl = New XPCollectionSun(Of tPamPriemeryNaNahradu)(ViewPriemer_uow, CriteriaOperator.Parse("PracPomer.Oid=? And Kvartal=? And Rok=? And Not IsNullOrEmpty(VyplateneZaObdobie)", New Object() {OidPracovnyPomer, lKvartal, lRokIdx}))
        UPanelGridKvartalneOdmeny1.GridControl.DataSource = xpChpl
        UPanelGridKvartalneOdmeny1.oAplikaciaWin = AplikaciaWin
        UPanelGridKvartalneOdmeny1.oAplikaciaData = AplikaciaData
        UPanelGridKvartalneOdmeny1.Uow = ViewPriemer_uow

        ' Only objects created in Load are disposed here; the grid keeps using ViewPriemer_uow.
        oVypocetMzdy.Dispose()
        If Not uOWproFChild Is Nothing Then
            uOWproFChild.Dispose()
        End If
    End Sub 'ViewPriemer_Load

    Private Sub BXtraTabControl1_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles BXtraTabControl1.SelectedPageChanged
        Dim tabctrl As bXtraTabControl = CType(sender, bXtraTabControl)
        Select Case tabctrl.SelectedTabPageIndex
            ' Only the bonus tab is handled, and its settings are applied again on each switch to
            ' it: no saved views, no new records, no editing, and default columns.
            Case 1
                UPanelGridKvartalneOdmeny1.NechcemNacitavatPohlady = True
                UPanelGridKvartalneOdmeny1.NechcemNovyDvojklik = True
                UPanelGridKvartalneOdmeny1.NovyDisabled = True
                UPanelGridKvartalneOdmeny1.ZakazEdit = True
                ' Resets the columns before RefreshGrid, so the grid shows only the default
                ' layout.
                UPanelGridKvartalneOdmeny1.RestoreDefaultGridColumns(UPanelGridKvartalneOdmeny1.GridView, False)
                UPanelGridKvartalneOdmeny1.BarEditItemPohlad.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                UPanelGridKvartalneOdmeny1.RefreshGrid()
        End Select
    End Sub
End Class
End Namespace
