' Shared helpers for user interaction: message boxes, yes/no and text questions, value input
' dialogs, wait tooltips, and reusable wait, progress and message-list windows. The wait,
' progress, list and Ync windows and the tooltip are created lazily in shared fields and reused
' between calls. Callers pair the calls themselves: Cakaj(True) with Cakaj(False),
' ProgressInicializacia and Progress with ProgressKoniec, and ListInicializacia, ListRiadokPridat
' and ListShow or ListShowDialog with ListKoniec. Many methods throw an Exception carrying
' constChybaMainForm when AplikaciaWin.MainForm is not set. Most input dialogs are built per call,
' shown modally and disposed, and they copy results out only when the dialog returns OK.
Imports System.IO
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

Public Class Info

	''' <summary>
	''' Message of the Exception thrown when AplikaciaWin.MainForm is missing. The Wait overloads
	''' that take a form also throw it when that form is Nothing.
	''' </summary>
	Private Const constChybaMainForm As String = "Nie je nastavený MainForm v ObneDor.Fw.AplikaciaWin!"

	''' <summary>
	''' One row for the list window. The ListRiadokPridat(ListRiadok) overload unpacks these three
	''' fields into the field-based overload.
	''' </summary>
	Public Class ListRiadok

		Public Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType
		Public Text As String
		Public Poznamka As String

	End Class

	Public Enum eListRiadok
		Neznamy
		Oznam
		Vystraha
		Zakaz
	End Enum

#Region "bublinka"

	''' <summary>
	''' Created on first use and kept for the life of the process. All Wait overloads draw on it,
	''' but WaitClear hides it only over the main form.
	''' </summary>
	Private Shared _Bublinka As ToolTip
	Private Shared ReadOnly Property Bublinka As ToolTip
		Get
			If (_Bublinka Is Nothing) Then
				_Bublinka = New ToolTip
			End If
			Return _Bublinka
		End Get
	End Property

#End Region

