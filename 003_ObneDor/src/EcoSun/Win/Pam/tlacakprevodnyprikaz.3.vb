' Reads the month and year in lMesiac and lRok together with the form's check boxes and checked
' lists, and turns them into queries against the unit of work Uow. Two checks report whether that
' month's payroll data fits the chosen options: payment items without an HS whose payment kind is
' ticked, and employees with deductions whose wage computations span several HS values. Helpers
' turn the checked bank and centre lists into bank codes, an InOperator criteria or a Guid list.
' The HS check relies on the centre helper.
Imports ObneDor.Fw.Data
Imports System.Collections.Generic
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Base
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win.ReportovOperacie

Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
	Inherits TlacakEcoSun

    Private Function MaNepriradeneSumarneUhrady() As Boolean
        Dim polozky = From polozka In Uow.Query(Of tPrikazPolozka)() Where polozka.Mesiac = lMesiac AndAlso polozka.Rok = lRok AndAlso polozka.HS Is Nothing AndAlso polozka.PrikazHlavicka.eOdkialZapis = 1
        ' Returns True at the first item whose kind has its check box ticked. Kinds not listed
        ' below, and an empty result, fall through to False.
        For Each d In (From p In polozky Select p.DruhPamUhrady).ToList
            Select Case d
                Case enumDruhPamUhrady.Daň
                    If Me.BCheckEditDan.Checked Then Return True
                Case enumDruhPamUhrady.Zdravotné
                    If Me.BCheckEditZdravotne.Checked Then Return True
                Case enumDruhPamUhrady.Zdravotné_dividendy
                    If Me.BCheckEditZpDividendy.Checked Then Return True
                Case enumDruhPamUhrady.Sociálne_pravidelný
                    If Me.BCheckEditSocialnaMVPP.Checked Then Return True
                Case enumDruhPamUhrady.Sociálne_nepravidelný
                    If Me.BCheckEditSocialneNepravidelny.Checked Then Return True
                Case enumDruhPamUhrady.Zrážky
                    If Me.BCheckEditZrazky.Checked Then Return True
                Case enumDruhPamUhrady.DDS
                    If Me.BCheckEditDDS.Checked Then Return True
                Case enumDruhPamUhrady.SOLLATRA
                    If Me.BCheckEditSOLLATRA.Checked Then Return True
                Case enumDruhPamUhrady.Odbory
                    If Me.BCheckEditOdbory.Checked Then Return True
                Case enumDruhPamUhrady.Sociálny_fond
                    If Me.BCheckEditSocialnyFond.Checked Then Return True
            End Select
        Next
        Return False
    End Function

    Private Function MaNejednoznacneZrazkyPoHS() As Boolean
        'do zoznamu prerobime
        Dim zoznamStredisk = DajZoznamStredisk()
        ' Only archive rows with a nonzero deduction count, so employees without deductions are
        ' never tested.
        Dim casti = From archiv In Uow.Query(Of tPamZrazkyArchiv)() Where archiv.Mesiac = lMesiac AndAlso archiv.Rok = lRok AndAlso archiv.Zrazka <> 0
        Dim archivZamestnanec = (From archiv In casti Select archiv.Zrazky.Zamestnanec.Oid).ToList.Distinct.ToList
        Dim vypocty = From vypocet In Uow.Query(Of tPamMzdyVypocet)() Where vypocet.Mesiac = lMesiac AndAlso vypocet.Rok = lRok
        Dim hsVypoctu = (From vypocet In vypocty Select Zamestnanec = vypocet.PracPomer.Zamestnanec.Oid, HS = vypocet.PracPomer.Parametre.HS.Oid).ToList

        For Each aid In archivZamestnanec
            Dim hsArchivu = (From x In hsVypoctu Where x.Zamestnanec = aid).Select(Function(vypocet) vypocet.HS).Distinct.ToList
            ' Example: an employee whose computations carry HS A and B, with A among the checked
            ' centres, gives True. A single HS, or two HS values that are both unchecked, gives
            ' False.
            If (hsArchivu.Count > 1) AndAlso hsArchivu.Any(Function(x) zoznamStredisk.Contains(x)) Then Return True
        Next
        Return False
    End Function

	''' <summary>
	''' vrati Criteria predpis, ktora da vsetky zamestnanec, ktoerych cislo uctu zacina na zadany retazec
	''' </summary>
	Private Function DajCriteriaPreBankovyUstav(ByVal in_stlpec As String) As CriteriaOperator
		Dim lCriteria As CriteriaOperator = Nothing
		Dim kody As New List(Of CriteriaOperator)
		Dim ustav As tBankovyUstav

		For Each radka As CheckedListBoxItem In Me.BCheckedComboBoxEditBanky.Properties.Items
			' CheckState converts to Boolean, so both Checked and Indeterminate items count here.
			If radka.CheckState Then
				' Takes the first bank whose Nazov starts with the item text. Items with no
				' matching bank are skipped without notice.
				ustav = Uow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Nazov Like ?", radka.Value.ToString & "%"))
				If Not ustav Is Nothing Then kody.Add(New OperandValue(ustav.Kod))
			End If
		Next

		' When no codes were found the result stays Nothing, so callers must handle a missing
		' criteria.
		If kody.Count > 0 Then
			lCriteria = New InOperator(CriteriaOperator.Parse(in_stlpec), kody)
		End If

		Return lCriteria
	End Function

	Private Function DajZoznamBankovychUstavov() As List(Of String)
		Dim lVysl As New List(Of String)
		Dim ustav As tBankovyUstav
		For Each radka As CheckedListBoxItem In Me.BCheckedComboBoxEditBanky.Properties.Items
			If radka.CheckState Then
				' Uses the same prefix lookup as DajCriteriaPreBankovyUstav. Two items that
				' resolve to the same bank add its code twice.
				ustav = Uow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Nazov Like ?", radka.Value.ToString & "%"))
				If Not ustav Is Nothing Then lVysl.Add(ustav.Kod)
			End If
		Next

		Return lVysl
	End Function

	Private Function DajZoznamStredisk() As List(Of Guid)
		Dim lVysl As New List(Of Guid)

		For Each radka As CheckedListBoxItem In Me.BCheckedComboBoxEditStredisko.Properties.Items
			' Item values are expected to be Guids, because MaNejednoznacneZrazkyPoHS compares
			' them with HS Oid values.
			If radka.CheckState Then lVysl.Add(radka.Value)
		Next
		Return lVysl
	End Function

End Class

End Namespace
