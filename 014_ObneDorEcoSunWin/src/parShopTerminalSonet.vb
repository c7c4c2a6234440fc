' Configures a terminal that is reached over LAN or RS232 and writes the chosen values into its
' sectioned configuration file. The edit fields are bound to the shop computer settings object.
' Helper buttons find the terminal's IP by MAC prefix, the COM port or the DKP, and tell the user
' whether each step worked by swapping the button image. Each field edit restarts a one-second
' timer; when it fires, the user is asked whether to push the change into the file, which reuses
' the insert button's handler. Option Compare Text makes every = string comparison below
' case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.IO.Ports
Imports System.Text.RegularExpressions
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parShopTerminalSonet

	Public Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)

	''' <summary>
	''' Stays False until Me_Load has finished, so the edit events raised while the bindings are
	''' filled never start the timer.
	''' </summary>
	Private formNacitany As Boolean = False
	''' <summary>
	''' Set while a detect button writes a field itself. The edit event then skips the timer, and
	''' the button asks the user directly instead.
	''' </summary>
	Private zablokujEditChanged As Boolean = False

	Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
		MyBase.New(lParamParEcoSun)

		' Tento hovor je vyzadovany dizajnerom.
		InitializeComponent()

		' Pridajte vsetky inicializacne ukony za volanie funkcie InitializeComponent().

	End Sub
	''' <summary>
	''' Always returns True, so validation never blocks saving this panel.
	''' </summary>
	Public Overrides Function Validator() As Boolean
		Return True
	End Function

	Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load

		BTextEditLanServer.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TerminalSonetEcr2LanServer), True))
		BTextEditDkpRespNejakeIDPreSubor.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TerminalSonetEcr2MojeDkp), True))
		BTextEditMena.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TerminalSonetEcr2Mena), True))
		' The checkbox and the port field use OnPropertyChanged, so their values reach the
		' settings object at once. The other fields keep the default update mode.
		BCheckEditPouzitRs232.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TerminalSonetEcr2PouzitRs232), True, DataSourceUpdateMode.OnPropertyChanged))
		BTextEditRs232Port.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TerminalSonetEcr2Rs232Port), True, DataSourceUpdateMode.OnPropertyChanged))
		BCheckEditLogovat.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TerminalSonetEcr2Logovanie), True))
		BCheckEditAutoUzavierka.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, NameOf(NastaveniaShopPocitac.TerminalSonetEcr2UzavierkuTlacitZEcosunu), True))

		OznacGlobalnePrvky(BLayoutControlMain)

		' CreateDirectory does nothing if the log directory already exists, so running it on every
		' load is harmless.
		Directory.CreateDirectory(NastaveniaShopPocitac.TerminalSonetEcr2LogFileSonetSubDir)

		' An empty currency together with logging switched off is treated as a first run. Both
		' defaults are then stored and saved at once, before the field states are set.
		If NastaveniaShopPocitac.TerminalSonetEcr2Mena.IsEmpty AndAlso Not NastaveniaShopPocitac.TerminalSonetEcr2Logovanie Then ' prvotne nastavenie, nastavenie defaultneho
			NastaveniaShopPocitac.TerminalSonetEcr2Mena = "EUR"
			NastaveniaShopPocitac.TerminalSonetEcr2Logovanie = True
			NastaveniaShopPocitac.SaveAndCommit()
		End If

		' Runs before formNacitany is set, so the enabled state matches the loaded RS232 flag even
		' though no timer starts.
		NastavDostupnostPripojenia()

		formNacitany = True

	End Sub

	''' <summary>
	''' Debounce timer: with a 1000 ms interval, edits made less than a second apart lead to only
	''' one question.
	''' </summary>
	Private WithEvents timerZmena As New Timer With {
		.Interval = 1000
	}

	Private Sub BTextEdit_EditValueChanged(sender As Object, e As EventArgs) Handles BTextEditLanServer.EditValueChanged, BCheckEditPouzitRs232.EditValueChanged, BTextEditRs232Port.EditValueChanged, BTextEditDkpRespNejakeIDPreSubor.EditValueChanged

		' Runs before the guard, so enabling follows the RS232 checkbox even while loading or
		' while a programmatic update is in progress.
		NastavDostupnostPripojenia()

		If Not formNacitany OrElse zablokujEditChanged Then
			Return
		End If

		' Stop followed by Start restarts the full interval. Example: typing at 0.0 s, 0.4 s and
		' 0.9 s gives a single tick near 1.9 s.
		timerZmena.Stop()
		timerZmena.Start()
	End Sub

	Private Sub timerZmena_Tick(sender As Object, e As EventArgs) Handles timerZmena.Tick
		' The timer is stopped first so it fires only once per burst of edits, and not again while
		' the question is still open.
		timerZmena.Stop()
		SpytajSaVlozitDoConfigu()
	End Sub

	Private Sub SpytajSaVlozitDoConfigu()
		' Yes is handled by simulating a click on the insert button, so the file is written by
		' exactly the same code path.
		If Yn(My.Resources.NastaveniaparShopTerminalSonetVlozitZmeneneNastavenieDoKonfiguracnehoSuboru) Then
			btnVlozitNastaveniaDoConfigFile.PerformClick()
		End If
	End Sub

	Private Sub NastavDostupnostPripojenia()
		' RS232 and LAN settings exclude each other: when the checkbox is ticked only the COM
		' controls are active, otherwise only the IP controls. In read-only mode all four stay
		' disabled.
		BTextEditLanServer.Enabled = Not BCheckEditPouzitRs232.Checked AndAlso Not ReadOnlyMod
		btnNajdiIP.Enabled = Not BCheckEditPouzitRs232.Checked AndAlso Not ReadOnlyMod

		btnNajdiRs232Port.Enabled = BCheckEditPouzitRs232.Checked AndAlso Not ReadOnlyMod
		BTextEditRs232Port.Enabled = BCheckEditPouzitRs232.Checked AndAlso Not ReadOnlyMod
	End Sub

	Private Sub btnNajdiDkp_Click(sender As Object, e As EventArgs) Handles btnNajdiDkp.Click
		' Blocks the timer because the field is about to be set in code.
		zablokujEditChanged = True

		Dim lFiskalnaPokladna As tFiskalPokladna = FiscalEcoSun.VratAktualnaFiskalPokladna(ADE)

		If lFiskalnaPokladna Is Nothing Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetDKPNenajdeneTentoPCNemaNastavenuFiskalnuPokladnu)
			btnNajdiDkp.Image = My.Resources.Action_Deny
		Else
			BTextEditDkpRespNejakeIDPreSubor.EditValue = lFiskalnaPokladna.DKP
			NastaveniaShopPocitac.TerminalSonetEcr2MojeDkp = lFiskalnaPokladna.DKP

			BTextEditDkpRespNejakeIDPreSubor.SpravAnimaciu()
			btnNajdiDkp.Image = My.Resources.Action_Grant

			' The flag is cleared before the prompt so it is already reset whichever way the user
			' answers. It is cleared again at the end for the path where no fiscal register was
			' found.
			zablokujEditChanged = False
			SpytajSaVlozitDoConfigu()
		End If

		zablokujEditChanged = False
	End Sub

	Private Sub btnNajdiIP_Click(sender As Object, e As EventArgs) Handles btnNajdiIP.Click
		zablokujEditChanged = True

		' Devices found on the LAN are kept only when their MAC address starts with this prefix.
		Dim macPrefix As String = "10-1E-DA" ' de-facto staly prefix pre terminal od sonetu

		' The LAN scan can take a while, so the wait cursor covers it and is ended before any
		' message box appears.
		AplikaciaWin.WaitCursorStart()

		Dim vsetkyCelkom As List(Of (IP As String, MAC As String, Host As String)) = Systemove.DajIPv4VsetkychZariadeniNaLanAkaScanLAN()
		Dim filtrovane As List(Of (IP As String, MAC As String, Host As String)) = Systemove.FiltrujPodlaMacPrefixu(vsetkyCelkom, macPrefix)

		AplikaciaWin.WaitCursorEnd()

		' Zero matches or several matches leave the IP field unchanged. Only a single match is
		' written into the field and the settings.
		If filtrovane.Count = 0 Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetNenasliSaZiadneZariadeniaSHladanymPrefixomMACAdresy)
			btnNajdiIP.Image = My.Resources.Action_Deny
		ElseIf filtrovane.Count = 1 Then
			Dim lIP As String = filtrovane.First().IP

			BTextEditLanServer.EditValue = lIP
			NastaveniaShopPocitac.TerminalSonetEcr2LanServer = lIP

			BTextEditLanServer.SpravAnimaciu()

			Oznam(My.Resources.NastaveniaparShopTerminalSonetPredpokladanaIPPodlaPrefixuMACAdresy, lIP)
			btnNajdiIP.Image = My.Resources.Action_Grant

			zablokujEditChanged = False
			SpytajSaVlozitDoConfigu()
		Else
			' When several addresses match, they are shown one per line so the user can pick one
			' and type it in.
			Vystraha({My.Resources.NastaveniaparShopTerminalSonetNasliSaViacereIPSHladanymPrefixomMACAdresy, String.Join(vbCrLf, filtrovane.Select(Function(x As (IP As String, MAC As String, Host As String)) x.IP))})
			btnNajdiIP.Image = My.Resources.Action_Deny
		End If

		zablokujEditChanged = False
	End Sub

	Private Sub btnNajdiRs232Port_Click(sender As Object, e As EventArgs) Handles btnNajdiRs232Port.Click
		' Stops any pending question so it does not fire while the port search is running.
		timerZmena.Stop()

		Try
			' Port names are sorted with an ordinal, case-insensitive comparison, so the list
			' shown for several ports is stable.
			Dim lPorty As String() = SerialPort.GetPortNames().OrderBy(Function(p) p, StringComparer.OrdinalIgnoreCase).ToArray()

			Select Case lPorty.Length
				Case 0
					btnNajdiRs232Port.Image = My.Resources.Action_Deny
					Zakaz(My.Resources.NastaveniaparShopTerminalSonetNenasliSaZiadneCOMPortySkontrolujteAdapteraAJehoOvladac)
				Case 1
					' Try/Finally makes sure the block flag is cleared even if setting the field
					' throws.
					zablokujEditChanged = True
					Try
						BTextEditRs232Port.EditValue = lPorty(0)
						NastaveniaShopPocitac.TerminalSonetEcr2Rs232Port = lPorty(0)
						BTextEditRs232Port.SpravAnimaciu()
					Finally
						zablokujEditChanged = False
					End Try

					btnNajdiRs232Port.Image = My.Resources.Action_Grant

					Oznam(My.Resources.NastaveniaparShopTerminalSonetPredpokladanyCOMPort, String.Format(My.Resources.NastaveniaparShopTerminalSonet01PripojenieSonetTerminaluOverteTlacidlomTestTerminaluPoVlozeniNastaveniDoKonfiguracnehoSuboru, lPorty(0), vbCrLf))

					SpytajSaVlozitDoConfigu()
				Case Else
					btnNajdiRs232Port.Image = My.Resources.Action_Deny
					Vystraha(My.Resources.NastaveniaparShopTerminalSonetNasliSaViacereCOMPorty, String.Join(vbCrLf, lPorty), My.Resources.NastaveniaparShopTerminalSonetPortAdapteraZadajteDoPolaRS232COMPortMozeteHoRozpoznatPorovnanimZoznamuSOdpojenymAPripojenymUSBAdapterom)
			End Select

		Catch e1 As Win32Exception
			btnNajdiRs232Port.Image = My.Resources.Action_Deny
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetNepodariloSaZistitCOMPorty, e1.Message)
		End Try

	End Sub

	Private Sub btnPrvotnaInit_Click(sender As Object, e As EventArgs) Handles btnPrvotnaInit.Click

		' An existing file is never overwritten. File.Copy below runs only when the target is
		' missing and the template exists.
		If File.Exists(NastaveniaShopPocitac.TerminalSonetEcr2ConfigSuborPreMojeDkpRespID) Then
			' An existing file still counts as a usable result, so the button shows the grant
			' image even though the user is told the file was not created.
			btnPrvotnaInit.Image = My.Resources.Action_Grant
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetSuborUzExistuje)
		ElseIf Not File.Exists(NastaveniaShopPocitac.TerminalSonetEcr2ConfigSuborVzor) Then
			btnPrvotnaInit.Image = My.Resources.Action_Deny
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetVzorovySuborNeexistuje)
		Else
			File.Copy(NastaveniaShopPocitac.TerminalSonetEcr2ConfigSuborVzor, NastaveniaShopPocitac.TerminalSonetEcr2ConfigSuborPreMojeDkpRespID)
			btnPrvotnaInit.Image = My.Resources.Action_Grant

			If Yn(My.Resources.NastaveniaparShopTerminalSonetVlozitNastaveniaDoKonfiguracnehoSuboru) Then
				btnVlozitNastaveniaDoConfigFile.PerformClick()
			End If
		End If

	End Sub

	Private Sub btnVlozitNastaveniaDoConfigFile_Click(sender As Object, e As EventArgs) Handles btnVlozitNastaveniaDoConfigFile.Click
		' Cancels a pending prompt so the file is not written a second time right after this
		' click.
		timerZmena.Stop()

		Dim lLanServer As String = NastaveniaShopPocitac.TerminalSonetEcr2LanServer
		Dim lPouzitRs232 As Boolean = NastaveniaShopPocitac.TerminalSonetEcr2PouzitRs232
		' The port value is trimmed and upper-cased so the case-sensitive pattern below accepts
		' lower-case input. Example: " com4 " becomes "COM4" and matches, while "COM0" and "COM04"
		' fail because the first digit must be 1–9.
		Dim lRs232Port As String = If(NastaveniaShopPocitac.TerminalSonetEcr2Rs232Port, String.Empty).Trim().ToUpperInvariant()
		Dim lLogovat As Boolean = NastaveniaShopPocitac.TerminalSonetEcr2Logovanie
		Dim lLogDir As String = NastaveniaShopPocitac.TerminalSonetEcr2LogFileSonetSubDir
		Dim lConfigSubor As String = NastaveniaShopPocitac.TerminalSonetEcr2ConfigSuborPreMojeDkpRespID

		If Not File.Exists(lConfigSubor) Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetSuborEsteNeexistuje)
			btnVlozitNastaveniaDoConfigFile.Image = My.Resources.Action_Deny
			Return
		End If

		If lPouzitRs232 AndAlso Not Regex.IsMatch(lRs232Port, "\ACOM[1-9][0-9]*\z") Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetZadajtePlatnyCOMPortPreSonetRS232NaprikladCOM4)
			btnVlozitNastaveniaDoConfigFile.Image = My.Resources.Action_Deny
			Return
		End If

		' Holds the last line that starts with [ and ends with ]. Each following key line is
		' matched against that section. The header test uses =, so it ignores case, but StartsWith
		' on the keys stays case-sensitive.
		Dim aktualnySection As String = String.Empty

		Dim lLines As New List(Of String)
		Using sr As New StreamReader(lConfigSubor, System.Text.Encoding.UTF8)
			While Not sr.EndOfStream
				Dim n As String = sr.ReadLine()
				Dim v As String = n

				If n.StartsWith("[") AndAlso n.EndsWith("]") Then
					aktualnySection = n
				End If

				If aktualnySection = "[initialize]" AndAlso n.StartsWith("type=") Then
					v = $"type={If(lPouzitRs232, "rs232", "tcpip")}"
				End If

				If aktualnySection = "[rs232]" AndAlso lPouzitRs232 AndAlso n.StartsWith("port=") Then
					v = $"port={lRs232Port}"
				End If

				' The [rs232] and [tcpip] keys are rewritten only for the active connection type.
				' The other section is left exactly as it was.
				If aktualnySection = "[tcpip]" AndAlso Not lPouzitRs232 Then
					If n.StartsWith("server=") Then
						If lLanServer.IsEmpty Then
							' Only a warning is shown: the empty value is still written as
							' "server=".
							Vystraha(My.Resources.NastaveniaparShopTerminalSonetIPNieJeVyplnenaDoSuboruSaNastaviPrazdnaPrepojenieNebudeBezSpecifikovaniaIPFungovat)
						End If
						v = $"server={lLanServer}"
					End If
				End If

				If aktualnySection = "[log]" Then
					If n.StartsWith("use=") Then
						v = $"use={If(lLogovat, "y", "n")}"
					End If
					' When logging is switched off, only use= changes, and the existing level and
					' dir stay as they were.
					If lLogovat Then
						If n.StartsWith("level=") Then
							v = "level=3"
						ElseIf n.StartsWith("dir=") Then
							v = $"dir={lLogDir}"
						End If
					End If
				End If

				' Under Option Compare Text, a new value that differs only in case keeps the
				' original line. Example: with "type=TCPIP" in the file and TCP chosen, the line
				' is not changed.
				If v = n OrElse v.IsEmpty() Then
					lLines.Add(n)
				Else
					lLines.Add(v)
				End If

			End While
		End Using

		' The whole file is rewritten in UTF-8 from the collected lines. Lines outside the handled
		' keys, and their order, stay the same.
		File.WriteAllLines(lConfigSubor, lLines, System.Text.Encoding.UTF8)
		btnVlozitNastaveniaDoConfigFile.Image = My.Resources.Action_Grant

	End Sub

	Private Sub btnTestTerminalu_Click(sender As Object, e As EventArgs) Handles btnTestTerminalu.Click

		If Not File.Exists(NastaveniaShopPocitac.TerminalSonetEcr2ConfigSuborPreMojeDkpRespID) Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetKonfiguracnySuborNeexistuje)
			btnTestTerminalu.Image = My.Resources.Action_Deny
			Return
		End If

		Dim lPouzitRs232 As Boolean = NastaveniaShopPocitac.TerminalSonetEcr2PouzitRs232

		If Not lPouzitRs232 AndAlso NastaveniaShopPocitac.TerminalSonetEcr2LanServer.IsEmpty() Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetIPMusiBytVyplnena)
			btnTestTerminalu.Image = My.Resources.Action_Deny
			Return
		End If

		' This check ignores case through RegexOptions.IgnoreCase, where the insert handler
		' upper-cases the value instead. In both, "com4" passes.
		If lPouzitRs232 AndAlso Not Regex.IsMatch(If(NastaveniaShopPocitac.TerminalSonetEcr2Rs232Port, String.Empty).Trim(), "\ACOM[1-9][0-9]*\z", RegexOptions.IgnoreCase) Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetZadajtePlatnyCOMPortPreSonetRS232NaprikladCOM4)
			btnTestTerminalu.Image = My.Resources.Action_Deny
			Return
		End If

		If NastaveniaShopPocitac.TerminalSonetEcr2Mena.IsEmpty Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetMenaMusiBytVyplnena)
			btnTestTerminalu.Image = My.Resources.Action_Deny
			Return
		End If

		Dim lErrMsg As String = String.Empty
		Dim lPlatobnyTerminal As New PlatobnyTerminalSonet(ADE)
		' Becomes True only after initialization succeeds, so the Finally block calls Destroy only
		' for a terminal that was initialized, including on the early Return after a failed test.
		Dim lDestroy As Boolean = False
		Try
			If Not lPlatobnyTerminal.Inicializacia(lErrMsg) Then
				btnTestTerminalu.Image = My.Resources.Action_Deny
				Vystraha($"{My.Resources.NastaveniaparShopTerminalSonetInicializaciaZlyhala}{lErrMsg}")
				Return
			End If

			lDestroy = True

			If Not lPlatobnyTerminal.Test() Then
				btnTestTerminalu.Image = My.Resources.Action_Deny
				Vystraha(My.Resources.NastaveniaparShopTerminalSonetTestZlyhal)
				Return
			End If

			btnTestTerminalu.Image = My.Resources.Action_Grant
		Finally
			If lDestroy Then lPlatobnyTerminal.Destroy()
		End Try
	End Sub

	Private Sub btnOtvorConfigFile_Click(sender As Object, e As EventArgs) Handles btnOtvorConfigFile.Click
		If Not File.Exists(NastaveniaShopPocitac.TerminalSonetEcr2ConfigSuborPreMojeDkpRespID) Then
			Zakaz(My.Resources.NastaveniaparShopTerminalSonetKonfiguracnySuborNeexistuje)
			btnOtvorConfigFile.Image = My.Resources.Action_Deny
			Return
		End If

		' The file is opened only after the existence check, and success is shown only after the
		' call returns.
		Systemove.OtvorSubor(NastaveniaShopPocitac.TerminalSonetEcr2ConfigSuborPreMojeDkpRespID)

		btnOtvorConfigFile.Image = My.Resources.Action_Grant

	End Sub
End Class
