' Drives the inspection edit form: it shows or hides the billing, revision-report and work-output
' sections, binds their controls, and fills a new inspection from its parent organisation or
' device. The title shown on the form comes from GetTitle, which builds it from up to six
' configured slots. That same title is reused for the task description and the reminder text.
' BeforeSave runs its steps in a fixed order: task fields, item states, overall device state,
' per-device processing, moving replaced inspections, then the reminder. Ticking or unticking the
' completed checkbox enables or clears the result fields through NastavDokoncenie.
#Region "Imports"
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports DevExpress.XtraScheduler
Imports ObneDor.EcoSun.Win.Platby
Imports DevExpress.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Win
Imports DevExpress.XtraLayout
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.Office.Utils

#End Region

Namespace EcoSun.Win.Vtz
Partial Public Class EditPrehliadka
    Inherits ObneDor.Fw.Win._frmEditDetail


    ''' <summary>
    ''' The billing group appears only when the module is visible and the current user's access to
    ''' "ZobrazitCenyVTZ" is exactly Vsetko. Any lower access level hides the whole group, and the
    ''' billing controls are then left unbound.
    ''' </summary>
    Private Sub InitFakturacia()
        If AplikaciaData.DajViditelnost("VtzModulyFakturacia") AndAlso AplikaciaData.AktualnyUzivatel.Pristup("ZobrazitCenyVTZ") = ePristup.Vsetko Then
            LayoutControlGroupFakturacia.Visibility = LayoutVisibility.Always
            CreateLayoutItem("panelFakturacia", panelFakturacia)
            Me.BindXpoCheckEdit(panelFakturacia.BCheckEditFakturacia, "Fakturacia")
            Me.BindXpoTextEdit(panelFakturacia.BTextEditCisloFaktury, "CisloFaktury")
            Me.BindXpoTextEdit(panelFakturacia.BCalcEditCena, "Cena")
            Me.BindXpoTextEdit(panelFakturacia.BMemoEditPoznamka, "FakturaciaPoznamka")
        Else
            LayoutControlGroupFakturacia.Visibility = LayoutVisibility.Never
        End If
    End Sub
    ''' <summary>
    ''' Places a control in the revision-report layout group. The item is named "Lay" plus the field
    ''' name, its caption is hidden, and the control fills the item, so the panel takes up the whole
    ''' cell.
    ''' </summary>
    Private Function CreateLayoutItemRS(ByVal pole As String, ByVal ctrl As System.Windows.Forms.Control) As LayoutControlItem

        Dim it As LayoutControlItem = LayoutControlGroupReviznaSprava.AddItem(pole, ctrl)
        it.Text = pole
        it.Name = "Lay" & pole
        it.FillControlToClientArea = True
        it.TextVisible = False
        CreateLayoutItemRS = it

    End Function
    ''' <summary>
    ''' When the module is hidden, the group is collapsed and nothing is bound. Code that later
    ''' reaches panelReviznaSprava, such as the Load handler, checks the same visibility flag first.
    ''' </summary>
    Private Sub InitReviznaSprava()
        If AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy") Then
            LayoutControlGroupReviznaSprava.Visibility = LayoutVisibility.Always
            CreateLayoutItemRS("panelReviznaSprava", panelReviznaSprava)

            ' The radio group is bound by SelectedIndex, with formatting enabled.
            ' TypReviznejSpravy is therefore stored as the index of the selected option, so the
            ' order of the radio items must match the values of that field.
            panelReviznaSprava.BRadioGroupTypRevSpravy.DataBindings.Add(New System.Windows.Forms.Binding("SelectedIndex", EditCollection, "TypReviznejSpravy", True))
            Me.BindXpoTextEdit(panelReviznaSprava.BTextEditKlucoveSlovo, "KlucoveSlovo")
            Me.BindXpoTextEdit(panelReviznaSprava.BTextEditCisloReviznejSpravy, "CisloRevSpravy")
            Me.BindXpoCheckEdit(panelReviznaSprava.BCheckEditKopirovPredch, "KopirovatRevSpravu")
        Else
            LayoutControlGroupReviznaSprava.Visibility = LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' Does the same as CreateLayoutItemRS, but places the control in the work-output group.
    ''' </summary>
    Private Function CreateLayoutItemVykonyPrac(ByVal pole As String, ByVal ctrl As System.Windows.Forms.Control) As LayoutControlItem

        Dim it As LayoutControlItem = LayoutControlGroupVykonyPrac.AddItem(pole, ctrl)
        it.Text = pole
        it.Name = "Lay" & pole
        it.FillControlToClientArea = True
        it.TextVisible = False
        CreateLayoutItemVykonyPrac = it

    End Function
    ''' <summary>
    ''' Unlike the other sections, this one creates a new subFormVykonyPrac on each call. It should
    ''' therefore run once per form, before the bindings below are made.
    ''' </summary>
    Private Sub InitVykonyPrac()
        If AplikaciaData.DajViditelnost("VtzModulyVykonyPrac") Then
            LayoutControlGroupVykonyPrac.Visibility = LayoutVisibility.Always
            panelVykonyPrac = New subFormVykonyPrac
            CreateLayoutItemVykonyPrac("panelVykonyPrac", panelVykonyPrac)
            Me.BindXpoTextEdit(panelVykonyPrac.BCalcEditPocetRevidovanychKusov, "PocetRevidovanychKusov")
            Me.BindXpoCheckEdit(panelVykonyPrac.BCheckEditPrvaPrehliadka, "PrvaPrehliadka")

        Else
            LayoutControlGroupVykonyPrac.Visibility = LayoutVisibility.Never
        End If
    End Sub


    ''' <summary>
    ''' The parent must be a tOrganizacia, a tZariadenie or Nothing. The type test is an exact
    ''' match, so a subclass of tOrganizacia would reach the DirectCast to tZariadenie instead.
    ''' </summary>
    Private Sub FieldsFromParentZariadenie()
        If ParentObject IsNot Nothing AndAlso ParentObject.GetType Is GetType(tOrganizacia) Then
            EditObjectPrehliadka.Organizacia = DirectCast(ParentObject, tOrganizacia)
            ' With an organisation as the parent, no device is set, and both organisation fields
            ' point to that same parent.
            EditObjectPrehliadka.OrganizaciaPrehliadky = DirectCast(ParentObject, tOrganizacia)
        Else
            Dim zar As tZariadenie = DirectCast(ParentObject, tZariadenie)
            ' With no parent, the new inspection keeps whatever defaults it already has.
            If zar Is Nothing Then Return
            EditObjectPrehliadka.Zariadenie = zar
            If zar.Organizacia IsNot Nothing Then
                EditObjectPrehliadka.Organizacia = zar.Organizacia
                EditObjectPrehliadka.OrganizaciaPrehliadky = zar.Organizacia
            End If
            If zar.Prevadzka IsNot Nothing Then EditObjectPrehliadka.Prevadzka = zar.Prevadzka
        End If
    End Sub

    ''' <summary>
    ''' The order matters here. NovyZaznam fills a new record from its parent before the defects
    ''' section and billing are set up with the current Dokoncene value.
    ''' </summary>
    Private Sub EditPrehliadky_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        NovyZaznam()
        NovyZaznamVNedostatkoch(EditObjectPrehliadka.Dokoncene)
        NastavFakturaciu()

        If AplikaciaData.DajViditelnost("VtzModulyRevizneSpravy") Then
            ' Chimney revisions hide the items for copying the previous report and for unlocking.
            ' Every other device kind, and an inspection with no device, shows them.
            If EditObjectPrehliadka.Zariadenie IsNot Nothing AndAlso EditObjectPrehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.revizia_komina Then
                panelReviznaSprava.LayoutControlItemKopirovatRS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                panelReviznaSprava.LayoutControlItemUnlock.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Else
                panelReviznaSprava.LayoutControlItemKopirovatRS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                panelReviznaSprava.LayoutControlItemUnlock.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If
    End Sub

    ''' <summary>
    ''' Called at the start of BeforeSave, so the task copy of the inspection always carries the
    ''' current title and description.
    ''' </summary>
    Private Sub NaplnPoliaUlohy()
        EditObjectPrehliadka.PlanAktivita = DatoveFunkcieEcosun.GetTypAktivityByNazov(EcoSun.Data.Konstanty.STR_TypUlohyPrehliadkyVtz, EditUnitOfWork, True)
        EditObjectPrehliadka.Zadanie = GetTitle()
        EditObjectPrehliadka.PopisUlohy = EditObjectPrehliadka.PopisPrehliadky
    End Sub

    ''' <summary>
    ''' On a new record, the kind of device is taken from the form's DruhVtz and the inspection is
    ''' marked as all-day. The report and unlock buttons are disabled there and enabled for existing
    ''' records. The null check covers forms where the revision-report panel was never set up.
    ''' </summary>
    Private Sub NovyZaznam()
        If EditMod = Fw.Win.EditMod.NewRecord Then
            EditObjectPrehliadka.DruhVtz = DruhVtz
            EditObjectPrehliadka.CelyDen = True

            FieldsFromParentZariadenie()

            If panelReviznaSprava IsNot Nothing Then
                panelReviznaSprava.BSimpleButtonReviznaSprava.Enabled = False
                panelReviznaSprava.BSimpleButtonUnlock.Enabled = False
            End If
        Else
            If panelReviznaSprava IsNot Nothing Then
                panelReviznaSprava.BSimpleButtonReviznaSprava.Enabled = True
                panelReviznaSprava.BSimpleButtonUnlock.Enabled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' The device is taken from the inspection itself, or else from the parent object. When the
    ''' inspection has no device, the parent must be a tZariadenie or Nothing.
    ''' </summary>
    Private Function GetTitle() As String
        Dim Zar As tZariadenie
        If EditObjectPrehliadka.Zariadenie IsNot Nothing Then
            Zar = EditObjectPrehliadka.Zariadenie
        Else
            Zar = DirectCast(ParentObject, tZariadenie)
        End If

        Dim S As String = String.Empty
        ' Each of the global settings VtzNazovPrehliadky1 to VtzNazovPrehliadky6 picks one part of
        ' the title. Slots with no value are skipped entirely.
        For i As Integer = 1 To 6
            Dim tmpidUdaj As Object = AplikaciaData.Nastavenia.Global.GetMemberValue("VtzNazovPrehliadky" & i.ToString)
            If MaHodnotu(tmpidUdaj) Then
                Dim idUdaj As enumUdajePrehliadky = CType(tmpidUdaj, enumUdajePrehliadky)
                Select Case idUdaj
                    Case enumUdajePrehliadky.Prehliadka : S += "Prehliadka"
                    Case enumUdajePrehliadky.Druh_VTZ : If Zar IsNot Nothing Then S += Zar.DruhVtz.ToString
                    ' Kind and performer both prefer the values from the linked inspection
                    ' definition, and fall back to the inspection's own fields only when there is
                    ' no definition.
                    Case enumUdajePrehliadky.Druh_prehliadky
                        If EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                            If EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky IsNot Nothing Then S += EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.DruhPrehliadky.Nazov
                        Else
                            If EditObjectPrehliadka.DruhPrehliadky IsNot Nothing Then S += EditObjectPrehliadka.DruhPrehliadky.Nazov
                        End If
                    Case enumUdajePrehliadky.Vykonávateľ_prehliadky :
                        If EditObjectPrehliadka.DefiniciaPrehliadky IsNot Nothing Then
                            If EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky IsNot Nothing Then S += EditObjectPrehliadka.DefiniciaPrehliadky.Definicia.VykonavatelPrehliadky.Vykonavatel
                        Else
                            If EditObjectPrehliadka.VykonavatelPrehliadky IsNot Nothing Then S += EditObjectPrehliadka.VykonavatelPrehliadky.Vykonavatel
                        End If
                    Case enumUdajePrehliadky.Evidenčné_číslo_zariadenia : If Zar IsNot Nothing Then S += Zar.EvidencneCislo
                    Case enumUdajePrehliadky.Názov_zariadenia : If Zar IsNot Nothing Then S += Zar.Nazov
                    Case enumUdajePrehliadky.Organizácia : If Zar IsNot Nothing AndAlso Zar.Organizacia IsNot Nothing Then S += Zar.Organizacia.Nazov
                End Select

                ' Every filled slot except Nič adds the separator, even when its part was empty,
                ' and only slot 6 never adds one. For example, with slot 1 set to Prehliadka, slot
                ' 2 set to Názov_zariadenia for a device named Kotol, slots 3 to 6 empty and
                ' separator " - ", the result is "Prehliadka - Kotol - ".
                If idUdaj <> enumUdajePrehliadky.Nič AndAlso i <> 6 Then S += AplikaciaData.Nastavenia.Global.VtzOddelovacUdajov

            End If
        Next

        Return S

    End Function

    Public Sub OznaceniePrehliadky()
        LCOznaceniePrehliadky.Text = GetTitle()
    End Sub

    ''' <summary>
    ''' The label is filled before the base FormLoad runs.
    ''' </summary>
    Public Overrides Sub FormLoad()
        OznaceniePrehliadky()
        MyBase.FormLoad()
    End Sub

    ''' <summary>
    ''' The reminder date is computed only when MaHodnotu reports no value for
    ''' DurationEditPrehliadka.
    ''' </summary>
    Private Sub PripravPripomienku()
        Dim PocetDni As Integer = AplikaciaData.Nastavenia.Uzivatel.VtzPrehliadkyPripPocDniPred

        If Not MaHodnotu(DurationEditPrehliadka) Then
            ' The user setting counts days before the due date, so it is negated. A setting of 5
            ' gives Termin minus 5 days, and a setting of 0 or less falls back to 2 days before.
            If PocetDni > 0 Then
                PocetDni *= -1
            Else
                PocetDni = -2
            End If

            ' Both branches store the same date, so the reminder is always realigned to the
            ' current Termin. An earlier manual reminder date does not survive a save.
            If EditObjectPrehliadka.PripomienkaTermin = CDate(Nothing) Then
                EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(PocetDni)
            ElseIf EditObjectPrehliadka.PripomienkaTermin <> EditObjectPrehliadka.Termin.AddDays(PocetDni) Then
                EditObjectPrehliadka.PripomienkaTermin = EditObjectPrehliadka.Termin.AddDays(PocetDni)
            End If
            ' The reminder text is set only when it is still Nothing. The title is wrapped in
            ' <Title> tags, and an existing reminder text is kept as it is.
            If EditObjectPrehliadka.Pripomienka Is Nothing Then EditObjectPrehliadka.Pripomienka = "<Title>" & GetTitle() & "</Title>"
        End If
    End Sub

    ''' <summary>
    ''' Always returns Pokracovat, so this override never cancels the save.
    ''' </summary>
    Public Overrides Function BeforeSave(TypSave As Fw.Win.SavedType) As Fw.Win.OdpovedPredSaved
        NaplnPoliaUlohy()
        ' This flag is captured before anything else changes the object. It is true for a new
        ' record or when Dokoncene or Datum was changed, and it decides whether replaced
        ' inspections have their due dates moved.
        Dim dd As Boolean = EditObjectPrehliadka.NovyZaznam OrElse EditObjectPrehliadka.PoleBoloZmenene("Dokoncene", Nothing) OrElse EditObjectPrehliadka.PoleBoloZmenene("Datum", Nothing)

        ' Item states are written once per completed inspection, guarded by ZapisanyStavPoloziek.
        ' They are written only when the device has at least one item.
        If EditObjectPrehliadka.Dokoncene AndAlso Not EditObjectPrehliadka.ZapisanyStavPoloziek Then


            If EditObjectPrehliadka.Zariadenie IsNot Nothing AndAlso EditObjectPrehliadka.Zariadenie.Polozky IsNot Nothing AndAlso EditObjectPrehliadka.Zariadenie.Polozky.Count > 0 Then
                ZapisStavPoloziek()
            End If

        End If

        If EditObjectPrehliadka.Dokoncene Then NastavCelkovyStavZariadenia()
        ' The inspection object itself is passed only when the form has no parent. With a parent,
        ' only the device is passed, along with Nothing.
        If ParentObject Is Nothing Then
            DatoveFunkcieVtz.PrehliadkaJedna(EditObjectPrehliadka.GetZariadenie(), EditObjectPrehliadka)
        Else
            DatoveFunkcieVtz.PrehliadkaJedna(EditObjectPrehliadka.GetZariadenie(), Nothing)
        End If

        PosunTerminNahradenychPrehliadok(dd)


        ' The reminder is prepared only when the reminder checkbox holds True. An unset checkbox
        ' is treated as unticked.
        If MaHodnotu(BCheckEditPripomienkaPrehliadka.EditValue) AndAlso BCheckEditPripomienkaPrehliadka.EditValue = True Then PripravPripomienku()


        ' ParentPanel is used without a null check, so it must be assigned before a save.
        ParentPanel.RefreshGrid()


        Return OdpovedPredSaved.Pokracovat
    End Function

    ''' <summary>
    ''' Layout upgrades are passed to the shared reset routine, which is what handles a saved layout
    ''' that no longer matches the designer layout.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The completed checkbox is the only source of Enab. Every result field is enabled or disabled
    ''' from it, so this must run again whenever the checkbox changes.
    ''' </summary>
    Private Sub NastavDokoncenie(Optional Zmena As Boolean = False)
        Dim Enab As Boolean = DirectCast(BCheckDokoncena, CheckEdit).Checked
        Me.BDateEditDatum.Enabled = Enab
        Me.BLookUpEditVykonal.Enabled = Enab
        Me.BTextEditCisloRevSpravy.Enabled = Enab
        Me.BLookUpstav.Enabled = Enab
        Me.BDateEditDatumOdstranenia.Enabled = Enab
        Me.BTextEditMeno.Enabled = Enab
        Me.BTextEditPritomny.Enabled = Enab
        Me.BTextEditPopis.Enabled = Enab
        Me.BCheckEditSchopne.Enabled = Enab
        Me.BCheckEditVyradene.Enabled = Enab

        ' The accessory groups PU1 and PU2 are shown only for devices of kind Uzavery. Without a
        ' device, their current visibility is left untouched.
        If EditObjectPrehliadka.Zariadenie IsNot Nothing Then
            If EditObjectPrehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.Uzavery Then
                Me.GroupPrislusenstvoPU1.Visibility = LayoutVisibility.Always
                Me.GroupPrislusenstvoPU2.Visibility = LayoutVisibility.Always
            Else
                Me.GroupPrislusenstvoPU1.Visibility = LayoutVisibility.Never
                Me.GroupPrislusenstvoPU2.Visibility = LayoutVisibility.Never

            End If
        End If
        ' Without a hydrant, the hose, nozzle, valve, access, marking and pressure fields stay
        ' disabled whatever the completed state is. The hose and nozzle descriptions are also
        ' cleared.
        If EditObjectPrehliadka.ZariadenieHydrant Is Nothing Then
            Me.BTextEditPopisHadica.Enabled = False
            Me.BTextEditPopisPrudnica.Enabled = False
            Me.BCheckEditVyhovujeHadica.Enabled = False
            Me.BCheckEditVyhovujePrudnica.Enabled = False
            Me.BLookUpEditXnoSchopnostHadice.Enabled = False
            Me.BLookUpEditXnoSchopnostPrudnice.Enabled = False

            Me.BTextEditPopisHadica.EditValue = String.Empty
            Me.BTextEditPopisPrudnica.EditValue = String.Empty
            Me.BCheckEditVyhovujeHadica.Enabled = False
            Me.BCheckEditVyhovujePrudnica.Enabled = False
            Me.BLookUpEditXnoSchopnostHadice.Enabled = False
            Me.BLookUpEditXnoSchopnostPrudnice.Enabled = False
            Me.BLookUpEditXnoStavHlavnyUzaver.Enabled = False
            Me.BLookUpEditXnoStavPristup.Enabled = False
            Me.BLookUpEditXnoStavOznacenia.Enabled = False
            Me.BTextEditPopisHlavnyUzaver.Enabled = False
            Me.BTextEditPopisPristup.Enabled = False
            Me.BTextEditPopisOznacenia.Enabled = False
            Me.BCheckEditVyhovujeUzaver.Enabled = False
            Me.BCheckEditVyhovujePristup.Enabled = False
            Me.BCheckEditVyhovujeOznacenie.Enabled = False
            Me.BTextEditPracovnyTlak.Enabled = False
            Me.BTextEditSkusobnyTlak.Enabled = False
            Me.BCheckEditVyhovujeTlakSkuske.Enabled = False
        Else

            Me.BTextEditPopisHadica.Enabled = Enab
            Me.BTextEditPopisPrudnica.Enabled = Enab
            Me.BCheckEditVyhovujeHadica.Enabled = Enab
            Me.BCheckEditVyhovujePrudnica.Enabled = Enab
            Me.BLookUpEditXnoSchopnostHadice.Enabled = Enab
            Me.BLookUpEditXnoSchopnostPrudnice.Enabled = Enab
            Me.BLookUpEditXnoStavHlavnyUzaver.Enabled = Enab
            Me.BLookUpEditXnoStavPristup.Enabled = Enab
            Me.BLookUpEditXnoStavOznacenia.Enabled = Enab
            Me.BTextEditPopisHlavnyUzaver.Enabled = Enab
            Me.BTextEditPopisPristup.Enabled = Enab
            Me.BTextEditPopisOznacenia.Enabled = Enab
            Me.BCheckEditVyhovujeUzaver.Enabled = Enab
            Me.BCheckEditVyhovujePristup.Enabled = Enab
            Me.BCheckEditVyhovujeOznacenie.Enabled = Enab
            Me.BTextEditPracovnyTlak.Enabled = Enab
            Me.BTextEditSkusobnyTlak.Enabled = Enab
            Me.BCheckEditVyhovujeTlakSkuske.Enabled = Enab
            Me.BLookUpEditCelistvost.Enabled = Enab
            Me.BLookUpEditStitok.Enabled = Enab
            Me.BLookUpEditOznacenie.Enabled = Enab
            Me.BLookUpEditOznacenieUnik.Enabled = Enab
            Me.BLookUpEditPohybKonstrukcia.Enabled = Enab
            Me.BLookUpEditZatvorZar.Enabled = Enab
            Me.BLookUpEditOvladacieZar.Enabled = Enab
            Me.BLookUpEditKoordinator.Enabled = Enab
            Me.BLookUpEditBezpMechanizmus.Enabled = Enab
            Me.BLookUpEditSpustMech.Enabled = Enab
            Me.BLookUpEditSeparacneZar.Enabled = Enab
            Me.BLookUpEditDodavkaEnergie.Enabled = Enab
            Me.BLookUpEditSignalizacia.Enabled = Enab
            Me.BLookUpEditZavesy.Enabled = Enab
            Me.BLookUpEditZamok.Enabled = Enab
            Me.BLookUpEditZastrc.Enabled = Enab
            Me.BLookUpEditKlucka.Enabled = Enab
            Me.BLookUpEditSamozatvarac.Enabled = Enab
            Me.BLookUpEditKoordinator2.Enabled = Enab
            Me.BLookUpEditPosuvneCasti.Enabled = Enab
            Me.BLookUpEditTesnenia.Enabled = Enab
            Me.BLookUpEditNapenPaska.Enabled = Enab
            Me.BLookUpEditPovrchUprava.Enabled = Enab

        End If
        ' Unticking clears the result values: dates go to the default date, lookups to Nothing,
        ' texts to empty, checkboxes to False and pressures to 0. Re-ticking therefore starts with
        ' empty results.
        If Enab = False Then
            Me.BDateEditDatum.EditValue = CDate(Nothing)
            Me.BLookUpEditVykonal.EditValue = Nothing
            Me.BTextEditPritomny.EditValue = String.Empty
            Me.BTextEditCisloRevSpravy.EditValue = String.Empty
            Me.BLookUpstav.EditValue = Nothing
            Me.BDateEditDatumOdstranenia.EditValue = CDate(Nothing)
            Me.BTextEditMeno.EditValue = String.Empty
            Me.BTextEditPopis.EditValue = String.Empty
            Me.BTextEditPopisHadica.EditValue = String.Empty
            Me.BTextEditPopisPrudnica.EditValue = String.Empty
            Me.BCheckEditSchopne.Enabled = False
            Me.BCheckEditVyradene.Enabled = False

            Me.BCheckEditVyhovujeHadica.EditValue = False
            Me.BCheckEditVyhovujePrudnica.EditValue = False
            Me.BLookUpEditXnoSchopnostHadice.EditValue = Nothing
            Me.BLookUpEditXnoSchopnostPrudnice.EditValue = Nothing
            Me.BLookUpEditXnoStavHlavnyUzaver.EditValue = Nothing
            Me.BLookUpEditXnoStavPristup.EditValue = Nothing
            Me.BLookUpEditXnoStavOznacenia.EditValue = Nothing
            Me.BTextEditPopisHlavnyUzaver.EditValue = String.Empty
            Me.BTextEditPopisPristup.EditValue = String.Empty
            Me.BTextEditPopisOznacenia.EditValue = String.Empty
            Me.BCheckEditVyhovujeUzaver.EditValue = False
            Me.BCheckEditVyhovujePristup.EditValue = False
            Me.BCheckEditVyhovujeOznacenie.EditValue = False
            Me.BLookUpEditXnoStavHlavnyUzaver.Enabled = False
            Me.BLookUpEditXnoStavPristup.Enabled = False
            Me.BLookUpEditXnoStavOznacenia.Enabled = False
            Me.BTextEditPopisHlavnyUzaver.Enabled = False
            Me.BTextEditPopisPristup.Enabled = False
            Me.BTextEditPopisOznacenia.Enabled = False
            Me.BCheckEditVyhovujeUzaver.Enabled = False
            Me.BCheckEditVyhovujePristup.Enabled = False
            Me.BCheckEditVyhovujeOznacenie.Enabled = False
            Me.BTextEditPracovnyTlak.EditValue = 0
            Me.BTextEditSkusobnyTlak.EditValue = 0
            Me.BCheckEditVyhovujeTlakSkuske.EditValue = False
            Me.BTextEditPracovnyTlak.Enabled = False
            Me.BTextEditSkusobnyTlak.Enabled = False
            Me.BCheckEditVyhovujeTlakSkuske.Enabled = False
        Else
            If AplikaciaData.Nastavenia.Global.VtzMeraniaPriVykonaniPrehliadky Then
                ' When the global setting asks for measurements at inspection time, all
                ' measurements of the device are copied. This happens only if the inspection has
                ' none yet, so ticking again does not duplicate them.
                If EditObjectPrehliadka.Veliciny.Count = 0 Then
                    DatoveFunkcieVtz.KopirujVsetkyMeraniaNaPrehliadku(EditObjectPrehliadka.Zariadenie, EditObjectPrehliadka)
                End If
            End If
        End If


        ' The defects section is refreshed with the completed state stored on the inspection.
        NovyZaznamVNedostatkoch(EditObjectPrehliadka.Dokoncene)

    End Sub


    ''' <summary>
    ''' The fields are updated first. The revision report number is then assigned only when the box
    ''' becomes ticked.
    ''' </summary>
    Private Sub BCheckDokoncena_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckDokoncena.CheckedChanged

        NastavDokoncenie(True)


        If DirectCast(BCheckDokoncena, CheckEdit).EditValue = True Then
            NastavCisloRevSpravy()
        End If

    End Sub

End Class
End Namespace
