' Provides the editing form for one document line, letting the user find a stock card, check it
' against document and installation rules, and enter prices, quantities and the domestic
' reverse-charge flag. Card search opens a cached GridKarta dialog in VratKartaGetCmat. Every card
' taken from the dialog is checked by PreverKartu and then fetched again through EditUnitOfWork,
' so what the form keeps belongs to its own unit of work. ProcessCmdKey sends Enter, Plus and Alt
' shortcuts to the BoloStlacene handlers, which report back through ByRef flags whether the key is
' consumed or the base handling is skipped. Option Compare Text makes the string "=" comparisons
' here case-insensitive.
Option Compare Text

Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel

Partial Public Class EditPol
    Inherits _frmEditDetail





    ''' <summary>
    ''' Returns the single card chosen in the dialog, fetched into EditUnitOfWork, or Nothing if
    ''' nothing valid was picked. When ZoznamKariet is not Nothing, the dialog is asked to stay
    ''' open, and after a multi-select the cards with a typed quantity are appended to that list.
    ''' The returned card still comes only from VybranyObject.
    ''' </summary>
    Public Function VratKartaGetCmat(pSklad As tSklad, pVyhladat As String, pModifikator As GridKarta.eKlavesModifikator, ByRef ZoznamKariet As List(Of tKarta), pInventuraSoStavmi As Boolean) As tKarta
        Dim wfKarta As GridKarta
        Dim lKarta As tKarta
        Dim lKeepDialogOpen As Boolean
        Dim mKarta As tKarta

        mKarta = Nothing

        lKeepDialogOpen = ZoznamKariet IsNot Nothing

        ' One GridKarta window is cached per Agenda. A later call re-initialises it through
        ' SetNewFenrevel instead of creating a new one.
        wfKarta = AplikaciaWin.VratOtvoreneOkno(Agenda)

        If wfKarta Is Nothing Then
            AplikaciaWin.PridajOtvoreneOkno(Agenda, New GridKarta(AplikaciaWinEcoSun, pSklad, pVyhladat, ParentDoklad, lKeepDialogOpen, Hladanie1, Hladanie2, Hladanie3, Hladanie4, Hladanie5, pModifikator))
            wfKarta = AplikaciaWin.VratOtvoreneOkno(Agenda)
        Else
            wfKarta.SetNewFenrevel(pSklad, pVyhladat, ParentDoklad, lKeepDialogOpen, Hladanie1, Hladanie2, Hladanie3, Hladanie4, Hladanie5, pModifikator)
        End If
        ' These properties are assigned on every call, whether the window was just created or
        ' reused, so a reused window always gets the current caller, criteria and layout.
        wfKarta.VolacieOkno = Me
        wfKarta.NezatvaratOkno = True
        wfKarta.GridFormParam.Criteria = CriteriaPreDoklad
        wfKarta.TypLayout = HladanieLayout

        wfKarta.RezimFormu = eFormRezim.Insert

        ' DC_Postfix is reset to Agenda before the optional "KS" is appended, so a reused window
        ' never collects a doubled suffix such as "KSKS".
        wfKarta.UPanelGridKarta.DC_Postfix = Agenda


        Dim lVysledokDialogu As System.Windows.Forms.DialogResult
        If AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.VyberKarietVlastneStlpce Then
            wfKarta.UPanelGridKarta.DC_Postfix += "KS"
        End If
        ' DirectCast throws InvalidCastException unless ParentDoklad is an XpoSelneRixObdobie.
        wfKarta.UPanelGridKarta.ObdobiePreROT = DirectCast(ParentDoklad, XpoEcoSunObdobie).ObdobieMesiac
        wfKarta.UPanelGridKarta.RezimInventuraSoStavmi = pInventuraSoStavmi
        ' An exception from ShowDialog is caught and ignored, and lVysledokDialogu then keeps its
        ' default DialogResult.None. In that case the multi-select list below is not filled.
        Try
            lVysledokDialogu = wfKarta.ShowDialog()
        Catch ex As Exception
        End Try

        ' The outcome follows the grid panel's mode after the dialog closes. Only the multi-card
        ' list also requires the dialog to have ended with OK.
        Select Case wfKarta.GridPanel.Rezim

            Case ePanelRezim.SelectByOid
                lKarta = TryCast(wfKarta.GridPanel.VybranyObject, tKarta)
                If Not PreverKartu(lKarta) Then
                    lKarta = Nothing
                End If
                If lKarta IsNot Nothing Then
                    ' The card is looked up again by Oid in EditUnitOfWork, so the returned object
                    ' belongs to this form's unit of work rather than the grid's. If no object is
                    ' found, the result is Nothing.
                    mKarta = CType(EditUnitOfWork.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", lKarta.Oid)), tKarta)
                End If

            Case ePanelRezim.SelectByOidMulti
                lKarta = TryCast(wfKarta.GridPanel.VybranyObject, tKarta)
                If Not PreverKartu(lKarta) Then
                    lKarta = Nothing
                End If
                If lKarta IsNot Nothing Then
                    mKarta = CType(EditUnitOfWork.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", lKarta.Oid)), tKarta)
                End If

                If lVysledokDialogu = System.Windows.Forms.DialogResult.OK Then
                    Dim lKolekcieKariet As XPCollectionSun
                    lKolekcieKariet = wfKarta.GridPanel.VybranyObjectMulti
                    If lKolekcieKariet IsNot Nothing Then
                        Dim zobrazProgressBar As Boolean = False
                        Dim poradieKarty As Int32 = 0
                        Dim pocetKariet As Int32 = lKolekcieKariet.Count

                        ' The progress display is used only above 10 cards. For example, 11
                        ' selected cards show "1/11" through "11/11", and the display is then
                        ' closed by the call after the loop.
                        If pocetKariet > 10 Then
                            zobrazProgressBar = True
                            AplikaciaWin.AktualizujProgress("Načítanie vybraných kariet", "", pocetKariet.ToString, -1, True, False)
                        End If

                        Cursor = Cursors.WaitCursor

                        For Each dvkarta As tKarta In lKolekcieKariet
                            poradieKarty += 1
                            If zobrazProgressBar Then
                                AplikaciaWin.AktualizujProgress($"Načítavam kartu {poradieKarty}/{pocetKariet}", "", "", poradieKarty, True, False)
                            End If
                            ' Rows without a typed quantity are skipped and left untouched. Every
                            ' other row has its grid quantity reset to 0 after processing, whether
                            ' or not its card passed the check.
                            If dvkarta.RucneZadaneMnozstvo = 0 Then
                                '"Mnozstvo nie je zadane"
                                Continue For
                            End If
                            lKarta = CType(EditUnitOfWork.FindObject(GetType(tKarta), CriteriaOperator.Parse("Oid = ?", dvkarta.Oid)), tKarta)
                            ' Passing False hides only the messages that PreverKartu gates on
                            ' ZobrazovatHlasky. Its margin and warehouse warnings still appear for
                            ' each card in the batch.
                            If Not PreverKartu(lKarta, False) Then
                                lKarta = Nothing
                            End If
                            If lKarta IsNot Nothing Then
                                ' The typed quantity is copied onto the unit-of-work copy before
                                ' it is added, because only that copy goes into the caller's list.
                                lKarta.RucneZadaneMnozstvo = dvkarta.RucneZadaneMnozstvo
                                ZoznamKariet.Add(lKarta)
                            End If
                            dvkarta.RucneZadaneMnozstvo = 0
                        Next

                        If zobrazProgressBar Then
                            AplikaciaWin.AktualizujProgress("", "", "", -3, False, False)
                        End If
                        Cursor = Cursors.Default
                    End If
                End If
        End Select

        Return mKarta
    End Function


    ''' <summary>
    ''' Builds the card filter as (warehouse) AND (search text on a column) AND CriteriaPreDoklad.
    ''' The column name comes from the HladanieTabulkaStlpec attribute on the pAko enum value.
    ''' pPresnaZhoda chooses between "=" and StartsWith.
    ''' </summary>
    Private Function VratCriteriaOperator(pSklad As tSklad, pVyhladat As String, pAko As [Enum], pPresnaZhoda As Boolean) As CriteriaOperator
        Dim lHladaniePodlaStlpec As String
        Dim lHladanieVarianty As String
        Dim lCriteriaOperatorSklad As CriteriaOperator
        Dim lCriteriaOperatorHladanie As CriteriaOperator
        Dim lVyslednyCriteriaOperator As CriteriaOperator

        lHladaniePodlaStlpec = EnumHelper.GetCustomAttribute(pAko, True, GetType(HladanieTabulkaStlpecAttribute))
        lHladanieVarianty = EnumHelper.GetCustomAttribute(pAko, True, GetType(HladanieTabulkaStlpecVariantyAttribute))

        If pSklad IsNot Nothing Then
            lCriteriaOperatorSklad = CriteriaOperator.Parse("Sklad = ?", pSklad.Oid)
        Else
            ' Without a warehouse, this part is the constant False, so the combined filter matches
            ' no rows.
            lCriteriaOperatorSklad = CriteriaOperator.Parse("False")
        End If

        ' When the variants module is visible and the enum value carries a variants-column
        ' attribute, that column replaces the normal one.
        If AplikaciaData.DajViditelnost("FenrevelModulyVarianty") Then
            If Not lHladanieVarianty.IsEmpty Then
                lHladaniePodlaStlpec = lHladanieVarianty
            End If
        End If

        If Not lHladaniePodlaStlpec.IsEmpty Then
            If pPresnaZhoda Then
                ' An EAN search is used only when the text equals its Retazce.IbaCisla form and
                ' its ToInteger value is not 0. The value is then passed as an integer. Any other
                ' EAN text gives the constant False.
                If TypeOf pAko Is tNastaveniaOasisUzivatel.eAkoHladatOdbyt AndAlso pAko.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.EAN) Then
                    If pVyhladat = Retazce.IbaCisla(pVyhladat) AndAlso pVyhladat.ToInteger <> 0 Then
                        lCriteriaOperatorHladanie = CriteriaOperator.Parse(String.Format("{0} = ?", lHladaniePodlaStlpec), pVyhladat.ToInteger)
                        lCriteriaOperatorHladanie = lCriteriaOperatorHladanie And lCriteriaOperatorSklad
                    Else
                        lCriteriaOperatorHladanie = CriteriaOperator.Parse("False")
                    End If
                Else
                    ' For the other search kinds, the text is passed unchanged as a string
                    ' parameter.
                    lCriteriaOperatorHladanie = CriteriaOperator.Parse(String.Format("{0} = ?", lHladaniePodlaStlpec), pVyhladat)
                End If
            Else
                If TypeOf pAko Is tNastaveniaOasisUzivatel.eAkoHladatOdbyt AndAlso pAko.Equals(tNastaveniaOasisUzivatel.eAkoHladatOdbyt.EAN) Then
                    If pVyhladat = Retazce.IbaCisla(pVyhladat) AndAlso pVyhladat.ToInteger <> 0 Then
                        lCriteriaOperatorHladanie = CriteriaOperator.Parse(String.Format("StartsWith({0}, ?)", lHladaniePodlaStlpec), pVyhladat.ToInteger)
                        lCriteriaOperatorHladanie = lCriteriaOperatorHladanie And lCriteriaOperatorSklad
                    Else
                        lCriteriaOperatorHladanie = CriteriaOperator.Parse("False")
                    End If
                Else
                    lCriteriaOperatorHladanie = CriteriaOperator.Parse(String.Format("StartsWith({0}, ?)", lHladaniePodlaStlpec), pVyhladat)
                End If
            End If
        Else
            ' If the enum value has no column attribute, the search part is False and nothing
            ' matches.
            lCriteriaOperatorHladanie = CriteriaOperator.Parse("False")
        End If

        ' A row must satisfy all three parts, so the document-specific CriteriaPreDoklad always
        ' narrows the warehouse and text filter.
        lVyslednyCriteriaOperator = CriteriaOperator.And(lCriteriaOperatorSklad, lCriteriaOperatorHladanie, CriteriaPreDoklad)

        Return lVyslednyCriteriaOperator
    End Function


    ''' <summary>
    ''' Enter in the search editor starts PolozkaVyhladat: with True when the editor is empty, with
    ''' False when it has text. VyprazdnitBuffer tells ProcessCmdKey to swallow the key, and
    ''' VypnutRodicChovanie makes it return False without calling the base class.
    ''' </summary>
    Protected Overridable Sub BoloStlaceneEnter(ByRef VyprazdnitBuffer As Boolean, ByRef VypnutRodicChovanie As Boolean)
        VyprazdnitBuffer = False
        VypnutRodicChovanie = False

        If pbButtonEditVyhladat?.IsEditorActive Then
            VyprazdnitBuffer = True
            If DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                PolozkaVyhladat(False, VypnutRodicChovanie, GridKarta.eKlavesModifikator.Ziadny)
            Else
                PolozkaVyhladat(True, VypnutRodicChovanie, GridKarta.eKlavesModifikator.Ziadny)
            End If
        End If
        ' DirectCast throws if ParentDoklad is not a tDokladFenrevelShop; the ?. only guards against
        ' Nothing.
        Dim lTpohExterny = DirectCast(ParentDoklad, tDokladFenrevelShop)?.TpohExterny
        ' Taken together, the condition passes only when TpohExterny has the value True and
        ' AplikaciaData is set. Nothing fails the final HasValue test, and False fails the first
        ' bracket.
        If (Not lTpohExterny.HasValue OrElse lTpohExterny) _
            AndAlso AplikaciaData IsNot Nothing AndAlso lTpohExterny.HasValue Then
            ' Fast item entry applies only in the Vloz and VlozKopiu modes and only with the
            ' global ZrychleneNahravaniePoloziek setting.
            If DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.GlobalOasis.ZrychleneNahravaniePoloziek And (EditMod = EditMod.Vloz Or EditMod = EditMod.VlozKopiu) Then

                lTpohExterny = pbLookUpEditMJ?.IsEditorActive
                ' While the unit lookup's popup is open, Enter is left for the popup. The flags
                ' stay False, so ProcessCmdKey still passes the key on to the base class.
                If lTpohExterny And pbLookUpEditMJ?.IsPopupOpen Then Return

                lTpohExterny = pbCalcEditKusy?.IsEditorActive
                ' Enter in the quantity or unit editor clicks cmdDalsi and consumes the key,
                ' moving on to the next line.
                If lTpohExterny Or pbLookUpEditMJ?.IsEditorActive Then
                    VyprazdnitBuffer = True
                    UcStyriEditTlacitka1.cmdDalsi.PerformClick()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Handles Ctrl, Alt or Shift with Enter. It runs the same search as plain Enter but passes the
    ''' modifier on, and it skips the fast-entry step.
    ''' </summary>
    Protected Overridable Sub BoloStlaceneEnterModifikator(ByRef VyprazdnitBuffer As Boolean, ByRef VypnutRodicChovanie As Boolean, pModifikator As GridKarta.eKlavesModifikator)
        VyprazdnitBuffer = False
        VypnutRodicChovanie = False

        If pbButtonEditVyhladat?.IsEditorActive Then
            VyprazdnitBuffer = True
            If DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) Then
                PolozkaVyhladat(False, VypnutRodicChovanie, pModifikator)
            Else
                PolozkaVyhladat(True, VypnutRodicChovanie, pModifikator)
            End If
        End If

    End Sub

    ''' <summary>
    ''' UkoncovaciTag is set to _1 on every press. Only an empty search editor in Vloz or VlozKopiu
    ''' mode changes it to _2, clicks cmdZrusit and swallows the key.
    ''' </summary>
    Private Sub BoloStlacenePlus(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False
        UkoncovaciTag = eUkoncovaciaTag.UkoncovaciaTag_1

        If pbButtonEditVyhladat?.IsEditorActive Then ' moze mat button focus ak je hladat ako ikona
            If Not DataSpolFun.MaHodnotu(pbButtonEditVyhladat.EditValue) AndAlso (EditMod = EditMod.Vloz Or EditMod = EditMod.VlozKopiu) Then
                VyprazdnitBuffer = True
                UkoncovaciTag = eUkoncovaciaTag.UkoncovaciaTag_2
                UcStyriEditTlacitka1.cmdZrusit.PerformClick()
                Exit Sub
            End If
        End If
    End Sub

    ''' <summary>
    ''' Keys are matched as exact combinations, so for example Ctrl+Shift+Enter matches no case and
    ''' goes straight to the base handling.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        Dim lVyprazdnitBuffer As Boolean = False
        Dim lVypnutRodicChovanie As Boolean = False

        Select Case keyData
            Case Keys.Enter
                BoloStlaceneEnter(lVyprazdnitBuffer, lVypnutRodicChovanie)
            Case Keys.Control Or Keys.Enter
                BoloStlaceneEnterModifikator(lVyprazdnitBuffer, lVypnutRodicChovanie, GridKarta.eKlavesModifikator.Ctrl)
            Case Keys.Alt Or Keys.Enter
                BoloStlaceneEnterModifikator(lVyprazdnitBuffer, lVypnutRodicChovanie, GridKarta.eKlavesModifikator.Alt)
            Case Keys.Shift Or Keys.Enter
                BoloStlaceneEnterModifikator(lVyprazdnitBuffer, lVypnutRodicChovanie, GridKarta.eKlavesModifikator.Shift)
            Case Keys.Add
                BoloStlacenePlus(lVyprazdnitBuffer)
            Case Keys.Alt Or Keys.K
                ' The calculator result is written either to a focused bCalcEdit or to the
                ' bCalcEdit that owns the masked text box focused inside a bLayoutControl.
                ' Read-only editors are left unchanged.
                Dim lfCalculator = New frmCalculator()
                lfCalculator.ShowDialog()
                If lfCalculator.VlozitVysledok Then
                    Dim lControl As bCalcEdit = Nothing
                    If TypeOf ActiveControl Is bCalcEdit Then
                        lControl = DirectCast(ActiveControl, bCalcEdit)
                    ElseIf TypeOf ActiveControl Is bLayoutControl Then
                        If TypeOf DirectCast(ActiveControl, bLayoutControl).ActiveControl Is DevExpress.XtraEditors.TextBoxMaskBox Then
                            lControl = TryCast(DirectCast(DirectCast(ActiveControl, bLayoutControl).ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox).OwnerEdit, bCalcEdit)
                        End If
                    End If
                    If lControl IsNot Nothing AndAlso Not lControl.ReadOnly Then lControl.EditValue = lfCalculator.Vysledok
                End If
            Case Keys.Alt Or Keys.S
                OtvorSarze()
            Case Keys.Alt Or Keys.F2
                BoloStlaceneAltF2(lVyprazdnitBuffer)
        End Select

        ' Clearing msg and keyData means the base class receives Keys.None, so the key is not
        ' acted on a second time.
        If lVyprazdnitBuffer Then
            msg = Nothing
            keyData = Keys.None
        End If

        ' Returning False skips the base class and reports the key as not processed, so WinForms
        ' delivers it to the focused control normally.
        If lVypnutRodicChovanie Then Return False

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Alt+F2 is consumed only when the parent panel sits on an EditDoklad form, which then runs
    ''' its customer-card selection.
    ''' </summary>
    Private Sub BoloStlaceneAltF2(ByRef VyprazdnitBuffer As Boolean)
        VyprazdnitBuffer = False

        If ParentPanel?.ParentForm IsNot Nothing Then ' Pocas hladanie ze sa vola grid karta a tiez grid sarzi vtedy neriesi nic
            If TypeOf ParentPanel.ParentForm Is EditDoklad Then
                VyprazdnitBuffer = True
                CType(ParentPanel.ParentForm, EditDoklad).ZakaznickaKartaVybrat()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs only when the accounting module is visible and the user's access is not Nepovoleny_00.
    ''' For an accounted document it computes the posting for this line, then shows the posting form
    ''' unless the user has turned it off. The CType casts throw unless ParentDoklad and EditPolozka
    ''' are the FS types.
    ''' </summary>
    Private Sub EditPolVE_BeforeEditObjectSave()

        If AplikaciaData.DajViditelnost("FenrevelModulyUctovanie") = False Or AplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Nepovoleny_00 Then
            Exit Sub
        End If

        If CType(ParentDoklad, tDokladFenrevelShop).TpohUctovane Then
            With CType(ParentDoklad, tDokladFS)
                Dim lPol As tPolFS = CType(EditPolozka, tPolFS)


                .PredkontaciaPolozkyBase(lPol)

                If Not DirectCast(AplikaciaData, AplikaciaDataSelnerix).Nastavenia.UzivatelOasis.NezobrazovatUctovnyFormular Then
                    SpolfunOasis.ZobrazPredkontaciuPolozky(lPol, AplikaciaWin, EditUnitOfWork)
                End If

            End With
        End If

    End Sub

    ''' <summary>
    ''' The toolbar button reuses the Plus-key logic. Its swallow flag is ignored because no key
    ''' message is involved.
    ''' </summary>
    Private Sub BarButtonItemPlus_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPlus.ItemClick
        Dim lVyprazdnitBuffer As Boolean

        BoloStlacenePlus(lVyprazdnitBuffer)
    End Sub


    ''' <summary>
    ''' Returns True without any check before the form has loaded, and for a missing card or one
    ''' without a warehouse. The Tormero checks return False at once and always show their warning.
    ''' The warehouse and validity checks only clear lVysledok, so one call can show more than one
    ''' warning.
    ''' </summary>
    Public Overridable Function PreverKartu(lkarta As tKarta, Optional ZobrazovatHlasky As Boolean = True) As Boolean
        Dim lVysledok As Boolean = True
        Dim lpovoleneSklady As String = String.Empty
        Dim ldokladbylObsahujePovolenyKupon As Boolean

        If Not Loaded Then Return True

        ' karta existuje ?
        If lkarta Is Nothing OrElse lkarta.Sklad Is Nothing Then Return True

        If CType(AplikaciaDataSelneRix, AplikaciaData).SpolocneAppData.Tormero Then


            ' The condition holds only for Tpoh 400, 500 or 200. A document with Tpoh 300, for
            ' instance, skips the markup and margin checks.
            If Not (EditPolozka.DokladFenrevel.Tpoh <> 500 AndAlso EditPolozka.DokladFenrevel.Tpoh <> 400) OrElse
               EditPolozka.DokladFenrevel.Tpoh = 200 Then
                ' TEST NAJPRV MARZU AK SA VYSKYTNE V PROCESE NAVIAZANOSTI NEGATIVNA

                If lkarta.DajPrirazkuPodlaCenovejHladiny(EditPolozka.DokladFenrevel) = 0 Then
                    Info.Vystraha("Vybraná karta má nulovú prirážku!")
                    Return False
                End If
                ' Cards whose catalog character is own range or own product skip the margin check.
                If Not {eCharakterKarty.kskcVlastnySortiment, eCharakterKarty.kskcVlastnyvyrobok}.Contains(lkarta.Katalog.Charakter) Then

                    ' Cards in a Neviazany warehouse are checked against their own prices; all
                    ' others against the catalog's prices. The check is skipped only for a
                    ' non-stock card with price 1 equal to 0 and markup 1 equal to 0. For example,
                    ' CenaBezDph1 10 and CenaNakupBezDph 10 give a margin of 0, and the card is
                    ' rejected.
                    If lkarta.Sklad.Neviazany AndAlso (Not (lkarta.Neskladova AndAlso lkarta.CenaBezDph1 = 0) OrElse lkarta.Prirazka1 <> 0) Then

                        If Not (lkarta.CenaBezDph1 - lkarta.CenaNakupBezDph > 0) Then
                            Info.Vystraha("Nulová alebo záporná marža1!")
                            Return False
                        End If

                    ElseIf Not (lkarta.Neskladova AndAlso lkarta.Katalog.CenaBezDph1 = 0) OrElse lkarta.Katalog.Prirazka1 <> 0 Then

                        If Not (lkarta.Katalog.CenaBezDph1 - lkarta.Katalog.CenaNakupBezDph > 0) Then
                            Info.Vystraha("Nulová alebo záporná marža1!")
                            Return False
                        End If

                    End If
                End If
            End If
        End If

        ' Looks for another line whose catalog is a coupon and is a different object from this
        ' card's catalog. Finding one shows a warning but leaves lVysledok unchanged.
        If CType(AplikaciaDataSelneRix, AplikaciaData).SpolocneAppData.Obvofen Then
            ' na jednom doklade moze byt iba jedna pol kupon
            For Each tp As tPol In EditPolozka.DokladFenrevel.PolozkyBase
                If tp.Katalog Is Nothing Then
                    Continue For
                End If
                If tp.Katalog.Kupon And Not tp.Katalog Is lkarta.Katalog Then
                    ldokladbylObsahujePovolenyKupon = True
                    Exit For
                End If
            Next

            If ldokladbylObsahujePovolenyKupon Then
                Info.Vystraha("Na doklade môže byť použitý len jeden kupón!")
            End If

        End If

        If CType(AplikaciaDataSelneRix, AplikaciaData).SpolocneAppData.Kaktus Then
            ' The allowed-warehouse text is checked only when it is not empty and only on
            ' tDokladFS documents. The card passes if the text of its warehouse Oid occurs
            ' anywhere in that trimmed text.
            If AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.PovoleneSklady.IsNotEmpty Then
                lpovoleneSklady = AplikaciaDataSelneRix.Nastavenia.UzivatelOasis.PovoleneSklady.Trim()
            End If

            If lpovoleneSklady.IsNotEmpty AndAlso Not lpovoleneSklady.Contains(lkarta.Sklad.Oid.ToString()) AndAlso TypeOf EditPolozka.DokladFenrevel Is tDokladFS Then
                Info.Vystraha("Karta nie je z povoleného skladu!")
                lVysledok = False
            End If
        End If

        ' karta je platna ?
        If lkarta.PlatnostKarty = ePlatnostKarty.NeplatnaKarta Then
            If ZobrazovatHlasky Then Info.Vystraha("Karta je neplatná!")
            lVysledok = False
        ElseIf lkarta.PlatnostKarty = ePlatnostKarty.NeplatnaPoVypredani Then
            If EditPolozka.DokladFenrevel.Tpoh = 400 Or EditPolozka.DokladFenrevel.Tpoh = 200 Or EditPolozka.DokladFenrevel.Tpoh = 250 Or EditPolozka.DokladFenrevel.Tpoh = 500 Or EditPolozka.DokladFenrevel.Tpoh = 600 Then
                If Not lkarta.Stav > 0 Then
                    If ZobrazovatHlasky Then Info.Vystraha("Karta je neplatná po vypredaní zásob!")
                    lVysledok = False
                End If
            Else
                If ZobrazovatHlasky Then Info.Vystraha("Karta je neplatná po vypredaní zásob!")
                lVysledok = False
            End If
        End If

        Return lVysledok

    End Function
    ''' <summary>
    ''' The Cena and CenaDPH editors each have two Validated handlers. One reloads the control from
    ''' its binding; the other recomputes the rate, with True for the net price and False for the
    ''' price including DPH.
    ''' </summary>
    Private Sub pbCalcEditCena_validacia(sender As Object, e As System.EventArgs) Handles pbCalcEditCena.Validated
        ReadEditValue(pbCalcEditCena)
    End Sub
    Private Sub pbCalcEditCenaDPH_validacia(sender As Object, e As System.EventArgs) Handles pbCalcEditCenaDPH.Validated
        ReadEditValue(pbCalcEditCenaDPH)
    End Sub
    Private Sub pbCalcEditCena_dopocetVSade(sender As Object, e As System.EventArgs) Handles pbCalcEditCena.Validated
        DopocitajCenuVSade(True)
    End Sub
    Private Sub pbCalcEditCenaDPH_dopocetVSade(sender As Object, e As System.EventArgs) Handles pbCalcEditCenaDPH.Validated
        DopocitajCenuVSade(False)
    End Sub
    Private Sub pbCalcEditCenaDPHZah_validacia(sender As Object, e As System.EventArgs) Handles pbCalcEditCenaDPHZah.Validated
        ReadEditValue(pbCalcEditCenaDPHZah)
    End Sub
    Private Sub pbCalcEditCenaZah_validacia(sender As Object, e As EventArgs) Handles pbCalcEditCenaZah.Validated
        ReadEditValue(pbCalcEditCenaZah)
    End Sub
    ''' <summary>
    ''' Binding.ReadValue sets the control from the bound data source, so the editor shows the value
    ''' the object actually holds after validation. Only the first binding is refreshed.
    ''' </summary>
    Private Sub ReadEditValue(control As bCalcEditPC)
        If control.DataBindings.Count > 0 Then
            Dim lBinding = control.DataBindings(0)
            lBinding.ReadValue()
        End If
    End Sub

    ''' <summary>
    ''' Movement codes 118 and 468 always show the reverse-charge group, code 102 always hides it,
    ''' and any other code follows lZobraz. The result is always True.
    ''' </summary>
    Public Function ZobrazSamozdannenie(lZobraz As Boolean) As Boolean
        If ParentDoklad IsNot Nothing AndAlso ParentDoklad.Typ IsNot Nothing AndAlso (ParentDoklad.Typ.TypPohybu.Kod = 118 Or ParentDoklad.Typ.TypPohybu.Kod = 468) Then
            pBLayoutTuezemskeSamo.ContentVisible = True
        ElseIf ParentDoklad IsNot Nothing AndAlso ParentDoklad.Typ IsNot Nothing AndAlso ParentDoklad.Typ.TypPohybu.Kod = 102 Then
            pBLayoutTuezemskeSamo.ContentVisible = False
        Else
            pBLayoutTuezemskeSamo.ContentVisible = lZobraz
        End If

        Return True
    End Function

    Public Function ZobrazOtazkuPreValidator(pText As String) As Boolean
        Return Info.Yn(pText)
    End Function

    ''' <summary>
    ''' Hides the reverse-charge group first, then shows it for codes 118 and 468, ticking the box
    ''' in Vloz mode. For code 100 it is shown only when the card's customs tariff has Komodita set.
    ''' The method returns early if either control is Nothing.
    ''' </summary>
    Private Sub ZobrazSamozdanenie()
        If pBLayoutTuezemskeSamo Is Nothing Or pBCheckEditTuzemskeSamo Is Nothing Then Return
        pBLayoutTuezemskeSamo.ContentVisible = False

        If ParentDoklad IsNot Nothing AndAlso ParentDoklad.Typ IsNot Nothing AndAlso ParentDoklad.Typ.TypPohybu IsNot Nothing AndAlso (ParentDoklad.Typ.TypPohybu.Kod = 118 Or ParentDoklad.Typ.TypPohybu.Kod = 468) Then
            pBLayoutTuezemskeSamo.ContentVisible = True
            If EditMod = EditMod.Vloz Then pBCheckEditTuzemskeSamo.Checked = True
        ElseIf ParentDoklad IsNot Nothing AndAlso ParentDoklad.Typ IsNot Nothing AndAlso ParentDoklad.Typ.TypPohybu IsNot Nothing AndAlso ParentDoklad.Typ.TypPohybu.Kod = 100 Then
            If DirectCast(EditObject, tPol).SkladKarta?.Katalog?.ColnySadzobnik IsNot Nothing Then
                ' Komodita is reached through ?., so a missing link gives Nothing, which the If
                ' treats as False and the group stays hidden.
                If DirectCast(EditObject, tPol).SkladKarta?.Katalog?.ColnySadzobnik?.Komodita Then pBLayoutTuezemskeSamo.ContentVisible = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies only when the line's card belongs to a catalog of type ArticloveKarty_10. It opens
    ''' the variant picker with that card as PomocnyObjekt and writes the chosen variant's Oid,
    ''' looked up through EditUnitOfWork, into the card lookup. If the dialog is cancelled or no
    ''' variant is found, the lookup is cleared and focus goes back to the search.
    ''' </summary>
    Private Sub PonukniVariantySumarnejKarty()

        Dim pStoSkupinovaKarta As tKarta = Nothing
        Dim pStoArticloveKarty As tKarta = Nothing
        Dim lfArticloveKarty As GridVyberKartaVariant
        Dim lfpPolozkaDetail As GridFormParametre

        pStoSkupinovaKarta = EditPolozka?.SkladKarta
        If pStoSkupinovaKarta Is Nothing Or ParentDoklad Is Nothing Then
            Exit Sub
        End If

        If pStoSkupinovaKarta.Katalog.VariantTyp <> tKatalog.eVariantTyp.ArticloveKarty_10 Then
            Exit Sub
        End If

        lfpPolozkaDetail = New GridFormParametre()
        lfpPolozkaDetail.RezimFormu = eFormRezim.Insert
        lfpPolozkaDetail.PanelRezim = ePanelRezim.SelectByOid
        lfpPolozkaDetail.PomocnyObjekt = pStoSkupinovaKarta

        lfArticloveKarty = New GridVyberKartaVariant(AplikaciaWin, lfpPolozkaDetail)

        If lfArticloveKarty.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            pStoArticloveKarty = EditUnitOfWork.FindObjectByOid(Of tKarta)(lfArticloveKarty.PanelGridKartaVariant.VybranyObject.Oid, False)
        End If

        If pStoArticloveKarty Is Nothing Then
            pbSearchLookUpEditKarta.EditValue = Nothing
            FocusNaVyhladavanie(pbButtonEditVyhladat, pbSearchLookUpEditKarta)
        Else
            pbSearchLookUpEditKarta.EditValue = pStoArticloveKarty.Oid
        End If
    End Sub

End Class
End Namespace
