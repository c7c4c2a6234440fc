' Handles printing a list of invoice (FA) and delivery note (DL) movements within the statistics
' printer. VratPorusenePravidla checks the chosen date range against the application's accounting
' year. UpravDataSource adds that range to the report heading. Changing the FA/DL radio choice
' rebuilds the organization checklist from matching documents, filtered by the VyberFADL value of
' VlastnyEditObject.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Partial Public Class TlacakStatistika
	Inherits TlacakEcoSun

	''' <summary>
	''' Holds the print settings for the movement list. VyberFADL picks which document kinds are
	''' included.
	''' </summary>
	Public Class NastavenieTlaceZoznamPohybovFADL
		Public Property VyberFADL As eVyberFADL
		Public Property NezobrazovatDokladyZeKasy As Boolean
	End Class

	''' <summary>
	''' The Description texts are the display labels. FADL means both kinds, so no narrowing is
	''' applied.
	''' </summary>
	Public Enum eVyberFADL As Integer
		<Description("FA")>
		FA = 0
		<Description("DL")>
		DL = 1
		<Description("FA a DL")>
		FADL = 2
	End Enum

#Region "Pravidla"

	''' <summary>
	''' Returns user-facing messages, and an empty list means the input is valid. Checks run only
	''' for the movement-list print.
	''' </summary>
	Private Function VratPorusenePravidla() As List(Of String)
		Dim vysledokValidacie As New List(Of String)

		If JeTlacZoznamuPohybovFADL Then
			If uPanelGrid.oAplikaciaData.ROT.AppRok.JeKalendarny Then
				If EditDatumOd.EditValue Is Nothing Then
					vysledokValidacie.Add("Vyberte dátum od")
				Else
					If CDate(EditDatumOd.EditValue).Year <> CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok) Then vysledokValidacie.Add($"Rok dátumu od musí byť {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
				End If

				If EditDatumDo.EditValue Is Nothing Then
					vysledokValidacie.Add("Vyberte dátum do")
				Else
					If CDate(EditDatumDo.EditValue).Year <> CInt(uPanelGrid.oAplikaciaData.ROT.AppRok.Rok) Then vysledokValidacie.Add($"Rok dátumu do musí byť {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
				End If

				If CDate(EditDatumOd.EditValue).Date > CDate(EditDatumDo.EditValue).Date Then
					vysledokValidacie.Add("Dátum od nesmie byť vyšší ako dátum do")
				End If

			Else
				If EditDatumOd.EditValue Is Nothing Then
					vysledokValidacie.Add("Vyberte dátum od")
				Else
					' In a non-calendar accounting year, ObsahujeDatum decides membership, so a
					' valid range may span two calendar years.
					If Not uPanelGrid.oAplikaciaData.ROT.AppRok.ObsahujeDatum(CDate(EditDatumOd.EditValue)) Then vysledokValidacie.Add($"Dátum od musí byť v účtovnom roku {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
				End If

				If EditDatumDo.EditValue Is Nothing Then
					vysledokValidacie.Add("Vyberte dátum do")
				Else
					If Not uPanelGrid.oAplikaciaData.ROT.AppRok.ObsahujeDatum(CDate(EditDatumDo.EditValue)) Then vysledokValidacie.Add($"Dátum do musí byť v účtovnom roku {uPanelGrid.oAplikaciaData.ROT.AppRok.Rok}")
				End If

				' The order is compared only when both dates exist, so a missing date yields just
				' its "select" message.
				If EditDatumOd.EditValue IsNot Nothing AndAlso EditDatumDo.EditValue IsNot Nothing Then
					If CDate(EditDatumOd.EditValue).Date > CDate(EditDatumDo.EditValue).Date Then vysledokValidacie.Add("Dátum od nesmie byť vyšší ako dátum do")
				End If
			End If
		End If

		Return vysledokValidacie
	End Function

#End Region

	Public Overrides Sub UpravDataSource()
		If JeTlacZoznamuPohybovFADL Then
			' Formats use the current culture's short date, e.g. heading "X" becomes "X za
			' obdobie: <od> - <do>".
			oMemoryParametreRpt.otPrametreRPT.NadpisHlavny &=
					" za obdobie: " & CDate(EditDatumOd.EditValue).Date.ToShortDateString & " - " & CDate(EditDatumDo.EditValue).Date.ToShortDateString
		End If
	End Sub

	Private Sub BRadioGroupVyberFADL_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BRadioGroupVyberFADL.SelectedIndexChanged
		If JeTlacZoznamuPohybovFADL Then
			NastavZoznamOrganizacii()
		End If
	End Sub

	Private Sub NastavZoznamOrganizacii()

		Dim response As New List(Of tOrganizacia)
		' Sorted by Nazov for display. The source list is already distinct.
		response.AddRange(DajZoznamOrganizacii().OrderBy(Function(x) x.Nazov).Distinct)

		' With no organizations this is a zero-length array, leaving the combo empty. Each item's
		' value is the tOrganizacia itself, shown by Nazov.
		Dim result(response.Count - 1) As CheckedListBoxItem
		For i = 0 To response.Count - 1
			Dim item = New CheckedListBoxItem(response.Item(i), response.Item(i).Nazov)
			result(i) = item
		Next

		CheckedComboEditOrganizacie.Properties.DataSource = result
	End Sub

	Private Function DajZoznamOrganizacii() As List(Of tOrganizacia)
		' Loads every movement-type-200 document flagged FA or DL, then narrows the list in memory
		' by the selection.
		Dim zoznamDoklad = (From d In New DevExpress.Xpo.XPQuery(Of tDokladVE)(lUow)
							Where (d.FA = True OrElse d.DL = True) AndAlso d.Tpoh = 200).ToList

		Select Case VlastnyEditObject.VyberFADL

			Case eVyberFADL.FA
				zoznamDoklad = (From d In zoznamDoklad Where d.FA).ToList
			Case eVyberFADL.DL
				zoznamDoklad = (From d In zoznamDoklad Where d.DL).ToList
		End Select

		Return (From d In zoznamDoklad Select d.Organizacia).Distinct.ToList()
	End Function

End Class
End Namespace