#Region "okna"

	''' <summary>
	''' Cakaj(False) sets this field back to Nothing, so the next Cakaj(True) gets a fresh window
	''' from the getter.
	''' </summary>
	Private Shared _OknoCakaj As frmDialogCakaj
	Public Shared ReadOnly Property OknoCakaj As frmDialogCakaj
		Get
			If (_OknoCakaj Is Nothing) Then
				_OknoCakaj = New frmDialogCakaj
			End If
			Return _OknoCakaj
		End Get
	End Property

	''' <summary>
	''' ProgressKoniec resets this field, so each ProgressInicializacia after it works on a new
	''' window.
	''' </summary>
	Private Shared _OknoProgress As frmDialogProgress
	Public Shared ReadOnly Property OknoProgress As frmDialogProgress
		Get
			If (_OknoProgress Is Nothing) Then
				_OknoProgress = New frmDialogProgress
			End If
			Return _OknoProgress
		End Get
	End Property

	Private Shared _OknoList As frmDialogList
	Public Shared ReadOnly Property OknoList As frmDialogList
		Get
			' Unlike the other getters, this one also checks IsDisposed, so a list window disposed
			' elsewhere is replaced rather than handed out dead.
			If _OknoList Is Nothing OrElse _OknoList.IsDisposed Then
				_OknoList = New frmDialogList
			End If
			Return _OknoList
		End Get
	End Property

	''' <summary>
	''' Created once on first access; nothing in this class resets or disposes it.
	''' </summary>
	Private Shared _OknoYnc As DialogYnc
	Public Shared ReadOnly Property Ync As DialogYnc
		Get
			If (_OknoYnc Is Nothing) Then
				_OknoYnc = New DialogYnc
			End If
			Return _OknoYnc
		End Get
	End Property

#End Region

	''' <summary>
	''' Joins the rows with CRLF and drops the trailing one. For example {"A","B"} becomes
	''' "A"+CRLF+"B"+CRLF, then "A"+CRLF+"B". An empty array yields "".
	''' </summary>
	Private Shared Function SpracujText(Riadky() As String) As String
		Dim Vysledok As String = ""
		For Each Riadok As String In Riadky
			Vysledok &= String.Format("{0}{1}", Riadok, vbCrLf)
		Next
		' A non-empty result always ends with the two-character vbCrLf added in the loop, so
		' cutting 2 characters is within range.
		If (Not String.IsNullOrEmpty(Vysledok)) Then
			Vysledok = Vysledok.Substring(0, Vysledok.Length - 2)
		End If
		Return Vysledok
	End Function

	''' <summary>
	''' Blokovanie produces only Opakovat, PoslatSpravu, Zrusit, Preverit and ZamokIgnorujVyvojar.
	''' </summary>
	Public Enum eBlokovanieVysledok
		Null
		Opakovat
		PoslatSpravu
		Zrusit
		Preverit
		JeDoubleClick
		ZamokIgnorujVyvojar
	End Enum

	''' <summary>
	''' Shows frmDialogBlokovanie with the user, the time and up to three notes. It maps the button
	''' the user pressed to eBlokovanieVysledok and disposes the dialog before returning.
	''' </summary>
	Public Shared Function Blokovanie(Uzivatel As tUzivatel, DatumCas As Date, Optional Poznamka1 As String = "", Optional Poznamka2 As String = "", Optional Poznamka3 As String = "") As eBlokovanieVysledok
		Dim Okno As New frmDialogBlokovanie
		Dim Vysledok As eBlokovanieVysledok = eBlokovanieVysledok.Zrusit

		' The label is the login name, followed by " (Meno Priezvisko)" when the trimmed names
		' aren't both empty. For example login "jnovak", Meno " Jan ", Priezvisko "" gives "jnovak
		' (Jan)", because the outer Trim removes the space left by the empty surname.
		Dim TypLogu As String = Uzivatel.LoginMeno
		If Uzivatel.Meno IsNot Nothing And Uzivatel.Priezvisko IsNot Nothing Then
			If (Not String.IsNullOrEmpty((Uzivatel.Meno.Trim & Uzivatel.Priezvisko.Trim))) Then
				TypLogu &= String.Format(" ({0})", (Uzivatel.Meno.Trim & " " & Uzivatel.Priezvisko.Trim).Trim)
			End If
		End If
		' The Ignore button, which maps to ZamokIgnorujVyvojar, is made visible only when not in
		' design mode.
		If (Not Systemove.IsDesignMode) Then
			Okno.BSimpleButtonIgnore.Visible = True
		End If

		Okno.lblUzivatel.Text = TypLogu
		Okno.lblCas.Text = DatumCas.ToString
		Okno.lblPoznamka1.Text = Poznamka1
		Okno.lblPoznamka2.Text = Poznamka2
		Okno.lblPoznamka3.Text = Poznamka3

		Dim odpoved As DialogResult = Okno.ShowDialog()

		' OK, Retry, Ignore and Yes each map to one value. Cancel and any other result, such as
		' closing the window, give Zrusit.
		Select Case odpoved
			Case Windows.Forms.DialogResult.OK
				Vysledok = eBlokovanieVysledok.PoslatSpravu
			Case Windows.Forms.DialogResult.Retry
				Vysledok = eBlokovanieVysledok.Opakovat
			Case Windows.Forms.DialogResult.Ignore
				Vysledok = eBlokovanieVysledok.ZamokIgnorujVyvojar
			Case Windows.Forms.DialogResult.Yes
				Vysledok = eBlokovanieVysledok.Preverit
			Case Else ' Windows.Forms.DialogResult.Cancel
				Vysledok = eBlokovanieVysledok.Zrusit
		End Select

		' Forms shown with ShowDialog are not disposed when they close, so this is done explicitly
		' here.
		Okno.Dispose()

		Return Vysledok

	End Function

	''' <summary>
	''' Information box. Vystraha and Zakaz are identical apart from the caption resource and the
	''' icon (warning, error). The DialogResult is discarded.
	''' </summary>
	Public Shared Sub Oznam(ParamArray Riadky() As String)

		Dim Text As String = SpracujText(Riadky)
		' In a background process nothing is shown and the text is silently dropped, so callers
		' can't assume the user saw it.
		If (Not Systemove.IsBackgroundProcess) Then
			Dim Vysledok As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(Text, My.Resources.Oznam, MessageBoxButtons.OK, MessageBoxIcon.Information)
		End If

	End Sub

	Public Shared Sub Vystraha(ParamArray Riadky() As String)

		Dim Text As String = SpracujText(Riadky)
		If Not Systemove.IsBackgroundProcess Then
			Dim Vysledok As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(Text, My.Resources.Upozornenie, MessageBoxButtons.OK, MessageBoxIcon.Warning)
		End If

	End Sub

	Public Shared Sub Zakaz(ParamArray Riadky() As String)

		Dim Text As String = SpracujText(Riadky)
		If Not Systemove.IsBackgroundProcess Then
			Dim Vysledok As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(Text, My.Resources.Pozor, MessageBoxButtons.OK, MessageBoxIcon.Error)
		End If

	End Sub

	''' <summary>
	''' True shows an information box and False an error box, both with the same rows.
	''' </summary>
	Public Shared Sub OznamAleboZakaz(bool As Boolean, ParamArray Riadky() As String)

		If (bool) Then
			Oznam(Riadky)
		Else
			Zakaz(Riadky)
		End If

	End Sub

	Public Shared Function Yn(ParamArray Riadky() As String) As Boolean
		' Passes False, so Yes stays the default button.
		Return Yn(False, Riadky)
	End Function

	''' <summary>
	''' With nastavOdpovedNieAkoDefault, Button2 (No) becomes the default. The result is True only
	''' for Yes; No or Escape gives False. No IsBackgroundProcess check applies here, so the box is
	''' shown in any case.
	''' </summary>
	Public Shared Function Yn(nastavOdpovedNieAkoDefault As Boolean, ParamArray Riadky() As String) As Boolean

		Dim Text As String = SpracujText(Riadky)

		Dim DefaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1
		If (nastavOdpovedNieAkoDefault) Then
			DefaultButton = MessageBoxDefaultButton.Button2
		End If
		Dim Vysledok As DialogResult = DevExpress.XtraEditors.XtraMessageBox.Show(Text, My.Resources.Otázka, MessageBoxButtons.YesNo, MessageBoxIcon.Question, DefaultButton)

		Return Vysledok = DialogResult.Yes

	End Function

	Public Shared Function Otazka(pNadpis As String, pText As String, pMoznosti As String, Optional pTimeout As Integer = 0) As String

		' The null-conditional makes both a missing MainForm and a MainForm whose AplikaciaWin is
		' Nothing throw.
		If AplikaciaWin.MainForm?.AplikaciaWin Is Nothing Then
			Throw New Exception(Info.constChybaMainForm)
		End If

		' pMoznosti and pTimeout (default 0) are passed straight to DialogOtazka. The answer is
		' read from its Odpoved property after the modal dialog closes.
		Dim Okno As New DialogOtazka(AplikaciaWin.MainForm.AplikaciaWin, AplikaciaWin.MainForm, pNadpis, pText, pMoznosti, pTimeout)
		Okno.ShowDialog()

		Otazka = Okno.Odpoved
		Okno.Dispose()

	End Function

	''' <summary>
	''' Modal windows are disposed here. A window opened modelessly with Show is left to WinForms,
	''' which disposes such forms when they are closed.
	''' </summary>
	Public Shared Sub ZobrazitText(NadpisOkna As String, Text As String, Optional showAsDialog As Boolean = True, Optional zobrazUlozitBtn As Boolean = True)

		Dim Okno As New frmDialogText(Text, zobrazUlozitBtn)
		Okno.Text = NadpisOkna
		If (showAsDialog) Then
			Okno.ShowDialog()
			Okno.Dispose()
		Else
			Okno.Show()
		End If

	End Sub

	''' <summary>
	''' A missing file produces an error box naming the full path. An existing file is read whole
	''' through Subory.FileToStr and shown under a fixed caption, whichever file it is.
	''' </summary>
	Public Shared Sub ZobrazitSubor(Subor As String)

		Dim objInfo As New FileInfo(Subor)
		If Not objInfo.Exists Then
			Zakaz($"{My.Resources.Neexistuje_súbor}{objInfo.FullName}""!")
		Else
			Dim textSuboru As String = Subory.FileToStr(objInfo.FullName)
			ZobrazitText("LOG odosielania e-mailov", textSuboru)
		End If

	End Sub

	''' <summary>
	''' An empty path or a missing file does nothing at all, with no message, unlike ZobrazitSubor.
	''' UkazOkno receives the FileInfo and the number 10 before the viewer is shown modally.
	''' </summary>
	Public Shared Sub ZobrazitLogovySubor(suborCelaCesta As String)

		If (suborCelaCesta.IsNotEmpty AndAlso My.Computer.FileSystem.FileExists(suborCelaCesta)) Then
			Dim Okno As New DialogEditSubor
			Dim objInfo As New FileInfo(suborCelaCesta)
			If (objInfo.Exists) Then
				Okno.UkazOkno(objInfo, 10)
				Okno.Text = "Prezeranie: " & objInfo.Name
				Okno.ShowDialog()
				Okno.Dispose()
			End If
		End If

	End Sub

	''' <summary>
	''' Shows the joined text as a tooltip 25,100 pixels into the main form. Without a duration, it
	''' stays until WaitClear hides it.
	''' </summary>
	Public Shared Sub Wait(ParamArray Riadky() As String)

		Dim Text As String = SpracujText(Riadky)
		If (AplikaciaWin.MainForm Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			Bublinka.Show(Text, AplikaciaWin.MainForm, 25, 100)
		End If

	End Sub

	''' <summary>
	''' TimeOut is in seconds and is converted to the milliseconds ToolTip.Show expects; 5 becomes
	''' 5000.
	''' </summary>
	Public Shared Sub Wait(TimeOut As Integer, ParamArray Riadky() As String)

		Dim Text As String = SpracujText(Riadky)
		If (AplikaciaWin.MainForm Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			Bublinka.Show(Text, AplikaciaWin.MainForm, 25, 100, TimeOut * 1000)
		End If

	End Sub

	''' <summary>
	''' Uses the given form with a smaller vertical offset (25,50). WaitClear hides the tooltip only
	''' on the main form, so a tooltip shown here isn't cleared by it.
	''' </summary>
	Public Shared Sub Wait(Okno As Form, ParamArray Riadky() As String)

		Dim Text As String = SpracujText(Riadky)
		If (Okno Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			Bublinka.Show(Text, Okno, 25, 50)
		End If

	End Sub

	Public Shared Sub Wait(Okno As Form, TimeOut As Integer, ParamArray Riadky() As String)

		Dim Text As String = SpracujText(Riadky)
		If (Okno Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			Bublinka.Show(Text, Okno, 25, 50, TimeOut * 1000)
		End If

	End Sub

	''' <summary>
	''' Does nothing when MainForm is missing.
	''' </summary>
	Public Shared Sub WaitClear()
		If (AplikaciaWin.MainForm IsNot Nothing) Then
			Bublinka.Hide(AplikaciaWin.MainForm)
		End If
	End Sub

	''' <summary>
	''' Zapnut True shows the wait window without taking focus; False closes it and drops it. The
	''' resource text is used only when the caller passes "" or Nothing, because the default
	''' "Pracujem" is not empty.
	''' </summary>
	Public Shared Sub Cakaj(Zapnut As Boolean, Optional lText As String = "Pracujem")

		Dim Text As String = My.Resources.Pracujem
		If Not String.IsNullOrEmpty(lText) Then
			Text = lText
		End If
		If (Zapnut) Then
			OknoCakaj.lblText.Text = Text
			' The off branch sets PovolitClose back to True before calling Close, mirroring this.
			OknoCakaj.PovolitClose = False
			OknoCakaj.ShowWithoutActivate()
			' Processes pending messages so the window can paint before the caller continues its
			' work on the UI thread.
			Windows.Forms.Application.DoEvents()
		Else
			OknoCakaj.PovolitClose = True
			OknoCakaj.Close()
			' Calling Cakaj(False) without an earlier Cakaj(True) makes the getter create a window
			' just to close it.
			_OknoCakaj = Nothing
		End If

	End Sub

	''' <summary>
	''' Requires MainForm, although it shows OknoProgress itself. BeginInit/EndInit apply minimum,
	''' maximum and start value together; for example 0, 100 starts the bar at 0.
	''' </summary>
	Public Shared Sub ProgressInicializacia(HodnotaOd As Integer, HodnotaDo As Integer, Text As String)

		If (AplikaciaWin.MainForm Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			OknoProgress.ProgressBarControl.Properties.BeginInit()
			OknoProgress.ProgressBarControl.Properties.Minimum = HodnotaOd
			OknoProgress.ProgressBarControl.Properties.Maximum = HodnotaDo
			OknoProgress.ProgressBarControl.EditValue = HodnotaOd
			OknoProgress.ProgressBarControl.Properties.EndInit()
			OknoProgress.PovolitClose = False
			OknoProgress.lblNadpis.Text = Text
			OknoProgress.ShowWithoutActivate()
		End If

	End Sub

	''' <summary>
	''' Has no own range check. Called before ProgressInicializacia, the getter creates a new,
	''' unshown window and sets the value there.
	''' </summary>
	Public Shared Sub Progress(Hodnota As Integer)
		If (AplikaciaWin.MainForm Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			OknoProgress.ProgressBarControl.Properties.BeginUpdate()
			OknoProgress.ProgressBarControl.EditValue = Hodnota
			OknoProgress.ProgressBarControl.Properties.EndUpdate()
		End If
	End Sub

	''' <summary>
	''' Has no MainForm check. It resets the field so the next initialization builds a fresh window.
	''' </summary>
	Public Shared Sub ProgressKoniec()
		OknoProgress.PovolitClose = True
		OknoProgress.Close()
		_OknoProgress = Nothing
	End Sub

	''' <summary>
	''' The MinValue/MaxValue defaults act as a "no progress" marker; the bar stays hidden only when
	''' both are left at default. Passing only ProgressOd = 0 shows a bar from 0 to
	''' Integer.MaxValue. Previous rows are cleared, and the window is not shown when
	''' PotlacitZobrazenie is set.
	''' </summary>
	Public Shared Sub ListInicializacia(Nadpis As String, Popis As String, Optional PotlacitZobrazenie As Boolean = False, Optional ProgressOd As Integer = Integer.MinValue, Optional ProgressDo As Integer = Integer.MaxValue)

		If ProgressOd.Equals(Integer.MinValue) And ProgressDo.Equals(Integer.MaxValue) Then
			OknoList.BLayoutControlItemProgress.ContentVisible = False
		Else
			OknoList.BLayoutControlItemProgress.ContentVisible = True
			OknoList.ProgressBarControl.Properties.BeginInit()
			OknoList.ProgressBarControl.Properties.Minimum = ProgressOd
			OknoList.ProgressBarControl.Properties.Maximum = ProgressDo
			OknoList.ProgressBarControl.EditValue = ProgressOd
			OknoList.ProgressBarControl.Properties.EndInit()
		End If
		OknoList.VymazZoznam()
		OknoList.PovolitClose = False
		OknoList.Text = Nadpis
		OknoList.lblPopis.Text = Popis

		If (Not PotlacitZobrazenie) Then
			OknoList.ShowWithoutActivate()
		End If

	End Sub

	''' <summary>
	''' Clears the list rows after the same MainForm check as the other list methods.
	''' </summary>
	Private Shared Sub ListVymazZoznam()
		If (AplikaciaWin.MainForm Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			OknoList.VymazZoznam()
		End If
	End Sub

	''' <summary>
	''' No MainForm check here. Without a prior ListInicializacia, the row goes into a fresh, hidden
	''' window.
	''' </summary>
	Public Shared Sub ListRiadokPridat(Typ As DevExpress.XtraEditors.DXErrorProvider.ErrorType, Text As String, Poznamka As String)
		OknoList.RiadokPridaj(Typ, Text, Poznamka)
	End Sub

	Public Shared Sub ListRiadokPridat(Riadok As ListRiadok)
		ListRiadokPridat(Riadok.Typ, Riadok.Text, Riadok.Poznamka)
	End Sub

	Public Shared Sub ListRiadokPridatVysledok(Text As String)
		If (AplikaciaWin.MainForm Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			OknoList.RiadokPridajVysledok(Text)
		End If
	End Sub

	''' <summary>
	''' The range is changed, and the bar made visible, only when at least one bound differs from
	''' its default; otherwise only the value is set.
	''' </summary>
	Public Shared Sub ListProgress(Hodnota As Integer, Optional ProgressOd As Integer = Integer.MinValue, Optional ProgressDo As Integer = Integer.MaxValue)
		If (AplikaciaWin.MainForm Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			OknoList.ProgressBarControl.Properties.BeginUpdate()
			If Not (ProgressOd.Equals(Integer.MinValue) And ProgressDo.Equals(Integer.MaxValue)) Then
				OknoList.BLayoutControlItemProgress.ContentVisible = True
				OknoList.ProgressBarControl.Properties.Minimum = ProgressOd
				OknoList.ProgressBarControl.Properties.Maximum = ProgressDo
			End If
			OknoList.ProgressBarControl.EditValue = Hodnota
			OknoList.ProgressBarControl.Properties.EndUpdate()
		End If
	End Sub

	''' <summary>
	''' Modeless display. An already visible window is brought to the front instead of shown again,
	''' and ShowPreview ticks CheckEditDetaily first.
	''' </summary>
	Public Shared Sub ListShow(Optional ShowPreview As Boolean = False)
		If (AplikaciaWin.MainForm Is Nothing) Then
			Throw New Exception(Info.constChybaMainForm)
		Else
			Dim Okno As frmDialogList = OknoList
			If (ShowPreview) Then
				Okno.CheckEditDetaily.Checked = True
			End If
			If (Okno.Visible) Then
				Okno.BringToFront()
				Okno.Activate()
			Else
				Okno.Show()
			End If
		End If
	End Sub

	''' <summary>
	''' With zobrazLenAkNieJePrazdne, an empty list is not shown at all. A window that is already
	''' visible or modal is only brought forward, because ShowDialog on a visible form throws.
	''' Otherwise the list opens modally, owned by MainForm, and stays alive until ListKoniec.
	''' </summary>
	Public Shared Sub ListShowDialog(Optional zobrazLenAkNieJePrazdne As Boolean = False)

		Dim Okno As frmDialogList = OknoList
		Dim zobrazit As Boolean = True
		If (zobrazLenAkNieJePrazdne) Then
			If (Okno.PocetRiadkov = 0) Then
				zobrazit = False
			End If
		End If
		If (Not zobrazit) Then
			Return
		End If
		Okno.PovolitClose = True
		If Okno.Visible OrElse Okno.Modal Then
			If Okno.Visible Then
				Okno.BringToFront()
				Okno.Activate()
			End If
		Else
			Okno.ShowDialog(AplikaciaWin.MainForm)
		End If

	End Sub

	''' <summary>
	''' Sets the size before showing; the empty-list check is off in this overload.
	''' </summary>
	Public Shared Sub ListShowDialog(Velkost As Size)
		OknoList.Size = Velkost
		ListShowDialog()
	End Sub

	''' <summary>
	''' Closes a visible window, disposes it and clears the field. A second call finds Nothing and
	''' returns at once.
	''' </summary>
	Public Shared Sub ListKoniec()
		If (_OknoList Is Nothing) Then
			Exit Sub
		End If
		If (_OknoList.IsDisposed) Then
			_OknoList = Nothing
			Exit Sub
		End If
		_OknoList.PovolitClose = True
		If _OknoList.Visible Then
			_OknoList.Close()
		End If
		_OknoList.Dispose()
		_OknoList = Nothing
	End Sub

	''' <summary>
	''' Returns True and sets VratenyText only on OK; otherwise VratenyText keeps the caller's
	''' value. An empty or Nothing Popis is passed to the dialog as a single space.
	''' </summary>
	Public Shared Function ZadajText(NadpisOkna As String, Popis As String, ByRef VratenyText As String, Optional DefaultText As String = "", Optional Password As Boolean = False) As Boolean
		If String.IsNullOrEmpty(Popis) Then
			Popis = " "
		End If
		Dim Okno As New frmDialogZadajText(NadpisOkna, Popis, DefaultText, Password)
		Dim TakBolo As Boolean
		If Okno.ShowDialog = Windows.Forms.DialogResult.OK Then
			TakBolo = True
			VratenyText = Okno.Navrat
		End If
		Okno.Dispose()
		Return TakBolo
	End Function

	''' <summary>
	''' Same contract as ZadajText, with a multiline editor and no password option.
	''' </summary>
	Public Shared Function ZadajTextMultiline(NadpisOkna As String, Popis As String, ByRef VratenyText As String, Optional DefaultText As String = "") As Boolean
		If (Popis).IsEmpty Then
			Popis = " "
		End If
		Dim Okno As New frmDialogZadajTextMultiline(NadpisOkna, Popis, DefaultText)
		Dim TakBolo As Boolean
		If (Okno.ShowDialog = Windows.Forms.DialogResult.OK) Then
			TakBolo = True
			VratenyText = Okno.Navrat
		End If
		Okno.Dispose()
		Return TakBolo
	End Function

	''' <summary>
	''' Returns (OK, text, date, number). On any other result it returns (False, "", Date.MinValue,
	''' 0).
	''' </summary>
	Public Shared Function ZadajTextDatumCislo(pNadpis As String, pNazovText1 As String, pDefaultHodnotaText1 As String, pPopisText1 As String,
																						 pNazovDatum1 As String, pDefaultHodnotaDatum1 As Date, pPopisDatum1 As String,
																						 pDatumMaskaAjCas As Boolean,
																						 pNazovCislo1 As String, pDefaultHodnotaCislo1 As Decimal, pSchovajCislo As Boolean) As Tuple(Of Boolean, String, Date, Decimal)
		Dim Vratit As Boolean = False
		Dim vratText1 As String = String.Empty
		Dim vratDatum1 As Date = Date.MinValue
		Dim vratCislo1 As Decimal = 0D

		Dim O As New DialogZadajTextDatumCislo(pNadpis, pNazovText1, pDefaultHodnotaText1, pPopisText1, pNazovDatum1, pDefaultHodnotaDatum1, pPopisDatum1, pDatumMaskaAjCas,
																					pNazovCislo1, pDefaultHodnotaCislo1, pSchovajCislo)
		If O.ShowDialog() = DialogResult.OK Then
			Vratit = True
			vratText1 = O.Text1
			vratDatum1 = O.Datum1
			vratCislo1 = O.Cislo1
		End If
		O.Dispose()
		Return Tuple.Create(Vratit, vratText1, vratDatum1, vratCislo1)

	End Function

	''' <summary>
	''' Goes through the private Decimal overload with ibaCeleCisla True. On cancel lVrat still
	''' holds the input, so vrat comes back unchanged; CInt rounds halves to even.
	''' </summary>
	Public Shared Function ZadajCislo(nadpis As String, popis As String, ByRef vrat As Integer, Optional defaultHodnota As Integer = 0) As Boolean

		Dim lVrat As Decimal = vrat
		Dim Vysledok As Boolean = ZadajCislo(nadpis, popis, lVrat, defaultHodnota, True)
		vrat = CInt(lVrat)

		Return Vysledok

	End Function

	''' <summary>
	''' The default mask "n2" shows two decimal places.
	''' </summary>
	Public Shared Function ZadajCislo(nadpis As String, popis As String, ByRef vrat As Decimal, Optional defaultHodnota As Decimal = 0, Optional mask As String = "n2") As Boolean
		Return ZadajCislo(nadpis, popis, vrat, defaultHodnota, False, mask)
	End Function

	''' <summary>
	''' Wraps a bCalcEdit in an XtraInputBox. The mask doubles as display format, and
	''' SetFormatInteger is applied for integer input. A Nothing result means cancel and gives False
	''' with vrat untouched; otherwise the result is converted with CDec.
	''' </summary>
	Private Shared Function ZadajCislo(nadpis As String, popis As String, ByRef vrat As Decimal, Optional defaultHodnota As Decimal = 0, Optional ibaCeleCisla As Boolean = False, Optional mask As String = "n2") As Boolean

		Dim args As New DevExpress.XtraEditors.XtraInputBoxArgs()
		args.Caption = nadpis
		args.Prompt = popis
		args.DefaultButtonIndex = 0
		Dim calceditor As New bCalcEdit
		calceditor.Properties.Mask.EditMask = mask
		calceditor.Properties.Mask.UseMaskAsDisplayFormat = True
		args.Editor = calceditor
		args.DefaultResponse = defaultHodnota

		If (ibaCeleCisla) Then
			calceditor.SetFormatInteger()
		End If

		Dim vysledok As Object = DevExpress.XtraEditors.XtraInputBox.Show(args)

		calceditor.Dispose()

		If (vysledok IsNot Nothing) Then
			vrat = CDec(vysledok)
			Return True
		End If

		Return False
	End Function

	''' <summary>
	''' The ByRef dates serve as initial values and are overwritten only on OK.
	''' </summary>
	Public Shared Function ZadajDatumOdDo(NadpisOkna As String, Popis As String, ByRef DatumOd As Date, ByRef DatumDo As Date) As Boolean

		Dim Okno As New DialogZadajDatumOdDo(NadpisOkna, Popis, DatumOd, DatumDo)
		Dim TakBolo As Boolean
		If Okno.ShowDialog() = DialogResult.OK Then
			TakBolo = True
			DatumOd = Okno.DatumOd
			DatumDo = Okno.DatumDo
		End If
		Okno.Dispose()
		Return TakBolo

	End Function

	''' <summary>
	''' Using disposes the dialog on the early Return True as well.
	''' </summary>
	Public Shared Function ZadajDatumOdDoASposobOznacenia(NadpisOkna As String, Popis As String, ByRef DatumOd As Date, ByRef DatumDo As Date, ByRef SposobOznacenia As eTypVyberu) As Boolean

		Using Okno As New DialogZadajDatumOdDoASposobOznacenia(NadpisOkna, Popis, DatumOd, DatumDo, SposobOznacenia)
			If (Okno.ShowDialog() = Windows.Forms.DialogResult.OK) Then
				DatumOd = Okno.DatumOd
				DatumDo = Okno.DatumDo
				SposobOznacenia = Okno.SposobOznacenia
				Return True
			End If

		End Using

		Return False

	End Function

	''' <summary>
	''' The third date comes from the dialog's ZmenitNa property; all three ByRef dates change only
	''' on OK.
	''' </summary>
	Public Shared Function ZadajTriDatumy(NadpisOkna As String, Popis As String, ByRef DatumOd As Date, ByRef DatumDo As Date, ByRef DatumZmenitNa As Date) As Boolean

		Dim Okno As New DialogZadajTriDatumy(NadpisOkna, Popis, DatumOd, DatumDo, DatumZmenitNa)
		Dim TakBolo As Boolean
		If Okno.ShowDialog() = DialogResult.OK Then
			TakBolo = True
			DatumOd = Okno.DatumOd
			DatumDo = Okno.DatumDo
			DatumZmenitNa = Okno.ZmenitNa
		End If
		Okno.Dispose()
		Return TakBolo

	End Function

	''' <summary>
	''' The three numbers go in as initial values and are replaced only on OK.
	''' </summary>
	Public Shared Function ZadajTriCisla(pNadpisOkna As String, pPopis As String, pCislo1Popis As String, ByRef pCislo1 As Long, pCislo2Popis As String, ByRef pCislo2 As Long, pCislo3Popis As String, ByRef pCislo3 As Long) As Boolean

		Dim O As New DialogZadajTriCisla(pNadpisOkna, pPopis, pCislo1Popis, pCislo1, pCislo2Popis, pCislo2, pCislo3Popis, pCislo3)
		Dim vratitUspesne As Boolean
		If O.ShowDialog() = DialogResult.OK Then
			vratitUspesne = True
			pCislo1 = O.Cislo1
			pCislo2 = O.Cislo2
			pCislo3 = O.Cislo3
		End If
		O.Dispose()
		Return vratitUspesne

	End Function

	''' <summary>
	''' Reports the result twice: through the tuple and through the ByRef arguments. On cancel the
	''' tuple is (False, Date.MinValue, 0) while Datum and Cislo keep their inputs.
	''' </summary>
	Public Shared Function ZadajDatumACislo(NadpisOkna As String, Popis As String, ByRef Datum As Date, ByRef Cislo As Long) As Tuple(Of Boolean, Date, Long)

		Dim VratitUspesne As Tuple(Of Boolean, Date, Long) = Tuple.Create(Of Boolean, Date, Long)(False, Date.MinValue, 0L)
		Dim O As New DialogZadajDatumACislo(NadpisOkna, Popis, Datum, Cislo)
		If O.ShowDialog() = DialogResult.OK Then
			VratitUspesne = Tuple.Create(Of Boolean, Date, Long)(True, O.Datum, O.Cislo)
			Datum = O.Datum
			Cislo = O.Cislo
		End If
		O.Dispose()
		Return VratitUspesne

	End Function

	''' <summary>
	''' Returns (True, date) on confirmation and (False, Date.MinValue) when the input box returns
	''' Nothing.
	''' </summary>
	Public Shared Function ZadajDatum(nadpis As String, popis As String, defaultHodnota As Date) As Tuple(Of Boolean, Date)

		Dim args As New DevExpress.XtraEditors.XtraInputBoxArgs()
		args.Caption = nadpis
		args.Prompt = popis
		args.DefaultButtonIndex = 0
		Dim dateeditor As New bDateEdit
		args.Editor = dateeditor
		args.DefaultResponse = defaultHodnota
		Dim vysledok As Object = DevExpress.XtraEditors.XtraInputBox.Show(args)
		dateeditor.Dispose()
		Dim vrat As Date = Date.MinValue
		If (vysledok IsNot Nothing) Then
			vrat = CDate(vysledok)
			Return New Tuple(Of Boolean, Date)(True, vrat)
		End If

		Return New Tuple(Of Boolean, Date)(False, vrat)
	End Function

	''' <summary>
	''' The initial Pl is always overwritten by the window's VybranaHodnota, however the dialog was
	''' closed.
	''' </summary>
	Public Shared Function VyberDirDef(oAplikaciaWin As AplikaciaWin) As EnumDefDir

		Dim Vysledok As EnumDefDir = EnumDefDir.Pl
		Dim okno As New VyberDefaultDir(oAplikaciaWin)
		okno.ShowDialog()
		Vysledok = okno.VybranaHodnota
		okno.Dispose()

		Return Vysledok

	End Function

	''' <summary>
	''' Message is hlaska, a blank line, the lock warning, the file name and the full path. typ 1
	''' shows it as information; any other value shows a warning.
	''' </summary>
	Public Shared Sub OznamSourcesafe(typ As Integer, lSubor As String, hlaska As String)
		Dim A1 As String = (hlaska) & vbCrLf & vbCrLf & (My.Resources.Pozor_súbor_je_zamknutý_v_Sour) & vbCrLf & (My.Computer.FileSystem.GetFileInfo(lSubor)).Name & vbCrLf & lSubor

		If (typ = 1) Then
			Oznam(A1)
		Else
			Vystraha(A1)
		End If
	End Sub

	''' <summary>
	''' The combo is filled with the values of enumTyp. A Nothing result, meaning cancel, gives
	''' (False, Nothing).
	''' </summary>
	Public Shared Function VyberEnumHodnotu(nadpis As String, popis As String, enumTyp As Type, defaultHodnota As [Enum]) As Tuple(Of Boolean, [Enum])

		Dim args As New DevExpress.XtraEditors.XtraInputBoxArgs()
		args.Caption = nadpis
		args.Prompt = popis
		args.DefaultButtonIndex = 0
		args.DefaultResponse = defaultHodnota
		Dim Comboitems As New bImageComboBoxEdit
		Comboitems.Properties.Items.AddEnum(enumTyp)
		args.Editor = Comboitems
		Dim vysledok As Object = DevExpress.XtraEditors.XtraInputBox.Show(args)
		Comboitems.Dispose()

		If (vysledok IsNot Nothing) Then
			Return New Tuple(Of Boolean, [Enum])(True, CType(vysledok, [Enum]))
		End If

		Return New Tuple(Of Boolean, [Enum])(False, Nothing)
	End Function

	''' <summary>
	''' The lookup is bound to datasource, and the chosen value is returned through ToString.
	''' </summary>
	Public Shared Function VyberStringHodnotu(nadpis As String, popis As String, datasource As Object, Optional defaultHodnota As String = Nothing) As Tuple(Of Boolean, String)

		Dim args As New DevExpress.XtraEditors.XtraInputBoxArgs()
		args.Caption = nadpis
		args.Prompt = popis
		args.DefaultButtonIndex = 0
		args.DefaultResponse = defaultHodnota
		Dim ItemBox As New bLookUpEdit
		ItemBox.Properties.DataSource = datasource
		args.Editor = ItemBox
		Dim vysledok As Object = DevExpress.XtraEditors.XtraInputBox.Show(args)
		ItemBox.Dispose()

		If (vysledok IsNot Nothing) Then
			Return New Tuple(Of Boolean, String)(True, vysledok.ToString())
		End If

		Return New Tuple(Of Boolean, String)(False, Nothing)
	End Function

	''' <summary>
	''' Shows the checked list bound to datasource in a modal tool window. It returns the control
	''' after the window closes, so the caller reads the check states from it whichever way the
	''' window was closed.
	''' </summary>
	Public Shared Function ShowBCheckedListBoxControlAsDialog(nadpis As String, datasource As Object, displayMember As String, checkMember As String) As bCheckedListBoxControl

		Dim chckBox As New bCheckedListBoxControl
		chckBox.DataSource = datasource
		chckBox.DisplayMember = displayMember
		chckBox.CheckMember = checkMember

		Dim frm As New bXtraForm
		frm.Text = nadpis
		frm.FormBorderStyle = FormBorderStyle.SizableToolWindow
		frm.StartPosition = FormStartPosition.CenterParent
		chckBox.Dock = DockStyle.Fill
		frm.Controls.Add(chckBox)

		frm.ShowDialog()

		Return chckBox
	End Function

End Class
