''' <summary>
''' Exercises the input checks and native-call limits of the Windows helpers. Scheduled-task
''' creation must reject bad intervals with ArgumentOutOfRangeException before it reaches the
''' scheduler. The local-disk check must accept only an existing file. Impersonation, hot-key
''' registration and window search must each fail at their native call.
''' </summary>
Public Class WindowsTests

    <Fact>
    Public Sub PlanovanaUloha_KontrolyVstupu_ZastaviSaNaSchedulerService()
        ' A daily task rejects 24 hours and a repeating task rejects 30 seconds, so each call
        ' fails in the range check before any scheduler work.
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() TaskSchedulerHelper.VytvorAleboAktualizujDennuUlohuPodSystem("EcoSun", "x.exe", "", TimeSpan.FromHours(24)))
        Assert.Throws(Of ArgumentOutOfRangeException)(Sub() TaskSchedulerHelper.VytvorAleboAktualizujOpakovanuUlohuPodSystem("EcoSun", "x.exe", "", TimeSpan.FromSeconds(30)))
        Dim exe = Reflection.Assembly.GetExecutingAssembly().Location
        ' The running test assembly is an existing local file. The same path with a suffix
        ' appended, or an empty path, must give False.
        Assert.True(TaskSchedulerHelper.JeSuborNaLokalnomPevnomDisku(exe))
        Assert.False(TaskSchedulerHelper.JeSuborNaLokalnomPevnomDisku(exe & ".chyba"))
        Assert.False(TaskSchedulerHelper.JeSuborNaLokalnomPevnomDisku(""))
        ' Past the checks the task goes to the Windows "Schedule.Service", which no class here answers.
        Dim ex = Record.Exception(Sub() TaskSchedulerHelper.VytvorAleboAktualizujDennuUlohuPodSystem("EcoSun", exe, "/run", TimeSpan.FromHours(2)))
        ' A two-hour interval and a real file pass the checks, so any exception other than the
        ' range error shows the call got past them.
        Assert.NotNull(ex)
        Assert.IsNotType(Of ArgumentOutOfRangeException)(ex)
    End Sub

    <Fact>
    Public Sub Impersonacia_HotKey_Okna_ZastaviaSaNaWindowsApi()
        ' advapi32 (LogonUser) is missing under Mono; user32's RegisterHotKey and EnumDesktopWindows have no entry point.
        Assert.Throws(Of DllNotFoundException)(Function() Impersonate.ImpersonateUser("uzivatel", "heslo", ""))
        Dim klaves As New HotKey(Windows.Forms.Keys.F9, True, False, True, False)
        Assert.False(klaves.Aktivne)
        Assert.Throws(Of EntryPointNotFoundException)(Function() klaves.Aktivuj())
        ' A failed Aktivuj leaves Aktivne False, so the key is not counted as registered.
        Assert.False(klaves.Aktivne)
        Assert.Throws(Of EntryPointNotFoundException)(Function() New EnumerateOpenedWindows().NajdiOkno("EcoSun"))
    End Sub

End Class
