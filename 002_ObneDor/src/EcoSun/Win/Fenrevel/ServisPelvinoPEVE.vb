' Dialog that sets the scan download state and flag on a chosen set of tDokladPEVE documents, and
' can also zero their items' scan quantities. The constructor takes the grid panel and reuses its
' data context and unit of work, then fills both combo boxes. The OK handler collects documents by
' the chosen mode, edits them, and commits once.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Fenrevel
Public Class ServisPelvinoPEVE

#Region "Premenne"

	Private ReadOnly Panel As uPanelGrid

	Private ReadOnly ADE As AplikaciaDataEcosun

	Private ReadOnly Uow As UnitOfWorkEcoSun

#End Region 'Premenne

#Region "Konstruktory"

	Public Sub New()

		' V tejto časti je vložený kód, ktorý vykoná konštruktor inicializácie triedy.
		InitializeComponent()

		' Pridajte všetok inicializačný kód po volaní InitializeComponents().
	End Sub

	Public Sub New(pAppWin As AplikaciaWin, pPanel As uPanelGrid)

		MyBase.New(pAppWin)

		' V tejto časti je vložený kód, ktorý vykoná konštruktor inicializácie triedy.
		InitializeComponent()

		' Pridajte všetok inicializačný kód po volaní InitializeComponents().

		Panel = pPanel

		ADE = Panel.oAplikaciaData

		' The panel's own unit of work is shared, so the commit also writes pending edits already
		' made on the grid's objects.
		Uow = Panel.Uow

		' Nastavenie ikony
		Icon = Panel.FindForm.Icon

		InicializaciaData()
	End Sub


#End Region

#Region "Inicializacia"

	Private Sub InicializaciaData()

		SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditVyber, GetType(eTypVyberu), String.Empty, Nothing, False)

		' With iRiadok removed, the choices left are the marked, user-marked, displayed and
		' selected modes. Selected is the default.
		BImageComboBoxEditVyber.OdstranItem(eTypVyberu.iRiadok)

		BImageComboBoxEditVyber.EditValue = eTypVyberu.iVybrane

		SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditStav, GetType(tDoklad.eStavStiahnutyScan), String.Empty, Nothing, False)

		BImageComboBoxEditStav.EditValue = tDoklad.eStavStiahnutyScan.Nedefinovany

	End Sub


#End Region

#Region "Funkcie"

	Private Sub BSimpleButtonOK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOK.Click

		' Vytvorí list objektov na spracovanie
		Dim oDoklady As New List(Of tDokladPEVE)

		' Výber objektov
		Dim vVyber As eTypVyberu = BImageComboBoxEditVyber.EditValue

		' Stav 
		Dim stavStiahnutyScan As tDoklad.eStavStiahnutyScan = BImageComboBoxEditStav.EditValue

		Select Case vVyber

			Case eTypVyberu.iOznacene
				' Marked documents are queried through the unit of work, so the grid's current
				' filter does not limit them.
				oDoklady.AddRange(New XPCollectionSun(Of tDokladPEVE)(Uow, CriteriaOperator.Parse($"{"OznacX"} = ?", "X")))

			Case eTypVyberu.iOznacenePouzivatelom
				' Like with %id% on both sides matches any OznacVx value that contains the user id
				' as a substring.
				oDoklady.AddRange(New XPCollectionSun(Of tDokladPEVE)(Uow, CriteriaOperator.Parse($"{"OznacVx"} Like ?", $"%{ADE.AktualnyUzivatel.Id}%")))

			Case eTypVyberu.iZobrazene
				' DataRowCount counts only the rows left after the grid's filter.
				For nRiadok As Integer = 0 To Panel.GridView.DataRowCount - 1
					oDoklady.Add(Panel.GridView.GetRow(nRiadok))
				Next

			Case Else
				Dim selNRiadky As Integer() = Panel.GridView.GetSelectedRows()
				For Each nRiadok As Integer In selNRiadky
					oDoklady.Add(Panel.GridView.GetRow(nRiadok))
				Next

		End Select

		' If nothing was chosen, a warning is shown and nothing is committed.
		If oDoklady.Count = 0 Then
			Info.Vystraha("Žiadne doklady pre zmenu!")
		Else

			For Each doklad In oDoklady

				doklad.StiahnutyScanStav = stavStiahnutyScan
				doklad.StiahnutyScan = BCheckEditScanH.Checked
				If BCheckEditScanP.Checked Then
					For Each polozka As tPolFS In doklad.Polozky
						polozka.MnozstvoScan = 0
					Next
				End If

			Next

			Uow.CommitChanges()

			Info.Oznam($"Bolo zmenených {oDoklady.Count} dokladov.")

		End If

	End Sub

	Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
		Me.Close()
	End Sub

#End Region

End Class
End Namespace
