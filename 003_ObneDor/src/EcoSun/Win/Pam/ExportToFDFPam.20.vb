' Moves one monthly overview between the ELDP print form (TlacakELDP) and the persisted
' tPamMesacnyPrehlad record, in a 2019 layout and an older layout. The two Nacitaj functions copy
' editor values into a Decimal array indexed by slot, and the two Uloz subs find or create the
' record for a month in uow, copy the same editors and the form's lVyp results into it, then
' commit. Each 2019 method reads the *_2019 editors, while each older method reads the unsuffixed
' ones.
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam

#Region "Možnosť editovať mesačné prehľady"

#Region "Mesačné prehľady"

    ''' <summary>
    ''' Slots that are never assigned (18–22 and 27–29) stay at the Decimal default of 0. A caller
    ''' that needs those values reads them from the form's lVyp array, as the save methods do.
    ''' </summary>
    Public Function NacitajMesacnyPrehladZFormulara2019(ByVal in_TlacakELDP As TlacakELDP) As Decimal()
        ' The declared upper bound 32 gives 33 slots, indexed 0 through 32.
        Dim lFormVstup(32) As Decimal

        lFormVstup(0) = CDec(in_TlacakELDP.B0_2019.EditValue)
        lFormVstup(1) = CDec(in_TlacakELDP.B1_2019.EditValue)

        ' The row 1a and 1b values go into the high slots 30 and 32, so that slots 2 onward keep
        ' the same positions as the older layout. Row 2 stays in slot 3 in both layouts.
        lFormVstup(30) = CDec(in_TlacakELDP.B1a_2019.EditValue)
        lFormVstup(32) = CDec(in_TlacakELDP.B1b_2019.EditValue)

        ' This reads BCalcEditRocne, while UlozMesacnyPrehlad2019 stores the annual settlement
        ' from BCalcEditrocne2019.
        lFormVstup(2) = CDec(in_TlacakELDP.BCalcEditRocne.EditValue)
        lFormVstup(3) = CDec(in_TlacakELDP.B2_2019.EditValue)
        lFormVstup(4) = CDec(in_TlacakELDP.B3_2019.EditValue)
        lFormVstup(5) = CDec(in_TlacakELDP.B4_2019.EditValue)
        lFormVstup(6) = CDec(in_TlacakELDP.B5_2019.EditValue)
        lFormVstup(7) = CDec(in_TlacakELDP.B6_2019.EditValue)
        lFormVstup(8) = CDec(in_TlacakELDP.B7_2019.EditValue)
        lFormVstup(9) = CDec(in_TlacakELDP.B8_2019.EditValue)
        ' The paragraph-40 checkbox is stored as a number: checked gives 1, anything else gives 0.
        lFormVstup(31) = If(in_TlacakELDP.B8_2019PostupPar40.Checked = True, 1, 0)
        lFormVstup(10) = CDec(in_TlacakELDP.BA_2019.EditValue)
        lFormVstup(11) = CDec(in_TlacakELDP.BB_2019.EditValue)
        lFormVstup(12) = CDec(in_TlacakELDP.BC_2019.EditValue)
        lFormVstup(13) = CDec(in_TlacakELDP.BD_2019.EditValue)
        lFormVstup(14) = CDec(in_TlacakELDP.BE_2019.EditValue)
        lFormVstup(15) = CDec(in_TlacakELDP.BF_2019.EditValue)
        lFormVstup(16) = CDec(in_TlacakELDP.BCalcEditPreplatokBonus.EditValue)
        lFormVstup(17) = CDec(in_TlacakELDP.BCalcEditPreplatokPremia.EditValue)
        ' Slots 25 and 26 carry the interest-related bonus amounts, which exist only in the 2019
        ' layout.
        lFormVstup(25) = CDec(in_TlacakELDP.BCalcEditPreplatokBonusUroky.EditValue)
        lFormVstup(23) = CDec(in_TlacakELDP.BCalcEditBonusSuma.EditValue)
        lFormVstup(24) = CDec(in_TlacakELDP.BCalcEditZamPremiaSuma.EditValue)
        lFormVstup(26) = CDec(in_TlacakELDP.BCalcEditVratitBonusUroky.EditValue)
        Return lFormVstup
    End Function

    ''' <summary>
    ''' Older layout with 26 slots (0 through 25). Slots 18–22 and 25 are left at 0.
    ''' </summary>
    Public Function NacitajMesacnyPrehladZFormulara(ByVal in_TlacakELDP As TlacakELDP) As Decimal()
        Dim lFormVstup(25) As Decimal

        lFormVstup(0) = CDec(in_TlacakELDP.B0.EditValue)
        lFormVstup(1) = CDec(in_TlacakELDP.B1.EditValue)
        lFormVstup(2) = CDec(in_TlacakELDP.BCalcEditRocne.EditValue)
        lFormVstup(3) = CDec(in_TlacakELDP.B2.EditValue)
        ' Slot 4 takes the tax-arrears editor, which UlozMesacnyPrehlad stores as row I_r3. Slot 4
        ' therefore holds row 3 here, as it does in the 2019 layout.
        lFormVstup(4) = CDec(in_TlacakELDP.BCalcEditDanoveNedoplatky.EditValue)
        lFormVstup(5) = CDec(in_TlacakELDP.B4.EditValue)
        lFormVstup(6) = CDec(in_TlacakELDP.B5.EditValue)
        lFormVstup(7) = CDec(in_TlacakELDP.B6.EditValue)
        lFormVstup(8) = CDec(in_TlacakELDP.B7.EditValue)
        lFormVstup(9) = CDec(in_TlacakELDP.B8.EditValue)
        lFormVstup(10) = CDec(in_TlacakELDP.BA.EditValue)
        lFormVstup(11) = CDec(in_TlacakELDP.BB.EditValue)
        lFormVstup(12) = CDec(in_TlacakELDP.BC.EditValue)
        lFormVstup(13) = CDec(in_TlacakELDP.BD.EditValue)
        lFormVstup(14) = CDec(in_TlacakELDP.BE.EditValue)
        lFormVstup(15) = CDec(in_TlacakELDP.BF.EditValue)
        lFormVstup(16) = CDec(in_TlacakELDP.BCalcEditPreplatokBonus.EditValue)
        lFormVstup(17) = CDec(in_TlacakELDP.BCalcEditPreplatokPremia.EditValue)
        lFormVstup(23) = CDec(in_TlacakELDP.BCalcEditBonusSuma.EditValue)
        lFormVstup(24) = CDec(in_TlacakELDP.BCalcEditZamPremiaSuma.EditValue)

        Return lFormVstup
    End Function

    ''' <summary>
    ''' Upserts the month's record from the 2019 editors and commits it immediately. The caller's
    ''' form must already hold final values in lVyp, because those are copied without recalculation.
    ''' </summary>
    Public Sub UlozMesacnyPrehlad2019(ByVal in_Mesiac As Integer,
                                      ByVal in_TlacakELDP As TlacakELDP)

        ' The criteria filter on Mesiac alone. The year plays no part in finding an existing
        ' record.
        Dim mp As tPamMesacnyPrehlad = DirectCast(uow.FindObject(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Mesiac=? ", in_Mesiac)), tPamMesacnyPrehlad)

        If (IsNothing(mp)) Then
            ' A new record takes its year from the application data (ROT.AppRok.Rok), not from the
            ' form.
            mp = New tPamMesacnyPrehlad(uow) With {.Mesiac = in_Mesiac,
                                                    .Rok = CType(uow.AplikaciaData, ObneDor.Fw.Base.AplikaciaBase).ROT.AppRok.Rok.ToInteger()}
        End If
        mp.I_r0 = CDec(in_TlacakELDP.B0_2019.EditValue)
        mp.I_r1 = CDec(in_TlacakELDP.B1_2019.EditValue)
        mp.I_r1a = CDec(in_TlacakELDP.B1a_2019.EditValue)
        mp.I_r1b = CDec(in_TlacakELDP.B1b_2019.EditValue)
        mp.RocneZuctovanie = CDec(in_TlacakELDP.BCalcEditrocne2019.EditValue)
        mp.I_r2 = CDec(in_TlacakELDP.B2_2019.EditValue)
        mp.I_r3 = CDec(in_TlacakELDP.B3_2019.EditValue)
        mp.I_r4 = CDec(in_TlacakELDP.B4_2019.EditValue)
        mp.I_r5 = CDec(in_TlacakELDP.B5_2019.EditValue)
        mp.I_r6 = CDec(in_TlacakELDP.B6_2019.EditValue)
        mp.I_r7 = CDec(in_TlacakELDP.B7_2019.EditValue)
        mp.I_r8 = CDec(in_TlacakELDP.B8_2019.EditValue)
        ' The same 1/0 encoding of the paragraph-40 checkbox as slot 31 of the 2019 array.
        mp.I_r8par40ods8 = If(in_TlacakELDP.B8_2019PostupPar40.Checked = True, 1, 0)

        mp.II_A = CDec(in_TlacakELDP.BA_2019.EditValue)
        mp.II_B = CDec(in_TlacakELDP.BB_2019.EditValue)
        mp.II_C = CDec(in_TlacakELDP.BC_2019.EditValue)
        mp.II_D = CDec(in_TlacakELDP.BD_2019.EditValue)
        mp.II_E = CDec(in_TlacakELDP.BE_2019.EditValue)
        mp.II_F = CDec(in_TlacakELDP.BF_2019.EditValue)
        ' The period text is stored only when the editor exists and has a value. Otherwise an
        ' empty string replaces any earlier text.
        If (Not in_TlacakELDP.BTextEditObdobieB1a Is Nothing) AndAlso (ObneDor.Fw.Data.DataSpolFun.MaHodnotu(in_TlacakELDP.BTextEditObdobieB1a.EditValue)) Then
            mp.I_r1aMesiacRok = in_TlacakELDP.BTextEditObdobieB1a.EditValue.ToString()
        Else
            mp.I_r1aMesiacRok = String.Empty
        End If

        mp.PreplatokNaDanBonuse = CDec(in_TlacakELDP.BCalcEditPreplatokBonus.EditValue)
        mp.PreplatokNaZamPremii = CDec(in_TlacakELDP.BCalcEditPreplatokPremia.EditValue)
        mp.PreplatBonusNaUroky = CDec(in_TlacakELDP.BCalcEditPreplatokBonusUroky.EditValue)

        ' These dates are converted without a value check. An editor holding Nothing therefore
        ' yields the default Date from CDate rather than leaving the field unchanged.
        mp.DatumZrazeniaDane = CDate(in_TlacakELDP.BDateEditZrazene2019.EditValue)
        mp.PoslednyDatumOdvodu = CDate(in_TlacakELDP.BDateEdit8.EditValue)
        mp.OpravnyDatum = CDate(in_TlacakELDP.BDateEditOpravnyDatum.EditValue)

        ' The lookup's EditValue is cast straight to eDruhPrehladu, so it must hold a value of
        ' that enum type.
        mp.DruhVykazu = CType(in_TlacakELDP.BEnumGridLookUpEditDruhVykazu.EditValue, eDruhPrehladu)

        ' Carry-over and in-month amounts come from the form's lVyp results by fixed index, not
        ' from editors.
        mp.DoNasledMesiaca = in_TlacakELDP.lVyp(18)
        mp.DBvMesiaci = in_TlacakELDP.lVyp(19)
        mp.DBdoNaslMes = in_TlacakELDP.lVyp(20)
        mp.ZPvMesiaci = in_TlacakELDP.lVyp(21)
        mp.ZPdoNaslMes = in_TlacakELDP.lVyp(22)
        ' The interest carry-over values use the reversed pair 28 and 27: index 28 is the in-month
        ' amount and index 27 is the amount to the next month.
        mp.BonusUrokVMesiaci = in_TlacakELDP.lVyp(28)
        mp.BonusUrokDoNaslMes = in_TlacakELDP.lVyp(27)

        mp.VratitBonus = CDec(in_TlacakELDP.BCalcEditBonusSuma.EditValue)
        mp.VratitPremiu = CDec(in_TlacakELDP.BCalcEditZamPremiaSuma.EditValue)
        mp.VratitBonusNaUroky = CDec(in_TlacakELDP.BCalcEditVratitBonusUroky.EditValue)

        ' A payout account is written only when its checkbox is ticked and an account is chosen.
        ' Otherwise an existing record keeps its earlier account.
        If (in_TlacakELDP.BCheckEditPoukazanieBonusu.Checked = True) AndAlso (ObneDor.Fw.Data.DataSpolFun.MaHodnotu(in_TlacakELDP.BLookUpEditXpcBonusUcet.EditValue)) Then
            mp.UcetVratitBonus = CType(in_TlacakELDP.BLookUpEditXpcBonusUcet.EditValue, ObneDor.EcoSun.Data.tBankovyUcet)
        End If
        If (in_TlacakELDP.BCheckEditZamPremia.Checked = True) AndAlso (ObneDor.Fw.Data.DataSpolFun.MaHodnotu(in_TlacakELDP.BLookUpEditXpcZamPremiaUcet.EditValue)) Then
            mp.UcetVratitPremiu = CType(in_TlacakELDP.BLookUpEditXpcZamPremiaUcet.EditValue, ObneDor.EcoSun.Data.tBankovyUcet)
        End If

        ' The flags come from each checkbox's EditValue through CBool, while the account guards
        ' above use Checked.
        mp.PoukazanieBonusu = CBool(in_TlacakELDP.BCheckEditPoukazanieBonusu.EditValue)
        mp.PoukazaniePremie = CBool(in_TlacakELDP.BCheckEditZamPremia.EditValue)
        mp.PoukazanieDBUroky = CBool(in_TlacakELDP.BCheckEditBonusUroky.EditValue)

        ' The position of the chosen radio item is stored, so reordering the items would change
        ' what stored values mean.
        mp.KamVratitBonus = in_TlacakELDP.BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex
        mp.KamVratitPremiu = in_TlacakELDP.BRadioGroupSposobPoukazaniaZamPremie.SelectedIndex

        ' All fields are set before this single commit, so a failure while reading an editor
        ' leaves the record uncommitted.
        mp.SaveAndCommit()

    End Sub

    ''' <summary>
    ''' Older-layout upsert with the same lookup by month. A newly created record gets the fixed
    ''' year 2017 rather than the application year.
    ''' </summary>
    Public Sub UlozMesacnyPrehlad(ByVal in_Mesiac As Integer,
                                ByVal in_TlacakELDP As TlacakELDP)

        Dim mp As tPamMesacnyPrehlad = DirectCast(uow.FindObject(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse("Mesiac=? ", in_Mesiac)), tPamMesacnyPrehlad)

        If (IsNothing(mp) = True) Then
            mp = New tPamMesacnyPrehlad(uow)
            mp.Mesiac = in_Mesiac
            mp.Rok = 2017
        End If

        mp.I_r0 = CDec(in_TlacakELDP.B0.EditValue)
        mp.I_r1 = CDec(in_TlacakELDP.B1.EditValue)
        mp.RocneZuctovanie = CDec(in_TlacakELDP.BCalcEditRocne.EditValue)
        mp.I_r2 = CDec(in_TlacakELDP.B2.EditValue)
        ' Row 3 is read from the tax-arrears editor, matching slot 4 of
        ' NacitajMesacnyPrehladZFormulara.
        mp.I_r3 = CDec(in_TlacakELDP.BCalcEditDanoveNedoplatky.EditValue)
        mp.I_r4 = CDec(in_TlacakELDP.B4.EditValue)
        mp.I_r5 = CDec(in_TlacakELDP.B5.EditValue)
        mp.I_r6 = CDec(in_TlacakELDP.B6.EditValue)
        mp.I_r7 = CDec(in_TlacakELDP.B7.EditValue)
        mp.I_r8 = CDec(in_TlacakELDP.B8.EditValue)

        mp.II_A = CDec(in_TlacakELDP.BA.EditValue)
        mp.II_B = CDec(in_TlacakELDP.BB.EditValue)
        mp.II_C = CDec(in_TlacakELDP.BC.EditValue)
        mp.II_D = CDec(in_TlacakELDP.BD.EditValue)
        mp.II_E = CDec(in_TlacakELDP.BE.EditValue)
        mp.II_F = CDec(in_TlacakELDP.BF.EditValue)

        mp.PreplatokNaDanBonuse = CDec(in_TlacakELDP.BCalcEditPreplatokBonus.EditValue)
        mp.PreplatokNaZamPremii = CDec(in_TlacakELDP.BCalcEditPreplatokPremia.EditValue)
        ' Unlike the 2019 variant, each date is copied only when its editor has a value, so an
        ' empty editor keeps the stored date.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(in_TlacakELDP.BDateEditZrazene.EditValue) Then
            mp.DatumZrazeniaDane = CDate(in_TlacakELDP.BDateEditZrazene.EditValue)
        End If
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(in_TlacakELDP.BDateEdit8.EditValue) Then
            mp.PoslednyDatumOdvodu = CDate(in_TlacakELDP.BDateEdit8.EditValue)
        End If
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(in_TlacakELDP.BDateEditOpravnyDatum.EditValue) Then
            mp.OpravnyDatum = CDate(in_TlacakELDP.BDateEditOpravnyDatum.EditValue)
        End If

        mp.DruhVykazu = CType(in_TlacakELDP.BEnumGridLookUpEditDruhVykazu.EditValue, eDruhPrehladu)

        ' Only lVyp indexes 18–22 are copied here. The interest fields of the 2019 layout are not
        ' written.
        mp.DoNasledMesiaca = in_TlacakELDP.lVyp(18)
        mp.DBvMesiaci = in_TlacakELDP.lVyp(19)
        mp.DBdoNaslMes = in_TlacakELDP.lVyp(20)
        mp.ZPvMesiaci = in_TlacakELDP.lVyp(21)
        mp.ZPdoNaslMes = in_TlacakELDP.lVyp(22)

        mp.VratitBonus = CDec(in_TlacakELDP.BCalcEditBonusSuma.EditValue)
        mp.VratitPremiu = CDec(in_TlacakELDP.BCalcEditZamPremiaSuma.EditValue)

        ' The accounts are assigned without checking the checkboxes or a value. A Nothing
        ' EditValue casts to Nothing and clears the stored account.
        mp.UcetVratitBonus = CType(in_TlacakELDP.BLookUpEditXpcBonusUcet.EditValue, ObneDor.EcoSun.Data.tBankovyUcet)
        mp.UcetVratitPremiu = CType(in_TlacakELDP.BLookUpEditXpcZamPremiaUcet.EditValue, ObneDor.EcoSun.Data.tBankovyUcet)

        mp.PoukazanieBonusu = CBool(in_TlacakELDP.BCheckEditPoukazanieBonusu.EditValue)
        mp.PoukazanieDBUroky = CBool(in_TlacakELDP.BCheckEditBonusUroky.EditValue)
        mp.PoukazaniePremie = CBool(in_TlacakELDP.BCheckEditZamPremia.EditValue)

        mp.KamVratitBonus = in_TlacakELDP.BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex
        mp.KamVratitPremiu = in_TlacakELDP.BRadioGroupSposobPoukazaniaZamPremie.SelectedIndex

        ' Commits the record through SaveAndCommit after all fields are set, as in the 2019
        ' variant.
        mp.SaveAndCommit()
    End Sub

#End Region

#End Region

End Class

End Namespace
