' Recalculates dependent amounts on a tax and contribution report form and fills its monthly
' overview. VypocitajPomocneHodnoty stores negated bonus and premium totals, plus sums of earlier
' months' overpayments, in fields that the BC and BF handlers later add to the user's entries. The
' shared Neprepocitavaj flag stops nested recalculation, because each handler writes to fields
' whose own change handlers would otherwise fire again. RozsahOdvodov builds the health and social
' contribution range codes, returning them through ByRef strings.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObnedorFspLib
Imports ObnedorFspLib.FDFDoc

Namespace EcoSun.Win.Pam
Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

    ''' <summary>
    ''' The current-period query filters on the application's year and period, not on in_Mesiac.
    ''' in_Mesiac only limits the two overpayment sums to earlier months, so in_Mesiac 4 sums months
    ''' 1 to 3.
    ''' </summary>
    Private Sub VypocitajPomocneHodnoty(in_Mesiac As Integer)
        Dim query4 = dcx_pmv _
                    .Where(Function(a) a.Rok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger AndAlso a.Mesiac = Uow.AplikaciaData.ROT.Obdobie) _
                    .Select(Function(b) New bv(Of Integer, Integer, tPamPracovnyPomer, Decimal, Decimal, Decimal, Decimal, Decimal, Decimal)(b.Rok, b.Mesiac, b.PracPomer,
                                                                                                                                      b.VymeriavaciZakladDane, b.Dan, b.RocneZuctovanieDane,
                                                                                                                                      b.DanovyBonus, b.DanovyBonusRZD, b.ZamestnaneckaPremia))
        Dim lZoznam = query4.ToList
        ' Both bonus columns are added and then negated, so a bonus of 30 plus an
        ' annual-settlement bonus of 10 gives -40.
        lDanovyBonusSpolu = (lZoznam.Sum(Function(x) x.DanovyBonus) + lZoznam.Sum(Function(x) x.DanovyBonusRZD)) * -1
        lZamestnaneckaPremia = lZoznam.Sum(Function(x) x.ZamestnaneckaPremia) * -1

        ' Uow.Evaluate runs an aggregate Sum over tPamMesacnyPrehlad rows whose Mesiac is below
        ' in_Mesiac. The BC_EditValueChanged handler reads this result.
        lPreplatokNaDanovomBonuse = Uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse($"Sum({NameOf(tPamMesacnyPrehlad.PreplatokNaDanBonuse)})"), CriteriaOperator.Parse($"{NameOf(tPamMesacnyPrehlad.Mesiac)} < ?", in_Mesiac))
        lPreplatokNaZamPremii = Uow.Evaluate(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse($"Sum({NameOf(tPamMesacnyPrehlad.PreplatokNaZamPremii)})"), CriteriaOperator.Parse($"{NameOf(tPamMesacnyPrehlad.Mesiac)} < ?", in_Mesiac))
    End Sub

    Private Sub B6_EditValueChanged(sender As Object, e As EventArgs) Handles B6.EditValueChanged
        ' A true flag means another handler is already writing values, so this one returns without
        ' recalculating.
        If Neprepocitavaj Then
            Exit Sub
        End If

        Neprepocitavaj = True
        ' BF is assigned while the flag is set, so BF_EditValueChanged exits early and does not
        ' refresh BE or the premium fields from here.
        B7.EditValue = CDec(B4.EditValue) + CDec(B5.EditValue) + CDec(B6.EditValue)
        BF.EditValue = CDec(BD.EditValue) + CDec(B6.EditValue)
        Neprepocitavaj = False
    End Sub

    Private Sub BC_EditValueChanged(sender As Object, e As EventArgs) Handles BC.EditValueChanged
        If Neprepocitavaj Then
            Exit Sub
        End If

        Neprepocitavaj = True
        BB.EditValue = CDec(BA.EditValue) - CDec(BC.EditValue)
        ' The earlier-month overpayment is added to the entered value. For example, 12 + 8 = 20,
        ' which is nonzero, so the quarter is set from the selected month and the overpayment
        ' becomes 20 minus BCalcEditBonusSuma. When the total is 0, the quarter field keeps its
        ' old value.
        Dim lPom As Decimal = lPreplatokNaDanovomBonuse + CDec(BC.EditValue)
        If lPom <> 0 Then
            BCalcEditBonusZaStvrtrok.EditValue = DatoveFunkciePAM.DajKvartal(ComboBoxEditMesiac.SelectedItem)
        End If
        BCalcEditPreplatokBonus.EditValue = lPom - CDec(BCalcEditBonusSuma.EditValue)
        Neprepocitavaj = False
    End Sub

    Private Sub BF_EditValueChanged(sender As Object, e As EventArgs) Handles BF.EditValueChanged
        If Neprepocitavaj Then
            Exit Sub
        End If

        Neprepocitavaj = True
        BE.EditValue = CDec(BD.EditValue) - CDec(BF.EditValue)
        Dim lPom As Decimal = lPreplatokNaZamPremii + CDec(BF.EditValue)
        If lPom <> 0 Then
            ' Substring(2) on the application year keeps everything after its first two
            ' characters, so a four-digit year yields its last two digits.
            BCalcEditZamPremiaZaStvrtrok.EditValue = CInt(Uow.AplikaciaData.ROT.AppRok.Rok.ToString.Substring(2))
        End If
        BCalcEditPreplatokPremia.EditValue = lPom - CDec(BCalcEditZamPremiaSuma.EditValue)
        Neprepocitavaj = False
    End Sub

    Private Sub BCheckEditZaCeluOrganizaciu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditZaCeluOrganizaciu.CheckedChanged, BCheckEditSkupinyHS.CheckedChanged
        ' Both checkboxes share this handler. The cost-centre layout item is hidden whenever
        ' either box is checked.
        If CBool(BCheckEditZaCeluOrganizaciu.EditValue) Or CBool(BCheckEditSkupinyHS.EditValue) Then
            LayoutStredisko.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            LayoutStredisko.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        End If
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim lRok = Uow.AplikaciaData.ROT.AppRok.Rok.ToInteger()
        ' Newer years use this class's own 2019 calculation and bank-account preset. Older years
        ' delegate both the calculation and the group filling to the ExportToFDFPam object in
        ' lExportPDF.
        If lRok >= 2019 Then
            Dim lMesiac = ComboBoxEditMesiac.SelectedItem
            lVyp = VypocitajMesacnyPrehlad2019(False, lMesiac)
            ' A stored account Oid other than Guid.Empty preselects that account and the second
            ' payment method. Otherwise the first method is chosen and the account is cleared.
            If UcetNaZiadostDB <> Guid.Empty Then
                BLookUpEditXpcBonusUcet.EditValue = Uow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{NameOf(tBankovyUcet.Oid)}=?", UcetNaZiadostDB))
                BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 1
            Else
                BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = 0
                BLookUpEditXpcBonusUcet.EditValue = Nothing
            End If
            NaplnGroupPrehlad2019(ComboBoxEditMesiac.SelectedItem, lVyp, 0)
        Else
            lVyp = CType(lExportPDF, ExportToFDFPam).VypocitajMesacnyPrehlad(Me, False, ComboBoxEditMesiac.SelectedItem, BCalcEditDanoveNedoplatky.EditValue, B8.EditValue, BDateEdit1.EditValue)
            CType(lExportPDF, ExportToFDFPam).NaplnGroupPrehlad(Me, ComboBoxEditMesiac.SelectedItem, LayoutControlGroup16, lVyp)
        End If
    End Sub

    Private Sub SimpleButtonHistoria_Click(sender As Object, e As EventArgs) Handles SimpleButtonHistoria.Click
        ' A new window is created only when none exists or the previous one was closed. Closing
        ' disposes a form shown modelessly, and the IsDisposed check catches that.
        If IsNothing(lOknoHistoria) OrElse lOknoHistoria.IsDisposed Then
            lOknoHistoria = New GridPrehladHistoria(oAplikaciaWin)
        End If
        lOknoHistoria.Show()
    End Sub

    Private Sub TlacakELDP_Leave(sender As Object, e As EventArgs) Handles Me.Leave
        ' The field keeps pointing at the disposed window after this. The IsDisposed test in
        ' SimpleButtonHistoria_Click is what lets a new window be created later.
        If lOknoHistoria IsNot Nothing Then
            lOknoHistoria.Close()
            lOknoHistoria.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Nothing is treated as 0. Rounding is away from zero, so 2.345 becomes "2.35" with two places
    ''' and 2.5 becomes "3" with zero places. A negative place count skips rounding, and counts
    ''' above 4 round but use the default ToString format.
    ''' </summary>
    Private Function Zaokruhli(lHodnotaObj As Object, Optional lZaokrPocMiest As Integer = 2) As String
        Dim lHodnota As Decimal = 0
        If Not (lHodnotaObj Is Nothing) Then
            lHodnota = lHodnotaObj
        End If
        If lZaokrPocMiest >= 0 Then
            lHodnota = Math.Round(lHodnota, lZaokrPocMiest, MidpointRounding.AwayFromZero)
        End If
        Select Case lZaokrPocMiest
            Case 0
                Return lHodnota.ToString("0")
            Case 1
                Return lHodnota.ToString("0.0")
            Case 2
                Return lHodnota.ToString("0.00")
            Case 3
                Return lHodnota.ToString("0.000")
            Case 4
                Return lHodnota.ToString("0.0000")
            Case Else
                Return lHodnota.ToString
        End Select
    End Function

    ''' <summary>
    ''' An agreement-type contract returns zero codes at once. Otherwise the seven social flags
    ''' start from a default array that special employee types replace. Then types whose integer
    ''' code appears in the "10,20,30," list, and all other types, each choose between the fixed
    ''' setting and a rule-based setting through FondyPevneNastavenie.
    ''' </summary>
    Public Sub RozsahOdvodov(in_PracPomer As tPamPracovnyPomer, in_ZdravotnyStav As enumZdravotnyStav, ByRef rozsahZP As String, ByRef rozsahSP As String)
        If (in_PracPomer.Parametre.DruhPracovnehoPomeru = enumDruhPracovnehoPomeru._Dohoda) Then 'VSS
            rozsahZP = "0"
            rozsahSP = "0000000"
            Exit Sub
        End If
        rozsahZP = "1"
        Dim rozsahSPARRAY() = "1,1,1,1,1,0,1".Split(",")
        Dim lParametre = in_PracPomer.Parametre
        Dim lKmenParametre = in_PracPomer?.Zamestnanec?.PamKmenParametre
        If IsNothing(lKmenParametre) AndAlso Not IsNothing(in_PracPomer.Zamestnanec) Then
            lKmenParametre = in_PracPomer.Zamestnanec.PamKmenParametre
        End If
        If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = PFPtel Then
            rozsahZP = "0"
            rozsahSPARRAY = "0,0,0,0,1,1,0".Split(",")
        End If
        If in_PracPomer.Parametre.DruhRLFO.TypZamestnancaSPcislo = 15 Then
            rozsahZP = "0"
            rozsahSPARRAY = "0,1,0,0,0,0,0".Split(",")
        End If
        If "10,20,30,".Contains(CInt(lParametre.DruhPracovnehoPomeru).ToString) Then
            If lParametre.FondyPevneNastavenie = False Then
                NastaveniaPodlaDruhuZamestnania(rozsahSPARRAY, in_PracPomer, in_ZdravotnyStav, in_PracPomer.Zamestnanec)
            Else
                PevneNastavenie(rozsahSPARRAY, lParametre, rozsahZP)
            End If
        Else
            If lParametre.FondyPevneNastavenie = True Then
                PevneNastavenie(rozsahSPARRAY, lParametre, rozsahZP)
            Else
                DohodariNastavenie(rozsahZP, rozsahSPARRAY, lParametre, lKmenParametre, in_ZdravotnyStav)
            End If
        End If

        ' The flag array is concatenated in order, so seven single-character elements produce a
        ' seven-character code.
        rozsahSP = String.Empty
        For i = 0 To rozsahSPARRAY.Length - 1
            rozsahSP &= rozsahSPARRAY(i)
        Next
    End Sub


End Class
End Namespace
