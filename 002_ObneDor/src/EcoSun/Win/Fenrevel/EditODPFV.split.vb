' Supports a document edit form. It shows the customer's credit state and the VE document type,
' and opens the document's source XML file or its log. It checks the document before saving and
' handles type changes. For internal orders it fills in a default organization and can later undo
' it. NastavPredvolenuOrganizaciuInternejObjednavky records field values, the organization and the
' document in shared fields, and attaches two callbacks to the document. Those callbacks call
' ZrusPredvolenuOrganizaciuInternejObjednavky, which restores values and then calls
' UvolniSledovaniePredvolenejOrganizacie to detach and clear everything. Option Compare Text makes
' every "=", "<>" and Select Case string comparison here case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win.DXu
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Parametre
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel

    Partial Public Class EditODPFV
        Inherits EditDokladExterny

        ''' <param name="ltext">Text, ktory vypisat (nie vzdy)</param>
        ''' <param name="ltyp">Typ kreditu
        ''' VOL='0' ZAKAZ='1' VAROVANIE='2' OVERENIE='3'</param>
        Private Function VypisInfoKreditu(ByVal ltext As String, ByVal ltyp As eKreditObmedzenie) As Boolean

            ' Becomes True only when NastavViditelnostTlacidlaNovehoZaznamu disables the new-item
            ' button. At the end it replaces the label text with the fixed individual-credit
            ' message.
            Dim vseobecny As Boolean = False

            ' Any restriction other than VOL colors the organization lookup and shows ltext. VOL
            ' clears the label only if it still holds text.
            If ltyp <> eKreditObmedzenie.VOL Then

                Select Case ltyp

                    ' OVERENIE is colored red like ZAKAZ, but the button check requires ltyp =
                    ' ZAKAZ. So for OVERENIE it always re-enables the button and returns False.
                    Case eKreditObmedzenie.ZAKAZ, eKreditObmedzenie.OVERENIE
                        BSearchLookUpEditOrganizacia.ForeColor = Color.Red
                        vseobecny = NastavViditelnostTlacidlaNovehoZaznamu(ltyp)
                    ' VAROVANIE only turns the lookup blue. The new-item button state is left as
                    ' it was.
                    Case eKreditObmedzenie.VAROVANIE
                        BSearchLookUpEditOrganizacia.ForeColor = Color.Blue

                End Select

                ' The caption takes the lookup's current color, red or blue from the Select above.
                ' UseForeColor must be set, or the caption ignores that color.
                If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then
                    SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.ForeColor = BSearchLookUpEditOrganizacia.ForeColor
                    SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = True
                End If

                SimpleLabelSumaPoSplatnosti.Text = ltext

            Else

                If Not SimpleLabelSumaPoSplatnosti.Text.IsEmpty() Then
                    BSearchLookUpEditOrganizacia.ResetForeColor()
                    ' vbCr is written as the cleared value instead of an empty string.
                    SimpleLabelSumaPoSplatnosti.Text = vbCr
                    If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False
                End If

                ' With VOL the ZAKAZ condition fails, so this call only re-enables the button and
                ' refreshes the status bar.
                NastavViditelnostTlacidlaNovehoZaznamu(ltyp)

            End If

            If Not SimpleLabelSumaPoSplatnosti.AppearanceItemCaption Is Nothing Then

                ' Overrides the ltext written above whenever the button was disabled.
                If vseobecny Then
                    SimpleLabelSumaPoSplatnosti.Text = "Organizácia má individuálny kredit, nie je možné nahrávať položky."
                End If
            End If

            ' The result is True on every path. Callers get nothing from it beyond completion.
            Return True

        End Function

        ''' <summary>
        ''' Disables new items only when all of these hold: the item panel exists, an organization
        ''' is selected, the global setting is on, the organization has an individual credit with
        ''' ZAKAZ, and the caller passed ZAKAZ. Otherwise it re-enables new items. The Boolean tells
        ''' VypisInfoKreditu which case occurred.
        ''' </summary>
        Private Function NastavViditelnostTlacidlaNovehoZaznamu(ByVal ltyp As eKreditObmedzenie) As Boolean

            ' DirectCast lets Nothing through, so an empty lookup falls to the enabling branch
            ' below.
            Dim ltovar As tOrganizacia = DirectCast(BSearchLookUpEditOrganizacia.EditValueObject, tOrganizacia)

            If Not puPanelGridPol Is Nothing AndAlso Not ltovar Is Nothing AndAlso ADE.Nastavenia.GlobalOasis.ZakazaneNahravaniePoloziekNaDokladeAkMaOrganizaciaNastavenyInvidualnyKredit _
                AndAlso ltovar.IndividualnyKredit AndAlso ltovar.KreditObmedzenieOBJ = eKreditObmedzenie.ZAKAZ AndAlso ltyp = eKreditObmedzenie.ZAKAZ Then

                puPanelGridPol.NovyDisabled = True
                ' The status bar is refreshed after every change of NovyDisabled so the panel
                ' shows the new state.
                puPanelGridPol.ObnovStatusBar()
                Return True

            Else

                If Not puPanelGridPol Is Nothing Then
                    puPanelGridPol.NovyDisabled = False
                    puPanelGridPol.ObnovStatusBar()
                End If

                Return False

            End If

        End Function

        Private Sub VypisInfoTypVE()

            Dim lText As String = "Typ VE:"

            ' Nothing is computed before the form has loaded or while the label is hidden.
            If Not Loaded _
                OrElse Not BLabelControlTypVE.Visible Then
                Exit Sub
            End If

            If Not DirectCast(EditDokladODPFV, tDokladFenrevelShop)?.Organizacia Is Nothing _
                AndAlso DirectCast(EditDokladODPFV, tDokladFenrevelShop).Organizacia.TypDokladuVE.IsNotEmpty() Then

                ' Looks up the organization's VE type by its Oid in the form's unit of work.
                Dim typdokladu As tDokladTyp = EditUnitOfWork.FindObjectByOid(Of tDokladTyp)(DirectCast(EditDokladODPFV, tDokladFenrevelShop).Organizacia.TypDokladuVE, False)

                If Not typdokladu Is Nothing Then
                    lText = $"{lText} {typdokladu.KodNazov}"
                End If

            End If

            ' The label is always written. Without an organization, a VE type or a found record it
            ' shows only the "Typ VE:" prefix.
            BLabelControlTypVE.Text = lText

        End Sub

        Private Sub EditVE_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing

            If Not SimpleLabelSumaPoSplatnosti Is Nothing Then

                ' Clearing the label and its color override on close stops the credit warning from
                ' staying on the shared label.
                SimpleLabelSumaPoSplatnosti.Text = vbCr
                If SimpleLabelSumaPoSplatnosti?.AppearanceItemCaption?.Options IsNot Nothing Then SimpleLabelSumaPoSplatnosti.AppearanceItemCaption.Options.UseForeColor = False

            End If

        End Sub

        Private Sub BSimpleButtonXMLZobrazit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonXMLZobrazit.Click

            UkazZdrojXml(False)

        End Sub

        Private Sub BSimpleButtonXMLPopis_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonXMLPopis.Click

            UkazZdrojXml(True)

        End Sub

        ''' <summary>
        ''' With typsuboru True it opens a log file named after the source file plus the suffix
        ''' "_LogXMLWEB.TXT". With False it opens the source file itself.
        ''' </summary>
        Private Sub UkazZdrojXml(ByVal typsuboru As Boolean)

            If Not EditDokladODPFV.ZdrojovySubor.IsEmpty Then

                Dim vOknoXml As New DialogEditSubor
                Dim fout As IO.FileInfo = Nothing

                If typsuboru Then

                    fout = New IO.FileInfo(EditDokladODPFV.ZdrojovySubor & "_LogXMLWEB.TXT")

                Else

                    fout = New IO.FileInfo(EditDokladODPFV.ZdrojovySubor)

                End If

                ' A missing file or an empty source path only produces a warning. No dialog is
                ' created or shown.
                If fout.Exists Then

                    vOknoXml.UkazOkno(fout, 10)
                    vOknoXml.Text = "Prezeranie: " & fout.Name
                    vOknoXml.ShowInTaskbar = True
                    vOknoXml.Show()

                Else

                    Info.Vystraha(String.Format("Neexistuje súbor: ""{0}""!", fout.Name))

                End If

            Else

                Info.Vystraha("Neexistuje žiadny súbor!")

            End If

        End Sub

        ''' <summary>
        ''' Runs two checks that can cancel saving, then passes on to the base class. The
        ''' organization name is refreshed first so both checks and the base class see it.
        ''' </summary>
        Public Overrides Function BeforeSave(ByVal TypSave As SavedType) As OdpovedPredSaved

            Me.NastavOrganizaciaNazov()

            ' The commodity check runs only under the Welbenex setting and only for type code
            ' "400-00". A missing type gives Nothing, which never matches.
            If AplikaciaData.SpolocneAppData.Welbenex AndAlso EditDokladODPFV.Typ?.Kod = "400-00" Then

                Dim jeKomodita As Boolean = False
                Dim jeNieKomodita As Boolean = False

                If DirectCast(EditDokladODPFV, tDokladFenrevelShop).Organizacia?.ICDPH.IsNotEmpty() Then

                    For Each pol As tPol In DirectCast(EditDokladODPFV, tDokladOPF).Polozky
                        ' The null-conditional chain gives a nullable Boolean. An item without a
                        ' card, catalog or tariff entry yields Nothing, which If treats as False,
                        ' so it counts as a non-commodity.
                        If pol.SkladKarta?.Katalog?.ColnySadzobnik?.Komodita Then
                            jeKomodita = True
                        Else
                            jeNieKomodita = True
                        End If
                    Next

                    ' Mixing commodity and non-commodity items is only a warning. Answering yes
                    ' continues the save.
                    If jeKomodita AndAlso jeNieKomodita Then

                        If Not Info.Yn("Nie je povolené kombinovať položky, ktoré sú komodity s položkami, ktoré nie sú komodity!", "Uložiť doklad?") Then
                            Return OdpovedPredSaved.Cancel
                        End If

                    End If

                End If

            End If

            If TypeOf (EditDokladODPFV) Is tDokladODPFV AndAlso DirectCast(EditDokladODPFV, tDokladODPFV).JeOBJ AndAlso EditDokladODPFV.Typ?.TypPohybu?.Kod <> 425 Then

                ' Unlike the commodity check, this one cannot be overridden: an order without PF
                ' is refused for such an organization.
                If Not DirectCast(EditDokladODPFV, tDokladFenrevelShop).Organizacia Is Nothing AndAlso DirectCast(EditDokladODPFV, tDokladFenrevelShop).Organizacia.NevybavitObjPfa Then

                    If Not DirectCast(EditDokladODPFV, tDokladODPFV).JePF Then
                        Info.Zakaz("Organizácia má zakázané vybaviť OBJ bez PFA.")
                        Return OdpovedPredSaved.Cancel
                    End If

                End If

            End If

            Return MyBase.BeforeSave(TypSave)

        End Function

        Public Overrides Function Save(ByVal TypSave As SavedType) As Boolean

            ' String.Contains stays case-sensitive despite Option Compare Text, so only upper-case
            ' "HOT" or "FA" in the type code set the flag. The flag is only ever set to True here,
            ' never reset.
            If ADE.SpolocneAppDataEcoSun.Jaldebex AndAlso (EditDokladOPF?.Typ?.Kod?.Contains("HOT") OrElse EditDokladOPF?.Typ?.Kod?.Contains("FA")) Then
                EditDokladOPF.RozbijatPolozkyJaldebex = True
            End If

            Return MyBase.Save(TypSave)
        End Function

        Public Overrides Sub DalsiePriZmeneTypu()

            MyBase.DalsiePriZmeneTypu()

            Dim doklad As tDokladODPFV = EditDokladODPFV
            Dim typ As tDokladTyp = doklad.Typ
            ' Comparing with True turns a missing type (Nothing) into False.
            Dim jeInternaObj As Boolean = typ?.JeInternaObj() = True

            If jeInternaObj Then
                DirectCast(doklad, tDokladOPF).PF = False
            End If

            If BSearchLookUpEditOrganizacia.Binded Then

                ' The last seen type is updated on every call, so a call before the form is loaded
                ' only records the type. Later calls report a change only when a different type
                ' object arrives.
                Dim zmenaTypu = Loaded AndAlso Not typ Is _PoslednyTypDokladu
                _PoslednyTypDokladu = typ

                If jeInternaObj Then

                    Dim jeNovyDoklad As Boolean = EditMod = EditMod.NOVY AndAlso EditUnitOfWork.IsNewObject(doklad)

                    ' AndAlso binds tighter than OrElse. The default is applied when the type
                    ' changed on a new or edited document, or when a new, non-copied document has
                    ' no organization yet.
                    If zmenaTypu AndAlso (jeNovyDoklad OrElse EditMod = EditMod.OPRAVA) _
                    OrElse jeNovyDoklad AndAlso Not NovyCopy AndAlso DirectCast(doklad, tDokladFenrevelShop).Organizacia Is Nothing Then

                        NastavPredvolenuOrganizaciuInternejObjednavky(typ)

                    ElseIf DirectCast(doklad, tDokladFenrevelShop).Organizacia Is Nothing Then

                        ' The fallback sets the own organization only when the field is empty. It
                        ' records no values and attaches no callbacks, so nothing is undone later.
                        pBSearchLookUpEditOrganizacia.EditValue = ADE.Nastavenia.Global.VlastnaOrganizacia?.Oid

                        If Not Loaded Then
                            RefreshChildCollections(pBSearchLookUpEditOrganizacia, True)
                        End If

                    End If
                End If

            End If

            ' With Renvinia the DL check stays enabled even on internal orders.
            If ADE.SpolocneAppDataEcoSun.Renvinia Then
                pBCheckEditDL.Enabled = True
            Else
                ' Internal orders disable the DL check and hide the currency, ICO, ICDPH and
                ' bank-account related fields below.
                pBCheckEditDL.Enabled = Not jeInternaObj
            End If

            LayoutMena.ContentVisible = Not jeInternaObj
            BTextEditICO.Enabled = Not jeInternaObj

            LayoutICDPH.ContentVisible = Not jeInternaObj
            LayoutControlItem2.ContentVisible = Not jeInternaObj
            LayoutVlBankovyUcet.ContentVisible = Not jeInternaObj

        End Sub

        ''' <summary>
        ''' Chooses the organization of the warehouse set on the type. If that organization is
        ''' missing, invalid, or has neither a postal nor a billing address, the own organization
        ''' from the unit of work is used instead.
        ''' </summary>
        Private Sub NastavPredvolenuOrganizaciuInternejObjednavky(ByVal typ As tDokladTyp)

            Dim doklad As tDokladODPFV = Me.EditDokladODPFV
            Dim organizaciaDokladu As tOrganizacia = DirectCast(doklad, tDokladFenrevelShop).Organizacia
            Dim organizacia As tOrganizacia = Nothing
            ' Guid.Empty means the type has no warehouse, so no lookup is made.
            Dim sklad = If(typ.SkladOid <> Guid.Empty, EditUnitOfWork.GetObjectByKey(Of tSklad)(typ.SkladOid), Nothing)

            organizacia = sklad?.Organizacia

            If Not (organizacia IsNot Nothing AndAlso organizacia.Neplatny = False) _
                OrElse organizacia.PostovaAdresa Is Nothing AndAlso organizacia.FakturacnaAdresa Is Nothing Then
                organizacia = ADE.Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
            End If

            ' Nothing is recorded when no candidate exists or the document already has it.
            If organizacia Is Nothing OrElse organizacia Is organizaciaDokladu Then
                Exit Sub
            End If

            ' Any earlier tracking is released first, so at most one document carries the
            ' callbacks.
            UvolniSledovaniePredvolenejOrganizacie()

            Dim polia = {NameOf(tDoklad.OrganizaciaNazov),
                         NameOf(tDoklad.FakturacnaAdresa),
                         NameOf(tDoklad.AdresaDorucenia),
                         NameOf(tDoklad.BankovyUcet),
                         NameOf(tDoklad.Partner),
                         NameOf(tDoklad.Osoba),
                         NameOf(tDoklad.DokladMail),
                         NameOf(tDoklad.Mobil),
                         NameOf(tDoklad.Mena),
                         NameOf(tDoklad.Kurz),
                         NameOf(tDoklad.ZadavatVCudzejMene),
                         NameOf(tDoklad.Doprava),
                         NameOf(tDoklad.Poznamka),
                         NameOf(tDoklad.HS),
                         NameOf(tDoklad.Zodpovedny),
                         "RozvozVarA",
                         "LinkaVarA",
                         "PoradieVarA",
                         NameOf(tDokladOBJ.StavOBJ),
                         NameOf(tDoklad.CisloOP)}

            ' Snapshot of the fields before the organization is filled in. Three fields are named
            ' by string because the base document type does not expose them.
            Dim hodnoty = polia.ToDictionary(Function(pole) pole, Function(pole) doklad.GetMemberValue(pole))

            ' The organization is set without triggering the type-change logic. The name is then
            ' refreshed, and the lookup shows the new organization.
            doklad.NastavOrganizaciuBezZmenyTypu(organizacia)

            doklad.NastavOrganizaciaNazov(False)

            pBSearchLookUpEditOrganizacia.EditValueObject = organizacia

            If Not Loaded Then
                RefreshChildCollections(pBSearchLookUpEditOrganizacia, True)
            End If

            For Each udaj In polia
                ' Each field keeps a pair: objAktualna is the value before the default, objPovodna
                ' the value after it. For example, Poznamka "" then "X" gives ("", "X").
                _HodnotyPredvolenejOrganizacie(udaj) = (objAktualna:=hodnoty(udaj), objPovodna:=doklad.GetMemberValue(udaj))
            Next

            _PovodnaOrganizacia = organizaciaDokladu
            _PredvolenaOrganizaciaInternejObjednavky = organizacia
            _DokladPredvolenejOrganizacie = doklad

            ' The document calls these hooks before its type changes or before it processes
            ' another organization. UvolniSledovaniePredvolenejOrganizacie removes them again.
            doklad.PredZmenouTypu = AddressOf PredZmenouTypuInternejObjednavky
            doklad.PredSpracovanimZmenyOrganizacie = AddressOf PredSpracovanimZmenyOrganizacieInternejObjednavky

        End Sub

        Private Sub PredZmenouTypuInternejObjednavky(ByVal doklad As tDoklad, ByVal typ As tDokladTyp)

            If doklad Is EditDokladODPFV Then
                ' A type change restores the organization the document had before the default.
                ZrusPredvolenuOrganizaciuInternejObjednavky(True)
            End If

        End Sub

        Private Sub PredSpracovanimZmenyOrganizacieInternejObjednavky(ByVal doklad As tDoklad, ByVal organizacia As tOrganizacia)

            ' Choosing the default organization again is ignored. Choosing a different one keeps
            ' that choice but reverts the fields the default had filled.
            If doklad Is EditDokladODPFV AndAlso Not organizacia Is Nothing AndAlso Not organizacia Is _PredvolenaOrganizaciaInternejObjednavky Then
                ZrusPredvolenuOrganizaciuInternejObjednavky(False, True)
            End If

        End Sub

        Private Sub ZrusPredvolenuOrganizaciuInternejObjednavky(Optional ByVal predZmenouTypu As Boolean = False, Optional ByVal ponechatOrganizaciu As Boolean = False)

            Dim predvolenaOrganizacia As tOrganizacia = _PredvolenaOrganizaciaInternejObjednavky
            Dim doklad As tDokladODPFV = _DokladPredvolenejOrganizacie

            If doklad Is Nothing Then
                Exit Sub
            End If

            ' Tracking is just dropped when the tracked document is no longer the edited one. The
            ' same happens when, without keepOrganizacia, the document already holds a third
            ' organization.
            If doklad IsNot Me.EditDokladODPFV OrElse Not ponechatOrganizaciu AndAlso Not DirectCast(doklad, tDokladFenrevelShop).Organizacia Is Nothing _
                AndAlso Not DirectCast(doklad, tDokladFenrevelShop).Organizacia Is predvolenaOrganizacia Then
                UvolniSledovaniePredvolenejOrganizacie()
                Exit Sub
            End If

            Dim vybraneHodnoty As New Dictionary(Of String, Object)
            Dim hodnota As Object

            For Each udaj In _HodnotyPredvolenejOrganizacie
                hodnota = doklad.GetMemberValue(udaj.Key)
                ' A field still equal to the default's value reverts to the earlier value. A field
                ' the user changed keeps the edit. With the pair ("", "X"), "X" becomes "" while
                ' "Y" stays "Y".
                vybraneHodnoty.Add(udaj.Key, If(Equals(hodnota, udaj.Value.objPovodna), udaj.Value.objAktualna, hodnota))
            Next

            Dim organizaciaDokladu As tOrganizacia = _PovodnaOrganizacia

            ' Tracking is released before the organization is changed, so the hooks are already
            ' detached while it is set.
            UvolniSledovaniePredvolenejOrganizacie()

            If Not ponechatOrganizaciu Then

                ' Before a type change the earlier organization returns. Otherwise the
                ' organization is cleared to Nothing.
                Dim organizacia As tOrganizacia = If(predZmenouTypu, organizaciaDokladu, Nothing)

                doklad.NastavOrganizaciuBezZmenyTypu(organizacia)

                If Not pBSearchLookUpEditOrganizacia.EditValueObject Is organizacia Then
                    pBSearchLookUpEditOrganizacia.EditValueObject = organizacia
                End If

            End If

            For Each udaj In vybraneHodnoty
                If Not Equals(doklad.GetMemberValue(udaj.Key), udaj.Value) Then
                    ' ZadavatVCudzejMene is written back only when the document has a foreign
                    ' currency. Every other differing field is written back unconditionally.
                    If udaj.Key <> NameOf(tDoklad.ZadavatVCudzejMene) OrElse DirectCast(doklad, tDokladFenrevelShop).CudziaMena Then
                        doklad.SetMemberValue(udaj.Key, udaj.Value)
                    End If
                End If
            Next

            ' When the chosen organization is kept, the re-derivation below is skipped.
            If ponechatOrganizaciu Then Exit Sub

            If Not predZmenouTypu Then

                ' After clearing the organization, account, HS, own bank account, due days,
                ' payment form, VAT method and currency are re-derived from the type. A
                ' recalculation follows only if a type exists.
                doklad.ZmenaUctuaHSPodlaTypu()
                doklad.NastavVlastnyBU(Nothing, doklad.Typ)
                doklad.NastavSplatnostDni(Nothing, doklad.Typ, doklad.Zakazka)
                doklad.NastavFormuUhrady()
                doklad.NastavDphVypocet()
                doklad.NastavMenu()

                If doklad.Typ IsNot Nothing Then
                    doklad.Prepocet()
                End If

            End If

        End Sub

        Private Sub UvolniSledovaniePredvolenejOrganizacie()

            ' Detaching both callbacks and clearing every tracking field makes later calls to
            ' ZrusPredvolenuOrganizaciuInternejObjednavky exit at once.
            If Not _DokladPredvolenejOrganizacie Is Nothing Then

                _DokladPredvolenejOrganizacie.PredZmenouTypu = Nothing
                _DokladPredvolenejOrganizacie.PredSpracovanimZmenyOrganizacie = Nothing

            End If

            _DokladPredvolenejOrganizacie = Nothing
            _PredvolenaOrganizaciaInternejObjednavky = Nothing
            _PovodnaOrganizacia = Nothing
            _HodnotyPredvolenejOrganizacie.Clear()

        End Sub

        Private Sub NastavMozemEditovatPolozky()

            If Not puPanelGridPol Is Nothing And AplikaciaData.SpolocneAppData.Jaldebex Then

                ' Users allowed to ignore permissions keep the buttons in whatever state they
                ' already have.
                If AplikaciaData.AktualnyUzivatel.Pristup("IgnorovatOpravnenia") = ePristup.POVOLIT Then
                    Exit Sub
                End If

                Dim mozemEditovatPolozky As Boolean = True

                ' With no status, the description is Nothing and matches no case, so items stay
                ' editable. The text comparison is case-insensitive here.
                Select Case EditDokladODPFV.StavOD?.Popis

                    Case "Prevzaté", "Na odoslanie"
                        mozemEditovatPolozky = False

                End Select

                puPanelGridPol.BarButtonItemNovy.Enabled = mozemEditovatPolozky
                puPanelGridPol.BarButtonItemOprava.Enabled = mozemEditovatPolozky
                puPanelGridPol.BarButtonItemVymaz.Enabled = mozemEditovatPolozky

            End If

        End Sub

        Private Sub OnStavOD_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditStav.EditValueChanged

            NastavMozemEditovatPolozky()

        End Sub

        Private Sub BImageComboBoxEditStavOBJ_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BImageComboBoxEditStavOBJ.EditValueChanged

            ' Applies only under Roofing, on a tDokladOPF, when the status changes to
            ' ZmenaPoloziek.
            If AplikaciaData.SpolocneAppData.Roofing AndAlso TypeOf EditDokladODPFV Is tDokladOPF AndAlso DataSpolFun.MaHodnotu(BImageComboBoxEditStavOBJ.EditValue) AndAlso CInt(BImageComboBoxEditStavOBJ.EditValue) = CInt(tDokladOPF.eStavObjednavky.ZmenaPoloziek) Then

                For Each polObj As tPolOPF In DirectCast(EditDokladODPFV, tDokladOPF).Polozky
                    ' Only zero corrections are filled with the quantity still to deliver, so
                    ' corrections already entered are kept.
                    If polObj.DodaneKorekcia = 0 Then
                        polObj.DodaneKorekcia = polObj.PotrebneDodat
                    End If
                Next

            End If

        End Sub

        ''' <summary>
        ''' Keys are the chosen price quotes. The value is True only for a single selection and
        ''' False for each quote from a multi-selection.
        ''' </summary>
        Public Function VratVybraneCenovePonuky(formVyber As GridVyberCenovychPonuk) As Collections.Generic.Dictionary(Of tDokladCP, Boolean)

            Dim vybraneCP As New Collections.Generic.Dictionary(Of tDokladCP, Boolean)

            If formVyber.UPanelGridCenovePonuky.JeMultiVyber Then

                For Each cp As tDokladCP In formVyber.UPanelGridCenovePonuky.VybranyObjectMulti
                    vybraneCP.Add(cp, False)
                Next

            Else

                If formVyber.UPanelGridCenovePonuky?.VybranyObject IsNot Nothing Then
                    vybraneCP.Add(formVyber.UPanelGridCenovePonuky.VybranyObject, True)
                End If

            End If

            ' The form's application data must be an AplikaciaDataEcosun, or DirectCast throws.
            Dim nastavenia As tNastaveniaOasisGlobal = DirectCast(formVyber.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalOasis

            If (Not nastavenia.PovolitZaporNaSklade _
                Or nastavenia.ObjDoOkamzitehoStavu) AndAlso nastavenia.PriVybaveniObjVyraditPolSNulovymMnozstvom Then

                For Each cpgrid As tDokladCP In vybraneCP.Keys
                    ' Only quotes with movement type 400 are filtered. Their zero-quantity items
                    ' get VyberTemp False so they are left out of selection.
                    If CType(cpgrid, tDokladFenrevelShop).Tpoh = 400 Then
                        For Each pol As tPolCPCD In CType(cpgrid, tDokladCPCD).Polozky.Cast(Of tPolCPCD).Where(Function(p) p.Mnozstvo = 0)
                            pol.VyberTemp = False
                        Next
                    End If
                Next

            End If

            Return vybraneCP

        End Function

    End Class

End Namespace
