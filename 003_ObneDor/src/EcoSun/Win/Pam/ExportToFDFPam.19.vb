' Loads one month's stored summary record and splits it two ways. Numeric row values go into a
' fixed Decimal array that is returned to the caller. Dates, report kind, account lookups, check
' boxes and radio choices are written straight into the passed form's editors. The record is read
' through an XPO query on the form's own unit of work, filtered only by month number. The form's
' Neprepocitavaj flag is held True while the editors are filled.
#Region "Imports"
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.SpravaUzivatelov

Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Win.Pu
Imports System.Linq
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Common
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.SpravaUzivatelovEx
Imports DevExpress.XtraGrid
Imports DevExpress.XtraSpreadsheet
Imports DevExpress.Spreadsheet
#End Region


Namespace EcoSun.Win.Pam
Partial Public Class ExportToFDFPam
    Inherits MainExportToFDFPam

    ''' <summary>
    ''' Returns the array on both branches. Its slot layout does not follow field order, so callers
    ''' must use the same index mapping as the assignments below.
    ''' </summary>
    Public Function NacitajMesacnyPrehlad(ByRef in_Me As TlacakELDP, in_Mesiac As Int32) As Decimal()

        ' An upper bound of 32 gives 33 slots. Slots 18 to 22 and 25 to 29 are never assigned here
        ' and are returned as zero.
        Dim arr_params(32) As Decimal

        Dim Uow As UnitOfWorkSun = in_Me.Uow
        Dim qMesacnyPrehlad As New DevExpress.Xpo.XPQuery(Of tPamMesacnyPrehlad)(Uow)


        ' Deferred query that projects the needed columns into an anonymous type. It runs each
        ' time ToList is called, and only row 0 of the result is used, so any further record for
        ' the same month is ignored.
        Dim tPamMesacnyPrehlad_val = From b In qMesacnyPrehlad
                             Where b.Mesiac = in_Mesiac
                             Select b.I_r0,
                                    b.I_r1,
                                    b.I_r1a,
                                    b.I_r1b,
                                    b.I_r1aMesiacRok,
                                    b.I_r2,
                                    b.I_r3,
                                    b.I_r4,
                                    b.I_r5,
                                    b.I_r6,
                                    b.I_r7,
                                    b.I_r8,
                                    b.I_r8par40ods8,
                                    b.II_A,
                                    b.II_B,
                                    b.II_C,
                                    b.II_D,
                                    b.II_E,
                                    b.II_F,
                                    b.PreplatokNaDanBonuse,
                                    b.PreplatokNaZamPremii,
                                    b.DatumZrazeniaDane,
                                    b.PoslednyDatumOdvodu,
                                    b.OpravnyDatum,
                                    b.DruhVykazu,
                                    b.RocneZuctovanie,
                                    b.VratitBonus,
                                    b.VratitPremiu,
                                    b.UcetVratitBonus,
                                    b.UcetVratitPremiu,
                                    b.PoukazanieBonusu,
                                    b.PoukazaniePremie,
                                    b.KamVratitBonus,
                                    b.KamVratitPremiu

        in_Me.Neprepocitavaj = True

        If tPamMesacnyPrehlad_val.ToList().Count > 0 Then
            arr_params(0) = tPamMesacnyPrehlad_val.ToList()(0).I_r0
            arr_params(1) = tPamMesacnyPrehlad_val.ToList()(0).I_r1
            ' Slot 2 takes RocneZuctovanie rather than I_r1a. I_r1a goes to slot 30, I_r1b to slot
            ' 32, and I_r8par40ods8 to slot 31.
            arr_params(2) = tPamMesacnyPrehlad_val.ToList()(0).RocneZuctovanie
            arr_params(3) = tPamMesacnyPrehlad_val.ToList()(0).I_r2
            arr_params(4) = tPamMesacnyPrehlad_val.ToList()(0).I_r3
            arr_params(5) = tPamMesacnyPrehlad_val.ToList()(0).I_r4
            arr_params(6) = tPamMesacnyPrehlad_val.ToList()(0).I_r5
            arr_params(7) = tPamMesacnyPrehlad_val.ToList()(0).I_r6
            arr_params(8) = tPamMesacnyPrehlad_val.ToList()(0).I_r7
            arr_params(9) = tPamMesacnyPrehlad_val.ToList()(0).I_r8
            arr_params(31) = tPamMesacnyPrehlad_val.ToList()(0).I_r8par40ods8
            arr_params(10) = tPamMesacnyPrehlad_val.ToList()(0).II_A
            arr_params(11) = tPamMesacnyPrehlad_val.ToList()(0).II_B
            arr_params(12) = tPamMesacnyPrehlad_val.ToList()(0).II_C
            arr_params(13) = tPamMesacnyPrehlad_val.ToList()(0).II_D
            arr_params(14) = tPamMesacnyPrehlad_val.ToList()(0).II_E
            arr_params(15) = tPamMesacnyPrehlad_val.ToList()(0).II_F
            arr_params(16) = tPamMesacnyPrehlad_val.ToList()(0).PreplatokNaDanBonuse
            arr_params(17) = tPamMesacnyPrehlad_val.ToList()(0).PreplatokNaZamPremii
            ' VratitBonus and VratitPremiu go both into slots 23 and 24 and into the bonus and
            ' premium calc editors further down.
            arr_params(23) = tPamMesacnyPrehlad_val.ToList()(0).VratitBonus
            arr_params(24) = tPamMesacnyPrehlad_val.ToList()(0).VratitPremiu

            arr_params(30) = tPamMesacnyPrehlad_val.ToList()(0).I_r1a
            arr_params(32) = tPamMesacnyPrehlad_val.ToList()(0).I_r1b
            in_Me.BTextEditObdobieB1a.EditValue = tPamMesacnyPrehlad_val.ToList()(0).I_r1aMesiacRok

            in_Me.BDateEditOpravnyDatum.EditValue = tPamMesacnyPrehlad_val.ToList()(0).OpravnyDatum
            in_Me.BEnumGridLookUpEditDruhVykazu.EditValue = tPamMesacnyPrehlad_val.ToList()(0).DruhVykazu

            ' The active tab decides which pair of date editors gets the dates. Index 0 fills
            ' BDateEditZrazene and BDateEdit8, and any other index fills BDateEdit3 and
            ' BDateEdit1, leaving the other pair unchanged.
            If in_Me.TabbedControlGroupPrehl.SelectedTabPageIndex = 0 Then
                in_Me.BDateEditZrazene.EditValue = tPamMesacnyPrehlad_val.ToList()(0).DatumZrazeniaDane
                in_Me.BDateEdit8.EditValue = tPamMesacnyPrehlad_val.ToList()(0).PoslednyDatumOdvodu
            Else
                in_Me.BDateEdit3.EditValue = tPamMesacnyPrehlad_val.ToList()(0).DatumZrazeniaDane
                in_Me.BDateEdit1.EditValue = tPamMesacnyPrehlad_val.ToList()(0).PoslednyDatumOdvodu
            End If
            in_Me.BCalcEditBonusSuma.EditValue = tPamMesacnyPrehlad_val.ToList()(0).VratitBonus
            in_Me.BCalcEditZamPremiaSuma.EditValue = tPamMesacnyPrehlad_val.ToList()(0).VratitPremiu
            in_Me.BLookUpEditXpcBonusUcet.EditValue = tPamMesacnyPrehlad_val.ToList()(0).UcetVratitBonus
            in_Me.BLookUpEditXpcZamPremiaUcet.EditValue = tPamMesacnyPrehlad_val.ToList()(0).UcetVratitPremiu
            in_Me.BCheckEditPoukazanieBonusu.EditValue = tPamMesacnyPrehlad_val.ToList()(0).PoukazanieBonusu
            in_Me.BCheckEditZamPremia.EditValue = tPamMesacnyPrehlad_val.ToList()(0).PoukazaniePremie
            ' The stored KamVratitBonus and KamVratitPremiu values are used directly as
            ' radio-group item indexes.
            in_Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = tPamMesacnyPrehlad_val.ToList()(0).KamVratitBonus
            in_Me.BRadioGroupSposobPoukazaniaZamPremie.SelectedIndex = tPamMesacnyPrehlad_val.ToList()(0).KamVratitPremiu
        Else

            ' When no record matches, the array stays all zeros and only these editors are reset.
            ' The bonus, premium, account, check-box, radio and B1a editors keep what they showed
            ' before.
            in_Me.BDateEditZrazene.EditValue = Nothing
            in_Me.BDateEdit8.EditValue = Nothing
            in_Me.BDateEditOpravnyDatum.EditValue = Nothing
            ' Nothing converted to the enum type yields its zero value, so the editor receives
            ' that member rather than a null.
            in_Me.BEnumGridLookUpEditDruhVykazu.EditValue = CType(Nothing, eDruhPrehladu)
            in_Me.BDateEdit3.EditValue = Nothing
            in_Me.BDateEdit1.EditValue = Nothing

        End If

        ' Reached on both branches, so the flag is False again whenever the method returns
        ' normally.
        in_Me.Neprepocitavaj = False

        Return arr_params

    End Function

End Class
End Namespace
