' Edits one vehicle tax return record held in EditObjectVykaz, binding its text, date and number
' editors to the record's properties and showing the 2025 form's sections. Four enum properties
' (return type, filing person, refund method and taxpayer type) have no direct binding:
' InitProperties copies them into groups of check boxes when loading, and the BeforeEditObjectSave
' handler maps the boxes back. For a new record the period is set to the current application year,
' and the taxpayer's name, contacts and address are filled from lAktualnyZamestnavatel. The
' taxpayer-type boxes act as a single choice through a shared CheckedChanged handler. A button
' editor picks or opens the folder for the XML output.
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Spreadsheet
Imports ObneDor.EcoSun.Data.Fenrevel
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils

Namespace EcoSun.Win.Pu

    Partial Public Class EditDmvVykaz_2025
        Inherits _frmEditDetail

#Region "Inicializácia, naplnenie dát"

        ''' <summary>
        ''' Prepares the form for EditObjectVykaz: sets the caption or year, binds every editor,
        ''' gives a new record its default period, and mirrors the enum properties into the
        ''' check-box groups. It ends with InitPanels.
        ''' </summary>
        Private Sub InitProperties()

            ' A parent panel with postfix "VV" only changes the caption and leaves Rok as stored;
            ' every other case forces Rok to 2025.
            If ParentPanel?.DC_Postfix = "VV" Then
                Text = "Vlastný výkaz"
            Else
                EditObjectVykaz.Rok = 2025
            End If
            BindXpoTextEdit(BTextEditPopis, "Popis")
            BindXpoTextEdit(ButtonEditCestaNaUlozenieXML, "CestaNaUlozenieDMV")
            ' The period is set before the date editors are bound below. A calendar application
            ' year 2025 gives 1.1.2025–31.12.2025. A non-calendar year starting 1.7.2024 gives
            ' 1.1.2024–31.12.2024, so the period always covers a whole calendar year.
            If EditObjectVykaz.NovyZaznam Then
                If AplikaciaData.ROT.AppRok.JeKalendarny Then
                    EditObjectVykaz.ObdobieOd = New DateTime(AplikaciaData.ROT.AppRok.Rok.ToInteger, 1, 1).Date
                    EditObjectVykaz.ObdobieDo = New DateTime(AplikaciaData.ROT.AppRok.Rok.ToInteger, 12, 31).Date
                Else
                    EditObjectVykaz.ObdobieOd = New DateTime(AplikaciaData.ROT.AppRok.RokuZaciatok.Year, 1, 1).Date
                    EditObjectVykaz.ObdobieDo = New DateTime(AplikaciaData.ROT.AppRok.RokuZaciatok.Year, 12, 31).Date
                End If
            End If
            BindXpoDateEdit(BDateEditDatumDpOd, "ObdobieOd")
            BindXpoDateEdit(BDateEditDatumDpDo, "ObdobieDo")
            BindXpoDateEdit(BDateEditDatumDpDodatocne, "DodatocneDP")
            BindImageComboBoxEditEnum(BImageComboBoxEditParagraf9, GetType(eDmvParagraf9), "Paragraf9", False)
            BindXpoTextEdit(BTextEditB01DIC, "DicRodneCislo")
            BindXpoTextEdit(BDateEditB02DatumNarodenia, "DatumNarodenia")
            BindXpoTextEdit(BTextEditB03Priezvisko, "FoPriezvisko")
            BindXpoTextEdit(BTextEditB04Meno, "FoMeno")
            BindXpoTextEdit(BTextEditB05TitulPred, "FoTitulPred")
            BindXpoTextEdit(BTextEditB05TitulZa, "FoTitulZa")
            BindXpoTextEdit(BTextEditB06ObchodneMeno, "FoNazov")
            BindXpoTextEdit(BTextEditB07ObchodneMeno, "PoObchMeno")
            BindXpoTextEdit(BTextEditB08Ulica, "PoUlica")
            BindXpoTextEdit(BTextEditB09SupisneCislo, "PoSupisneCislo")
            BindXpoTextEdit(BTextEditB10PSC, "PoPSC")
            BindXpoTextEdit(BTextEditB11Obec, "PoObec")
            BindXpoTextEdit(BTextEditB12Stat, "PoStat")
            BindXpoTextEdit(BTextEditB13TelefCislo, "PoTelefon")
            BindXpoTextEdit(BTextEditB14email, "PoEmail")
            BindXpoTextEdit(BTextEditB15Ulica, "ZoUlica")
            BindXpoTextEdit(BTextEditB16SupisneCislo, "ZoSupisneCislo")
            BindXpoTextEdit(BTextEditB17PSC, "ZoPSC")
            BindXpoTextEdit(BTextEditB18Obec, "ZoObec")
            BindXpoTextEdit(BTextEditB19TelefCislo, "ZoTelefon")
            BindXpoTextEdit(BTextEditB20email, "ZoEmail")
            BindXpoTextEdit(BTextEditB21Priezvisko, "OsPriezvisko")
            BindXpoTextEdit(BTextEditB22Meno, "OsMeno")
            BindXpoTextEdit(BTextEditB23TitulPred, "OsTitulPred")
            BindXpoTextEdit(BTextEditB23TitulZa, "OsTitulZa")
            BindXpoTextEdit(BTextEditB24RodneCisloPred, "OsRodneCisloPred")
            BindXpoTextEdit(BTextEditB24RodneCisloZa, "OsRodneCisloZa")
            BindXpoDateEdit(BDateEditB25DatumNarodenia, "OsDatumNarodenia")
            BindXpoTextEdit(BTextEditB26Dic, "OsDIC")
            BindXpoTextEdit(BTextEditB27ObchodneMeno, "OsNazov")
            BindXpoTextEdit(BTextEditB28Ulica, "OsUlica")
            BindXpoTextEdit(BTextEditB29SupisneCislo, "OsSupisneCislo")
            BindXpoTextEdit(BTextEditB30PSC, "OsPSC")
            BindXpoTextEdit(BTextEditB31Obec, "OsObec")
            BindXpoTextEdit(BTextEditB32Stat, "OsStat")
            BindXpoTextEdit(BTextEditB33TelefCislo, "OsTelefon")
            BindXpoTextEdit(BTextEditB34TelefCislo, "OsEmail")
            BindXpoTextEdit(BCalcEditB35PocetVozidiel, "CelkovyPocetVozidiel")
            ' Vehicle and page counts show as integers. Amounts use "###0.00", so 1234.5 shows as
            ' 1234.50 with no thousands separator.
            BCalcEditB35PocetVozidiel.SetFormatInteger()
            BindXpoTextEdit(BCalcEditB36CelkovaDan, "CelkovaDanZaVozidla")
            BCalcEditB36CelkovaDan.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB37ZaplatenePreddavky, "ZaplatenePreddavky")
            BCalcEditB37ZaplatenePreddavky.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB38DanNaUhradu, "DanNaUhradu")
            BCalcEditB38DanNaUhradu.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB39Preplatok, "DanovyPreplatok")
            BCalcEditB39Preplatok.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB40PredpokladanaDan, "PredpokladanaDan")
            BCalcEditB40PredpokladanaDan.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB41PocetStran3, "PocetStran3oddielu")
            BCalcEditB41PocetStran3.SetFormatInteger()
            BindXpoTextEdit(BCalcEditB42PocetVozidielDP, "CelkovyPocetVozidielDDP")
            BCalcEditB42PocetVozidielDP.SetFormatInteger()
            BindXpoTextEdit(BCalcEditB43CelkovaDanDP, "CelkovaDanZaVozidlaDDP")
            BCalcEditB43CelkovaDanDP.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB44DanDP, "DanAleboPreplatokDDPdlaDDP")
            BCalcEditB44DanDP.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB45Pocetstran3, "PocetStran3oddieluDDP")
            BCalcEditB45Pocetstran3.SetFormatInteger()
            BindXpoTextEdit(BTextEditBankaUcet, "BankaUcet")
            BindXpoTextEdit(BTextEditBankaKod, "BankaKod")
            BindXpoTextEdit(BTextEditBankaIban, "BankaIban")
            BindXpoDateEdit(BDateEditDatumPreplatku, "DatumVrateniePreplatku")
            BindXpoDateEdit(BDateEditDatumVyhlasenia, "DatumVyhlasenieOSpravnosti")

            ' All three return-type boxes are cleared and then exactly one is checked. Any value
            ' other than a regular or supplementary return, including a corrective one, checks the
            ' corrective box.
            BCheckEditDruhDPpriznanie.Checked = False
            BCheckEditDruhDPdodatocne.Checked = False
            BCheckEditDruhDPopravne.Checked = False
            If EditObjectVykaz.DruhPriznania = eDmvDruhPriznania.Daňové_priznanie Then
                BCheckEditDruhDPpriznanie.Checked = True
            ElseIf EditObjectVykaz.DruhPriznania = eDmvDruhPriznania.Dodatočné_daňové_priznanie Then
                BCheckEditDruhDPdodatocne.Checked = True
            Else
                BCheckEditDruhDPopravne.Checked = True
            End If
            ' When the filing person is Nikto, or any value not listed, all six boxes stay
            ' unchecked. Saving turns that state back into Nikto.
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False
            If EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Dedič Then
                BCheckEditPodavaDedic.Checked = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Likvidátor Then
                BCheckEditPodavaLikvidator.Checked = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Právny_nástupca Then
                BCheckEditPodavaNastupca.Checked = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Správca_v_konkurznom_konaní Then
                BCheckEditPodavaSpravca.Checked = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Štatutárny_zástupca Then
                BCheckEditPodavaStatutar.Checked = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Zástupca Then
                BCheckEditPodavaZastupca.Checked = True
            Else
            End If
            BCheckEditZiadamPreplatok.Checked = EditObjectVykaz.ZiadamPreplatok
            ' At most one refund box is checked. Any other value, such as NeziadamPreplatok,
            ' leaves both unchecked.
            If EditObjectVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Poukazkou Then
                BCheckEditPostPoukazka.Checked = True
                BCheckEditNaUcet.Checked = False
            ElseIf EditObjectVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Na_ucet Then
                BCheckEditPostPoukazka.Checked = False
                BCheckEditNaUcet.Checked = True
            Else
                BCheckEditPostPoukazka.Checked = False
                BCheckEditNaUcet.Checked = False
            End If
            ' A new record is filled by the record's own VyplnFirmuAdresu, and its taxpayer-type
            ' boxes are set later by the form's VyplnFirmuAdresu from SetEnableDisable. An
            ' existing record restores the stored type, and any unknown value falls to the
            ' foreign-person box.
            If EditObjectVykaz.NovyZaznam Then
                EditObjectVykaz.VyplnFirmuAdresu(False)
            Else
                BCheckEditB01FO.Checked = False
                BCheckEditB01PO.Checked = False
                BCheckEditB01ZO.Checked = False
                If EditObjectVykaz.FyzickaPravnicka = eDmvFyzickaPravnicka.FyzickáOsoba Then
                    BCheckEditB01FO.Checked = True
                ElseIf EditObjectVykaz.FyzickaPravnicka = eDmvFyzickaPravnicka.PrávnickáOsoba Then
                    BCheckEditB01PO.Checked = True
                Else
                    BCheckEditB01ZO.Checked = True
                End If
            End If
            InitPanels()
        End Sub

#End Region

#Region "Funkcie pre manipuláciu s objektmi na oboch listových kontrolách a ich panel-och"
        ''' <summary>
        ''' Commits pending edits, shows the XML path layout item and, for a new record, refills the
        ''' taxpayer identity from the current employer. It runs when the form is shown and,
        ''' deferred, after some editor changes.
        ''' </summary>
        Private Sub SetEnableDisable()

            ' Pushes the value still being typed in the focused editor into the bound record, so
            ' later steps and the save see it.
            BindingContext(EditCollection).EndCurrentEdit()
            LayCestanaUlozenieDanPrehladov.ContentVisible = True

            If EditObjectVykaz.NovyZaznam Then
                VyplnFirmuAdresu()
            End If

        End Sub
