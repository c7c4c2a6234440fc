' Moves one monthly overview between stored records and form editors, and marks worked days for
' the selected month. NacitajMesacnyPrehlad2019 and NaplnitDecHodnoty each return the same 33-slot
' Decimal array, where each slot holds one overview row at a fixed index. Each also writes dates
' and refund settings straight into editors. NaplnGroupPrehlad2019 then takes that array and
' writes it into either the current editor set or the history editor set. The shared
' Neprepocitavaj flag is raised while editors are filled. The employment combo handler reads wage
' and attendance records for the chosen month and year, and ticks the D01–D31 day boxes.
Option Strict Off

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Printing
Imports DevExpress.Utils
Imports System.Drawing
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports ObneDor.Fw.Data
Imports System.Data.SqlClient
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit
Imports DevExpress.Data.Filtering

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pam

Partial Public Class TlacakELDP
    Inherits TlacakEcoSun

#Region " Form level declarations ... "

#End Region

#Region " Form specific methods ... "
    ''' <summary>
    ''' Builds the array from PrehladNaDU using the same slot layout as NacitajMesacnyPrehlad2019,
    ''' so NaplnGroupPrehlad2019 can take either result. Slots are not in row order: I_r1a goes to
    ''' 30, I_r8par40ods8 to 31 and I_r1b to 32. Slot 29 is never assigned and stays 0.
    ''' </summary>
    Private Function NaplnitDecHodnoty() As Decimal()
        Dim vartemp(32) As Decimal
        ' Raised before any editor is written below, so the flag is already set when the editor
        ' values change.
        Neprepocitavaj = True
        vartemp(0) = PrehladNaDU.I_r0
        vartemp(1) = PrehladNaDU.I_r1
        vartemp(30) = PrehladNaDU.I_r1a
        vartemp(32) = PrehladNaDU.I_r1b

        vartemp(2) = PrehladNaDU.RocneZuctovanie
        vartemp(3) = PrehladNaDU.I_r2
        vartemp(4) = PrehladNaDU.I_r3
        vartemp(5) = PrehladNaDU.I_r4
        vartemp(6) = PrehladNaDU.I_r5
        vartemp(7) = PrehladNaDU.I_r6
        vartemp(8) = PrehladNaDU.I_r7
        vartemp(9) = PrehladNaDU.I_r8
        vartemp(31) = PrehladNaDU.I_r8par40ods8
        vartemp(10) = PrehladNaDU.II_A
        vartemp(11) = PrehladNaDU.II_B
        vartemp(12) = PrehladNaDU.II_C
        vartemp(13) = PrehladNaDU.II_D
        vartemp(14) = PrehladNaDU.II_E
        vartemp(15) = PrehladNaDU.II_F
        vartemp(16) = PrehladNaDU.PreplatokNaDanBonuse
        vartemp(17) = PrehladNaDU.PreplatokNaZamPremii
        vartemp(25) = PrehladNaDU.PreplatBonusNaUroky
        vartemp(23) = PrehladNaDU.VratitBonus
        vartemp(24) = PrehladNaDU.VratitPremiu
        vartemp(26) = PrehladNaDU.VratitBonusNaUroky
        vartemp(18) = PrehladNaDU.DoNasledMesiaca
        vartemp(20) = PrehladNaDU.DBdoNaslMes
        vartemp(22) = PrehladNaDU.ZPdoNaslMes
        vartemp(27) = PrehladNaDU.BonusUrokDoNaslMes
        vartemp(19) = PrehladNaDU.DBvMesiaci
        vartemp(21) = PrehladNaDU.ZPvMesiaci
        vartemp(28) = PrehladNaDU.BonusUrokVMesiaci

        '*** 2019 ***
        Me.BDateEditOpravnyDatum.EditValue = PrehladNaDU.OpravnyDatum
        ' Tab 0 receives only the last remittance date, into BDateEdit8. Any other tab receives
        ' both the withholding date and the last remittance date, into BDateEdit3 and BDateEdit1.
        If Me.TabbedControlGroupPrehl2019.SelectedTabPageIndex = 0 Then
            Me.BDateEdit8.EditValue = PrehladNaDU.PoslednyDatumOdvodu
        Else
            Me.BDateEdit3.EditValue = PrehladNaDU.DatumZrazeniaDane
            Me.BDateEdit1.EditValue = PrehladNaDU.PoslednyDatumOdvodu
        End If

        '**** 2020 ****    
        Me.BTextEditObdobieB1a.EditValue = PrehladNaDU.I_r1aMesiacRok
        Me.BCalcEditBonusSuma.EditValue = PrehladNaDU.VratitBonus
        Me.BCalcEditZamPremiaSuma.EditValue = PrehladNaDU.VratitPremiu
        Me.BCalcEditVratitBonusUroky.EditValue = PrehladNaDU.VratitBonusNaUroky

        Me.BLookUpEditXpcBonusUcet.EditValue = PrehladNaDU.UcetVratitBonus
        Me.BLookUpEditXpcZamPremiaUcet.EditValue = PrehladNaDU.UcetVratitPremiu
        Me.BCheckEditPoukazanieBonusu.EditValue = PrehladNaDU.PoukazanieBonusu
        Me.BCheckEditZamPremia.EditValue = PrehladNaDU.PoukazaniePremie
        Me.BCheckEditBonusUroky.EditValue = PrehladNaDU.PoukazanieDBUroky
        ' The stored value is used directly as an item index, so KamVratitBonus and
        ' KamVratitPremiu must follow the order of the radio group items.
        Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = PrehladNaDU.KamVratitBonus
        Me.BRadioGroupSposobPoukazaniaZamPremie.SelectedIndex = PrehladNaDU.KamVratitPremiu

        Return vartemp
    End Function

    ''' <summary>
    ''' Nacitanie prehladu na SD, VZP, ZP
    ''' </summary>
    ''' <param name="in_Mesiac"></param>
    ''' <param name="in_MesacnyPrehlad"></param>
    ''' <remarks></remarks>
    Private Function NacitajMesacnyPrehlad2019(ByVal in_Mesiac As Integer, Optional ByRef in_MesacnyPrehlad As tPamMesacnyPrehlad = Nothing) As Decimal()
        ' Uses the same 33-slot layout as NaplnitDecHodnoty. If no record is found, every slot is
        ' returned as 0.
        Dim vartemp(32) As Decimal
        Dim lPrehlad As tPamMesacnyPrehlad = Nothing
        Dim lJedenPrehlad As Boolean = True
        ' With no record passed in, the record is looked up by month. A record the caller supplies
        ' skips the lookup and clears lJedenPrehlad, so the report-kind editor is then left
        ' unchanged.
        If IsNothing(in_MesacnyPrehlad) Then
            ' The criteria filter on Mesiac alone, taking the first match for that month number.
            ' The year is not part of the lookup.
            lPrehlad = CType(Uow.FindObject(GetType(tPamMesacnyPrehlad), CriteriaOperator.Parse(String.Format("{0}=?", "Mesiac"), in_Mesiac)), tPamMesacnyPrehlad)
        Else
            lPrehlad = in_MesacnyPrehlad
            lJedenPrehlad = False
        End If

        ' The flag stays raised for every editor write in both branches and is lowered only at the
        ' end of the method.
        Neprepocitavaj = True
        If Not IsNothing(lPrehlad) Then
            vartemp(0) = lPrehlad.I_r0
            vartemp(1) = lPrehlad.I_r1
            vartemp(30) = lPrehlad.I_r1a
            vartemp(32) = lPrehlad.I_r1b

            vartemp(2) = lPrehlad.RocneZuctovanie
            vartemp(3) = lPrehlad.I_r2
            vartemp(4) = lPrehlad.I_r3
            vartemp(5) = lPrehlad.I_r4
            vartemp(6) = lPrehlad.I_r5
            vartemp(7) = lPrehlad.I_r6
            vartemp(8) = lPrehlad.I_r7
            vartemp(9) = lPrehlad.I_r8
            vartemp(31) = lPrehlad.I_r8par40ods8
            vartemp(10) = lPrehlad.II_A
            vartemp(11) = lPrehlad.II_B
            vartemp(12) = lPrehlad.II_C
            vartemp(13) = lPrehlad.II_D
            vartemp(14) = lPrehlad.II_E
            vartemp(15) = lPrehlad.II_F
            vartemp(16) = lPrehlad.PreplatokNaDanBonuse
            vartemp(17) = lPrehlad.PreplatokNaZamPremii
            vartemp(25) = lPrehlad.PreplatBonusNaUroky
            vartemp(23) = lPrehlad.VratitBonus
            vartemp(24) = lPrehlad.VratitPremiu
            vartemp(26) = lPrehlad.VratitBonusNaUroky
            vartemp(18) = lPrehlad.DoNasledMesiaca
            vartemp(20) = lPrehlad.DBdoNaslMes
            vartemp(22) = lPrehlad.ZPdoNaslMes
            vartemp(27) = lPrehlad.BonusUrokDoNaslMes
            vartemp(19) = lPrehlad.DBvMesiaci
            vartemp(21) = lPrehlad.ZPvMesiaci
            vartemp(28) = lPrehlad.BonusUrokVMesiaci

            Me.BDateEditOpravnyDatum.EditValue = lPrehlad.OpravnyDatum

            ' The report kind is copied only when the record came from the month lookup, not when
            ' the caller supplied it.
            If lJedenPrehlad Then Me.BEnumGridLookUpEditDruhVykazu.EditValue = lPrehlad.DruhVykazu

            ' The tab choice works as in NaplnitDecHodnoty, except that tab 0 also gets the
            ' withholding date, in BDateEditZrazene2019.
            If Me.TabbedControlGroupPrehl2019.SelectedTabPageIndex = 0 Then
                Me.BDateEditZrazene2019.EditValue = lPrehlad.DatumZrazeniaDane
                Me.BDateEdit8.EditValue = lPrehlad.PoslednyDatumOdvodu
            Else
                Me.BDateEdit3.EditValue = lPrehlad.DatumZrazeniaDane
                Me.BDateEdit1.EditValue = lPrehlad.PoslednyDatumOdvodu
            End If

            '**** 2020 ****    
            Me.BTextEditObdobieB1a.EditValue = lPrehlad.I_r1aMesiacRok
            Me.BCalcEditBonusSuma.EditValue = lPrehlad.VratitBonus
            Me.BCalcEditZamPremiaSuma.EditValue = lPrehlad.VratitPremiu
            Me.BCalcEditVratitBonusUroky.EditValue = lPrehlad.VratitBonusNaUroky

            Me.BLookUpEditXpcBonusUcet.EditValue = lPrehlad.UcetVratitBonus
            Me.BLookUpEditXpcZamPremiaUcet.EditValue = lPrehlad.UcetVratitPremiu
            Me.BCheckEditPoukazanieBonusu.EditValue = lPrehlad.PoukazanieBonusu
            Me.BCheckEditZamPremia.EditValue = lPrehlad.PoukazaniePremie
            Me.BCheckEditBonusUroky.EditValue = lPrehlad.PoukazanieDBUroky
            Me.BRadioGroupSposobPoukazaniaDanovehoBonusu.SelectedIndex = lPrehlad.KamVratitBonus
            Me.BRadioGroupSposobPoukazaniaZamPremie.SelectedIndex = lPrehlad.KamVratitPremiu
        Else
            ' When no record exists, the date and report-kind editors are cleared, and the caller
            ' receives an all-zero array. The refund editors keep their previous values.
            Me.BDateEditZrazene.EditValue = Nothing
            Me.BDateEdit8.EditValue = Nothing

            Me.BDateEditOpravnyDatum.EditValue = Nothing
            ' CType(Nothing, eDruhPrehladu) gives the enum's default value 0, not an empty value,
            ' so the lookup shows whichever member has value 0.
            Me.BEnumGridLookUpEditDruhVykazu.EditValue = CType(Nothing, eDruhPrehladu)

            Me.BDateEdit3.EditValue = Nothing
            Me.BDateEdit1.EditValue = Nothing

        End If
        ' Lowered only after every editor write, so later user edits are not covered by the flag.
        Neprepocitavaj = False

        Return vartemp
    End Function

    ''' <summary>
    ''' Writes an array from the loaders into editors. in_CisloZalozky 0 selects the
    ''' current-overview editors, and any other value selects the *hist editors. Both sets read
    ''' slots 0–15, 30, 31 and 32. The refund block below reads 16, 17 and 23–26.
    ''' </summary>
    Private Sub NaplnGroupPrehlad2019(ByVal in_Mesiac As Integer, ByVal in_Hodnoty As Decimal(), Optional ByRef in_CisloZalozky As Int32 = 0)

        ' A Nothing array leaves every editor and the flag unchanged.
        If IsNothing(in_Hodnoty) Then Exit Sub

        Neprepocitavaj = True

        If in_CisloZalozky = 0 Then 'Tabulka s aktualnym prehladom
            B0_2019.EditValue = in_Hodnoty(0)
            B1_2019.EditValue = in_Hodnoty(1)
            B1a_2019.EditValue = in_Hodnoty(30)
            B1b_2019.EditValue = in_Hodnoty(32)

            BCalcEditrocne2019.EditValue = in_Hodnoty(2)
            B2_2019.EditValue = in_Hodnoty(3)
            B3_2019.EditValue = in_Hodnoty(4)
            B4_2019.EditValue = in_Hodnoty(5)
            B5_2019.EditValue = in_Hodnoty(6)
            B6_2019.EditValue = in_Hodnoty(7)
            B7_2019.EditValue = in_Hodnoty(8)
            B8_2019.EditValue = in_Hodnoty(9)
            ' Slot 31 is treated as a flag: only exactly 1 ticks the box, and 0 or any other value
            ' clears it.
            B8_2019PostupPar40.Checked = in_Hodnoty(31) = 1
            BA_2019.EditValue = in_Hodnoty(10)
            BB_2019.EditValue = in_Hodnoty(11)
            BC_2019.EditValue = in_Hodnoty(12)
            BD_2019.EditValue = in_Hodnoty(13)
            BE_2019.EditValue = in_Hodnoty(14)
            BF_2019.EditValue = in_Hodnoty(15)
        Else
            B0hist.EditValue = in_Hodnoty(0)
            B1hist.EditValue = in_Hodnoty(1)
            B1aHist.EditValue = in_Hodnoty(30)
            B1bHist.EditValue = in_Hodnoty(32)

            BRZDhist.EditValue = in_Hodnoty(2)
            B2hist.EditValue = in_Hodnoty(3)
            B3hist.EditValue = in_Hodnoty(4)
            B4hist.EditValue = in_Hodnoty(5)
            B5hist.EditValue = in_Hodnoty(6)
            B6hist.EditValue = in_Hodnoty(7)
            B7hist.EditValue = in_Hodnoty(8)
            B8hist.EditValue = in_Hodnoty(9)
            ' Same slot-31 rule as for the current tab, applied to the history checkbox.
            B8HistPostupPar401.Checked = in_Hodnoty(31) = 1
            BAhist.EditValue = in_Hodnoty(10)
            BBhist.EditValue = in_Hodnoty(11)
            BChist.EditValue = in_Hodnoty(12)
            BDhist.EditValue = in_Hodnoty(13)
            BEhist.EditValue = in_Hodnoty(14)
            BFhist.EditValue = in_Hodnoty(15)

        End If

        '**** 2021 ** pribudnut preplatky z roku
        If "|3|6|9|12|".Contains("|" & in_Mesiac.ToString & "|") Then
            BCheckEditPoukazanieBonusu.Enabled = True
            BCheckEditZamPremia.Enabled = True
            BCheckEditBonusUroky.Enabled = True

            ' The quarter field is filled only when slot 16 holds a nonzero bonus overpayment.
            ' Otherwise it keeps its previous value.
            If in_Hodnoty(16) <> 0 Then BCalcEditBonusZaStvrtrok.EditValue = ObneDor.EcoSun.Data.DatoveFunkciePAM.DajKvartal(in_Mesiac)
            ' Substring(2) drops the first two characters of the application year. For example,
            ' 2021 gives "21", which becomes 21. This runs only when slot 17 is nonzero.
            If in_Hodnoty(17) <> 0 Then BCalcEditZamPremiaZaStvrtrok.EditValue = CType(CType(Uow.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok.ToString.Substring(2), Integer)
            BCalcEditPreplatokBonus.EditValue = in_Hodnoty(16)
            BCalcEditPreplatokPremia.EditValue = in_Hodnoty(17)
            BCalcEditBonusSuma.EditValue = in_Hodnoty(23)
            BCalcEditZamPremiaSuma.EditValue = in_Hodnoty(24)
            BCalcEditPreplatokBonusUroky.EditValue = in_Hodnoty(25)
            BCalcEditVratitBonusUroky.EditValue = in_Hodnoty(26)
        Else
            ' In the other months the refund checkboxes are disabled and the three refund sums are
            ' set to 0. The overpayment editors are left as they were.
            BCheckEditPoukazanieBonusu.Enabled = False
            BCheckEditZamPremia.Enabled = False
            BCheckEditBonusUroky.Enabled = False
            BCalcEditBonusSuma.EditValue = 0D
            BCalcEditZamPremiaSuma.EditValue = 0D
            BCalcEditVratitBonusUroky.EditValue = 0D
        End If
        Neprepocitavaj = False
    End Sub
#End Region

#Region " Control event handlers ... "
    ''' <summary>
    ''' Runs on both EditValueChanged and Validated of the employment combo, so one selection can
    ''' trigger it twice.
    ''' </summary>
    Private Sub CheckedComboBoxEditPracovnyPomer_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckedComboBoxEditPracovnyPomer.EditValueChanged, CheckedComboBoxEditPracovnyPomer.Validated
        If (Uow Is Nothing) Then Exit Sub
        ' Works only when a unit of work exists and the tree's parent node is PravidelnyELDP.
        ' Otherwise it exits before touching MainCollection.
        If (oTlacakTree.ParentIndex <> ListTreeZals.PravidelnyELDP) Then Exit Sub

        PripravMainKolekciu(ListTreeZals.PravidelnyELDP)
        Info.Cakaj(False, "Pracujem")
        If (oTlacakTree.ParentIndex = ListTreeZals.PravidelnyELDP) Then
            If (MainCollection IsNot Nothing) AndAlso (MainCollection.Count > 0) Then
                ' Only the first item in MainCollection is used, even if the collection holds more
                ' than one.
                Dim vPrevPracPom As tPamPracovnyPomer = CType(MainCollection(0), tPamPracovnyPomer)
                ' Finds the wage calculation for that record's Oid and the month and year
                ' currently selected in the two combos. If none exists, nothing further changes.
                Dim vMesMzdy As tPamMzdyVypocet = Uow.FindObject(Of tPamMzdyVypocet)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamMzdyVypocet.PracPomer), NameOf(tPamMzdyVypocet.Mesiac), NameOf(tPamMzdyVypocet.Rok)), vPrevPracPom.Oid, CheckedComboBoxEditMesiac.EditValue, CheckedComboBoxEditRok.EditValue))
                If (vMesMzdy IsNot Nothing) Then
                    BCalcEditOdpracVoFirme.EditValue = vMesMzdy.OdpracovaneDni
                    ' The worked-days figure comes from the wage calculation. The outside-firm and
                    ' not-worked counters are reset to 0.
                    BCalcEditOdpracMimoFirmu.EditValue = 0D
                    BCalcEditNeodpracvoval.EditValue = 0D

                    Dim vColDochadzka As XPCollectionSun(Of tPamDochadzka) = New XPCollectionSun(Of tPamDochadzka)(Uow, CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?", NameOf(tPamDochadzka.PracPomer), NameOf(tPamDochadzka.Mesiac), NameOf(tPamDochadzka.Rok)), vPrevPracPom.Oid, CheckedComboBoxEditMesiac.EditValue, CheckedComboBoxEditRok.EditValue))
                    If (vColDochadzka.Count > 0) Then
                        ' Indexed by the day of the month, so days 1–31 map directly to D01–D31.
                        ' Slots 0 and 32 are never set, so the sum below counts days only.
                        Dim vDniPole(32) As Integer
                        Dim vDen As Integer
                        For Each ovol As tPamDochadzka In vColDochadzka
                            vDen = ovol.Datum.Day
                            ' Only the four morning shift kinds mark a day as worked.
                            If (ovol.Smena = enumDruhSmeny.DopoludniaLegacy) Or (ovol.Smena = enumDruhSmeny.DopoludniaZkracena) Or ovol.Smena = enumDruhSmeny.Dopoludnia Or ovol.Smena = enumDruhSmeny.PSPOPOZ8 Then vDniPole(vDen) = 1
                            ' Within one record, these checks run after the shift check, so a
                            ' holiday or absence on that record overrides the mark. A later record
                            ' for the same day can still set the mark again.
                            If ovol.Sviatok = -1 Then vDniPole(vDen) = 0
                            If ovol.Nepritomny <> 0 Then vDniPole(vDen) = 0
                        Next
                        ' Only days marked 1 get their box ticked. Boxes for other days are not
                        ' changed here.
                        If vDniPole(1) = 1 Then D01.CheckState = CheckState.Checked
                        If vDniPole(2) = 1 Then D02.CheckState = CheckState.Checked
                        If vDniPole(3) = 1 Then D03.CheckState = CheckState.Checked
                        If vDniPole(4) = 1 Then D04.CheckState = CheckState.Checked
                        If vDniPole(5) = 1 Then D05.CheckState = CheckState.Checked
                        If vDniPole(6) = 1 Then D06.CheckState = CheckState.Checked
                        If vDniPole(7) = 1 Then D07.CheckState = CheckState.Checked
                        If vDniPole(8) = 1 Then D08.CheckState = CheckState.Checked
                        If vDniPole(9) = 1 Then D09.CheckState = CheckState.Checked
                        If vDniPole(10) = 1 Then D10.CheckState = CheckState.Checked
                        If vDniPole(11) = 1 Then D11.CheckState = CheckState.Checked
                        If vDniPole(12) = 1 Then D12.CheckState = CheckState.Checked
                        If vDniPole(13) = 1 Then D13.CheckState = CheckState.Checked
                        If vDniPole(14) = 1 Then D14.CheckState = CheckState.Checked
                        If vDniPole(15) = 1 Then D15.CheckState = CheckState.Checked
                        If vDniPole(16) = 1 Then D16.CheckState = CheckState.Checked
                        If vDniPole(17) = 1 Then D17.CheckState = CheckState.Checked
                        If vDniPole(18) = 1 Then D18.CheckState = CheckState.Checked
                        If vDniPole(19) = 1 Then D19.CheckState = CheckState.Checked
                        If vDniPole(20) = 1 Then D20.CheckState = CheckState.Checked
                        If vDniPole(21) = 1 Then D21.CheckState = CheckState.Checked
                        If vDniPole(22) = 1 Then D22.CheckState = CheckState.Checked
                        If vDniPole(23) = 1 Then D23.CheckState = CheckState.Checked
                        If vDniPole(24) = 1 Then D24.CheckState = CheckState.Checked
                        If vDniPole(25) = 1 Then D25.CheckState = CheckState.Checked
                        If vDniPole(26) = 1 Then D26.CheckState = CheckState.Checked
                        If vDniPole(27) = 1 Then D27.CheckState = CheckState.Checked
                        If vDniPole(28) = 1 Then D28.CheckState = CheckState.Checked
                        If vDniPole(29) = 1 Then D29.CheckState = CheckState.Checked
                        If vDniPole(30) = 1 Then D30.CheckState = CheckState.Checked
                        If vDniPole(31) = 1 Then D31.CheckState = CheckState.Checked

                        ' Sums the 0/1 marks. For example, 20 marked days against 21 worked days
                        ' in the wage record fails the comparison below.
                        Dim CelkomDni As Integer = vDniPole.Sum

                        ' A mismatch only shows a warning. The ticked boxes and the worked-days
                        ' value are kept.
                        If (CelkomDni) <> vMesMzdy.OdpracovaneDni Then Info.Vystraha(New String() {"Skontrolujte označené dni a počet odpracovaných dní!"})
                    End If
                    Me.Refresh()
                End If
            End If
        End If
    End Sub


#End Region

#Region " Functionality ... "

#End Region


#Region " Methods ... "

    Private Sub BCheckEditUvazkyHS_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BCheckEditUvazkyHS.CheckedChanged

    End Sub

#End Region

#Region " Public declarations ... "
    Partial Public Class VyberZostavy

        ''' <summary>
        ''' Plain holder with auto-properties and no logic: one Guid, two strings for HS, an
        ''' employee string and a numeric PP number.
        ''' </summary>
        Public Property OidPP As Guid
        Public Property HSCislo As String
        Public Property HSNazov As String
        Public Property Zamestnanec As String
        Public Property CisloPP As Integer

    End Class
#End Region

End Class

End Namespace
