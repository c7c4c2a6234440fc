' Lists sale receipts in a shop grid with two modes: Predaj shows receipts that have no daily
' closing yet, and Prehlad shows those that already have one. DesignInicializacia places the
' toolbars, hides buttons for the mode and attaches the filter change handlers. DataInicializacia
' sets default filter texts and calls AplikovatFilter, which builds one fixed server-side
' criterion from the register, state, period and closing parts. The SERVIS_ routines work on the
' focused receipt or on the fiscal printer and refresh the grid afterwards. Option Compare Text
' makes the Select Case matches on filter captions compare as text rather than binary.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Controls
Imports ObneDor.EcoSun.Data.FiscalEcoSun

Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel
Partial Public Class uPanelGridShopPredaj
    Inherits uPanelGridShopFiscal

    ''' <summary>
    ''' Toolbar holding the receipt filter editors; DesignInicializacia places it on the main bar at
    ''' position 16.
    ''' </summary>
    Public WithEvents BarBlockyFilter As DevExpress.XtraBars.Bar

    ''' <summary>
    ''' Toolbar of action buttons; DesignInicializacia places it on the main bar at position 2.
    ''' </summary>
    Public WithEvents BarTlacitka As DevExpress.XtraBars.Bar

    ''' <summary>
    ''' Drops the day and time of day, so any moment in a month maps to midnight on day 1 of that
    ''' month.
    ''' </summary>
    Private Function PrvyDenMesiac(Datum As Date) As Date
        Return New Date(Datum.Year, Datum.Month, 1)
    End Function

    ''' <summary>
    ''' Goes to day 1 of the next month and steps back one day, which handles month lengths and leap
    ''' years; any day in February of a leap year gives 29 February.
    ''' </summary>
    Private Function PoslednyDenMesiac(Datum As Date) As Date
        Return PrvyDenMesiac(Datum).AddMonths(1).AddDays(-1)
    End Function

    ''' <summary>
    ''' Rebuilds the data source's fixed filter from the three filter captions. Each part left as
    ''' Nothing adds no condition, so a caption such as "Všetky" just drops that part.
    ''' </summary>
    Private Sub AplikovatFilter(HodnotaStav As String, HodnotaObdobie As String, HodnotaDKP As String)

        Dim CT As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim CO As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim CDKP As DevExpress.Data.Filtering.CriteriaOperator = Nothing
        Dim CZ As DevExpress.Data.Filtering.CriteriaOperator = Nothing

        ' A missing state or period caption leaves the current filter untouched.
        If HodnotaStav Is Nothing Or HodnotaObdobie Is Nothing Then
            Return
        End If

        ' A DataSource that is Nothing gives Nothing here and ends the method without a filter
        ' change.
        Dim DSun As XPServerCollectionSourceSun = DirectCast(DataSource, XPServerCollectionSourceSun)
        If DSun Is Nothing Then Return

        Dim DatumOd As Date
        Dim DatumDo As Date

        ' With a fiscal register configured, the register condition depends on the grid mode, and
        ' the register number is shown in the toolbar.
        If FiskalPokladna IsNot Nothing Then
            Select Case TypZobrazeniaGridu
                Case eTypZobrazeniaGridu.Predaj
                    If Not ADE.Nastavenia.PocitacShop.OtvoreneStoly Then
                        ' Without open tables, sale mode shows only this register's receipts.
                        CDKP = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "DKP"), FiskalPokladna.DKP)
                    Else
                        ' With open tables, receipts whose Stav is the null char (open) are shown
                        ' whatever register they belong to, next to this register's own receipts.
                        CDKP = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} = ?) Or ({1} = ?)", "DKP", "Stav"), FiskalPokladna.DKP, vbNullChar)
                    End If
                Case eTypZobrazeniaGridu.Prehlad
                    Select Case HodnotaDKP
                        Case "Všetky"
                            CDKP = Nothing
                        Case Else
                            CDKP = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "DKP"), HodnotaDKP)
                    End Select
            End Select
            BarStaticItemDKP.Caption = String.Format("DKP: {0}", FiskalPokladna.DKP)
        Else
            CDKP = Nothing
            If TypZobrazeniaGridu = eTypZobrazeniaGridu.Prehlad AndAlso HodnotaDKP <> "Všetky" Then
                CDKP = (DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "DKP"), HodnotaDKP))
            End If
            BarStaticItemDKP.Caption = "DKP: Chybné nastavenie!"
            BarStaticItemDKP.ItemAppearance.Normal.ForeColor = Color.Red
        End If

        ' When no register restriction was built and either permission check hits, the criterion
        ' "False" empties the grid, because it is ANDed with the other parts. VB Or evaluates both
        ' permission calls.
        If CDKP Is Nothing AndAlso (ADE.AktualnyUzivatel.Pristup("SHOP_PREHLADINYCHDKP") <> ePristup.Ano Or
            ADE.AktualnyUzivatel.PristupAgendyCZV("ShopPredaj", eOpravnenieAgendaCo.Citanie, False) = eOpravnenieAgendaUzivatel.PovolenyZapis) Then
            CDKP = DevExpress.Data.Filtering.CriteriaOperator.Parse("False")
        End If

        ' Sale mode shows receipts without a daily closing document, and overview mode shows those
        ' with one.
        Select Case TypZobrazeniaGridu
            Case eTypZobrazeniaGridu.Predaj
                CZ = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "DokladDennejUzavierkyExistuje"), False)
            Case eTypZobrazeniaGridu.Prehlad
                CZ = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "DokladDennejUzavierkyExistuje"), True)
        End Select

        ' Maps the state caption to the stored Stav char: 'U' closed, null char open, 'E' error.
        ' Any other caption shows every state.
        Select Case HodnotaStav
            Case "Uzatvorené"
                CT = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Stav"), "U"c)
            Case "Otvorené"
                CT = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Stav"), vbNullChar)
            Case "Chybné"
                CT = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} = ?", "Stav"), "E"c)
            Case Else
                CT = Nothing
        End Select

        ' The period filter applies only to overview mode, where its editor is visible.
        Select Case TypZobrazeniaGridu
            Case eTypZobrazeniaGridu.Predaj
                CO = Nothing
            Case eTypZobrazeniaGridu.Prehlad
                Select Case HodnotaObdobie
                    ' In a calendar year, ROT.Obdobie is used as the month number; for period 3
                    ' the range runs from 1 March up to 1 April exclusive. Otherwise the year
                    ' object supplies the period bounds, and one day is added to the end.
                    Case "Aktuálne obdobie"
                        If oAplikaciaData.ROT.AppRok.JeKalendarny Then
                            DatumOd = New Date(oAplikaciaData.ROT.AppRok.RokuZaciatok.Year, oAplikaciaData.ROT.Obdobie, 1)
                            DatumDo = PoslednyDenMesiac(DatumOd).AddDays(1)
                        Else
                            DatumOd = oAplikaciaData.ROT.AppRok.ZaciatokObdobia(oAplikaciaData.ROT.Obdobie)
                            DatumDo = oAplikaciaData.ROT.AppRok.KoniecObdobia(oAplikaciaData.ROT.Obdobie).AddDays(1)
                        End If
                        ' All ranges are half-open (>= start, < end) so records with a time on the
                        ' last day still fall inside.
                        CO = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} >= ?) And ({1} < ?)", "Datum", "Datum"), DatumOd, DatumDo)
                    Case "Minulý mesiac"
                        ' Counts back one month from the current moment, so any day in a month
                        ' selects the whole previous month.
                        DatumOd = PrvyDenMesiac(Now.AddMonths(-1))
                        DatumDo = PoslednyDenMesiac(DatumOd).AddDays(1)
                        CO = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} >= ?) And ({1} < ?)", "Datum", "Datum"), DatumOd, DatumDo)
                    Case "Aktuálný rok"
                        DatumOd = New Date(Now.Year, 1, 1)
                        ' The current year has only a lower bound, so receipts dated later are
                        ' included too.
                        CO = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0} >= ?", "Datum"), DatumOd)
                    Case "Minulý rok"
                        ' Runs from 1 January of last year up to 1 January of this year,
                        ' exclusive.
                        DatumOd = New Date(Now.Year - 1, 1, 1)
                        DatumDo = DatumOd.AddYears(1)
                        CO = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("({0} >= ?) And ({1} < ?)", "Datum", "Datum"), DatumOd, DatumDo)
                    Case Else
                        CO = Nothing
                End Select
        End Select

        ' CriteriaOperator.And leaves out Nothing operands, so only the built parts are combined;
        ' with all four Nothing the fixed filter is cleared.
        DSun.FixedFilterCriteria = DevExpress.Data.Filtering.CriteriaOperator.And(CDKP, CT, CO, CZ)
    End Sub


    ''' <summary>
    ''' Reads the focused row either through the LINQ data helper or from the focused grid view's
    ''' focused row handle, and casts it to tParagon. It gives Nothing when no receipt object is
    ''' focused.
    ''' </summary>
    Private Function VratEditParagon() As tParagon
        Dim EditBlock As tParagon

        If IsLinqDatasource Then
            EditBlock = DirectCast(Data.GetFocusedDataObject(GridView), tParagon)
        Else
            EditBlock = DirectCast(GridControl.FocusedView.GetRow(DirectCast(GridControl.FocusedView, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), tParagon)
        End If

        Return EditBlock
    End Function
    ''' <summary>
    ''' Returns Guid.Empty (the value of Nothing for Guid) when no receipt is focused, which callers
    ''' test with IsEmpty.
    ''' </summary>
    Private Function VratEditParagonOid() As Guid
        Dim EditBlock As tParagon
        Dim Oid As Guid = Nothing

        EditBlock = VratEditParagon()
        If EditBlock IsNot Nothing Then
            Oid = EditBlock.Oid
        End If

        Return Oid
    End Function

    ''' <summary>
    ''' Sets mode defaults before the first filter run. The sale-mode period caption has no effect,
    ''' because AplikovatFilter ignores the period in that mode. The DKP filter editor must already
    ''' hold a value, since its EditValue is converted with ToString.
    ''' </summary>
    Friend Overrides Sub DataInicializacia()
        MyBase.DataInicializacia()
        Select Case TypZobrazeniaGridu
            Case eTypZobrazeniaGridu.Predaj
                BarEditItemBlockyStavFilter.EditValue = "Všetky"
                BarEditItemBlockyObdobieFilter.EditValue = "Aktuálne obdobie"
            Case eTypZobrazeniaGridu.Prehlad
                BarEditItemBlockyStavFilter.EditValue = "Všetky"
                BarEditItemBlockyObdobieFilter.EditValue = "Všetky"
        End Select
        AplikovatFilter(BarEditItemBlockyStavFilter.EditValue.ToString, BarEditItemBlockyObdobieFilter.EditValue.ToString, BarEditItemBlockyDKPFilter.EditValue.ToString)
    End Sub

    ''' <summary>
    ''' Places the three toolbars on the main bar at positions 2, 16 and 18, then hides items by
    ''' mode and by shop settings.
    ''' </summary>
    Friend Overrides Sub DesignInicializacia()
        MyBase.DesignInicializacia()
        PridajPolozkyNaHlavnyBar(BarTlacitka, 2)
        PridajPolozkyNaHlavnyBar(BarBlockyFilter, 16)
        PridajPolozkyNaHlavnyBar(BarDKP, 18)
        With ADE.Nastavenia.PocitacShop
            Select Case TypZobrazeniaGridu
                Case eTypZobrazeniaGridu.Predaj
                    BarEditItemBlockyDKPFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarEditItemBlockyObdobieFilter.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemSERVIS_OpravitPlatby.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    ' In sale mode the receipt removal button is visible only in developer mode.
                    btnServisOdstranitBlocek.Visibility = If(Systemove.VyvojarskyMod, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
                Case eTypZobrazeniaGridu.Prehlad
                    BarButtonItemUhradaFaktury.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemParagon.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemZmenaPlatidiel.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarHeaderItemFunkciePredaj.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    BarButtonItemSERVIS_ZobrazitDennyBinZurnal.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                    btnServisOdstranitBlocek.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
            End Select
            ' Terminal items appear only when a terminal type is defined; the terminal duplicate
            ' submenu appears only for the eshop terminal type.
            BarButtonItemPlatobnyTerminalMedzisucet.Visibility = If(ADE.Nastavenia.PocitacShop.TerminalTyp <> eTypTerminal.Nedefinovany, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            BarButtonItemZakaznickaKartaPriradit.Visibility = If(ADE.Nastavenia.GlobalShop.ZlavaZakaznickeKartyTyp <> tNastaveniaShopGlobal.eZakaznickeKartyTyp.Vypnute, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            BarButtonItemTlacVydajkaTormero.Visibility = If(ADE.SpolocneAppDataEcoSun.Tormero, DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)
            BarHeaderItemTerminalOps.Visibility = If(ADE.Nastavenia.PocitacShop.TerminalTyp = eTypTerminal.Nedefinovany, DevExpress.XtraBars.BarItemVisibility.Never, DevExpress.XtraBars.BarItemVisibility.Always)
            BarButtonItemTerminalDodatocneUzatvorenie.Visibility = If(ADE.Nastavenia.PocitacShop.TerminalTyp = eTypTerminal.Nedefinovany, DevExpress.XtraBars.BarItemVisibility.Never, DevExpress.XtraBars.BarItemVisibility.Always)
            BarSubItemDuplikatTerminal.Visibility = If(ADE.Nastavenia.PocitacShop.TerminalTyp <> eTypTerminal.eshop, DevExpress.XtraBars.BarItemVisibility.Never, DevExpress.XtraBars.BarItemVisibility.Always)
        End With
        ' The change handlers are attached at the end of design setup, after the filter editors
        ' exist and are configured.
        AddHandler BarEditItemBlockyStavFilter.EditValueChanged, AddressOf BarEditItemBlockyStavFilter_EditValueChanged
        AddHandler BarEditItemBlockyObdobieFilter.EditValueChanged, AddressOf BarEditItemBlockyObdobieFilter_EditValueChanged
        AddHandler BarEditItemBlockyDKPFilter.EditValueChanged, AddressOf BarEditItemBlockyDKPFilter_EditValueChanged
    End Sub

    ''' <summary>
    ''' Lets the user overwrite a receipt's fiscal data through a dialog and optionally add a
    ''' missing payment, all in its own unit of work that is committed only on OK.
    ''' </summary>
    Private Sub SERVIS_UzatvoritData()
        With oAplikaciaWin
            ' The null-conditional gives a Nullable Guid that is Nothing when no receipt is
            ' focused.
            Dim GID As Guid? = VratEditParagon()?.Oid
            If GID = Guid.Empty Then
                Call Fw.Win.Info.Vystraha("Nie je označený žiadny paragón")
                Exit Sub
            End If
            ' Reloads the receipt in a fresh unit of work, so edits become visible to the grid
            ' only through the commit and refresh below.
            Using L_UOW As New UnitOfWorkEcoSun(ADE)
                Dim Paragon As tParagon = L_UOW.FindObject(Of tParagon)(DevExpress.Data.Filtering.CriteriaOperator.FromLambda(Of tParagon) _
                                        (Function(x) x.Oid = GID))
                If Paragon Is Nothing Then Throw New Exception($"Paragón s oid {GID} nebol nájdený")
                ' The warning for a closed receipt does not stop the method; the dialog still
                ' opens.
                If Paragon.Stav = "U"c Then Call Fw.Win.Info.Vystraha("Bloček je už uzatvorený!")
                ' The dialog is prefilled with the current values; the date shown is the closing
                ' date when set, else the receipt date.
                Using DLG As New ShopServisUzatvoritParagon(oAplikaciaWin, FindForm(), Paragon.Stav, Paragon.CisloDokladu, Paragon.CisloUzavierky,
                               If(Not Paragon.DatumUzatvorenia.IsEmpty(), Paragon.DatumUzatvorenia, Paragon.Datum),
                                      Paragon.EfoxID, Paragon.Uid, Paragon.TerminalIdTransakcie, Paragon.QrKodTransakciaID)
                    If DLG.ShowDialog = DialogResult.OK Then

                        ' On OK both Datum and DatumUzatvorenia take the dialog's closing date,
                        ' and TlacEfox is set to 1.
                        Paragon.Stav = DLG.Stav
                        Paragon.CisloDokladu = DLG.Cislo
                        Paragon.CisloUzavierky = DLG.Uzavierka
                        Paragon.Datum = DLG.DatumUzatvorenia
                        Paragon.DatumUzatvorenia = DLG.DatumUzatvorenia
                        Paragon.EfoxID = DLG.EFoxID
                        Paragon.Uid = DLG.UID
                        Paragon.TlacEfox = 1
                        Paragon.TerminalIdTransakcie = DLG.IdTransakcieTerminal
                        Paragon.QrKodTransakciaID = DLG.IdTransakcieQrKod

                        If DLG.VytvoritPlatbu Then
                        ' A non-zero payment count converts to True and blocks the new payment; a
                        ' Platby of Nothing gives False and lets it be created.
                        If Paragon.Platby?.Count Then
                            Call Fw.Win.Info.Vystraha("Platba nevytvorená - paragón už obsahuje platby")
                        Else
                            ' The single payment covers the full receipt total with the tender
                            ' type chosen in the dialog. First throws if no tender of that type
                            ' exists.
                            Dim Platba As New tPlatba(L_UOW) With {.Poradie = 1, .Datum = Now}
                                Platba.Platidlo = L_UOW.Query(Of tDruhPlatidla).First(Function(x) x.DruhPlatidla = DLG.DruhPlatidla)
                                Platba.DruhPlatby = tPlatba.eDruhPlatby.Normalna
                                Platba.Ciastka = Paragon.Celkom

                                'Zaokruhlenie
                                If Platba.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost AndAlso Platba.DruhPlatby = tPlatba.eDruhPlatby.Normalna Then
                                    Platba.Ciastka5c = Matematicke.RoundNaPatCentov(Platba.Ciastka)
                                Else
                                    Platba.Ciastka5c = Platba.Ciastka
                                End If

                                ' Linking to the receipt attaches the payment, and it is saved by
                                ' the same commit.
                                Platba.Paragon = Paragon

                                'Vytvorenie platby pre fiskalny bloker
                                If Platba.Platidlo.DruhPlatidla = eDruhPlatidla.Hotovost Then
                                'Vyrovnanie
                                If Platba.Ciastka <> Platba.Ciastka5c Then
                                        Dim Vyrovnanie1 As New tPlatba(L_UOW) With {.Poradie = 2, .Datum = Now}
                                        Vyrovnanie1.Platidlo = Fiscal.VratPlatidloCentoveVyrovnanie(L_UOW)
                                        Vyrovnanie1.DruhPlatby = tPlatba.eDruhPlatby.Normalna
                                        Vyrovnanie1.Ciastka = Platba.Ciastka5c - Platba.Ciastka
                                        Vyrovnanie1.Ciastka5c = Vyrovnanie1.Ciastka
                                        Vyrovnanie1.Paragon = Paragon
                                    End If
                                End If
                            End If
                        End If

                        ' One commit saves the receipt changes and any new payments together;
                        ' leaving the Using block without it discards them.
                        L_UOW.CommitChanges()
                    End If
                End Using
            End Using
            ' The grid is refreshed even when the dialog was cancelled.
            RefreshGrid()
        End With
    End Sub


    ''' <summary>
    ''' Deletes the focused receipt with its items and payments, after checks and a confirmation.
    ''' </summary>
    Private Sub SERVIS_OdstranitBlocek()
        Dim EditBlockOid As Guid = VratEditParagonOid()
        If EditBlockOid.IsEmpty() Then
            Call Fw.Win.Info.Vystraha("Nie je označený žiadny paragón.")
            Return
        End If
        Using L_UOW As New UnitOfWorkEcoSun(ADE)
            ' Locking and conflict options are set on the new unit of work before the receipt is
            ' loaded.
            L_UOW.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            L_UOW.OdmietnutZlucenieKonfliktov = True
            Dim Paragon As tParagon = L_UOW.FindObjectByOid(Of tParagon)(EditBlockOid, False)
            If Paragon Is Nothing Then
                Call Fw.Win.Info.Vystraha("Paragón nebol nájdený.")
                Return
            End If

            ' Servisne možno odstrániť iba bloček vytvorený v prostredí SHOP-u (Povod = 1).
            If Paragon.Povod <> tParagon.ePovod.Shop OrElse
               Paragon.TypHlavicky <> tParagon.eTypHlavicky.Normalna Then
                Call Fw.Win.Info.Vystraha("Servisne možno odstrániť iba klasický paragón vytvorený v SHOP-e.")
                Return
            End If

            ' A receipt tied to either closing document cannot be removed.
            If Paragon.DokladDennejUzavierky IsNot Nothing OrElse Paragon.DokladUzavierky IsNot Nothing Then
                Call Fw.Win.Info.Vystraha("Bloček je už po uzávierke, odstránenie nie je možné.")
                Return
            End If

            If Fw.Win.Info.Yn("Určite chcete odstrániť bloček vrátane všetkých jeho položiek a platieb?", "Ide o servisné odstránenie, ktoré preskočí bežné kontroly.") = False Then
                Return
            End If

            ' Aggregated criteria and application logic are switched off before Delete, so they
            ' are already off during the deletion and its commit.
            Paragon.VypniAgregovaneKriteria()
            L_UOW.AplikacnaLogikaVypnuta = True
            L_UOW.Delete(Paragon)
            L_UOW.CommitChanges()
        End Using
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Reads the last business day's receipts from the fiscal printer's binary journal and shows
    ''' them in a service dialog.
    ''' </summary>
    Private Sub SERVIS_ZobrazitDennyBinZurnal()
        ' The printer must initialize first; on failure nothing is read.
        If Not FiscalInicializacia(False) Then
            Return
        End If
        ' The wait screen is shown only around the printer read and closed before any dialog.
        SpolFun.WaitForStartApp(True, "Fiškálna tlačiareň pracuje...", "ČP", Nothing, Nothing, False)
        Dim Polozky As List(Of FiscalEcoSun.BinaryJournalItem) = Fiscal.VratParagonyPoslednehoObchodnehoDna()
        SpolFun.WaitForStartApp(False, "PS", "ČP", Nothing, Nothing, False)
        If Polozky.Count = 0 Then
            Call Fw.Win.Info.Vystraha("Binárny žurnál neobsahuje žiadne denné dáta!")
            Return
        End If
        ' The dialog gets the printer object as well as the list, and the grid is refreshed after
        ' it closes.
        Dim BINARYJOURNAL As New ShopServisZurnal(oAplikaciaWin, FindForm(), Fiscal, Polozky)
        BINARYJOURNAL.ShowDialog()
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' Scans all receipts that have a daily closing document, not only the grid's filtered rows,
    ''' and repairs those whose payments do not add up to the total. Its button is hidden in sale
    ''' mode.
    ''' </summary>
    Private Sub SERVIS_OpravitPlatby()
        If Not FiscalInicializacia(False) Then
            Return
        End If
        ' Uses the panel's own Uow, so the loaded receipts belong to the grid's session.
        Dim Paragony As List(Of tParagon) = (From bl In New XPQuery(Of tParagon)(Uow)
                              Where bl.DokladDennejUzavierkyExistuje
                              Select bl).ToList
        Dim SumPlatby As Decimal
        For Each Paragon As tParagon In Paragony
            ' Sums the exact payment amounts, not the rounded ones; a receipt without payments
            ' sums to 0.
            SumPlatby = Paragon.Platby.OfType(Of tPlatba).Sum(Function(x) x.Ciastka)
            ' A total of 12.50 against payments of 10.00 differs, so that receipt is repaired by
            ' Oid one at a time.
            If Paragon.Celkom <> SumPlatby Then
                SERVIS_OpravitPlatbyParagon(Paragon.Oid)
            End If
        Next
        RefreshGrid()
    End Sub
End Class
End Namespace