#End Region

#Region "Akcie od používateľa"

        ''' <summary>
        ''' po zobrazení sa nastaví vzhľad formulára
        ''' </summary>
        Private Sub EditDphVykaz_Shown(sender As Object, e As EventArgs) Handles Me.Shown
            ' On first display this fills the taxpayer section of a new record from the employer,
            ' after InitProperties has bound the editors.
            SetEnableDisable()
            If EditMod = EditMod.ProtokolZD Then

            End If
        End Sub

        Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)
            ' BeginInvoke queues SetEnableDisable to run after this value-change event has
            ' finished, instead of reloading inside the editor's own event.
            BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub

        Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
            NastavPopis()
        End Sub

        Private Sub NastavPopis()

        End Sub

        ''' <summary>
        ''' Converts the check-box groups back to enum values just before saving. In each group the
        ''' first checked box in this order wins. When no box is checked, the record gets the
        ''' foreign-person type, a corrective return, Nikto, or NeziadamPreplatok.
        ''' </summary>
        Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
            If BCheckEditB01FO.Checked Then
                EditObjectVykaz.FyzickaPravnicka = eDmvFyzickaPravnicka.FyzickáOsoba
            ElseIf BCheckEditB01PO.Checked Then
                EditObjectVykaz.FyzickaPravnicka = eDmvFyzickaPravnicka.PrávnickáOsoba
            Else
                EditObjectVykaz.FyzickaPravnicka = eDmvFyzickaPravnicka.ZahraničnáOsobaNemáIČDPH
            End If

            If BCheckEditDruhDPpriznanie.Checked Then
                EditObjectVykaz.DruhPriznania = eDmvDruhPriznania.Daňové_priznanie
            ElseIf BCheckEditDruhDPdodatocne.Checked Then
                EditObjectVykaz.DruhPriznania = eDmvDruhPriznania.Dodatočné_daňové_priznanie
            Else
                EditObjectVykaz.DruhPriznania = eDmvDruhPriznania.Opravné_daňové_priznanie
            End If

            If BCheckEditPodavaDedic.Checked Then
                EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Dedič
            ElseIf BCheckEditPodavaLikvidator.Checked Then
                EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Likvidátor
            ElseIf BCheckEditPodavaNastupca.Checked Then
                EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Právny_nástupca
            ElseIf BCheckEditPodavaSpravca.Checked Then
                EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Správca_v_konkurznom_konaní
            ElseIf BCheckEditPodavaStatutar.Checked Then
                EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Štatutárny_zástupca
            ElseIf BCheckEditPodavaZastupca.Checked Then
                EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Zástupca
            Else
                EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Nikto
            End If

            If BCheckEditPostPoukazka.Checked Then
                EditObjectVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Poukazkou
            ElseIf BCheckEditNaUcet.Checked Then
                EditObjectVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Na_ucet
            Else
                EditObjectVykaz.VrateniePreplatku = eDmvVrateniePreplatku.NeziadamPreplatok
            End If

            ' Only a new record gets its vehicles loaded into the return, and only at save time
            ' after the fields above are set.
            If EditObjectVykaz.NovyZaznam Then
                EditObjectVykaz.NaplnVozidlaDoVykazu()
            End If
        End Sub
        Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
            ' Deferred for the same reason as the other value-change handlers, so the record is
            ' updated before SetEnableDisable runs.
            BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub
        Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs)
            NastavPopis()
            BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub

        Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
            If napocet Then

            End If

        End Sub
        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            ' Layout upgrades are handed to the shared LayoutUpgradeReset routine.
            LayoutUpgradeReset(sender, e)
        End Sub

        Private Sub ButtonEditCestaNaUlozenieDanPrehladov_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles ButtonEditCestaNaUlozenieXML.ButtonClick
            ' Commits a path typed by hand before it is read or replaced below.
            BindingContext(EditCollection).EndCurrentEdit()
            If e.Button.Kind = ButtonPredefines.Ellipsis Then
                Dim cesta As String
                ' The folder dialog starts in the user's directory. An empty result, as when the
                ' dialog is cancelled, leaves the stored path unchanged.
                cesta = SpolFun.VyberPriecinok("Priečinok na ukladanie XML súborov", AplikaciaData.Cesty.UserDir(""))
                If cesta <> String.Empty Then
                    EditObjectVykaz.CestaNaUlozenieDMV = cesta
                    ' The editor is refreshed from the record so both show the chosen folder.
                    ButtonEditCestaNaUlozenieXML.EditValue = EditObjectVykaz.CestaNaUlozenieDMV
                End If
            Else
                ' Any other button opens the stored folder in the shell, but only when a path has
                ' been set.
                If Not EditObjectVykaz.CestaNaUlozenieDMV.IsEmpty Then
                    Systemove.OtvorPriecinok(EditObjectVykaz.CestaNaUlozenieDMV, ProcessWindowStyle.Normal)
                End If
            End If
        End Sub
