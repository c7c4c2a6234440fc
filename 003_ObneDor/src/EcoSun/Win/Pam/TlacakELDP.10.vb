' Part of a print control that fills a monthly overview form and adds rows to its printed
' collection. Picking a month or a month tab loads the saved overview into the shared field lVyp;
' when that comes back with a zero sum, the overview is recalculated and the result fills a layout
' group. Years from 2019 on use this class's own 2019 methods, while earlier years go through the
' ExportToFDFPam object held in lExportPDF. The Neprepocitavaj flag is shared between handlers and
' stops recalculation while fields are being set in code.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win.ExtensionsWin
Imports DevExpress.XtraReports.UI
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win.ExtensionsDevExpress
Imports ObneDor.EcoSun.Win.Pam.PomocneTriedy

Imports DevExpress.XtraLayout
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraPrinting.DataOutput

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' Builds one printed row and adds it to MainCollection. The ByRef arguments act as the
    ''' caller's accumulators: the total is always reset to zero, and each non-zero value is cleared
    ''' once it has been written. Blank rows write only the header fields and leave the values in
    ''' in_Value as they were.
    ''' </summary>
    Private Sub VlozZaznamy2(in_CisloRiadku As Integer, in_NazovRiadku As String, in_Mesiac As String, in_HS As String, ByRef in_Value() As Decimal, ByRef in_Spolu As Decimal, Optional JePrazdnyRiadok As Boolean = False, Optional JeSuhrn As Boolean = False)
        Dim lZaznam As tTlacak

        lZaznam = New tTlacak(Uow)
        ' Pole1 holds the month and the application year, for example "3 / " followed by the year.
        lZaznam.Pole1 = String.Format("{0} / {1}", in_Mesiac, AplikaciaData.ROT.AppRok.Rok)
        ' The row number is padded with zeros to eight characters, so row 35 becomes "00000035".
        lZaznam.Pole80 = in_CisloRiadku.ToString.PadLeft(8, "0"c)
        lZaznam.Pole2 = in_HS

        If JePrazdnyRiadok = False Then
            lZaznam.Pole3 = in_NazovRiadku

            lZaznam.Pole4 = in_Spolu.ToString("# ##0.00")

            ' The nine values go into fields Pole5 to Pole13. Zero values are skipped, so their
            ' fields stay unset and print empty rather than showing 0.
            For i = 0 To 8
                If in_Value(i) <> 0 Then
                    lZaznam.SetMemberValue("Pole" & i + 5, in_Value(i).ToString("# ##0.00"))
                    ' Clearing the value here lets the caller add up the next row into the same
                    ' array without resetting it first.
                    in_Value(i) = 0
                End If
            Next
        End If

        ' The total is reset even for blank rows, so a sum can never carry over into the next row.
        in_Spolu = 0

        MainCollection.Add(lZaznam)
    End Sub

    ''' <summary>
    ''' The bonus amount can only be edited while the checkbox is ticked. Ticking it fills in the
    ''' quarter derived from the selected month, and unticking it clears that quarter.
    ''' </summary>
    Private Sub BCheckEditPoukazanieBonusu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPoukazanieBonusu.CheckedChanged
        Me.BCalcEditBonusSuma.Enabled = BCheckEditPoukazanieBonusu.Checked
        If BCheckEditPoukazanieBonusu.Checked Then
            Me.BCalcEditBonusZaStvrtrok.EditValue = DatoveFunkciePAM.DajKvartal(CInt(ComboBoxEditMesiac.SelectedItem))
        Else
            Me.BCalcEditBonusZaStvrtrok.EditValue = Nothing
        End If

        NastavSposobPoukazaniaUcet()
    End Sub

    Private Sub BRadioGroupSposobPoukazaniaDanovehoBonusu_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndexChanged
        ' The account lookup is enabled only when the second option (index 1) is chosen, and
        ' disabled for every other option.
        Me.BLookUpEditXpcBonusUcet.Enabled = BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 1
    End Sub

    Private Sub BCheckEditZamPremia_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZamPremia.CheckedChanged
        Me.BCalcEditZamPremiaSuma.Enabled = BCheckEditZamPremia.Checked
        NastavSposobPoukazaniaUcet()
    End Sub

    Private Sub BRadioGroupSposobPoukazaniaZamPremie_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupSposobPoukazaniaZamPremie.SelectedIndexChanged
        Me.BLookUpEditXpcZamPremiaUcet.Enabled = BRadioGroupSposobPoukazaniaZamPremie.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Changing the month stores the year and month in the application settings, picks a default
    ''' report kind and then loads or recalculates that month's overview.
    ''' </summary>
    Private Sub ComboBoxEditMesiac_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxEditMesiac.SelectedIndexChanged
        If Not IsNothing(Me.ComboBoxEditMesiac.SelectedItem) Then
            CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.AktualnyRok = CType(Me.AplikaciaData, ObneDor.Fw.Base.AplikaciaBase).ROT.AppRok.Rok.ToInteger
            CType(Me.AplikaciaData, ObneDor.EcoSun.Data.AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = CType(Me.ComboBoxEditMesiac.SelectedItem, Integer)
        End If

        If IsNothing(Me.BEnumGridLookUpEditDruhVykazu.EditValue) Then
            ' Tree index 304 is treated as the report (hlasenie) variant. Every other index
            ' defaults to the full breakdown overview.
            If oTlacakTree.Index = 304 Then
                Me.BEnumGridLookUpEditDruhVykazu.EditValue = eDruhHlasenia.hlasenie
            Else
                Me.BEnumGridLookUpEditDruhVykazu.EditValue = eDruhPrehladu.PrehladUplnyRozpis
            End If
        End If

        Dim vRok As Integer = CType(Me.AplikaciaData, ObneDor.Fw.Base.AplikaciaBase).ROT.AppRok.Rok.ToInteger

        If vRok >= 2019 Then
            ' The month equal to ROT.Obdobie only ever loads the saved overview. Any other month
            ' falls back to a fresh calculation when the loaded overview sums to zero.
            If Me.AplikaciaData.ROT.Obdobie = CType(Me.ComboBoxEditMesiac.SelectedItem, Integer) Then
                lVyp = NacitajMesacnyPrehlad2019(CType(Me.ComboBoxEditMesiac.SelectedItem, Integer), Nothing)
            Else
                lVyp = NacitajMesacnyPrehlad2019(CType(Me.ComboBoxEditMesiac.SelectedItem, Integer), Nothing)
                If lVyp.Sum = 0 Then
                    lVyp = VypocitajMesacnyPrehlad2019(False, CType(Me.ComboBoxEditMesiac.SelectedItem, Integer))
                End If
            End If

            ' The 2019 path fills the group and then works out the helper values. Both calls use
            ' the month from the combo box.
            NaplnGroupPrehlad2019(CType(Me.ComboBoxEditMesiac.SelectedItem, Integer), lVyp, 0)
            VypocitajPomocneHodnoty2019(CType(Me.ComboBoxEditMesiac.SelectedItem, Integer))
        Else
            If Me.AplikaciaData.ROT.Obdobie = CType(Me.ComboBoxEditMesiac.SelectedItem, Integer) Then
                Me.lVyp = CType(Me.lExportPDF, ExportToFDFPam).NacitajMesacnyPrehlad(Me, CType(Me.ComboBoxEditMesiac.SelectedItem, Integer))
            Else
                Me.lVyp = CType(Me.lExportPDF, ExportToFDFPam).NacitajMesacnyPrehlad(Me, CType(Me.ComboBoxEditMesiac.SelectedItem, Integer))
                If lVyp.Sum = 0 Then
                    Me.lVyp = CType(Me.lExportPDF, ExportToFDFPam).VypocitajMesacnyPrehlad(Me, False, CType(Me.ComboBoxEditMesiac.SelectedItem, Integer), Me.BCalcEditDanoveNedoplatky.EditValue, Me.B8.EditValue, CDate(Me.BDateEdit8.EditValue))
                End If
            End If


            ' Before 2019, the layout group LayoutControlGroup16 is filled through the export
            ' object. The recalculation here takes its date from BDateEdit8.
            CType(Me.lExportPDF, ExportToFDFPam).NaplnGroupPrehlad(Me, CType(Me.ComboBoxEditMesiac.SelectedItem, Integer), Me.LayoutControlGroup16, lVyp)
            VypocitajPomocneHodnoty(CType(Me.ComboBoxEditMesiac.SelectedItem, Integer))
        End If

    End Sub

    ''' <summary>
    ''' Shows the correction date only for the correction kind. For the overview variant, choosing
    ''' the correction breakdown also forces a recalculation instead of loading saved data, unless
    ''' Neprepocitavaj is set.
    ''' </summary>
    Private Sub BEnumGridLookUpEditDruhVykazu_EditValueChanged(sender As Object, e As EventArgs) Handles BEnumGridLookUpEditDruhVykazu.EditValueChanged
        If oTlacakTree.Index = 304 Then
            If CInt(Me.BEnumGridLookUpEditDruhVykazu.EditValue) = eDruhHlasenia.opravné Then
                Me.LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Else
                Me.LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        Else
            If CInt(Me.BEnumGridLookUpEditDruhVykazu.EditValue) = eDruhPrehladu.OpravnyRozpis Then
                Me.LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

                If Not Neprepocitavaj Then
                    Dim vRok As Integer = CType(Me.AplikaciaData, ObneDor.Fw.Base.AplikaciaBase).ROT.AppRok.Rok.ToInteger

                    If vRok >= 2019 Then
                        lVyp = VypocitajMesacnyPrehlad2019(False, CType(Me.ComboBoxEditMesiac.SelectedItem, Integer))
                        NaplnGroupPrehlad2019(CType(Me.ComboBoxEditMesiac.SelectedItem, Integer), lVyp, 0)
                    Else
                        Me.lVyp = CType(Me.lExportPDF, ExportToFDFPam).VypocitajMesacnyPrehlad(Me, False, CType(Me.ComboBoxEditMesiac.SelectedItem, Integer), Me.BCalcEditDanoveNedoplatky.EditValue, Me.B8.EditValue, CDate(Me.BDateEdit8.EditValue))
                        CType(Me.lExportPDF, ExportToFDFPam).NaplnGroupPrehlad(Me, CType(Me.ComboBoxEditMesiac.SelectedItem, Integer), Me.LayoutControlGroup16, lVyp)
                    End If
                End If
            Else
                Me.LayoutControlItemOpravnyDatum.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If
        End If

    End Sub

    ''' <summary>
    ''' Tab index 1 shows a single month taken from TabControlMesiace2019, where tab index 0 is
    ''' month 1. That month is loaded first and recalculated only when the loaded sum is zero. Tab
    ''' index 0 does nothing beyond updating which controls are enabled.
    ''' </summary>
    Private Sub TabbedControlGroupPrehl2019_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedControlGroupPrehl2019.SelectedPageChanged
        SetUpControlsEnabled(Me.TabbedControlGroupPrehl2019.SelectedTabPageIndex)

        If Me.TabbedControlGroupPrehl2019.SelectedTabPageIndex = 1 Then
            lVyp = NacitajMesacnyPrehlad2019(Me.TabControlMesiace2019.SelectedIndex + 1, Nothing)
            If lVyp.Sum = 0 Then
                lVyp = VypocitajMesacnyPrehlad2019(False, Me.TabControlMesiace2019.SelectedIndex + 1)
            End If
            NaplnGroupPrehlad2019(Me.TabControlMesiace2019.SelectedIndex + 1, lVyp, Me.TabbedControlGroupPrehl2019.SelectedTabPageIndex)
        ElseIf Me.TabbedControlGroupPrehl2019.SelectedTabPageIndex = 0 Then

        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the 2019 tab handler but uses the export object and
    ''' LayoutControlGroup17. The recalculation date here comes from BDateEdit1, not BDateEdit8.
    ''' </summary>
    Private Sub TabbedControlGroupPrehl_SelectedPageChanged(sender As Object, e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedControlGroupPrehl.SelectedPageChanged
        SetUpControlsEnabled(Me.TabbedControlGroupPrehl.SelectedTabPageIndex)

        If Me.TabbedControlGroupPrehl.SelectedTabPageIndex = 1 Then
            Me.lVyp = CType(Me.lExportPDF, ExportToFDFPam).NacitajMesacnyPrehlad(Me, Me.TabControlMesiace.SelectedIndex + 1)
            If lVyp.Sum = 0 Then
                Me.lVyp = CType(Me.lExportPDF, ExportToFDFPam).VypocitajMesacnyPrehlad(Me, False, Me.TabControlMesiace.SelectedIndex + 1, Me.BCalcEditDanoveNedoplatky.EditValue, Me.B8.EditValue, CDate(Me.BDateEdit1.EditValue))
            End If

            CType(Me.lExportPDF, ExportToFDFPam).NaplnGroupPrehlad(Me, Me.TabControlMesiace.SelectedIndex + 1, Me.LayoutControlGroup17, lVyp)
        ElseIf Me.TabbedControlGroupPrehl.SelectedTabPageIndex = 0 Then

        End If
    End Sub

    ''' <summary>
    ''' On any tab after the first, the month, report kind, correction date, button and the parent
    ''' form's print command are locked. Going back to tab 0 unlocks all of them.
    ''' </summary>
    Private Sub SetUpControlsEnabled(in_SelectedPageIndex As Integer)
        If in_SelectedPageIndex > 0 Then
            Me.BEnumGridLookUpEditDruhVykazu.Enabled = False
            Me.BDateEditOpravnyDatum.Enabled = False
            Me.ComboBoxEditMesiac.Enabled = False
            Me.SimpleButton1.Enabled = False
            CType(Me.ParentForm, TlacakForm).cmdTlacimTlacakom.Enabled = False
        Else
            Me.BEnumGridLookUpEditDruhVykazu.Enabled = True
            Me.ComboBoxEditMesiac.Enabled = True
            Me.BDateEditOpravnyDatum.Enabled = True
            Me.SimpleButton1.Enabled = True
            CType(Me.ParentForm, TlacakForm).cmdTlacimTlacakom.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Switching months on the 2019 tab control reloads that month and falls back to a calculation
    ''' when its sum is zero. The group is always filled with page index 0.
    ''' </summary>
    Private Sub TabControlMesiace2019_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlMesiace2019.SelectedIndexChanged
        lVyp = NacitajMesacnyPrehlad2019(Me.TabControlMesiace2019.SelectedIndex + 1, Nothing)
        If lVyp.Sum = 0 Then
            lVyp = VypocitajMesacnyPrehlad2019(False, Me.TabControlMesiace2019.SelectedIndex + 1)
        End If
        NaplnGroupPrehlad2019(Me.TabControlMesiace2019.SelectedIndex + 1, lVyp, 0)
    End Sub

    ''' <summary>
    ''' Same as above for the older years, filling LayoutControlGroup17 through the export object.
    ''' </summary>
    Private Sub TabControlMesiace_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControlMesiace.SelectedIndexChanged
        Me.lVyp = CType(Me.lExportPDF, ExportToFDFPam).NacitajMesacnyPrehlad(Me, Me.TabControlMesiace.SelectedIndex + 1)
        If lVyp.Sum = 0 Then
            Me.lVyp = CType(Me.lExportPDF, ExportToFDFPam).VypocitajMesacnyPrehlad(Me, False, Me.TabControlMesiace.SelectedIndex + 1, Me.BCalcEditDanoveNedoplatky.EditValue, Me.B8.EditValue, CDate(Me.BDateEdit1.EditValue))
        End If

        CType(Me.lExportPDF, ExportToFDFPam).NaplnGroupPrehlad(Me, Me.TabControlMesiace.SelectedIndex + 1, Me.LayoutControlGroup17, lVyp)
    End Sub

    ''' <summary>
    ''' Recalculates the summary fields when the arrears, B2 or B5 change. Neprepocitavaj blocks
    ''' re-entry while B4, B6, B7 and BC are being written, and it also suppresses the recalculation
    ''' in the report-kind handler.
    ''' </summary>
    Private Sub B2_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditDanoveNedoplatky.EditValueChanged, B2.EditValueChanged, B5.EditValueChanged
        If Neprepocitavaj Then Exit Sub
        Neprepocitavaj = True

        'B4 = B1 + B2 + B3_2019
        Me.B4.EditValue = CDec(Me.B1.EditValue) + CDec(Me.B2.EditValue) + CDec(Me.B3_2019.EditValue)

        ' When the total bonus is negative and larger in magnitude than B4, it is capped at -B4.
        ' For example, a bonus total of -500 with B4 = 300 becomes -300.
        If lDanovyBonusSpolu < 0 Then
            'ak nam vyjde riadok 035 záporný, a súčasne je záporný aj celkový súčet za všetkých zamestnancov, riadok 035 vypíšeme ako súčet všetkých záporných súm (za globál) v plnej výške 
            If CDec(Me.B4.EditValue) < Math.Abs(lDanovyBonusSpolu) Then
                lDanovyBonusSpolu = CDec(Me.B4.EditValue) * -1
            End If
        End If

        ' B6 is only rewritten when B4 + B5 is below the absolute premium. For example, with B4 =
        ' 100, B5 = 40 and a premium of -200, the check is 140 < 200, so B6 = 60 and B7 = 200. In
        ' every other case B6 keeps its previous value.
        If CDec(Me.B4.EditValue) + CDec(Me.B5.EditValue) < Math.Abs(lZamestnaneckaPremia) Then 'ak nam z recyklovania vyjde zaporny vysledok, zamestnanecka premia sa nevyplaca
            Me.B6.EditValue = CDec(Me.B4.EditValue) + (CDec(Me.B5.EditValue) * -1)
        End If
        Me.B7.EditValue = CDec(Me.B4.EditValue) + CDec(Me.B5.EditValue) + CDec(Me.B6.EditValue)
        Me.BC.EditValue = CDec(Me.BA.EditValue) + CDec(Me.B5.EditValue)


        ' The flag is cleared only at the end, so edit events raised by the assignments above
        ' return at once.
        Neprepocitavaj = False
    End Sub
End Class
End Namespace
