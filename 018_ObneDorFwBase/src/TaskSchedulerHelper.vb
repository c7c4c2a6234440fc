' Registers Windows Task Scheduler tasks that run a local executable under the SYSTEM account,
' either daily at a fixed time or repeating at an interval. The two public creators validate their
' timing argument and pass the private worker exactly one of casSpustenia or interval. Before
' touching COM, the worker checks administrator rights, the task name, that the executable is on a
' fixed local drive, and the working directory. It then builds a definition through late-bound
' Schedule.Service calls, registers it in the root folder with create-or-update so an existing
' task of the same name is replaced, and releases every COM object in Finally.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Principal
Imports System.Xml

Public NotInheritable Class TaskSchedulerHelper
	''' <summary>
	''' Values of the Task Scheduler API enumerations; 6 is create (2) plus update (4).
	''' </summary>
	Private Const TASK_TRIGGER_TIME As Integer = 1
	Private Const TASK_TRIGGER_DAILY As Integer = 2
	Private Const TASK_ACTION_EXEC As Integer = 0
	Private Const TASK_CREATE_OR_UPDATE As Integer = 6
	Private Const TASK_LOGON_SERVICE_ACCOUNT As Integer = 5
	Private Const TASK_INSTANCES_IGNORE_NEW As Integer = 2

	''' <summary>
	''' Private constructor, because the class is used only through its shared members.
	''' </summary>
	Private Sub New()
	End Sub

	' Bezpecne kontroluje, ci zadany subor existuje a nachadza sa na lokalnom pevnom disku.
	Public Shared Function JeSuborNaLokalnomPevnomDisku(subor As String, Optional vyzadovanyDisk As String = Nothing) As Boolean
		' Any exception, such as invalid path characters or a failed drive query, yields False.
		Try
			If String.IsNullOrWhiteSpace(subor) Then
				Return False
			End If

			' Relative paths resolve against the current directory, so the root below always comes
			' from an absolute path.
			Dim uplnaCesta As String = Path.GetFullPath(subor)
			If File.Exists(uplnaCesta) = False Then
				Return False
			End If

			Dim korenDisku As String = Path.GetPathRoot(uplnaCesta)
			If String.IsNullOrWhiteSpace(korenDisku) Then
				Return False
			End If

			Dim disk = New DriveInfo(korenDisku)
			' Network, removable and optical drives are rejected.
			If disk.DriveType <> DriveType.Fixed Then
				Return False
			End If

			If String.IsNullOrWhiteSpace(vyzadovanyDisk) Then
				Return True
			End If

			' E.g. "c" is normalized to "c:\" and matches the root "C:\" ignoring case.
			Return String.Equals(korenDisku, NormalizujKorenDisku(vyzadovanyDisk), StringComparison.OrdinalIgnoreCase)
		Catch
			Return False
		End Try
	End Function

	Public Shared Sub VytvorAleboAktualizujDennuUlohuPodSystem(nazovUlohy As String, exeCesta As String, argumenty As String, casSpustenia As TimeSpan, Optional popis As String = Nothing, Optional pracovnyAdresar As String = Nothing)
		' Allowed range is 00:00 up to but not including 24:00.
		If casSpustenia < TimeSpan.Zero OrElse casSpustenia >= TimeSpan.FromDays(1) Then
			Throw New ArgumentOutOfRangeException(NameOf(casSpustenia), "Čas denného spustenia musí byť v rozsahu jedného dňa.")
		End If

		VytvorAleboAktualizujUlohuPodSystem(nazovUlohy, exeCesta, argumenty, casSpustenia, Nothing, popis, pracovnyAdresar)
	End Sub

	Public Shared Sub VytvorAleboAktualizujOpakovanuUlohuPodSystem(nazovUlohy As String, exeCesta As String, argumenty As String, interval As TimeSpan, Optional popis As String = Nothing, Optional pracovnyAdresar As String = Nothing)
		' Both bounds are inclusive: exactly 1 minute and exactly 31 days are accepted.
		If interval < TimeSpan.FromMinutes(1) OrElse interval > TimeSpan.FromDays(31) Then
			Throw New ArgumentOutOfRangeException(NameOf(interval), "Interval plánovanej úlohy musí byť od jednej minúty do 31 dní.")
		End If

		VytvorAleboAktualizujUlohuPodSystem(nazovUlohy, exeCesta, argumenty, Nothing, interval, popis, pracovnyAdresar)
	End Sub

	Public Shared Function JeProcesSpustenyAkoAdministrator() As Boolean
		Using identity = WindowsIdentity.GetCurrent()
			Dim principal As New WindowsPrincipal(identity)
			Return principal.IsInRole(WindowsBuiltInRole.Administrator)
		End Using
	End Function

	Private Shared Sub VytvorAleboAktualizujUlohuPodSystem(nazovUlohy As String, exeCesta As String, argumenty As String, casSpustenia As TimeSpan?, interval As TimeSpan?, popis As String, pracovnyAdresar As String)
		' Rights are checked first, so a non-elevated caller fails before any path validation.
		If JeProcesSpustenyAkoAdministrator() = False Then
			Throw New UnauthorizedAccessException("Vytvorenie plánovanej úlohy pod účtom SYSTEM vyžaduje oprávnenia správcu.")
		End If

		If String.IsNullOrWhiteSpace(nazovUlohy) Then
			Throw New ArgumentException("Názov plánovanej úlohy nesmie byť prázdny.", NameOf(nazovUlohy))
		End If

		If JeSuborNaLokalnomPevnomDisku(exeCesta) = False Then
			Throw New FileNotFoundException("Spúšťaný súbor musí existovať na lokálnom pevnom disku.", exeCesta)
		End If

		Dim uplnaExeCesta As String = Path.GetFullPath(exeCesta)
		' Without an explicit working directory, the executable's own folder is used.
		Dim uplnyPracovnyAdresar As String = If(String.IsNullOrWhiteSpace(pracovnyAdresar), Path.GetDirectoryName(uplnaExeCesta), Path.GetFullPath(pracovnyAdresar))
		If Directory.Exists(uplnyPracovnyAdresar) = False Then
			Throw New DirectoryNotFoundException("Pracovný adresár plánovanej úlohy neexistuje: " & uplnyPracovnyAdresar)
		End If

		' Declared outside Try so Finally can release whichever objects were created before a
		' failure.
		Dim servis As Object = Nothing
		Dim korenovyAdresar As Object = Nothing
		Dim ulohaDefinicia As Object = Nothing
		Dim trigger As Object = Nothing
		Dim akcia As Object = Nothing

		Try
			' Calls on these Object variables are bound at run time against the COM interfaces.
			servis = CreateObject("Schedule.Service")
			servis.Connect()

			korenovyAdresar = servis.GetFolder("\")

			ulohaDefinicia = servis.NewTask(TASK_ACTION_EXEC)
			ulohaDefinicia.RegistrationInfo.Author = "SelneRix"
			ulohaDefinicia.RegistrationInfo.Description = If(popis, String.Empty)
			ulohaDefinicia.Principal.UserId = "SYSTEM"
			ulohaDefinicia.Principal.LogonType = TASK_LOGON_SERVICE_ACCOUNT
			ulohaDefinicia.Settings.Enabled = True
			ulohaDefinicia.Settings.Hidden = False
			ulohaDefinicia.Settings.StartWhenAvailable = True
			ulohaDefinicia.Settings.AllowDemandStart = True
			' If a previous run is still active, a new trigger does not start a second instance.
			ulohaDefinicia.Settings.MultipleInstances = TASK_INSTANCES_IGNORE_NEW
			ulohaDefinicia.Settings.DisallowStartIfOnBatteries = False
			ulohaDefinicia.Settings.StopIfGoingOnBatteries = False

			If casSpustenia.HasValue Then
				trigger = ulohaDefinicia.Triggers.Create(TASK_TRIGGER_DAILY)
				Dim zaciatok As Date = Date.Today.Add(casSpustenia.Value)
				' E.g. at 14:00 with a 09:30 start, the first run is tomorrow at 09:30.
				If zaciatok <= Date.Now Then
					zaciatok = zaciatok.AddDays(1)
				End If

				' Local time without an offset, in the ISO form the scheduler expects.
				trigger.StartBoundary = zaciatok.ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)
				trigger.DaysInterval = 1
			Else
				trigger = ulohaDefinicia.Triggers.Create(TASK_TRIGGER_TIME)
				trigger.StartBoundary = Date.Now().AddMinutes(1).ToString("yyyy-MM-dd'T'HH:mm:ss", CultureInfo.InvariantCulture)
				' The interval is written as an XML duration, e.g. 90 minutes becomes "PT1H30M".
				trigger.Repetition.Interval = XmlConvert.ToString(interval.Value)
			End If

			trigger.Enabled = True

			akcia = ulohaDefinicia.Actions.Create(TASK_ACTION_EXEC)
			akcia.Path = uplnaExeCesta
			akcia.Arguments = If(argumenty, String.Empty)
			akcia.WorkingDirectory = uplnyPracovnyAdresar

			' A service-account logon for SYSTEM needs no password, hence Nothing.
			korenovyAdresar.RegisterTaskDefinition(nazovUlohy, ulohaDefinicia, TASK_CREATE_OR_UPDATE, "SYSTEM", Nothing, TASK_LOGON_SERVICE_ACCOUNT)
		Finally
			' Uvolnenie COM referencii Task Scheduler-a.
			UvolniComObjekt(akcia)
			' Objects are released in reverse order of creation.
			UvolniComObjekt(trigger)
			UvolniComObjekt(ulohaDefinicia)
			UvolniComObjekt(korenovyAdresar)
			UvolniComObjekt(servis)
		End Try
	End Sub

	Private Shared Function NormalizujKorenDisku(disk As String) As String
		Dim normalizovanyDisk = disk.Trim()
		' A bare letter such as "D" becomes "D:\".
		If normalizovanyDisk.Length = 1 Then
			normalizovanyDisk &= ":\"
		End If

		' "D:" gets its backslash, since GetFullPath on "D:" alone would resolve to the current
		' directory on that drive.
		If normalizovanyDisk.Length = 2 AndAlso normalizovanyDisk(1) = ":"c Then
			normalizovanyDisk &= "\"
		End If

		Return Path.GetPathRoot(Path.GetFullPath(normalizovanyDisk))
	End Function

	Private Shared Sub UvolniComObjekt(objekt As Object)
		' Nothing and non-COM values are skipped; FinalReleaseComObject drops all references held
		' by the wrapper at once.
		If objekt IsNot Nothing AndAlso Marshal.IsComObject(objekt) Then
			Marshal.FinalReleaseComObject(objekt)
		End If
	End Sub
End Class
