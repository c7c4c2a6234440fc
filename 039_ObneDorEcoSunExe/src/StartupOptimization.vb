' Turns on multicore JIT profiling, keeping profiles in an AppCache folder per machine name beside
' the assembly, then starts recording a profile named after the application domain and the given
' name.
Imports System
Imports System.Windows.Forms

Module StartupOptimization
    Private isProfileRootSet As Boolean

    Public Sub ActivateMultiCoreJit(profileName As String)
        ' The root is set once per process; later calls only start another profile.
        If Not isProfileRootSet Then
            isProfileRootSet = True
            Dim profilePath = System.IO.Path.Combine(System.IO.Path.GetDirectoryName(GetType(StartupOptimization).Assembly.Location), "AppCache", My.Computer.Name)

            If Not System.IO.Directory.Exists(profilePath) Then
                Try
                    System.IO.Directory.CreateDirectory(profilePath)
                Catch ex As System.Exception
                    ' Ignore failures, only optimization
                    Return
                End Try
            End If

            System.Runtime.ProfileOptimization.SetProfileRoot(profilePath)
        End If

        ' For a domain named App.exe and profileName Startup, this yields App.Startup.
        Dim profileBaseName = System.String.Format("{0}.{1}", System.IO.Path.GetFileNameWithoutExtension(System.AppDomain.CurrentDomain.FriendlyName), profileName)
        System.Runtime.ProfileOptimization.StartProfile(profileBaseName)
    End Sub

End Module