#End Region

        ''' <summary>
        ''' Makes the three taxpayer-type boxes (natural person, legal person, foreign person)
        ''' behave as one choice. Checking one unchecks the other two, and for a new record the
        ''' taxpayer details are refilled.
        ''' </summary>
        Private Sub BCheckEditB01FO_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditB01FO.CheckedChanged, BCheckEditB01PO.CheckedChanged, BCheckEditB01ZO.CheckedChanged
            ' Unchecking the sibling boxes below fires this handler again for each of them. Those
            ' calls stop here because their sender is unchecked.
            If Not CType(sender, bCheckEdit).Checked Then
                Return 'zabráni zaškrtávaniu do nekonečna 
            End If
            If CType(sender, bCheckEdit).Name = BCheckEditB01FO.Name AndAlso BCheckEditB01FO.Checked Then
                BCheckEditB01PO.Checked = False
                BCheckEditB01ZO.Checked = False
            ElseIf CType(sender, bCheckEdit).Name = BCheckEditB01PO.Name AndAlso BCheckEditB01PO.Checked Then
                BCheckEditB01FO.Checked = False
                BCheckEditB01ZO.Checked = False
            ElseIf CType(sender, bCheckEdit).Name = BCheckEditB01ZO.Name AndAlso BCheckEditB01ZO.Checked Then
                BCheckEditB01FO.Checked = False
                BCheckEditB01PO.Checked = False
            Else
                ' Reached only when the sender is none of the three boxes; legal person is then
                ' forced as the choice.
                BCheckEditB01FO.Checked = False
                BCheckEditB01PO.Checked = True
                BCheckEditB01ZO.Checked = False
            End If
            ' On a new record VyplnFirmuAdresu sets the boxes again from the employer's legal
            ' form. So the user's pick is replaced by the employer's type, and the box changes
            ' made there re-enter this handler.
            If EditObjectVykaz.NovyZaznam Then
                VyplnFirmuAdresu()
            End If
            Refresh()
        End Sub

        ''' <summary>
        ''' Copies taxpayer type, name, contacts and postal address from lAktualnyZamestnavatel into
        ''' the bound editors. Any field whose source is missing keeps its current value instead of
        ''' being cleared.
        ''' </summary>
        Private Sub VyplnFirmuAdresu()
            ' A natural-person employer fills the surname, first-name and title fields, a legal
            ' entity fills the business name, and any other legal form only checks the
            ' foreign-person box.
            If lAktualnyZamestnavatel.PravnySubjekt = EnumPravnySubjekt.FyzickaOsoba Then
                BCheckEditB01FO.Checked = True
                BCheckEditB01PO.Checked = False
                BCheckEditB01ZO.Checked = False
                ' Name and contact fields are filled only when the person record exists, but the
                ' natural-person box is checked either way.
                If lAktualnyZamestnavatel.FyzickaOsoba IsNot Nothing Then
                    BTextEditB03Priezvisko.EditValue = lAktualnyZamestnavatel.FyzickaOsoba.Priezvisko
                    BTextEditB04Meno.EditValue = lAktualnyZamestnavatel.FyzickaOsoba?.Meno
                    If lAktualnyZamestnavatel.FyzickaOsoba.Titul IsNot Nothing Then BTextEditB05TitulPred.EditValue = lAktualnyZamestnavatel.FyzickaOsoba?.Titul?.Titul
                    If lAktualnyZamestnavatel.FyzickaOsoba.TitulZa IsNot Nothing Then BTextEditB05TitulZa.EditValue = lAktualnyZamestnavatel.FyzickaOsoba?.TitulZa?.TitulZa
                    ' A landline is preferred; a mobile number is used only when no landline
                    ' exists. The legal-entity branch below follows the same rule.
                    If lAktualnyZamestnavatel.FyzickaOsoba.Telefon IsNot Nothing Then
                        BTextEditB13TelefCislo.EditValue = lAktualnyZamestnavatel.FyzickaOsoba.Telefon.Cislo
                    ElseIf lAktualnyZamestnavatel.FyzickaOsoba.Mobil IsNot Nothing Then
                        BTextEditB13TelefCislo.EditValue = lAktualnyZamestnavatel.FyzickaOsoba.Mobil.Cislo
                    End If
                    If lAktualnyZamestnavatel.FyzickaOsoba.Mail IsNot Nothing Then
                        BTextEditB14email.EditValue = lAktualnyZamestnavatel.FyzickaOsoba.Mail.Cislo
                    End If
                End If

            ElseIf lAktualnyZamestnavatel.PravnySubjekt = EnumPravnySubjekt.Právnický Then
                BCheckEditB01FO.Checked = False
                BCheckEditB01PO.Checked = True
                BCheckEditB01ZO.Checked = False
                BTextEditB07ObchodneMeno.EditValue = lAktualnyZamestnavatel.Nazov
                If lAktualnyZamestnavatel.Telefon IsNot Nothing Then
                    BTextEditB13TelefCislo.EditValue = lAktualnyZamestnavatel.Telefon.Cislo
                ElseIf lAktualnyZamestnavatel.Mobil IsNot Nothing Then
                    BTextEditB13TelefCislo.EditValue = lAktualnyZamestnavatel.Mobil.Cislo
                End If
                If lAktualnyZamestnavatel.Mail IsNot Nothing Then
                    BTextEditB14email.EditValue = lAktualnyZamestnavatel.Mail.Cislo
                End If
            Else
                BCheckEditB01FO.Checked = False
                BCheckEditB01PO.Checked = False
                BCheckEditB01ZO.Checked = True
            End If

            ' A natural person uses the person's own postal address, and every other type uses the
            ' employer's postal address. If the chosen address is missing, the address editors are
            ' left untouched.
            Dim adresa As tAdresa = Nothing
            If BCheckEditB01FO.Checked AndAlso lAktualnyZamestnavatel.FyzickaOsoba IsNot Nothing Then
                If lAktualnyZamestnavatel?.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    adresa = lAktualnyZamestnavatel?.FyzickaOsoba.PostovaAdresa
                End If
            ElseIf Not BCheckEditB01FO.Checked AndAlso lAktualnyZamestnavatel.PostovaAdresa IsNot Nothing Then
                adresa = lAktualnyZamestnavatel.PostovaAdresa
            End If
            If adresa IsNot Nothing Then
                BTextEditB08Ulica.EditValue = adresa.Ulica
                ' The slash appears only when both numbers are present: "12" and "3a" give
                ' "12/3a", "12" alone gives "12", and "5" alone gives "5".
                BTextEditB09SupisneCislo.EditValue = $"{adresa.Supisne}{If(Not String.IsNullOrEmpty(adresa.Supisne) AndAlso Not String.IsNullOrEmpty(adresa.Orientacne), "/", String.Empty)}{adresa.Orientacne}"
                If Not String.IsNullOrEmpty(adresa.PSC) Then
                    ' Spaces are removed from the postal code, so "811 01" becomes "81101". An
                    ' empty code leaves the editor as it was.
                    BTextEditB10PSC.EditValue = adresa.PSC.Replace(" ", String.Empty)
                End If
                BTextEditB11Obec.EditValue = adresa.Mesto
                ' When the address has no country, "Slovensko" is written.
                If adresa.Stat IsNot Nothing Then
                    BTextEditB12Stat.EditValue = adresa.Stat.Stat
                Else
                    BTextEditB12Stat.EditValue = "Slovensko"
                End If
            End If

        End Sub

    End Class
End Namespace
