' A dialog for picking the year and period the application works in. The constructor fills the
' year lookup first and then the period lookup, because the period lock check reads the year
' editor. Only then does it set uzNacital, so the year-change handler reloads data only for user
' changes. On confirm, the choice goes into VybranyRokObdobie and into the current year and month
' in the settings. Year editor buttons open a year grid, run table conversion (for all years when
' Ctrl is held) or step the year.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class VyberObdobie
	''' <summary>
	''' Empty after cancel or until confirmed; on confirm it holds year, period and the numeric
	''' application type joined by semicolons, for example "2023;5;" followed by that number.
	''' </summary>
	Public VybranyRokObdobie As String = String.Empty
	Private DataTableObdo As DataTable = Nothing
	Private DataTable As DataTable = Nothing
	''' <summary>
	''' Stays False while the constructor fills the editors, so BGridLookUpEditRok_EditValueChanged
	''' skips NacZapAktUzROT during setup.
	''' </summary>
	Public uzNacital As Boolean = False
	''' <summary>
	''' Konstruktor
	''' </summary>
	Public Sub New(lAplikaciaWin As AplikaciaWin)
		MyBase.New(lAplikaciaWin)

		' Toto volanie je vyžadované Windows Form návrhárom.
		InitializeComponent()
		' Years must be filled before periods, because NastavObdobia ends with PreverZamokObdobia,
		' which looks up the year editor value in HlavneRoky.
		NastavRoky()
		NastavObdobia()
		NastavAplikaciu()

		' Reset after setup so closing the form any way other than a button returns an empty
		' selection.
		VybranyRokObdobie = String.Empty

		uzNacital = True ' po inicializacii
	End Sub

	Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
		Me.DialogResult = DialogResult.Cancel
		VybranyRokObdobie = String.Empty
		Close()
	End Sub


	Private Sub NastavAplikaciu()
		BTextEdit1.EditValue = AplikaciaWin.ROT.Aplikacia.ToString
	End Sub
	Private Sub NastavObdobia()
		' ROT is re-read from AplikaciaData before its AppRok decides between calendar and
		' non-calendar period lists.
		AplikaciaWin.ROT = CType((AplikaciaWin.AplikaciaData), AplikaciaBase).ROT
		If AplikaciaWin.ROT.AppRok.JeKalendarny Then
			SpolFun.NastavObdobia(Me.DataTableObdo, BGridLookUpEditObdobie, AplikaciaWin.ROT.Obdobie, False)
		Else
			' A non-calendar year passes its AppRok, so the period list is built for that year.
			SpolFun.NastavObdobia(Me.DataTableObdo, BGridLookUpEditObdobie, AplikaciaWin.ROT.Obdobie, False, AplikaciaWin.ROT.AppRok)
		End If
		PreverZamokObdobia()
	End Sub
    Private Sub NastavRoky()
        AplikaciaWin.ROT = CType((AplikaciaWin.AplikaciaData), AplikaciaBase).ROT
        NastavRoky(AplikaciaWin.ROT.AppRok.Rok)
    End Sub
    Private Sub NastavRoky(hodnotaRoka As String)
        If AplikaciaWin.ROT.AppRok.JeKalendarny Then
            SpolFun.NastavRoky(Me.DataTable, BGridLookUpEditRok, AplikaciaWin.ROTDict.HlavneRoky, hodnotaRoka)
        Else
            ' A non-calendar year gets its year list ordered chronologically instead of the
            ' calendar listing.
            SpolFun.NastavRokyChronologicky(Me.DataTable, BGridLookUpEditRok, AplikaciaWin.ROTDict.HlavneRoky, hodnotaRoka)
        End If
    End Sub

    Private Sub BSimpleButtonZmenit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZmenit.Click

		Dim dR As AppRok = Nothing

		' For a non-calendar year the period must parse as an integer from 1 to PocetObdobi; with
		' 12 periods, "13" or "0" leaves the dialog open and stores nothing. The settings' year
		' and month then come from that period's start date, not from the editor values.
		If AplikaciaWin.ROTDict.HlavneRoky.TryGetValue(CStr(BGridLookUpEditRok.EditValue), dR) AndAlso dR.JeKalendarny = False Then ' CHRONOLOGICKY ROK
			Dim pocetObdobi As Integer
			If (Integer.TryParse(CStr(BGridLookUpEditObdobie.EditValue), pocetObdobi) AndAlso pocetObdobi >= 1) AndAlso pocetObdobi <= dR.PocetObdobi Then
				VybranyRokObdobie = BGridLookUpEditRok.EditValue.ToString & ";" & BGridLookUpEditObdobie.EditValue.ToString & ";" & CInt(AplikaciaWin.ROT.Aplikacia).ToString
				Me.DialogResult = DialogResult.OK
				Dim cas = dR.ZaciatokObdobia(pocetObdobi)
				CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = cas.Year
				CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = cas.Month
				Close()
			End If
		Else
			' Calendar years, and years missing from HlavneRoky, use the editor values directly as
			' year and month via CInt, which throws on non-numeric text.
			VybranyRokObdobie = BGridLookUpEditRok.EditValue.ToString & ";" & BGridLookUpEditObdobie.EditValue.ToString & ";" & CInt(AplikaciaWin.ROT.Aplikacia).ToString
			Me.DialogResult = DialogResult.OK
			CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyRok = CInt(BGridLookUpEditRok.EditValue)
			CType(AplikaciaWin.AplikaciaData, AplikaciaDataEcosun).Nastavenia.AktualnyMesiac = CInt(BGridLookUpEditObdobie.EditValue)
			Close()
		End If

	End Sub
	Private Sub BGridLookUpEditRok_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditRok.EditValueChanged
		'bol prekliknuty
		If uzNacital Then   'inicializovany
			' cObdobie starts empty and is only used after the main form's reload if it is no
			' longer empty.
			Dim sHodnotaPrikazovaRiadka As String = BGridLookUpEditRok.EditValue.ToString
			Dim cObdobie As String = String.Empty
			Dim aplikaciaTyp As eAplikaciaTyp = AplikaciaWin.ROT.Aplikacia
			'zmena roka =>
			CType(AplikaciaWin.MainForm, frmMDIEcoSunMain).NacZapAktUzROT(False, sHodnotaPrikazovaRiadka, cObdobie, aplikaciaTyp, Nothing)
			Dim dAR As AppRok = Nothing
			If AplikaciaWin.ROTDict.HlavneRoky.TryGetValue(sHodnotaPrikazovaRiadka, dAR) AndAlso dAR.JeKalendarny = False Then
				Dim obdobieInt As Integer = 1
				If cObdobie <> String.Empty Then
					Integer.TryParse(cObdobie, obdobieInt)
				End If
				' Clamps the period into 1..PocetObdobi: "15" with 12 periods gives 12, and an
				' unparsable value (TryParse leaves 0) gives 1.
				obdobieInt = Math.Max(1, Math.Min(obdobieInt, dAR.PocetObdobi))
				SpolFun.NastavObdobia(DataTableObdo, BGridLookUpEditObdobie, obdobieInt, False, dAR)
			Else
				If cObdobie <> String.Empty Then
					BGridLookUpEditObdobie.EditValue = cObdobie
				End If
			End If
		End If
	End Sub

	Private Sub VyberRokov()
		Dim gridParam = New GridFormParametre
		gridParam.RezimFormu = eFormRezim.Prezeranie
		' pRok keeps the current year if the grid is cancelled or nothing is selected, so
		' NastavRoky always rebuilds the list with a valid preselection.
		Dim pRok As String = CStr(BGridLookUpEditRok.EditValue)
		Dim gridForm As New GridUctovnyRok(AplikaciaWin, gridParam)
		Dim vysledokStretu As DialogResult = gridForm.ShowDialog()
		If vysledokStretu <> System.Windows.Forms.DialogResult.OK Then
		Else
			If Not gridForm.GridPanel.VybranyObject Is Nothing Then
				pRok = CType(gridForm.GridPanel.VybranyObject, tUctovnyRok).Nazov
			End If
		End If
		' A form shown with ShowDialog is not disposed by closing, so it is released here.
		gridForm.Dispose()

		NastavRoky(pRok)

	End Sub

	Private Sub KonverziaRocnychTabuliek()
		If Not Info.Yn($"Spustiť konverziu tabuliek v roku {CStr(BGridLookUpEditRok.EditValue)}?") Then
			Exit Sub
		End If

		Dim dA As AppRok = Nothing
		Dim aData As AplikaciaData
		' Non-calendar years are passed as the year string, calendar years as an integer, to
		' choose the matching VytvorAppDataPodlaRoka overload.
		If AplikaciaWin.ROTDict.HlavneRoky.TryGetValue(CStr(BGridLookUpEditRok.EditValue), dA) AndAlso dA.JeKalendarny = False Then
			aData = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, CStr(BGridLookUpEditRok.EditValue), eAplikaciaTyp.ucto)
		Else
			aData = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, CInt(BGridLookUpEditRok.EditValue), eAplikaciaTyp.ucto)
		End If
		AplikaciaWin.SpolocneAppWin.KonvertujRocneTabulky(aData, True)
	End Sub
	Private Sub KonverziaRocnychTabuliekVsetky()
		If Not Info.Yn("Spustiť konverziu tabuliek vo všetkých rokoch?") Then
			Exit Sub
		End If
		' Each main year gets the same overload choice as the single-year conversion, each
		' followed by its own conversion run.
		For Each item As KeyValuePair(Of String, AppRok) In AplikaciaWin.ROTDict.HlavneRoky
			Dim aData As AplikaciaData
			If item.Value.JeKalendarny Then
                aData = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, item.Value.Rok.ToInteger, eAplikaciaTyp.ucto)
            Else
                aData = DatoveFunkcieEcosun.VytvorAppDataPodlaRoka(AplikaciaData, item.Value.Rok, eAplikaciaTyp.ucto)
            End If
			AplikaciaWin.SpolocneAppWin.KonvertujRocneTabulky(aData, True)
		Next
	End Sub
	Public Overridable Sub BGridLookUpEditRok_Click(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BGridLookUpEditRok.ButtonClick
		Select Case e.Button.Kind
			Case DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
				VyberRokov()
			Case DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
				' Holding Ctrl while clicking the glyph button switches to converting every year.
				If Not My.Computer.Keyboard.CtrlKeyDown Then
					KonverziaRocnychTabuliek()
				Else
					KonverziaRocnychTabuliekVsetky()
				End If

			Case DevExpress.XtraEditors.Controls.ButtonPredefines.SpinLeft
				PosunRok(-1)
			Case DevExpress.XtraEditors.Controls.ButtonPredefines.SpinRight
				PosunRok(1)
		End Select
	End Sub
	Private Sub BGridLookUpEditObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BGridLookUpEditObdobie.EditValueChanged
		PreverZamokObdobia()
	End Sub

	Private Sub PreverZamokObdobia()
		' An empty period in a non-calendar year counts as unlocked and clears the icon without
		' asking jeZamknutyMesiac.
		If BGridLookUpEditObdobie.EditValue Is Nothing Then
			Dim dAR As AppRok = Nothing
			'ak bol prazdny a chronologicky rok, tak nezamknuty
			If AplikaciaWin.ROTDict.HlavneRoky.TryGetValue(CStr(BGridLookUpEditRok.EditValue), dAR) AndAlso dAR.JeKalendarny = False Then
				LayoutControlItem3.Image = Nothing
				Exit Sub
			End If
		End If
		If DataSpolfunEcoSun.jeZamknutyMesiac(BGridLookUpEditObdobie.EditValue.ToString, AplikaciaData) Then
			LayoutControlItem3.Image = My.Resources.Lock
		Else
			LayoutControlItem3.Image = Nothing
		End If
	End Sub

	Private Sub VyberObdobie_Load(sender As Object, e As EventArgs) Handles Me.Load
	End Sub

	''' <summary>
	''' Posun pre combo Rok hore a dole
	''' </summary>
	Private Sub PosunRok(pKolko As Integer)
		Dim cwr As AppRok = Nothing
		'Ak rok text, sort podia string - nezaujima ma => posun obdobia
		If AplikaciaWin.ROTDict.HlavneRoky.TryGetValue(CStr(BGridLookUpEditRok.EditValue), cwr) = False OrElse cwr.JeKalendarny Then
			PosunObdobie(BGridLookUpEditRok, pKolko)
		Else
            'chronologicky rok - sort podla datumu zaciatku, posun podla poradia
            Dim listRoky = AplikaciaWin.ROTDict.HlavneRoky.Values.OrderBy(Function(x) x.RokuZaciatok).ToList
			Dim indexAkt = listRoky.FindIndex(Function(x) x.Rok = cwr.Rok)
			Dim indexNastav = indexAkt + pKolko
			If indexAkt >= 0 AndAlso indexNastav >= 0 AndAlso indexNastav < listRoky.Count Then
				BGridLookUpEditRok.EditValue = listRoky(indexNastav).Rok
			End If
		End If
	End Sub
	''' <summary>
	''' Posun pre combo Obdobie hore a dole
	''' </summary>
	Private Sub BGridLookUpEditObdobie_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BGridLookUpEditObdobie.ButtonClick

		Select Case e.Button.Kind
			Case DevExpress.XtraEditors.Controls.ButtonPredefines.SpinLeft
				PosunObdobie(BGridLookUpEditObdobie, -1)
			Case DevExpress.XtraEditors.Controls.ButtonPredefines.SpinRight
				PosunObdobie(BGridLookUpEditObdobie, 1)
		End Select

	End Sub

	''' <summary>
	''' Posun pre combo Obdobie hore a dole
	''' </summary>
	Private Sub PosunObdobie(ByVal pCombo As bLookUpEdit, ByVal pKolko As Integer)
		' Works on the lookup's DataSource table, whose first column is taken as the code list;
		' without a table or a numeric value nothing moves.
		Dim lDataTable As DataTable = TryCast(CType(pCombo.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).DataSource, DataTable)
		If lDataTable Is Nothing Then Exit Sub
		If Not IsNumeric(pCombo.EditValue) Then Exit Sub
		Dim lKod As Integer = Convert.ToInt32(pCombo.EditValue)
		' Value 5 with -1 gives "4"; the editor changes only when a row's first column equals that
		' text, so stepping past the first or last entry does nothing.
		Dim lKodStr As String = Convert.ToString(lKod + pKolko)
		Dim cisloStrRiadok As String
		Dim listsaNasiel As Boolean
		For Each dRiadok As DataRow In lDataTable.Rows
			cisloStrRiadok = Convert.ToString(dRiadok.Item(0))
			' Option Compare Text makes this string comparison case-insensitive.
			If cisloStrRiadok = lKodStr Then
				listsaNasiel = True
				Exit For
			End If
		Next
		If listsaNasiel Then
			pCombo.EditValue = lKodStr
		End If
	End Sub

End Class
