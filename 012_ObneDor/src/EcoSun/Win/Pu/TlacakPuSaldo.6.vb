' Drives the options panel for balance reports on unsettled receivables and payables. Two check
' boxes toggle an "as of" date and an optional from–to range, and their handlers show or hide the
' matching editors and fill in defaults. Before the report runs, UpravDataSource picks a heading
' from the tree's menu index and the owning grid form's type, and reads the as-of date from the
' first row of MainCollection. It then writes the heading, plus an account description for
' per-account reports, into the shared report parameters. SaldoReportData only holds partner and
' agenda selections.
Imports System.ComponentModel
Imports ObneDor.EcoSun
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win


Namespace EcoSun.Win.Pu
Partial Public Class TlacakPuSaldo
    Inherits TlacakEcoSun

    Private Class tReportOrganizationFlat
        Public Property Name As String
        Public Property Oid As Guid
    End Class

    ''' <summary>
    ''' Ways to sort the invoice book. The Description attributes supply the display text for each
    ''' option.
    ''' </summary>
    Public Enum eSposobZotriedeniaKnihyFaktur
        <Description("Podľa názvu organizácie")> podlaOrganizacie
        <Description("Podľa čísla faktúry")> podlaCislaFaktury
    End Enum

    ''' <summary>
    ''' When the as-of date is switched off, its editor is hidden and reset to the current moment,
    ''' so later reads of BDateEditKDatumu still get a usable date.
    ''' </summary>
    Private Sub NastavKDatumu()
        If BCheckEditKDatumu.Checked Then
            BLayoutControlItemKDatumu.ContentVisible = True
        Else
            BLayoutControlItemKDatumu.ContentVisible = False
            BDateEditKDatumu.EditValue = Now
        End If
    End Sub

    ''' <summary>
    ''' Turning the range on fills in empty bounds: the start falls back to the smallest SQL
    ''' datetime value, and the end falls back to the as-of date. The as-of check box is relabelled
    ''' because, with a range, it limits only which payments count.
    ''' </summary>
    Private Sub NastavRozsahDatumov()
        If CheckEditOdDo.Checked Then
            If DateEditOdDatumu.EditValue Is Nothing Then DateEditOdDatumu.EditValue = SqlTypes.SqlDateTime.MinValue
            ' The end bound counts as empty when it is Nothing or Date.MinValue.
            If ((DateEditPoDatum.EditValue Is Nothing) Or CDate(DateEditPoDatum.EditValue) = Date.MinValue) Then DateEditPoDatum.EditValue = BDateEditKDatumu.EditValue
            LayoutOdDatumu.ContentVisible = True
            LayoutPoDatum.ContentVisible = True
            BCheckEditKDatumu.Text = "Úhrady k dátumu"
        Else
            LayoutOdDatumu.ContentVisible = False
            LayoutPoDatum.ContentVisible = False
            BCheckEditKDatumu.Text = "K dátumu"
        End If
    End Sub

    ''' <summary>
    ''' Runs before the report is produced and writes only into oMemoryParametreRpt. Nothing changes
    ''' when MainCollection is empty.
    ''' </summary>
    Public Overrides Sub UpravDataSource()
        Dim lNadpis As String = String.Empty
        Dim lJePoCislenikuFak As Boolean = False

        ' naplnenie nazvu zostavy podla IndexMenu
        Select Case oTlacakTree.ParentIndex
            Case 301
                If TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFD Then
                    lNadpis = "Nevyrovnané záväzky"
                ElseIf TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFV Then
                    lNadpis = "Nevyrovnané pohľadávky"
                End If
                lJePoCislenikuFak = True
            Case 302
                If TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFD Then
                    lNadpis = "Nevyrovnané záväzky - Podľa splatnosti"
                ElseIf TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFV Then
                    lNadpis = "Nevyrovnané pohľadávky - Podľa splatnosti"
                End If
            Case 303
                If TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFD Then
                    lNadpis = "Nevyrovnané záväzky - Sumárna štatistika"
                ElseIf TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFV Then
                    lNadpis = "Nevyrovnané pohľadávky - Sumárna štatistika"
                End If
            Case 304
                If TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFD Then
                    lNadpis = "Odsúhlasenie záväzkov"
                ElseIf TypeOf oTlacakParametreEcoSun.Panel.ParentForm Is GridSaldoFV Then
                    lNadpis = "Odsúhlasenie pohľadávok"
                End If
            Case 701
                lNadpis = "Nevyrovnané pohľadávky a záväzky"
                lJePoCislenikuFak = True
            Case 702
                lNadpis = "Nevyrovnané pohľadávky a záväzky - podľa splatnosti"
            Case 703, 710
                lNadpis = "Nevyrovnané pohľadávky a záväzky - sumárna štatistika"
            Case 704
                lNadpis = "Odsúhlasenie pohľadávok a záväzkov"
            Case 705
                lNadpis = "Prehľad pohľadávok a záväzkov"
            Case 706
                lNadpis = "Opravné položky norritec"
            Case 708
                lNadpis = "Prehľad dodávateľov podľa obratu"
            Case 709
                lNadpis = "Prehľad odberateľov podľa obratu"
            Case 707
        End Select

        Dim lKDatumu = String.Empty

        ' The as-of date is taken from the first row, whose type depends on the report. Rows of
        ' tTlacakSaldoOprPol carry none, so today's date is used.
        If MainCollection.Count > 0 Then

            If TypeOf MainCollection.Object(0) Is tTlacakSaldo Then
                lKDatumu = CType(MainCollection.Object(0), tTlacakSaldo).KDatumu.ToShortDateString

            ElseIf TypeOf MainCollection.Object(0) Is tTlacakSaldoSumarnaStatistika Then
                lKDatumu = CType(MainCollection.Object(0), tTlacakSaldoSumarnaStatistika).KDatumu.ToShortDateString

            ElseIf TypeOf MainCollection.Object(0) Is tTlacakSaldoOprPol Then
                lKDatumu = Date.Now.ToShortDateString
            End If
            ' Indices 708 and 709 get no "k <date>" heading here. They receive a heading only
            ' through the range branch below, when the range is checked.
            If Not ((oTlacakTree.ParentIndex = 708) Or (oTlacakTree.ParentIndex = 709)) Then oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = $"{lNadpis} k {lKDatumu}"

            ' When the range end, formatted as a short date, equals the as-of date, the heading
            ' shows just "od start do end". For example, an end and an as-of date on the same day
            ' give no suffix. Otherwise " a úhrady k dátumu" plus the as-of date is appended. Both
            ' sides use ToShortDateString, so the comparison is between matching text formats.
            If {701, 702, 703, 710, 705, 706, 708, 709}.Contains(oTlacakTree.ParentIndex) Then
                Dim dt = Function(prvok As bDateEdit) If(prvok.EditValue Is Nothing, String.Empty, CDate(prvok.EditValue).ToShortDateString)
                If CheckEditOdDo.Checked AndAlso BCheckEditKDatumu.Checked Then
                    If dt(DateEditPoDatum) = lKDatumu Then
                        oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = $"{lNadpis} od {dt(DateEditOdDatumu)} do  {dt(DateEditPoDatum)}"
                    Else
                        oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = $"{lNadpis} od {dt(DateEditOdDatumu)} do  {dt(DateEditPoDatum)} a úhrady k dátumu {lKDatumu}"
                    End If
                ElseIf CheckEditOdDo.Checked Then
                    oMemoryParametreRpt.otPrametreRPT.NadpisHlavny = $"{lNadpis} od {dt(DateEditOdDatumu)} do  {dt(DateEditPoDatum)}"
                End If
            End If

            If lJePoCislenikuFak Then
                ' Any non-null result is passed on, including an empty list, which yields "Účet: "
                ' with no names.
                Dim lVybraneUctyOids As List(Of Object) = BCheckedComboBoxEditUcet.GetCheckedValues(False, False, False)
                If lVybraneUctyOids IsNot Nothing Then
                    NastavPopis(lVybraneUctyOids)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps each checked value back to its combo item's Description and joins the names with commas
    ''' into the report's Popis. First throws if a value has no matching item, so each value must
    ''' come from this combo's items.
    ''' </summary>
    Private Sub NastavPopis(vybraneUctyOids As IReadOnlyCollection(Of Object))
        Dim dajNazovUctu = Function(oid As Object) BCheckedComboBoxEditUcet.Properties.Items.Cast(Of DevExpress.XtraEditors.Controls.CheckedListBoxItem)().Where(Function(x) x.Value = oid).First.Description
        Dim uctyNazvy As List(Of String) = vybraneUctyOids.Select(dajNazovUctu).ToList
        oMemoryParametreRpt.otPrametreRPT.Popis = $"Účet: {String.Join(", ", uctyNazvy)}"
    End Sub

    ''' <summary>
    ''' Without a range, the bounds span from the SQL datetime minimum to Date.MaxValue, so every
    ''' date falls inside.
    ''' </summary>
    Private Function DajDatumVyberu() As Tuple(Of Date, Date)
        If CheckEditOdDo.Checked Then
            Return New Tuple(Of Date, Date)(CDate(DateEditOdDatumu.EditValue), CDate(DateEditPoDatum.EditValue))
        Else
            Return New Tuple(Of Date, Date)(CType(SqlTypes.SqlDateTime.MinValue, Date), Date.MaxValue)
        End If
    End Function

    ''' <summary>
    ''' True when the as-of date is on or after the range end. For example, K = day 10 and Do = day
    ''' 5 gives True, while K = day 3 gives False.
    ''' </summary>
    Private Function PovolenyDatum(pDatumDokadovDo As Date, pDatumK As Date) As Boolean
        If pDatumK < pDatumDokadovDo Then Return False

        Return True
    End Function

    Private Sub BCheckEditKDatumu_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditKDatumu.CheckedChanged
        NastavKDatumu()
    End Sub

    Private Sub CheckEditOdDo_CheckedChanged(sender As Object, e As EventArgs) Handles CheckEditOdDo.CheckedChanged
        NastavRozsahDatumov()
    End Sub

End Class

''' <summary>
''' Holds which partners and agendas are selected for a balance report. CoZobrazit picks
''' receivables, payables or both.
''' </summary>
Public Class SaldoReportData
    Public Enum CoZobrazit
        Pohladavky
        Zavazky
        PohladavkyAjZavazky
    End Enum

    Private _selectedPartners As String
    Private _selectedAgendas As List(Of eSaldoAgenda)

    Public Property SelectedPartners As String
        Get
            Return _selectedPartners
        End Get
        Set(value As String)
            _selectedPartners = value
        End Set
    End Property

    Public Property SelectedAgendas As List(Of eSaldoAgenda)
        Get
            Return _selectedAgendas
        End Get
        Set(value As List(Of eSaldoAgenda))
            _selectedAgendas = value
        End Set
    End Property
End Class
End Namespace
