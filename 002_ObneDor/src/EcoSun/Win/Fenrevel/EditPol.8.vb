' Handles the field events of the editor for a single document line. Quantity, price and DPH-rate
' edits recompute unit conversions and the line and document totals. Buttons and menu items open
' the batch and serial-number dialogs, or apply and cancel line discounts. Price and rate
' validation queues AktualizujSumar through BeginInvoke. AktualizujSumar commits the binding,
' recomputes the totals and refreshes the discount menu. When the form is shown, it sets the
' visibility and defaults of the original-invoice number, Zakazka and unit fields, then focuses
' the search controls.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Partial Class EditPol
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' NastavVydajAsTrading runs first so Vydaj is settled before rounding. With
    ''' DphVypocetVynutitZdola, Vydaj and Vydaj_mj are rounded to three decimals with midpoints away
    ''' from zero, so 1.2345 becomes 1.235 and -1.2345 becomes -1.235. PrepocetMJ(False) then
    ''' recomputes the unit conversion from the rounded values.
    ''' </summary>
    Private Sub pbCalcEditKusy_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbCalcEditKusy.Validated
        NastavVydajAsTrading()
        If DphVypocetVynutitZdola Then
            EditPolozka.Vydaj = Math.Round(EditPolozka.Vydaj, 3, MidpointRounding.AwayFromZero)
            EditPolozka.Vydaj_mj = Math.Round(EditPolozka.Vydaj_mj, 3, MidpointRounding.AwayFromZero)
        End If
        EditPolozka.PrepocetMJ(False)
        ' The null-conditional chain yields Nothing when the line, SkladKarta or Katalog is
        ' missing, and If treats that as False. The batch check then runs only with the batch
        ' module on and a card that tracks batches.
        If ModulSarze AndAlso EditPolozka?.SkladKarta?.Katalog?.MaSarze Then
            SarzePoZmeneKusy()
        End If
    End Sub
    ''' <summary>
    ''' Compares the line quantity with the sum of its batch rows and reopens the batch dialog when
    ''' they differ, so the user redistributes a changed quantity. Lines that are not tPolFS are
    ''' ignored.
    ''' </summary>
    Private Sub SarzePoZmeneKusy()
        Dim PolFa As tPolFS = TryCast(EditPolozka, tPolFS)
        If PolFa Is Nothing Then
            Exit Sub
        End If
        Dim qty As Decimal
        ' CType throws if DokladFenrevel is not a tDokladFenrevelShop.
        If CType(PolFa.DokladFenrevel, tDokladFenrevelShop).TpohVydaj Then
            ' Issue side: the batch rows' Vydaj_mj values are summed and compared with the line's
            ' Vydaj. Batches of 2 and 3 against Vydaj 4 give 5, which differs, so the dialog
            ' opens. An empty batch list sums to 0.
            qty = PolFa.Sarze.OfType(Of tPolFsSarza)().Select(Function(sa) sa.Vydaj_mj).Sum()
            If EditPolozka.Vydaj <> qty Then
                OtvorSarze()
            End If
        End If
        ' Checked independently of the issue branch. Receipt compares the summed Prijem_mj with
        ' Prijem, so a document flagged both ways can open the dialog twice.
        If CType(PolFa.DokladFenrevel, tDokladFenrevelShop).TpohPrijem Then
            qty = PolFa.Sarze.OfType(Of tPolFsSarza)().Select(Function(sa) sa.Prijem_mj).Sum()
            If EditPolozka.Prijem <> qty Then
                OtvorSarze()
            End If
        End If

    End Sub
    ''' <summary>
    ''' BlokujCenuPriManualnejZmene is set only when the global AkManualnaCenaNeuplatnujZlavy
    ''' setting is on and the user actually modified this field. The summary refresh is posted with
    ''' BeginInvoke, so it runs after the current validation event has finished.
    ''' </summary>
    Private Sub pbCalcEditCena_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles pbCalcEditCena.Validating
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.AkManualnaCenaNeuplatnujZlavy = True AndAlso pbCalcEditCena.IsModified = True Then
            BlokujCenuPriManualnejZmene = True
        End If
        BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))
    End Sub
    ''' <summary>
    ''' Same handling as the price field above, applied to the DPH price field.
    ''' </summary>
    Private Sub pbCalcEditCenaDPH_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles pbCalcEditCenaDPH.Validating
        If AplikaciaDataEcoSun.Nastavenia.GlobalOasis.AkManualnaCenaNeuplatnujZlavy = True AndAlso pbCalcEditCenaDPH.IsModified = True Then
            BlokujCenuPriManualnejZmene = True
        End If

        BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))
    End Sub
    ''' <summary>
    ''' The Zah price fields and the DPH-rate lookup only queue the summary refresh. They never set
    ''' the manual-price flag.
    ''' </summary>
    Private Sub pbCalcEditCenaZah_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles pbCalcEditCenaZah.Validating
        BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))
    End Sub
    Private Sub pbCalcEditCenaDPHZah_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles pbCalcEditCenaDPHZah.Validating
        BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))
    End Sub
    Private Sub pbLookUpEditDph_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles pbLookUpEditDph.Validating
        BeginInvoke(New InvokeDelegate(AddressOf AktualizujSumar))
    End Sub
    ''' <summary>
    ''' Overridable hook for quantity changes. The base version only offers purchase reservations.
    ''' </summary>
    Protected Overridable Sub AktualizujKusy()
        PonukniRezervacieNakupu()
    End Sub
    ''' <summary>
    ''' On insert, an empty Nazov is filled from the catalog. Under Obrirex, a document with
    ''' movement type code 400 takes the catalog's non-zero DPH rate when the line's rate is zero.
    ''' </summary>
    Protected Overridable Sub AktualizujKarta()
        If EditMod = ObneDor.Fw.Win.EditMod.Insert Then
            If EditPolozka.Nazov.IsEmpty Then
                EditPolozka.Nazov = EditPolozka.Katalog?.Nazov
            End If
            If AplikaciaDataEcoSun.SpolocneAppData.Obrirex Then
                If ParentDoklad?.Typ?.TypPohybu?.Kod = 400 AndAlso EditPolozka.Katalog?.DphSadzba?.Percento <> 0 AndAlso EditPolozka.DphSadzba?.Percento = 0 Then
                    EditPolozka.DphSadzba = EditPolozka.Katalog.DphSadzba
                End If
            End If
        End If
        ' Orders for summary cards return here, so the variant offer below is never made for them.
        If ObjednavkySumarnychKarietLorreRex.JeObjednavka(TryCast(ParentDoklad, tDokladOPF)) AndAlso ObjednavkySumarnychKarietLorreRex.JeSumarna(EditPolozka.SkladKarta) Then
            Return
        End If

        ' Variants are offered only when the variant module is visible and the display type is
        ' Sumarne.
        If AplikaciaDataEcoSun.DajViditelnost("FenrevelModulyVarianty") AndAlso AplikaciaDataEcoSun.Nastavenia.GlobalOasis.VariantyTypZobrazenia = eVariantyTypZobrazenia.Sumarne Then
            PonukniVariantySumarnejKarty()
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the totals shown on the form. EndCurrentEdit first pushes pending control values
    ''' into EditPolozka, so every computation below reads current data.
    ''' </summary>
    Private Sub AktualizujSumar()
        BindingContext(EditCollection).EndCurrentEdit()

        Dim cenaZakl_DPH As Decimal = 0
        Dim cmCenaZakl_DPH As Decimal = 0
        ' With a rate and a document, each DPH total is (Prijem + Vydaj) times the per-unit DPH
        ' price returned by the tPol helpers. Prijem 0, Vydaj 3 and a unit price of 12.10 give
        ' 36.30. Otherwise the stored SpoluDPH and CmSpoluDPH are used.
        If EditPolozka.DphSadzba IsNot Nothing And EditPolozka.DokladFenrevel IsNot Nothing Then
            cenaZakl_DPH = (EditPolozka.Prijem + EditPolozka.Vydaj) * tPol.DajCenuDPHNaDoklad(EditPolozka.CenaBezDph, EditPolozka.DphSadzba.Percento, CType(EditPolozka.DokladFenrevel, tDokladFenrevelShop).Organizacia, EditPolozka.DokladFenrevel.Typ, EditPolozka.CenaDph)
            cmCenaZakl_DPH = (EditPolozka.Prijem + EditPolozka.Vydaj) * tPol.DajCMCenuDPHNaDoklad(EditPolozka.CmCenaBezDph, EditPolozka.DphSadzba.Percento, CType(EditPolozka.DokladFenrevel, tDokladFenrevelShop).Organizacia, EditPolozka.DokladFenrevel.Typ, EditPolozka.CmCenaDph)
        Else
            cenaZakl_DPH = EditPolozka.SpoluDPH
            cmCenaZakl_DPH = EditPolozka.CmSpoluDPH
        End If
        ' For Welsalio or Bratetra on movement type code 254, an empty price or a running card
        ' change loads CenaBezDph from the catalog price level chosen by ZapozicneDenZaCenu. A
        ' setting that matches no case leaves the price as it is.
        If AplikaciaData.SpolocneAppData.Welsalio OrElse AplikaciaData.SpolocneAppData.Bratetra Then
            If EditPolozka.Katalog IsNot Nothing AndAlso EditPolozka.DokladFenrevel.Typ.TypPohybu.Kod = 254 Then
                If EditPolozka.CenaBezDph = 0 OrElse BeziZmenaKarty Then
                    Select Case AplikaciaDataEcoSun.Nastavenia.GlobalOasis.ZapozicneDenZaCenu
                        Case eAkaCenaTyp.Cena_1
                            EditPolozka.CenaBezDph = EditPolozka.Katalog.CenaBezDph1
                        Case eAkaCenaTyp.Cena_2
                            EditPolozka.CenaBezDph = EditPolozka.Katalog.CenaBezDph2
                        Case eAkaCenaTyp.Cena_3
                            EditPolozka.CenaBezDph = EditPolozka.Katalog.CenaBezDph3
                        Case eAkaCenaTyp.Cena_4
                            EditPolozka.CenaBezDph = EditPolozka.Katalog.CenaBezDph4
                        Case eAkaCenaTyp.Cena_5
                            EditPolozka.CenaBezDph = EditPolozka.Katalog.CenaBezDph5
                        Case eAkaCenaTyp.Cena_6
                            EditPolozka.CenaBezDph = EditPolozka.Katalog.CenaBezDph6
                        Case eAkaCenaTyp.Cena_7
                            EditPolozka.CenaBezDph = EditPolozka.Katalog.CenaBezDph7
                        Case eAkaCenaTyp.Cena_8
                            EditPolozka.CenaBezDph = EditPolozka.Katalog.CenaBezDph8
                    End Select
                End If
            End If
        End If
        ' Document totals are adjusted by difference. While the line sum field is still empty,
        ' they are seeded from ParentDoklad. Afterwards, the previous line value still shown in
        ' the line fields is subtracted and the new one added: a document at 100 with an old line
        ' of 20 and a new line of 25 becomes 105.
        If pbCalcEditSumaDoklBez IsNot Nothing Then
            If ParentDoklad IsNot Nothing Then
                If pbCalcEditSumaBez.EditValue Is Nothing Then
                    pbCalcEditSumaDoklBez.EditValue = ParentDoklad.Zaklad
                    pbCalcEditSumaDoklDPH.EditValue = ParentDoklad.Celkom
                    pbCalcEditSumaDoklBezZah.EditValue = ParentDoklad.CmZaklad
                    pbCalcEditSumaDoklDPHZah.EditValue = ParentDoklad.CmCelkom
                Else
                    pbCalcEditSumaDoklBez.EditValue = pbCalcEditSumaDoklBez.EditValue - pbCalcEditSumaBez.EditValue + EditPolozka.SpoluBezDPH
                    pbCalcEditSumaDoklDPH.EditValue = pbCalcEditSumaDoklDPH.EditValue - pbCalcEditSumaDPH.EditValue + cenaZakl_DPH
                    pbCalcEditSumaDoklBezZah.EditValue = pbCalcEditSumaDoklBezZah.EditValue - pbCalcEditSumaBezZah.EditValue + EditPolozka.CmSpoluBezDPH
                    pbCalcEditSumaDoklDPHZah.EditValue = pbCalcEditSumaDoklDPHZah.EditValue - pbCalcEditSumaDPHZah.EditValue + cmCenaZakl_DPH
                End If
            End If
        End If

        ' The line fields are written only after the document totals. This way the next call
        ' subtracts exactly the values added in this run; swapping the two blocks would
        ' double-count the line.
        If pbCalcEditSumaBez IsNot Nothing Then
            pbCalcEditSumaBez.EditValue = EditPolozka.SpoluBezDPH
            pbCalcEditSumaDPH.EditValue = cenaZakl_DPH
            pbCalcEditSumaBezZah.EditValue = EditPolozka.CmSpoluBezDPH
            pbCalcEditSumaDPHZah.EditValue = cmCenaZakl_DPH
        End If
        AktualizujMJtext()
        ZmenVolbyMenuFunkcie()
        VypisStav()
    End Sub
    Private Sub SetLabelText(lbl As ObneDor.Fw.Win.bLabel, text As String)
        If lbl IsNot Nothing Then
            lbl.Text = text
        End If
    End Sub

    ''' <summary>
    ''' Skipped in design mode. FocusNaVyhladavanie runs last, after NastavCisloPovodnejFa may
    ''' already have set ActiveControl.
    ''' </summary>
    Private Sub EditPol_Shown(sender As Object, e As EventArgs)
        If Not Systemove.IsDesignMode Then
            If pbLookUpEditXpcSklad IsNot Nothing Then
                pbLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
            End If
            If pbCalcEditCena IsNot Nothing Then
                ' The price tooltip shows the line's price level.
                pbCalcEditCena.ToolTip = EditPolozka?.CenovaHladina.ToString
            End If

            If EditMod = ObneDor.Fw.Win.EditMod.Insert Then
                EnterCyklus = bXtraForm.eEnterCyklus.Pohyb
            End If
            NastavMJVisibility()
            NastavCisloPovodnejFa()
            NastavZakazka()
            NastavMjCP()
            ZobrazSamozdanenie()
            If (AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Welsalio OrElse AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Bratetra) AndAlso pbLayTagNum1 IsNot Nothing Then
                pbLayTagNum1.Text = "Percento"
            End If
            FocusNaVyhladavanie(pbButtonEditVyhladat, pbSearchLookUpEditKarta)
        End If
    End Sub


    ''' <summary>
    ''' True when Zakazky are enabled and the setting puts them on the lines of every document type.
    ''' </summary>
    Private Function ZakazkaNaPolozkeVsetkychDokladov() As Boolean
        Return CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Zakazky AndAlso CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naPolozkachVsetkychDokladov
    End Function

    ''' <summary>
    ''' Applies only to a Tpoh of Pohyb_budovy_z_isu or 450. Because of AndAlso, the ParentDoklad
    ''' casts run only when the setting matches.
    ''' </summary>
    Private Function ZakazkaNaPolozkeDoslychDokladov() As Boolean
        Return CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Zakazky AndAlso CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naPolozkachDoslychDokladovInakNaHlavickach AndAlso (CType(ParentDoklad, tDokladFenrevelShop).Tpoh = eTpoh.Pohyb_budovy_z_isu OrElse CType(ParentDoklad, tDokladFenrevelShop).Tpoh = 450)
    End Function

    ''' <summary>
    ''' Applies only to a Tpoh of 200 or 400, or 150 under Evtevo. The casts are likewise
    ''' short-circuited by the setting check.
    ''' </summary>
    Private Function ZakazkaNaPolozkeVystavenychDokladov() As Boolean
        Return CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.Zakazky AndAlso CType(EditUnitOfWork.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis.ZakazkyNaPolozkachN = eZakazkyNaPolozkach.naPolozkachVystavenychDokladovInakNaHlavickach AndAlso ((CType(ParentDoklad, tDokladFenrevelShop).Tpoh = 200 OrElse CType(ParentDoklad, tDokladFenrevelShop).Tpoh = 400) OrElse (AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Evtevo AndAlso CType(ParentDoklad, tDokladFenrevelShop).Tpoh = 150))
    End Function


    ''' <summary>
    ''' The Zakazka field is shown when any of the three line-level settings applies.
    ''' </summary>
    Private Sub NastavZakazka()
        Dim zobratZakazka As Boolean = ZakazkaNaPolozkeVsetkychDokladov() OrElse ZakazkaNaPolozkeDoslychDokladov() OrElse ZakazkaNaPolozkeVystavenychDokladov()
        If pbLayZakazka IsNot Nothing Then
            Dim availableDoc As tDokladVE = TryCast(ParentDoklad, tDokladVE)
            ' Without those settings, the field is still shown read-only when all of these hold:
            ' an existing line carries a Zakazka, and it belongs to a saved tDokladVE with FA set
            ' and no header Zakazka. The value then stays visible but cannot be edited.
            Dim availableZakazka As Boolean = Not zobratZakazka AndAlso AplikaciaDataEcoSun.Nastavenia.Global.Zakazky AndAlso availableDoc IsNot Nothing AndAlso availableDoc.FA AndAlso Not availableDoc.NovyZaznam AndAlso availableDoc.Zakazka Is Nothing AndAlso Not EditPolozka.NovyZaznam AndAlso EditPolozka.Zakazka IsNot Nothing
            pbLayZakazka.ContentVisible = If(zobratZakazka, True, availableZakazka)
            If availableZakazka AndAlso pbSearchLookUpEditZakazka IsNot Nothing Then
                pbSearchLookUpEditZakazka.ReadOnly = True
            End If
        End If
        ' On insert with line-level Zakazky, the field is prefilled from the most recent line that
        ' has one.
        If pbSearchLookUpEditZakazka IsNot Nothing AndAlso EditMod = ObneDor.Fw.Win.EditMod.Insert AndAlso zobratZakazka Then
            Dim zakazka As tPripad = VratZakazka()
            If zakazka IsNot Nothing Then
                pbSearchLookUpEditZakazka.EditValue = zakazka.Oid
            End If
        End If
    End Sub


    ''' <summary>
    ''' Temporarily sorts PolozkyBase by PoradieRiadku descending and takes the Zakazka of the first
    ''' line that has one, which is the highest-numbered such line. It returns Nothing for an empty
    ''' collection or when no line has a Zakazka.
    ''' </summary>
    Private Function VratZakazka() As tPripad
        Dim zakazka As tPripad = Nothing
        If ParentDoklad.PolozkyBase.Count = 0 Then
            Return Nothing
        End If
        Dim polSort = ParentDoklad.PolozkyBase.Sorting
        ParentDoklad.PolozkyBase.Sorting = New SortingCollection(New SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Descending))
        For Each p As tPol In ParentDoklad.PolozkyBase
            If p.Zakazka IsNot Nothing Then
                zakazka = p.Zakazka
                Exit For
            End If
        Next
        ' Restores the caller's sorting so the document's item order is unchanged.
        ParentDoklad.PolozkyBase.Sorting = polSort
        Return zakazka
    End Function


    ''' <summary>
    ''' For a Dobropis parent, the original-invoice field is shown, focused and set to remember its
    ''' value, and on insert it is prefilled. Otherwise the field is hidden and stops remembering.
    ''' </summary>
    Private Sub NastavCisloPovodnejFa()
        If pbTextEditCisloPovodnejFA IsNot Nothing Then
            ' ParentDoklad?.Dobropis is Nothing without a parent, which If treats as False.
            If ParentDoklad?.Dobropis Then
                If pbLayCisloPovodnejFA IsNot Nothing Then
                    pbLayCisloPovodnejFA.ContentVisible = True
                End If
                ActiveControl = pbTextEditCisloPovodnejFA
                pbTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = True
                If EditMod = Fw.Win.EditMod.Insert Then
                    pbTextEditCisloPovodnejFA.EditValue = DajCisloPovodnejFa()
                End If
            Else
                If pbLayCisloPovodnejFA IsNot Nothing Then
                    pbLayCisloPovodnejFA.ContentVisible = False
                End If
                pbTextEditCisloPovodnejFA.HodnotaAutomatickyPamatat = False
            End If
            ' Clears PrvaPolozka on the hosting EditDokladExterny so later lines are no longer
            ' treated as the first.
            If ParentPanel IsNot Nothing Then
                If TypeOf (ParentPanel.FindForm) Is EditDokladExterny Then
                    DirectCast(ParentPanel.FindForm, EditDokladExterny).PrvaPolozka = False
                End If
            End If
        End If
    End Sub


    ''' <summary>
    ''' Starts from the field's remembered value. In an inserting EditDokladExterny, the first line
    ''' gets an empty string, and later lines keep the remembered value or fall back to a search. In
    ''' update mode the first line always searches. Clearing PrvaPolozka afterwards means only one
    ''' call sees a first line.
    ''' </summary>
    Private Function DajCisloPovodnejFa() As String
        Dim cisloPovodnejFa As String = ""
        If DataSpolFun.MaHodnotu(pbTextEditCisloPovodnejFA.EditValue) Then
            cisloPovodnejFa = CStr(pbTextEditCisloPovodnejFA.EditValue)
        End If
        If TypeOf (ParentPanel.FindForm) Is EditDokladExterny Then
            Dim Dialog As EditDokladExterny = DirectCast(ParentPanel.FindForm, EditDokladExterny)
            If Dialog.EditMod = Fw.Win.EditMod.Insert Then
                If Dialog.PrvaPolozka Then
                    cisloPovodnejFa = ""
                Else
                    If Not DataSpolFun.MaHodnotu(cisloPovodnejFa) Then
                        cisloPovodnejFa = NajdiCisloPovodnejFa()
                    End If
                End If
            End If
            If Dialog.EditMod = Fw.Win.EditMod.Update Then
                If Dialog.PrvaPolozka Then
                    cisloPovodnejFa = NajdiCisloPovodnejFa()
                End If
            End If
            Dialog.PrvaPolozka = False
        End If
        Return cisloPovodnejFa
    End Function


    ''' <summary>
    ''' For tDokladPE or tDokladVE parents, returns CisloPovodnejFA from a line where it is not null
    ''' or empty, as NajdiObjekt selects it. Other parents, or no match, give an empty string.
    ''' </summary>
    Private Function NajdiCisloPovodnejFa() As String
        Dim cPohnFa As String = ""
        If TypeOf ParentObject Is tDokladPE Or TypeOf ParentObject Is tDokladVE Then
            Dim doklad As tDokladFS = DirectCast(ParentObject, tDokladFS)
            Dim polozka As tPolFS = Nothing
            polozka = DirectCast(doklad.Polozky.NajdiObjekt(DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("not IsNullOrEmpty({0})", NameOf(tPolFS.CisloPovodnejFA)))), tPolFS)
            If polozka IsNot Nothing Then cPohnFa = polozka.CisloPovodnejFA
        End If
        Return cPohnFa
    End Function

    ''' <summary>
    ''' Opens serial-number editing only when the card exists and tracks serial numbers. A line that
    ''' is not tPolFS produces a warning instead of an exception, and the dialog's read-only state
    ''' follows this form's EditMod.
    ''' </summary>
    Private Sub pEditVyrobneCisla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbSimpleButtonVyrobneCisla.Click
        If EditPolozka?.SkladKarta?.Katalog Is Nothing Then
            Info.Vystraha("Skladová karta nie je zadaná!")
        Else
            If EditPolozka.SkladKarta.Katalog.MaVyrobneCisla Then
                Dim polozka As tPolFS = Nothing
                Try
                    polozka = DirectCast(EditPolozka, tPolFS)
                Catch Ex As Exception
                    Info.Vystraha("Vybrany záznam nie je položka faktúry ani skladového pohybu!")

                    Exit Sub
                End Try
                Dim dial As New EditVyrobneCisla(AplikaciaWin, polozka, False)
                dial.NastavReadOnlyPrvky(EditMod)
                dial.ShowDialogSun(Me)
            Else
                Info.Vystraha("Skladová karta nemá zapnuté sledovanie výrobných čísel!")
            End If
        End If
    End Sub
    Private Sub pbSimpleButtonSarze_Click(sender As Object, e As EventArgs) Handles pbSimpleButtonSarze.Click
        OtvorSarze()
    End Sub
    ''' <summary>
    ''' Forces the quantity control's first binding to write its value, commits the edit and
    ''' recomputes units, so a typed but not yet validated quantity reaches EditPolozka. Does
    ''' nothing when the control or its bindings are absent.
    ''' </summary>
    Private Sub AktualizujMnozstvoPredOtvorenimSarzi()
        If pbCalcEditKusy Is Nothing OrElse pbCalcEditKusy.DataBindings.Count = 0 Then Exit Sub
        pbCalcEditKusy.DataBindings.Item(0).WriteValue()
        BindingContext(EditCollection).EndCurrentEdit()
        EditPolozka.PrepocetMJ(False)
    End Sub
    ''' <summary>
    ''' Requires the batch module, a card and batch tracking. The grid is told not to commit on
    ''' delete, and CType throws if the line is not tPolFS.
    ''' </summary>
    Private Sub OtvorSarze()
        If Not ModulSarze Then Exit Sub
        If EditPolozka?.SkladKarta?.Katalog Is Nothing Then
            Info.Vystraha("Skladová karta nie je zadaná!")
        Else
            If Not EditPolozka.SkladKarta.Katalog.MaSarze Then
                Info.Vystraha("Skladová karta nemá zapnuté sledovanie šarží/exspirácií!")
            Else
                Dim dial As New GridSarze(AplikaciaWinEcoSun, FindForm, CType(EditPolozka, tPolFS))
                dial.UPanelGridZoznam.NerobCommitPriDelete = True
                dial.ShowDialogSun(Me)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the item and customer discount through the helper, then refreshes the menu state so
    ''' the buttons reflect the new percentage.
    ''' </summary>
    Private Sub UrobZlavuTovarOdber()
        If EditPolozka IsNot Nothing Then
            If oZlavyHelperWinOasis IsNot Nothing Then
                oZlavyHelperWinOasis.UrobZlavuTovarOdber(EditPolozka, "", True)
                ZmenVolbyMenuFunkcie()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Only sales documents (TpohPredaj) change the discount buttons, and in Delete mode both are
    ''' disabled. Apply is enabled only when the line has no discount yet and the helper reports
    ''' that one applies.
    ''' </summary>
    Private Sub ZmenVolbyMenuFunkcie()
        If CType(ParentDoklad, tDokladFenrevelShop).TpohPredaj Then   'uplatnujeme zľavy pre zmeny len v predaji
            If EditMod = ObneDor.Fw.Win.EditMod.Delete Then
                BarButtonTovarOdberZlava.Enabled = False
                BarButtonZrusAllZlavyPolozky.Enabled = False
            Else
                If EditPolozka.ZlavaTovarOdberPercento = 0 Then
                    If oZlavyHelperWinOasis.oZlavyHelperDataOasis.JeTovarovoOdberatelskaPolozkovaZlava(EditPolozka) Then
                        BarButtonTovarOdberZlava.Enabled = True
                    Else
                        BarButtonTovarOdberZlava.Enabled = False
                    End If
                Else
                    BarButtonTovarOdberZlava.Enabled = False
                End If
                ' The shortcut text comes from the button's Tag, or shows the current percentage
                ' when a discount exists, with two decimals: 5 becomes "5.00 %", using the current
                ' culture's decimal separator.
                If BarButtonTovarOdberZlava.Enabled Then
                    BarButtonTovarOdberZlava.ShortcutKeyDisplayString = CType(BarButtonTovarOdberZlava.Tag, String)
                Else
                    If EditPolozka.ZlavaTovarOdberPercento <> 0 Then
                        BarButtonTovarOdberZlava.ShortcutKeyDisplayString = EditPolozka.ZlavaTovarOdberPercento.ToString("f2") & " %"
                    Else
                        BarButtonTovarOdberZlava.ShortcutKeyDisplayString = CType(BarButtonTovarOdberZlava.Tag, String)
                    End If
                End If
                ' Cancel is enabled whenever the line carries a non-zero discount percentage.
                If EditPolozka.ZlavaTovarOdberPercento <> 0 Then
                    BarButtonZrusAllZlavyPolozky.Enabled = True
                Else
                    BarButtonZrusAllZlavyPolozky.Enabled = False
                End If
            End If
        End If
    End Sub
    Private Sub BarButtonTovarOdberZlava_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonTovarOdberZlava.ItemClick
        UrobZlavuTovarOdber()
    End Sub
    Private Sub BarButtonZrusAllZlavyPolozky_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonZrusAllZlavyPolozky.ItemClick
        If oZlavyHelperWinOasis IsNot Nothing Then
            oZlavyHelperWinOasis.ZrusZlavyPolozkove(EditPolozka, ParentDoklad, True)
            ZmenVolbyMenuFunkcie()
        End If
    End Sub
    ''' <summary>
    ''' Not binds tighter than And, so this matches Alt without Ctrl. Alt+T then applies the
    ''' discount only when the menu button is enabled, matching the menu item.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs)
        If (Not e.Control And e.Alt) Then
            Select Case e.KeyCode
                Case Keys.T
                    If BarButtonTovarOdberZlava.Enabled Then
                        UrobZlavuTovarOdber()
                    End If
            End Select
        End If
    End Sub
End Class
End Namespace
