' Edits one vehicle row belonging to a parent tDmvVykaz. InitProperties binds the editors to
' EditDetail, its Vozidlo and its RocnaSadzbaDane, then copies PercentoPreKategoriu1 and
' PercentoPreKategoriu2 into two groups of unbound check boxes. BeforeEditObjectSave reads those
' boxes back into the two enum properties, so the two methods must keep the same box-to-value
' mapping. BLookUpVozidlo_EditValueChanged refreshes read-only labels from values that EditDetail
' and its Vykaz compute, for the statement period and for the same period shifted one year later.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykazDetail
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub InitProperties()
        ' When the row is opened in emPrevzaty mode under a parent, it is attached to that parent
        ' first, so the bindings and labels that go through Vykaz have an object to reach. CType
        ' throws InvalidCastException if the parent is not a tDmvVykaz. The plain And evaluates
        ' both sides, which is harmless here because neither side dereferences anything.
        If EditMod = EditMod.emPrevzaty And ParentObject IsNot Nothing Then EditDetail.Vykaz = CType(ParentObject, tDmvVykaz)

        ' The caption comes from the vehicle's SpzNazov, so Vozidlo must already be set when the
        ' form opens.
        Text = EditDetail.Vozidlo.SpzNazov
        ' The lookup shows SpzNazov from a view of tMotoroveVozidlo and writes the chosen vehicle
        ' to the row's Vozidlo, which drives every "Vozidlo." binding below.
        BindXpoLookupView(BLookUpVozidlo, "SpzNazov", GetView(Of tMotoroveVozidlo)(), "Vozidlo!", {"SpzNazov"})
        BindXpoTextEdit(BTextEditNazovVozidla, "Vozidlo.SpzNazov")
        BindXpoDateEdit(BDateEditPrvaEvidencia, "Vozidlo.VozidloDatumPrvaEvidencia")
        BindXpoDateEdit(BDateEditVznikPovinnosti, "DatumVznikuDanovejPovinnosti")
        BindXpoDateEdit(BDateEditZanikPovinnosti, "DatumZanikuDanovejPovinnosti")
        BindImageComboBoxEditEnum(BComboBoxEditKategoriaVozidla, GetType(eDmvKategoria), "Vozidlo.DmvKategoria")
        ' The vehicle flags and OslobodeneCelyRok are bound only if a vehicle is assigned at this
        ' point. Otherwise these boxes stay unbound for the life of the form.
        If EditDetail.Vozidlo IsNot Nothing Then
            BindXpoCheckEdit(BCheckEditTahac, "Vozidlo.VozidloTahac")
            BindXpoCheckEdit(BCheckEditNaves, "Vozidlo.VozidloNaves")
            BindXpoCheckEdit(BCheckEditPohonVodik, "Vozidlo.VozidloVodikovyPohon")
            BindXpoCheckEdit(BCheckEditPohonPlyn, "Vozidlo.VozidloPlynovyPohon")
            BindXpoCheckEdit(BCheckEditPohonHybrid, "Vozidlo.VozidloHybridnyPohon")
            BindXpoCheckEdit(BCheckEditCeleObdobie, "OslobodeneCelyRok")
            BindXpoCheckEdit(BCheckEditKombinovanaDoprava, "Vozidlo.DmvKombinovanaDoprava")
            BindXpoCheckEdit(BCheckEditElektrickyPohon, "Vozidlo.VozidloElektrickyPohon")
        End If

        BindXpoTextEdit(BTextEditSpzVozidla, "Vozidlo.VozidloSpz")
        BindXpoTextEdit(BCalcEditObjemMotora, "Vozidlo.VozidloObjemMotora")
        ' With ###0.00 as a .NET custom format, values show two decimals and no digit grouping;
        ' for example, 1598.5 is shown as 1598.50.
        BCalcEditObjemMotora.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVykonMotora, "Vozidlo.VozidloVykonMotora")
        BCalcEditVykonMotora.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditHmotnost, "Vozidlo.VozidloHmotnost")
        BCalcEditHmotnost.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditPocetNaprav, "Vozidlo.VozidloPocetNaprav")
        ' The axle count is a whole number, so it uses the integer format instead of two decimals.
        BCalcEditPocetNaprav.SetFormatInteger()

        BindImageComboBoxEditEnum(BImageComboBoxEditDanovnik, GetType(eDmvParagraf3dan), "Vozidlo.DmvDanovnikPar3")
        BindImageComboBoxEditEnum(BComboBoxEditOslobodene, GetType(eDmvParagraf4oslob), "Vozidlo.DmvOslobodeniePar4")
        ' The text editor and the lookup below both show RocnaSadzbaDane. The lookup lists
        ' tDmvSadzba rows with their base rate, description and axle range, so the user can
        ' compare the range with the vehicle's axle count.
        BindXpoTextEdit(BTextEditSadzbaZakladna, "RocnaSadzbaDane.SadzbaZakladna")
        BindXpoLookupView(BLookUpEditXnoSadzba, "SadzbaZakladna", GetView(Of tDmvSadzba)(), "RocnaSadzbaDane!", {"SadzbaZakladna", "PopisSadzby", "PocetNapravOd", "PocetNapravDo"})

        ' Values ending in 1 pair with the start of the period and values ending in 2 with its
        ' end. The labels set when the vehicle changes match ObdobieOd with PercentoPreKategoriu1
        ' and ObdobieDo with PercentoPreKategoriu2.
        BindXpoTextEdit(BCalcEditVoz1rocna14, "RocnaSadzaUpravenaPercentom1")
        BCalcEditVoz1rocna14.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz2rocna14, "RocnaSadzaUpravenaPercentom2")
        BCalcEditVoz2rocna14.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz1rocna16, "RocnaSadzaUpravenaPohon1")
        BCalcEditVoz1rocna16.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz2Rocna16, "RocnaSadzaUpravenaPohon2")
        BCalcEditVoz2Rocna16.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz1rocna18, "RocnaSadzaKombinovanaDoprava1")
        BCalcEditVoz1rocna18.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz2rocna18, "RocnaSadzaKombinovanaDoprava2")
        BCalcEditVoz2rocna18.SetFormat("###0.00")
        ' Months and days of use are whole numbers.
        BindXpoTextEdit(BCalcEditVoz1Mesiace, "PouzitieVozidlaMesiace1")
        BCalcEditVoz1Mesiace.SetFormatInteger()
        BindXpoTextEdit(BCalcEditVoz1dni, "PouzitieVozidlaDni1")
        BCalcEditVoz1dni.SetFormatInteger()
        BindXpoTextEdit(BCalcEditVoz2mesiace, "PouzitieVozidlaMesiace2")
        BCalcEditVoz2mesiace.SetFormatInteger()
        BindXpoTextEdit(BCalcEditVoz2dni, "PouzitieVozidlaDni2")
        BCalcEditVoz2dni.SetFormatInteger()
        BindXpoTextEdit(BCalcEditVoz1dan, "PomernaCastDane1")
        BCalcEditVoz1dan.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz2dan, "PomernaCastDane2")
        BCalcEditVoz2dan.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVyslednaDan, "VyslednaDanZaVozidlo")
        BCalcEditVyslednaDan.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditDDPdan, "DodatocneDPdanPredosla")
        BCalcEditDDPdan.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditDDPdodatocne, "DodatocneDPdanDodatocna")
        BCalcEditDDPdodatocne.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditDDPuhrada, "DodatocneDPdanNaUhradu")
        BCalcEditDDPuhrada.SetFormat("###0.00")

        ' All boxes of the first group are cleared before the stored value is applied, so after
        ' loading at most one of them is checked.
        BCheckEditVoz12O60.Checked = False
        BCheckEditVoz1L15.Checked = False
        BCheckEditVoz1L20.Checked = False
        BCheckEditVoz1L25.Checked = False
        BCheckEditVoz1M50.Checked = False
        BCheckEditVoz1M40.Checked = False
        BCheckEditVoz1M30.Checked = False
        BCheckEditVoz1M20.Checked = False
        BCheckEditVoz1M10.Checked = False
        BCheckEditVoz1N10.Checked = False
        BCheckEditVoz1N20.Checked = False


        ' Each enum value checks one box. The two L_M_zvýšenie values map to the N10 and N20
        ' boxes, not to boxes with L in their names. Any other value, for example Žiadna, leaves
        ' the whole group unchecked.
        If EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15 Then
            BCheckEditVoz1L15.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20 Then
            BCheckEditVoz1L20.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25 Then
            BCheckEditVoz1L25.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10 Then
            BCheckEditVoz1N10.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20 Then
            BCheckEditVoz1N20.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10 Then
            BCheckEditVoz1M10.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20 Then
            BCheckEditVoz1M20.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30 Then
            BCheckEditVoz1M30.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40 Then
            BCheckEditVoz1M40.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50 Then
            BCheckEditVoz1M50.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.O4_zníženie60 Then
            ' BCheckEditVoz12O60 is a single box shared by both groups.
            BCheckEditVoz12O60.Checked = True
        Else
        End If
        ' The shared box is cleared again here. After loading, it therefore shows only
        ' PercentoPreKategoriu2. For example, PercentoPreKategoriu1 = O4_zníženie60 together with
        ' PercentoPreKategoriu2 = Žiadna leaves it unchecked.
        BCheckEditVoz12O60.Checked = False
        BCheckEditVoz2L15.Checked = False
        BCheckEditVoz2L20.Checked = False
        BCheckEditVoz2L25.Checked = False
        BCheckEditVoz2M50.Checked = False
        BCheckEditVoz2M40.Checked = False
        BCheckEditVoz2M30.Checked = False
        BCheckEditVoz2M20.Checked = False
        BCheckEditVoz2M10.Checked = False
        BCheckEditVoz2N10.Checked = False
        BCheckEditVoz2N20.Checked = False

        If EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15 Then
            BCheckEditVoz2L15.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20 Then
            BCheckEditVoz2L20.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25 Then
            BCheckEditVoz2L25.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10 Then
            BCheckEditVoz2N10.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20 Then
            BCheckEditVoz2N20.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10 Then
            BCheckEditVoz2M10.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20 Then
            BCheckEditVoz2M20.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30 Then
            BCheckEditVoz2M30.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40 Then
            BCheckEditVoz2M40.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50 Then
            BCheckEditVoz2M50.Checked = True
        ElseIf EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.O4_zníženie60 Then
            BCheckEditVoz12O60.Checked = True
        Else
        End If

        ' Runs after all bindings and box states are in place.
        InitPanels()
        Return

    End Sub

    Private Sub EnableDisable()

    End Sub

    Private Sub BCalcEditCiastka_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)
        If e.Button.Tag = "HK" Then

        End If
    End Sub

    Private Sub BCalcEditMinRok_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs)

        If e.Button.Tag = "HK" Then
            ' Runs only when MinulyRok returns a year for the form's unit of work. That year's
            ' Nazov is passed with AplikaciaData and the PrehladNaKonciRoka type to
            ' VytvorAppDataPodlaRoka.
            If DataSpolfunEcoSun.MinulyRok(EditUnitOfWork) IsNot Nothing Then
                Dim AppData = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, DataSpolfunEcoSun.MinulyRok(EditUnitOfWork).Nazov, eAplikaciaTyp.PrehladNaKonciRoka)
            End If
        End If
    End Sub

    Private Sub EditUctZavDetail_Shown(sender As Object, e As EventArgs) Handles Me.Shown

    End Sub

    ''' <summary>
    ''' The order of the tests decides the result when several boxes are checked. The shared O60 box
    ''' wins, then L15, L20, L25, N10, N20, M50, M40, M30, M20 and M10, and no checked box gives
    ''' Žiadna. For example, with both L20 and M30 checked, PercentoPreKategoriu1 becomes
    ''' L_M_zníženie20.
    ''' </summary>
    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave

        If BCheckEditVoz12O60.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.O4_zníženie60
        ElseIf BCheckEditVoz1L15.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
        ElseIf BCheckEditVoz1L20.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
        ElseIf BCheckEditVoz1L25.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
        ElseIf BCheckEditVoz1N10.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
        ElseIf BCheckEditVoz1N20.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
        ElseIf BCheckEditVoz1M50.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
        ElseIf BCheckEditVoz1M40.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
        ElseIf BCheckEditVoz1M30.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
        ElseIf BCheckEditVoz1M20.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
        ElseIf BCheckEditVoz1M10.Checked Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
        Else
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.Žiadna
        End If
        ' The second group uses the same order. Because the shared box is tested first in both
        ' chains, checking it sets both properties to O4_zníženie60 whatever else is checked.
        If BCheckEditVoz12O60.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.O4_zníženie60
        ElseIf BCheckEditVoz2L15.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
        ElseIf BCheckEditVoz2L20.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
        ElseIf BCheckEditVoz2L25.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
        ElseIf BCheckEditVoz2N10.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
        ElseIf BCheckEditVoz2N20.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
        ElseIf BCheckEditVoz2M50.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
        ElseIf BCheckEditVoz2M40.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
        ElseIf BCheckEditVoz2M30.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
        ElseIf BCheckEditVoz2M20.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
        ElseIf BCheckEditVoz2M10.Checked Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
        Else
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.Žiadna
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are passed to the base form's LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' The labels are rebuilt from EditDetail's computed properties whenever the vehicle changes.
    ''' Each label keeps its text until the next change, and EditDetail.Vykaz must be set.
    ''' </summary>
    Private Sub BLookUpVozidlo_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpVozidlo.EditValueChanged
        Dim uow As New UnitOfWorkEcoSun(AplikaciaData)
        ' Dates use ToShortDateString, so their format follows the current culture.
        SimpleLabelItemVek1.Text = EditDetail.Vykaz.ObdobieOd.ToShortDateString
        ' Ages are shown as a number followed by the fixed word "mesiacov", with
        ' EnumHelper.GetDescription used for the rate-change text.
        SimpleLabelItemVek2.Text = EditDetail.VekVozidlaZaciatok.ToString + " mesiacov"
        SimpleLabelItemVek3.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu1)
        SimpleLabelItemVek4.Text = EditDetail.Vykaz.ObdobieDo.ToShortDateString
        SimpleLabelItemVek5.Text = EditDetail.VekVozidlaKoniec.ToString + " mesiacov"
        SimpleLabelItemVek6.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu2)

        ' The second block repeats the layout for the period one year later, using AddYears(1) on
        ' both ends and the Predd variants of the computed values.
        SimpleLabelItemVek15.Text = EditDetail.Vykaz.ObdobieOd.AddYears(1).ToShortDateString
        SimpleLabelItemVek16.Text = EditDetail.VekVozidlaZaciatokPredd.ToString + " mesiacov"
        SimpleLabelItemVek18.Text = EditDetail.Vykaz.ObdobieDo.AddYears(1).ToShortDateString
        SimpleLabelItemVek19.Text = EditDetail.VekVozidlaKoniecPredd.ToString + " mesiacov"
        ' The choice depends on the year of ObdobieOd itself, not on the shifted date. A period
        ' starting in 2023 reads the Predd properties, and one starting in 2024 or later reads the
        ' Predd25 properties.
        If EditDetail.Vykaz.ObdobieOd.Year >= 2024 Then
            SimpleLabelItemVek17.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu1Predd25)
            SimpleLabelItemVek20.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu2Predd25)
        Else
            SimpleLabelItemVek17.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu1Predd)
            SimpleLabelItemVek20.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu2Predd)
        End If
        ' Amounts are built with the default ToString plus " EUR", so unlike the editors they are
        ' not fixed to two decimals.
        SimpleLabelItemVek21.Text = EditDetail.RocnaSadzbaUpravena1Predd.ToString + " EUR"
        SimpleLabelItemVek22.Text = EditDetail.RocnaSadzbaUpravena2Predd.ToString + " EUR"
        SimpleLabelItemVek23.Text = EditDetail.PouzitieVozidlaMesiace1Predd.ToString + " mesiacov"
        SimpleLabelItemVek24.Text = EditDetail.PouzitieVozidlaMesiace2Predd.ToString + " mesiacov"
        SimpleLabelItemVek25.Text = EditDetail.PomernaCastDane1Predd.ToString + " EUR"
        SimpleLabelItemVek26.Text = EditDetail.PomernaCastDane2Predd.ToString + " EUR"
        ' The total is VyslednaDanZaVozidloPredd, with "Spolu" before it and " EUR" after it.
        SimpleLabelItemVek27.Text = "Spolu " + EditDetail.VyslednaDanZaVozidloPredd.ToString + " EUR"
    End Sub
End Class
End Namespace
