' Edits one record held in EditObjectVykaz. InitProperties binds each editor to a record property,
' prefills a full January-to-December period for new records, and sets groups of check boxes from
' the record's enum fields. The groups act as one-of-many choices. EditUctZav_BeforeEditObjectSave
' reads the same check boxes back into those enums before saving, so the check boxes, not
' bindings, own these values while the form is open. For new records, Shown and some value-change
' handlers call SetEnableDisable, which runs VyplnFirmuAdresu to overwrite identity and address
' editors from lAktualnyZamestnavatel. A folder button sets the path for XML output or opens that
' folder.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Pu

Namespace EcoSun.Win.Pu
    Partial Public Class EditDmvVykaz
        Inherits ObneDor.Fw.Win._frmEditDetail

        ''' <summary>
        ''' Binds controls and fills the check box groups. Steps that change EditObjectVykaz come
        ''' before the binding of the properties they touch, so the bound editors show the new
        ''' values.
        ''' </summary>
        Private Sub InitProperties()
            ' With the null-conditional, a missing ParentPanel gives Nothing, and VB compares that
            ' as an empty string, so the title changes only for a parent whose postfix is "VV";
            ' otherwise Text stays as it is.
            If ParentPanel?.DC_Postfix = "VV" Then
                Me.Text = "Vlastný výkaz"
            Else
            End If

            BindXpoTextEdit(BTextEditPopis, NameOf(EditObjectVykaz.Popis))
            BindXpoTextEdit(ButtonEditCestaNaUlozenieXML, NameOf(EditObjectVykaz.CestaNaUlozenieDMV))
            ' Only new records get a default period. It must be set before the date editors are
            ' bound below so they show it.
            If EditObjectVykaz.NovyZaznam Then
                If AplikaciaData.ROT.AppRok.JeKalendarny Then
                    EditObjectVykaz.ObdobieOd = New DateTime(AplikaciaData.ROT.AppRok.Rok.ToInteger(), 1, 1).Date
                    EditObjectVykaz.ObdobieDo = New DateTime(AplikaciaData.ROT.AppRok.Rok.ToInteger(), 12, 31).Date
                Else
                    ' For a non-calendar year the period still covers the whole calendar year in
                    ' which the year begins. A year running from July of Y to June of Y+1 gives
                    ' January 1 to December 31 of Y.
                    EditObjectVykaz.ObdobieOd = New DateTime(AplikaciaData.ROT.AppRok.RokuZaciatok.Year, 1, 1).Date
                    EditObjectVykaz.ObdobieDo = New DateTime(AplikaciaData.ROT.AppRok.RokuZaciatok.Year, 12, 31).Date
                End If
            End If

            BindXpoDateEdit(BDateEditDatumDpOd, NameOf(EditObjectVykaz.ObdobieOd))
            BindXpoDateEdit(BDateEditDatumDpDo, NameOf(EditObjectVykaz.ObdobieDo))
            BindXpoDateEdit(BDateEditDatumDpDodatocne, NameOf(EditObjectVykaz.DodatocneDP))
            BindImageComboBoxEditEnum(BImageComboBoxEditParagraf9, GetType(eDmvParagraf9), NameOf(EditObjectVykaz.Paragraf9), False)

            BindXpoTextEdit(BTextEditB01DIC, NameOf(EditObjectVykaz.DicRodneCislo))
            BindXpoTextEdit(BDateEditB02DatumNarodenia, NameOf(EditObjectVykaz.DatumNarodenia))
            BindXpoTextEdit(BTextEditB03Priezvisko, NameOf(EditObjectVykaz.FoPriezvisko))
            BindXpoTextEdit(BTextEditB04Meno, NameOf(EditObjectVykaz.FoMeno))
            BindXpoTextEdit(BTextEditB05TitulPred, NameOf(EditObjectVykaz.FoTitulPred))
            BindXpoTextEdit(BTextEditB05TitulZa, NameOf(EditObjectVykaz.FoTitulZa))
            BindXpoTextEdit(BTextEditB06ObchodneMeno, NameOf(EditObjectVykaz.FoNazov))
            BindXpoTextEdit(BTextEditB07ObchodneMeno, NameOf(EditObjectVykaz.PoObchMeno))
            BindXpoTextEdit(BTextEditB08Ulica, NameOf(EditObjectVykaz.PoUlica))
            BindXpoTextEdit(BTextEditB09SupisneCislo, NameOf(EditObjectVykaz.PoSupisneCislo))
            BindXpoTextEdit(BTextEditB10PSC, NameOf(EditObjectVykaz.PoPSC))
            BindXpoTextEdit(BTextEditB11Obec, NameOf(EditObjectVykaz.PoObec))
            BindXpoTextEdit(BTextEditB12Stat, NameOf(EditObjectVykaz.PoStat))
            BindXpoTextEdit(BTextEditB13TelefCislo, NameOf(EditObjectVykaz.PoTelefon))
            BindXpoTextEdit(BTextEditB14email, NameOf(EditObjectVykaz.PoEmail))
            BindXpoTextEdit(BTextEditB15Ulica, NameOf(EditObjectVykaz.ZoUlica))
            BindXpoTextEdit(BTextEditB16SupisneCislo, NameOf(EditObjectVykaz.ZoSupisneCislo))
            BindXpoTextEdit(BTextEditB17PSC, NameOf(EditObjectVykaz.ZoPSC))
            BindXpoTextEdit(BTextEditB18Obec, NameOf(EditObjectVykaz.ZoObec))
            BindXpoTextEdit(BTextEditB19TelefCislo, NameOf(EditObjectVykaz.ZoTelefon))
            BindXpoTextEdit(BTextEditB20email, NameOf(EditObjectVykaz.ZoEmail))
            BindXpoTextEdit(BTextEditB21Priezvisko, NameOf(EditObjectVykaz.OsPriezvisko))
            BindXpoTextEdit(BTextEditB22Meno, NameOf(EditObjectVykaz.OsMeno))
            BindXpoTextEdit(BTextEditB23TitulPred, NameOf(EditObjectVykaz.OsTitulPred))
            BindXpoTextEdit(BTextEditB23TitulZa, NameOf(EditObjectVykaz.OsTitulZa))
            BindXpoTextEdit(BTextEditB24RodneCisloPred, NameOf(EditObjectVykaz.OsRodneCisloPred))
            BindXpoTextEdit(BTextEditB24RodneCisloZa, NameOf(EditObjectVykaz.OsRodneCisloZa))
            BindXpoDateEdit(BDateEditB25DatumNarodenia, NameOf(EditObjectVykaz.OsDatumNarodenia))
            BindXpoTextEdit(BTextEditB26Dic, NameOf(EditObjectVykaz.OsDIC))
            BindXpoTextEdit(BTextEditB27ObchodneMeno, NameOf(EditObjectVykaz.OsNazov))
            BindXpoTextEdit(BTextEditB28Ulica, NameOf(EditObjectVykaz.OsUlica))
            BindXpoTextEdit(BTextEditB29SupisneCislo, NameOf(EditObjectVykaz.OsSupisneCislo))
            BindXpoTextEdit(BTextEditB30PSC, NameOf(EditObjectVykaz.OsPSC))
            BindXpoTextEdit(BTextEditB31Obec, NameOf(EditObjectVykaz.OsObec))
            BindXpoTextEdit(BTextEditB32Stat, NameOf(EditObjectVykaz.OsStat))
            BindXpoTextEdit(BTextEditB33TelefCislo, NameOf(EditObjectVykaz.OsTelefon))
            BindXpoTextEdit(BTextEditB34TelefCislo, NameOf(EditObjectVykaz.OsEmail))
            BindXpoTextEdit(BCalcEditB35PocetVozidiel, NameOf(EditObjectVykaz.CelkovyPocetVozidiel))
            ' Count fields use an integer format. The money fields below use "###0.00": two
            ' decimals and no thousands separator, so 1234.5 shows as 1234.50.
            BCalcEditB35PocetVozidiel.SetFormatInteger()
            BindXpoTextEdit(BCalcEditB36CelkovaDan, NameOf(EditObjectVykaz.CelkovaDanZaVozidla))
            BCalcEditB36CelkovaDan.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB37ZaplatenePreddavky, NameOf(EditObjectVykaz.ZaplatenePreddavky))
            BCalcEditB37ZaplatenePreddavky.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB38DanNaUhradu, NameOf(EditObjectVykaz.DanNaUhradu))
            BCalcEditB38DanNaUhradu.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB39Preplatok, NameOf(EditObjectVykaz.DanovyPreplatok))
            BCalcEditB39Preplatok.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB40PredpokladanaDan, NameOf(EditObjectVykaz.PredpokladanaDan))
            BCalcEditB40PredpokladanaDan.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB41PocetStran3, NameOf(EditObjectVykaz.PocetStran3oddielu))
            BCalcEditB41PocetStran3.SetFormatInteger()
            BindXpoTextEdit(BCalcEditB42PocetVozidielDP, NameOf(EditObjectVykaz.CelkovyPocetVozidielDDP))
            BCalcEditB42PocetVozidielDP.SetFormatInteger()
            BindXpoTextEdit(BCalcEditB43CelkovaDanDP, NameOf(EditObjectVykaz.CelkovaDanZaVozidlaDDP))
            BCalcEditB43CelkovaDanDP.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB44DanDP, NameOf(EditObjectVykaz.DanAleboPreplatokDDPdlaDDP))
            BCalcEditB44DanDP.SetFormat("###0.00")
            BindXpoTextEdit(BCalcEditB45Pocetstran3, NameOf(EditObjectVykaz.PocetStran3oddieluDDP))
            BCalcEditB45Pocetstran3.SetFormatInteger()
            BindXpoTextEdit(BTextEditBankaUcet, NameOf(EditObjectVykaz.BankaUcet))
            BindXpoTextEdit(BTextEditBankaKod, NameOf(EditObjectVykaz.BankaKod))
            BindXpoTextEdit(BTextEditBankaIban, NameOf(EditObjectVykaz.BankaIban))
            BindXpoDateEdit(BDateEditDatumPreplatku, NameOf(EditObjectVykaz.DatumVrateniePreplatku))
            BindXpoDateEdit(BDateEditDatumVyhlasenia, NameOf(EditObjectVykaz.DatumVyhlasenieOSpravnosti))

            ' All three boxes are cleared first so that exactly one ends up checked. Any
            ' DruhPriznania value other than the first two checks the third box. On save, having
            ' no box checked also maps to Opravné_daňové_priznanie, so the two directions match.
            BCheckEditDruhDPpriznanie.Checked() = False
            BCheckEditDruhDPdodatocne.Checked() = False
            BCheckEditDruhDPopravne.Checked() = False
            If EditObjectVykaz.DruhPriznania = eDmvDruhPriznania.Daňové_priznanie Then
                BCheckEditDruhDPpriznanie.Checked() = True
            ElseIf EditObjectVykaz.DruhPriznania = eDmvDruhPriznania.Dodatočné_daňové_priznanie Then
                BCheckEditDruhDPdodatocne.Checked() = True
            Else
                BCheckEditDruhDPopravne.Checked() = True
            End If

            ' A PodavajucaOsoba value not listed below, such as Nikto, leaves all six boxes
            ' unchecked. On save, no checked box maps back to Nikto.
            BCheckEditPodavaDedic.Checked() = False
            BCheckEditPodavaLikvidator.Checked() = False
            BCheckEditPodavaNastupca.Checked() = False
            BCheckEditPodavaSpravca.Checked() = False
            BCheckEditPodavaStatutar.Checked() = False
            BCheckEditPodavaZastupca.Checked() = False
            If EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Dedič Then
                BCheckEditPodavaDedic.Checked() = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Likvidátor Then
                BCheckEditPodavaLikvidator.Checked() = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Právny_nástupca Then
                BCheckEditPodavaNastupca.Checked() = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Správca_v_konkurznom_konaní Then
                BCheckEditPodavaSpravca.Checked() = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Štatutárny_zástupca Then
                BCheckEditPodavaStatutar.Checked() = True
            ElseIf EditObjectVykaz.PodavajucaOsoba = eDmvPodavajucaOsoba.Zástupca Then
                BCheckEditPodavaZastupca.Checked() = True
            Else

            End If

            ' ZiadamPreplatok is copied into the box once here, not through a binding.
            BCheckEditZiadamPreplatok.Checked() = EditObjectVykaz.ZiadamPreplatok
            ' For any VrateniePreplatku value other than the two listed, both boxes stay
            ' unchecked. On save this maps to NeziadamPreplatok.
            If EditObjectVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Poukazkou Then
                BCheckEditPostPoukazka.Checked() = True
                BCheckEditNaUcet.Checked() = False
            ElseIf EditObjectVykaz.VrateniePreplatku = eDmvVrateniePreplatku.Na_ucet Then
                BCheckEditPostPoukazka.Checked() = False
                BCheckEditNaUcet.Checked() = True
            Else
                BCheckEditPostPoukazka.Checked() = False
                BCheckEditNaUcet.Checked() = False
            End If

            ' New records call the record's own VyplnFirmuAdresu. Their type boxes are set later
            ' by the form's VyplnFirmuAdresu through SetEnableDisable. Existing records take the
            ' boxes from FyzickaPravnicka, and any third value checks the ZO box. Each assignment
            ' here also raises the CheckedChanged handler, which only enforces exclusivity because
            ' the record is not new.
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

        ''' <summary>
        ''' Runs after Shown and, deferred through BeginInvoke, after some value changes. For a new
        ''' record it refills the identity and address editors every time it runs.
        ''' </summary>
        Private Sub SetEnableDisable()
            ' Commits pending editor input into the bound object through the WinForms binding
            ' manager, so the state read afterwards includes what was just typed.
            BindingContext(EditCollection).EndCurrentEdit()

            LayCestanaUlozenieDanPrehladov.ContentVisible = True
            If EditObjectVykaz.NovyZaznam Then
                VyplnFirmuAdresu()
            End If
        End Sub

        ''' <summary>
        ''' Runs once the form is first displayed, after InitProperties has bound everything, so the
        ''' company fill writes into live, bound editors.
        ''' </summary>
        Private Sub EditDphVykaz_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            SetEnableDisable()

            If EditMod = EditMod.emNovyText Then
            End If
        End Sub

        Private Sub BImageComboBoxTyp_EditValueChanged(sender As Object, e As EventArgs)
            Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub

        Private Sub BLookUpEditObdDo_EditValueChanged(sender As Object, e As EventArgs)
            NastavPopis()
        End Sub

        Private Sub NastavPopis()
        End Sub


        ''' <summary>
        ''' Writes the check box groups back into their enum properties. The order of the ElseIf
        ''' tests sets precedence if several boxes in a group are somehow checked; for example, FO
        ''' wins over PO. When no box is checked, each group falls to its last value:
        ''' ZahraničnáOsobaNemáIČDPH, Opravné_daňové_priznanie, Nikto and NeziadamPreplatok.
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
            ' Only new records get NaplnVozidlaDoVykazu, and it is called after all enums above
            ' are set.
            If EditObjectVykaz.NovyZaznam Then
                EditObjectVykaz.NaplnVozidlaDoVykazu()
            End If

        End Sub

        Private Sub BCheckEditZamknuty_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditZamknuty.EditValueChanged
            ' BeginInvoke queues SetEnableDisable on the message loop, so it runs after this
            ' handler returns and the check box's new value has settled.
            Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub

        Private Sub BLookUpEditDefinicia_EditValueChanged(sender As Object, e As EventArgs)
            NastavPopis()
            Me.BeginInvoke(New InvokeDelegate(AddressOf SetEnableDisable))
        End Sub

        Private Sub EditUctZav_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
            If napocet Then
            End If
        End Sub


        Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
            LayoutUpgradeReset(sender, e)
        End Sub

        Private Sub ButtonEditCestaNaUlozenieDanPrehladov_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEditCestaNaUlozenieXML.ButtonClick
            ' Commits typed input first, so a path the user typed by hand is in CestaNaUlozenieDMV
            ' before the button either replaces it or opens it.
            BindingContext(EditCollection).EndCurrentEdit()
            If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis Then
                Dim priecinok As String
                ' The folder picker starts in the user directory. An empty result, which the check
                ' below treats as no choice, leaves the stored path unchanged.
                priecinok = SpolFun.VyberPriecinok("Priečinok na ukladanie XML súborov", AplikaciaData.Cesty.UserDir(""))
                If priecinok <> String.Empty Then
                    EditObjectVykaz.CestaNaUlozenieDMV = priecinok
                    ' The editor is also set directly, so it shows the new path at once instead of
                    ' waiting for the binding to refresh.
                    Me.ButtonEditCestaNaUlozenieXML.EditValue = EditObjectVykaz.CestaNaUlozenieDMV
                End If
            Else
                ' Any non-ellipsis button opens the stored folder in a normal window, and only
                ' when a path is set.
                If Not EditObjectVykaz.CestaNaUlozenieDMV.IsEmpty() Then
                    Systemove.OtvorPriecinok(EditObjectVykaz.CestaNaUlozenieDMV, ProcessWindowStyle.Normal)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Makes the FO, PO and ZO boxes behave as one choice. Only a box becoming checked acts.
        ''' Unchecking leaves all three clear, which saves as ZO. Clearing the other two raises this
        ''' handler again, but those calls see Checked False and do nothing.
        ''' </summary>
        Private Sub BCheckEditB01FO_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditB01ZO.CheckedChanged, BCheckEditB01PO.CheckedChanged, BCheckEditB01FO.CheckedChanged
            If CType(sender, ObneDor.Fw.Win.bCheckEdit).Checked Then
                If CType(sender, ObneDor.Fw.Win.bCheckEdit).Name = BCheckEditB01FO.Name AndAlso BCheckEditB01FO.Checked Then
                    BCheckEditB01PO.Checked = False
                    BCheckEditB01ZO.Checked = False
                ElseIf CType(sender, ObneDor.Fw.Win.bCheckEdit).Name = BCheckEditB01PO.Name AndAlso BCheckEditB01PO.Checked Then
                    BCheckEditB01FO.Checked = False
                    BCheckEditB01ZO.Checked = False
                ElseIf CType(sender, ObneDor.Fw.Win.bCheckEdit).Name = BCheckEditB01ZO.Name AndAlso BCheckEditB01ZO.Checked Then
                    BCheckEditB01FO.Checked = False
                    BCheckEditB01PO.Checked = False
                Else
                    BCheckEditB01FO.Checked = False
                    BCheckEditB01PO.Checked = True
                    BCheckEditB01ZO.Checked = False
                End If
                ' For a new record the refill sets the three boxes again from the type of
                ' lAktualnyZamestnavatel, so the checked box follows that type.
                If EditObjectVykaz.NovyZaznam Then
                    VyplnFirmuAdresu()
                End If
                Refresh()
            End If
        End Sub


        ''' <summary>
        ''' Fills form editors, not the record, from lAktualnyZamestnavatel. The values reach
        ''' EditObjectVykaz through the bindings when the next EndCurrentEdit runs. An editor is
        ''' only overwritten when its source is present, so missing data keeps what the editor
        ''' already held.
        ''' </summary>
        Private Sub VyplnFirmuAdresu()
            ' The type sets the boxes. A person fills the name, titles and contacts. A legal
            ' entity fills the trade name and contacts. Any other type only checks ZO. In both
            ' contact cases Telefon is preferred and Mobil is the fallback.
            If lAktualnyZamestnavatel.PravnySubjekt = EnumPravnySubjekt.FyzickaOsoba Then
                BCheckEditB01FO.Checked = True
                BCheckEditB01PO.Checked = False
                BCheckEditB01ZO.Checked = False
                If lAktualnyZamestnavatel.FyzickaOsoba IsNot Nothing Then
                    BTextEditB03Priezvisko.EditValue = lAktualnyZamestnavatel.FyzickaOsoba.Priezvisko
                    BTextEditB04Meno.EditValue = lAktualnyZamestnavatel.FyzickaOsoba?.Meno
                    If lAktualnyZamestnavatel.FyzickaOsoba.Titul IsNot Nothing Then
                        BTextEditB05TitulPred.EditValue = lAktualnyZamestnavatel.FyzickaOsoba?.Titul?.Titul
                    End If
                    If lAktualnyZamestnavatel.FyzickaOsoba.TitulZa IsNot Nothing Then
                        BTextEditB05TitulZa.EditValue = lAktualnyZamestnavatel.FyzickaOsoba?.TitulZa?.TitulZa
                    End If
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
            ' The address source follows the box just checked: the person's postal address for FO,
            ' otherwise the employer's own postal address. If that is missing, the address editors
            ' are left unchanged.
            Dim lAdresa As tAdresa = Nothing
            If BCheckEditB01FO.Checked AndAlso lAktualnyZamestnavatel.FyzickaOsoba IsNot Nothing Then
                If lAktualnyZamestnavatel?.FyzickaOsoba.PostovaAdresa IsNot Nothing Then
                    lAdresa = lAktualnyZamestnavatel?.FyzickaOsoba.PostovaAdresa
                End If
            ElseIf Not BCheckEditB01FO.Checked AndAlso lAktualnyZamestnavatel.PostovaAdresa IsNot Nothing Then
                lAdresa = lAktualnyZamestnavatel.PostovaAdresa
            End If

            If lAdresa IsNot Nothing Then
                BTextEditB08Ulica.EditValue = lAdresa.Ulica
                ' The separator is added only when both parts exist. Supisne "12" with Orientacne
                ' "3" gives "12/3", while "12" with an empty Orientacne gives "12" and an empty
                ' Supisne with "3" gives "3".
                BTextEditB09SupisneCislo.EditValue = String.Format("{0}{2}{1}", lAdresa.Supisne, lAdresa.Orientacne, If(String.IsNullOrEmpty(lAdresa.Supisne) OrElse String.IsNullOrEmpty(lAdresa.Orientacne), String.Empty, "/"))
                ' Spaces are stripped, so "123 45" is stored as "12345". An empty or missing PSC
                ' leaves the editor as it was.
                If Not String.IsNullOrEmpty(lAdresa.PSC) Then BTextEditB10PSC.EditValue = lAdresa.PSC.Replace(" ", String.Empty)
                BTextEditB11Obec.EditValue = lAdresa.Mesto
                If lAdresa.Stat IsNot Nothing Then
                    BTextEditB12Stat.EditValue = lAdresa.Stat.Stat
                Else
                    ' With no state on the address, the fixed name "Slovensko" is written.
                    BTextEditB12Stat.EditValue = "Slovensko"
                End If
            End If

        End Sub


    End Class
End Namespace
