' Fills and saves an editor for one tDmvVykazDetail row, which links a vehicle to a statement
' (tDmvVykaz). InitProperties binds each editor to a property path on EditDetail: either a member
' of the row itself or a member reached through its Vozidlo or RocnaSadzbaDane reference. It also
' sets the check boxes that have no binding from the row's current values. The save handler reads
' the percentage boxes back into PercentoPreKategoriu1 and PercentoPreKategoriu2, so it and
' InitProperties must agree on which box stands for which enum value. The vehicle lookup's change
' handler refreshes read-only labels from computed row properties, and KategoriaM turns an age in
' months into a reduction band.
Imports System.Resources
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraReports.UI
Imports DevExpress.LookAndFeel

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykazDetail_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds every editor and initialises the unbound check boxes. It must run while EditDetail
    ''' holds the row being edited, because each path below is resolved against it.
    ''' </summary>
    Private Sub InitProperties()
        ' In add mode the row is attached to the parent statement before anything reads
        ' EditDetail.Vykaz, which the vehicle-change handler needs for its period dates.
        If EditMod = EditMod.ADD_VIEW And ParentObject IsNot Nothing Then
            Dim par As tDmvVykaz
            ' The implicit conversion requires ParentObject to be a tDmvVykaz; any other type
            ' fails with an invalid cast at run time.
            par = ParentObject
            EditDetail.Vykaz = par
        End If


        ' The title is read from the vehicle before the Nothing check further down, so the row
        ' needs a vehicle by this point.
        Me.Text = EditDetail.Vozidlo.SpzNazov
        ' In the XPO path, the trailing "!" binds the lookup to the Vozidlo reference itself
        ' rather than to one of its members. Picking a row therefore replaces the vehicle, and
        ' BLookUpVozidlo_EditValueChanged then rebuilds the labels.
        BindXpoLookupView(BLookUpVozidlo, NameOf(tMotoroveVozidlo.SpzNazov), GetView(Of tMotoroveVozidlo)(Nothing, Nothing),
                          NameOf(tDmvVykazDetail.Vozidlo) + "!", New String() {NameOf(tMotoroveVozidlo.SpzNazov)}, 0)

        ' Dotted paths go through the Vozidlo reference, so edits here change the referenced
        ' tMotoroveVozidlo, not fields of the detail row.
        BindXpoTextEdit(BTextEditNazovVozidla, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.SpzNazov))


        BindXpoDateEdit(BDateEditPrvaEvidencia, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloDatumPrvaEvidencia))
        ' The start and end dates of the duty are stored on the detail row itself, unlike the
        ' first-registration date above, which belongs to the vehicle.
        BindXpoDateEdit(BDateEditVznikPovinnosti, NameOf(tDmvVykazDetail.DatumVznikuDanovejPovinnosti))
        BindXpoDateEdit(BDateEditZanikPovinnosti, NameOf(tDmvVykazDetail.DatumZanikuDanovejPovinnosti))

        BindImageComboBoxEditEnum(BComboBoxEditKategoriaVozidla, GetType(eDmvKategoria), NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.DmvKategoria), False)
        ' The drive-type and exemption boxes are bound only when a vehicle exists; otherwise they
        ' keep whatever state the designer gave them.
        If EditDetail.Vozidlo IsNot Nothing Then
            BindXpoCheckEdit(BCheckEditPohonVodik, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloVodikovyPohon))
            BindXpoCheckEdit(BCheckEditPohonPlyn, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloPlynovyPohon))
            BindXpoCheckEdit(BCheckEditPohonHybrid, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloHybridnyPohon))
            BindXpoCheckEdit(BCheckEditCeleObdobie, NameOf(tDmvVykazDetail.OslobodeneCelyRok))
            BindXpoCheckEdit(BCheckEditKombinovanaDoprava, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.DmvKombinovanaDoprava))

            BindXpoCheckEdit(BCheckEditElektrickyPohon, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloElektrickyPohon))
            ' Axle type and body kind have no bound box. The boxes are set one way from the enums:
            ' a matching value checks the box, and nothing here clears it otherwise.
            If EditDetail.Vozidlo.TypHnacichNaprav = eDmvTypHnacichNaprav.VzduchovéPruženie Then
                BCheckEditVzduchPruzenie.Checked = True
            End If
            If EditDetail.Vozidlo.TypHnacichNaprav = eDmvTypHnacichNaprav.InýSystémPruženia Then BCheckEditInePruzenie.Checked = True

            ' Either of the two TAHAC_ body kinds checks the tractor box; the NAVES_ pair on the
            ' next line works the same way for the trailer box.
            If EditDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.TAHAC_OSOBNY Or EditDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.TAHAC_NAKLADNY Then BCheckEditTahac.Checked = True
            If EditDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.NAVES_OSOBNY Or EditDetail.Vozidlo.DruhKaroserie = eDmvDruhKaroserie.NAVES_NAKLADNY Then BCheckEditNaves.Checked = True

        End If

        BindXpoTextEdit(BTextEditSpzVozidla, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloSpz))
        BindXpoTextEdit(BCalcEditObjemMotora, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloObjemMotora))
        ' The "###0.00" pattern shows two decimals with no group separator, so 1234.5 appears as
        ' 1234.50.
        BCalcEditObjemMotora.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVykonMotora, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloVykonMotora))
        BCalcEditVykonMotora.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditHmotnost, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloHmotnost))
        BCalcEditHmotnost.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditPocetNaprav, NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.VozidloPocetNaprav))
        ' Axle count, like the months and days fields below, is shown as a whole number.
        BCalcEditPocetNaprav.SetFormatInteger()

        BindImageComboBoxEditEnum(BImageComboBoxEditDanovnik, GetType(eDmvParagraf3dan), NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.DmvDanovnikPar3), False)
        BindImageComboBoxEditEnum(BComboBoxEditOslobodene, GetType(eDmvParagraf4oslob), NameOf(tDmvVykazDetail.Vozidlo) + "." + NameOf(tMotoroveVozidlo.DmvOslobodeniePar4), False)

        BindXpoTextEdit(BTextEditSadzbaZakladna, NameOf(tDmvVykazDetail.RocnaSadzbaDane) + "." + NameOf(tDmvSadzba.SadzbaZakladna))



        ' Works like the vehicle lookup: "!" binds to the RocnaSadzbaDane reference, and
        ' SadzbaZakladna is the displayed member. The string array names the rate fields handed to
        ' the lookup, including the axle range bounds.
        BindXpoLookupView(BLookUpEditXnoSadzba, NameOf(tDmvSadzba.SadzbaZakladna), GetView(Of tDmvSadzba)(Nothing, Nothing),
                  NameOf(tDmvVykazDetail.RocnaSadzbaDane) + "!", New String() {NameOf(tDmvSadzba.SadzbaZakladna), NameOf(tDmvSadzba.PopisSadzby), NameOf(tDmvSadzba.PocetNapravOd), NameOf(tDmvSadzba.PocetNapravDo)}, 0)

        ' Fields ending in 1 pair with the period start (ObdobieOd) and fields ending in 2 with
        ' the period end (ObdobieDo), as the labels in the vehicle-change handler show.
        BindXpoTextEdit(BCalcEditVoz1rocna14, NameOf(tDmvVykazDetail.RocnaSadzaUpravenaPercentom1))
        BCalcEditVoz1rocna14.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz2rocna14, NameOf(tDmvVykazDetail.RocnaSadzaUpravenaPercentom2))
        BCalcEditVoz2rocna14.SetFormat("###0.00")


        BindXpoTextEdit(BCalcEditVoz1rocna16, NameOf(tDmvVykazDetail.RocnaSadzaUpravenaPohon1))
        BCalcEditVoz1rocna16.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz2Rocna16, NameOf(tDmvVykazDetail.RocnaSadzaUpravenaPohon2))
        BCalcEditVoz2Rocna16.SetFormat("###0.00")

        BindXpoTextEdit(BCalcEditVoz1rocna18, NameOf(tDmvVykazDetail.RocnaSadzaKombinovanaDoprava1))
        BCalcEditVoz1rocna18.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz2rocna18, NameOf(tDmvVykazDetail.RocnaSadzaKombinovanaDoprava2))
        BCalcEditVoz2rocna18.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz1Mesiace, NameOf(tDmvVykazDetail.PouzitieVozidlaMesiace1))
        BCalcEditVoz1Mesiace.SetFormatInteger()
        BindXpoTextEdit(BCalcEditVoz1dni, NameOf(tDmvVykazDetail.PouzitieVozidlaDni1))
        BCalcEditVoz1dni.SetFormatInteger()
        BindXpoTextEdit(BCalcEditVoz2mesiace, NameOf(tDmvVykazDetail.PouzitieVozidlaMesiace2))
        BCalcEditVoz2mesiace.SetFormatInteger()
        BindXpoTextEdit(BCalcEditVoz2dni, NameOf(tDmvVykazDetail.PouzitieVozidlaDni2))
        BCalcEditVoz2dni.SetFormatInteger()
        BindXpoTextEdit(BCalcEditVoz1dan, NameOf(tDmvVykazDetail.PomernaCastDane1))
        BCalcEditVoz1dan.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVoz2dan, NameOf(tDmvVykazDetail.PomernaCastDane2))
        BCalcEditVoz2dan.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditVyslednaDan, NameOf(tDmvVykazDetail.VyslednaDanZaVozidlo))
        BCalcEditVyslednaDan.SetFormat("###0.00")
        ' The three DodatocneDP amounts are plain bound fields; nothing in this code derives one
        ' from another.
        BindXpoTextEdit(BCalcEditDDPdan, NameOf(tDmvVykazDetail.DodatocneDPdanPredosla))
        BCalcEditDDPdan.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditDDPdodatocne, NameOf(tDmvVykazDetail.DodatocneDPdanDodatocna))
        BCalcEditDDPdodatocne.SetFormat("###0.00")
        BindXpoTextEdit(BCalcEditDDPuhrada, NameOf(tDmvVykazDetail.DodatocneDPdanNaUhradu))
        BCalcEditDDPuhrada.SetFormat("###0.00")

        ' All percentage boxes for the first value are cleared before one is checked from
        ' PercentoPreKategoriu1. An enum value with no matching branch below, such as Žiadna,
        ' leaves every box unchecked.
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


        ' The conditions test different values of one property, so at most one of these boxes ends
        ' up checked.
        If EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10 Then BCheckEditVoz1M10.Checked = True
        If EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20 Then BCheckEditVoz1M20.Checked = True
        If EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30 Then BCheckEditVoz1M30.Checked = True
        If EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40 Then BCheckEditVoz1M40.Checked = True
        If EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50 Then BCheckEditVoz1M50.Checked = True

        ' Same reset for the second value; the O60 box is shared by both sets.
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


        ' Same value-to-box mapping as for the first value, applied to PercentoPreKategoriu2.
        If EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10 Then BCheckEditVoz2M10.Checked = True
        If EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20 Then BCheckEditVoz2M20.Checked = True
        If EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30 Then BCheckEditVoz2M30.Checked = True
        If EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40 Then BCheckEditVoz2M40.Checked = True
        If EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50 Then BCheckEditVoz2M50.Checked = True

        InitPanels()
    End Sub

    Private Sub EnableDisable()

    End Sub

    Private Sub BCalcEditCiastka_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        If e.Button.Tag = "HK" Then
            Return

        End If
        Return

    End Sub

    ''' <summary>
    ''' Only a button tagged "HK" does anything. A Nothing or different tag compares unequal and
    ''' falls through to the final Return.
    ''' </summary>
    Private Sub BCalcEditMinRok_ButtonClick(sender As Object, e As ButtonPressedEventArgs)
        If e.Button.Tag = "HK" Then
            Dim minulyRok As tUctovnyRok
            minulyRok = DataSpolfunEcoSun.MinulyRok(EditUnitOfWork)

            ' With no previous accounting year, the handler stops before building application data
            ' for one.
            If minulyRok Is Nothing Then
                Return
            End If
            Dim dataMinulyRok As AplikaciaData
            dataMinulyRok = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, minulyRok.Nazov, eAplikaciaTyp.SKRYSROK_PU)
            Return
        End If
        Return
    End Sub
    Private Sub EditUctZavDetail_Shown(sender As Object, e As EventArgs) Handles Me.Shown


    End Sub

    ''' <summary>
    ''' Runs before the row is saved and turns the unbound boxes back into the two enum properties.
    ''' Within each chain the first checked box wins. The shared O60 box is tested first, so it
    ''' overrides everything else: with O60 and Voz1M50 both checked, PercentoPreKategoriu1 becomes
    ''' O4_zníženie60. With no box checked the value is Žiadna.
    ''' </summary>
    Private Sub EditUctZav_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        If BCheckEditVoz12O60.Checked = True Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.O4_zníženie60
        ElseIf BCheckEditVoz1L15.Checked = True Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
        ElseIf BCheckEditVoz1L20.Checked = True Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
        ElseIf BCheckEditVoz1L25.Checked = True Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
        ElseIf (BCheckEditVoz1N10.Checked = True) Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
        ElseIf (BCheckEditVoz1N20.Checked = True) Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
        ElseIf (BCheckEditVoz1M50.Checked = True) Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
        ElseIf (BCheckEditVoz1M40.Checked = True) Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
        ElseIf (BCheckEditVoz1M30.Checked = True) Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
        ElseIf (BCheckEditVoz1M20.Checked = True) Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
        ElseIf (BCheckEditVoz1M10.Checked = True) Then
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
        Else
            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.Žiadna
        End If
        ' Same ordered chain for the second value, using the Voz2 boxes and the same O60 box.
        If BCheckEditVoz12O60.Checked = True Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.O4_zníženie60
        ElseIf BCheckEditVoz2L15.Checked = True Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie15
        ElseIf BCheckEditVoz2L20.Checked = True Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie20
        ElseIf BCheckEditVoz2L25.Checked = True Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zníženie25
        ElseIf (BCheckEditVoz2N10.Checked = True) Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie10
        ElseIf (BCheckEditVoz2N20.Checked = True) Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.L_M_zvýšenie20
        ElseIf (BCheckEditVoz2M50.Checked = True) Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
        ElseIf (BCheckEditVoz2M40.Checked = True) Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
        ElseIf (BCheckEditVoz2M30.Checked = True) Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
        ElseIf (BCheckEditVoz2M20.Checked = True) Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
        ElseIf (BCheckEditVoz2M10.Checked = True) Then
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
        Else
            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.Žiadna
        End If

        Return
    End Sub

    ''' <summary>
    ''' Layout upgrade events go straight to the base form's LayoutUpgradeReset helper.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BLookUpVozidlo_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpVozidlo.EditValueChanged
        Dim unit As UnitOfWorkEcoSun
        unit = New UnitOfWorkEcoSun(AplikaciaData)

        ' Reads the parent statement's period, so EditDetail.Vykaz must be set; in add mode
        ' InitProperties assigns it. Age and percentage texts come from computed properties of the
        ' row and are rebuilt whenever the vehicle changes.
        SimpleLabelItemVek1.Text = EditDetail.Vykaz.ObdobieOd.ToShortDateString
        SimpleLabelItemVek2.Text = (EditDetail.VekVozidlaZaciatok).ToString + " mesiacov"
        SimpleLabelItemVek3.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu1)

        SimpleLabelItemVek4.Text = EditDetail.Vykaz.ObdobieDo.ToShortDateString
        SimpleLabelItemVek5.Text = (EditDetail.VekVozidlaKoniec).ToString + " mesiacov"
        SimpleLabelItemVek6.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu2)

        ' These follow-on labels use dates one year after the statement period. A period starting
        ' in year Y shows the same day in Y+1.
        SimpleLabelItemVek15.Text = EditDetail.Vykaz.ObdobieOd.AddYears(1).ToShortDateString
        SimpleLabelItemVek16.Text = (EditDetail.VekVozidlaZaciatokPredd).ToString + " mesiacov"
        SimpleLabelItemVek18.Text = EditDetail.Vykaz.ObdobieDo.AddYears(1).ToShortDateString
        SimpleLabelItemVek19.Text = (EditDetail.VekVozidlaKoniecPredd).ToString + " mesiacov"
        ' The choice depends only on the start year of the period. A period starting in 2024 or
        ' later shows the Predd25 percentages; one starting in 2023 shows the older Predd
        ' properties.
        If (EditDetail.Vykaz.ObdobieOd.Year >= 2024) Then
            SimpleLabelItemVek17.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu1Predd25)
            SimpleLabelItemVek20.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu2Predd25)
        Else
            SimpleLabelItemVek17.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu1Predd)
            SimpleLabelItemVek20.Text = EnumHelper.GetDescription(EditDetail.PercentoPreKategoriu2Predd)
        End If

        ' Amounts use plain ToString with an " EUR" suffix, not the "###0.00" pattern of the edit
        ' fields.
        SimpleLabelItemVek21.Text = EditDetail.RocnaSadzbaUpravena1Predd.ToString + " EUR"
        SimpleLabelItemVek22.Text = EditDetail.RocnaSadzbaUpravena2Predd.ToString + " EUR"

        SimpleLabelItemVek23.Text = EditDetail.PouzitieVozidlaMesiace1Predd.ToString + " mesiacov"
        SimpleLabelItemVek24.Text = EditDetail.PouzitieVozidlaMesiace2Predd.ToString + " mesiacov"

        SimpleLabelItemVek25.Text = EditDetail.PomernaCastDane1Predd.ToString + " EUR"
        SimpleLabelItemVek26.Text = EditDetail.PomernaCastDane2Predd.ToString + " EUR"

        ' The total label carries the "Spolu " prefix in front of the computed tax for the
        ' vehicle.
        SimpleLabelItemVek27.Text = "Spolu " + EditDetail.VyslednaDanZaVozidloPredd.ToString + " EUR"

    End Sub

    ''' <summary>
    ''' Maps an age in months to a reduction band. It writes the band to PercentoPreKategoriu1 when
    ''' jednaDva is 1, or to PercentoPreKategoriu2 for any other value, and checks the matching box.
    ''' It does not clear other boxes, so a caller wanting a single box must reset them first. With
    ''' no As clause the result is typed Object; it holds the band text.
    ''' </summary>
    Private Function KategoriaM(ByVal pocetMes As Integer, jednaDva As Integer)
        Dim text As String = ""

        ' The bands are inclusive and contiguous: 0–36, 37–72, 73–108 and 109–144 are 36-month
        ' steps, and 145–156 is the last 12 months. Example: 80 months falls in 73–108, so the
        ' band is M_N_zníženie30, the M30 box for the chosen value is checked, and "Zníženie o
        ' 30%." is returned.
        If pocetMes >= 0 And pocetMes <= 36 Then
            text = "Zníženie o 50%."
            If jednaDva = 1 Then
                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
                BCheckEditVoz1M50.Checked = True
            Else
                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie50
                BCheckEditVoz2M50.Checked = True
            End If
        Else
            If pocetMes >= 37 And pocetMes <= 72 Then
                text = "Zníženie o 40%."
                If jednaDva = 1 Then
                    EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
                    BCheckEditVoz1M40.Checked = True
                Else
                    EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie40
                    BCheckEditVoz2M40.Checked = True
                End If
            Else
                If pocetMes >= 73 And pocetMes <= 108 Then
                    text = "Zníženie o 30%."
                    If jednaDva = 1 Then
                        EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
                        BCheckEditVoz1M30.Checked = True
                    Else
                        EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie30
                        BCheckEditVoz2M30.Checked = True
                    End If
                Else
                    If pocetMes >= 109 And pocetMes <= 144 Then
                        text = "Zníženie o 20%."
                        If jednaDva = 1 Then
                            EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
                            BCheckEditVoz1M20.Checked = True
                        Else
                            EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie20
                            BCheckEditVoz2M20.Checked = True
                        End If
                    Else
                        ' The last band is only 12 months wide, so 157 months already drops to the
                        ' base rate.
                        If pocetMes >= 145 And pocetMes <= 156 Then
                            text = "Zníženie o 10%."
                            If jednaDva = 1 Then
                                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
                                BCheckEditVoz1M10.Checked = True
                            Else
                                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.M_N_zníženie10
                                BCheckEditVoz2M10.Checked = True
                            End If
                        Else
                            ' Negative ages and ages above 156 months get Žiadna and the base-rate
                            ' text, and no box is touched.
                            text = "Základná sadzba."
                            If jednaDva = 1 Then
                                EditDetail.PercentoPreKategoriu1 = eDmvZmenaSadzbyPreKategoriu.Žiadna
                            Else
                                EditDetail.PercentoPreKategoriu2 = eDmvZmenaSadzbyPreKategoriu.Žiadna
                            End If
                        End If
                    End If
                End If
            End If
        End If
        ' The text for the chosen band is returned; a caller can show it beside the percentage
        ' boxes.
        Return text
    End Function
End Class

End Namespace
