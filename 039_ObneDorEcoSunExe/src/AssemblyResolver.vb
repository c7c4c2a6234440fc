' Loads the SQLite data provider assembly from a subfolder of the startup directory chosen by
' process bitness, either eagerly or on demand. After the handler is registered, a failed assembly
' load whose requested name matches one of two SQLite names is answered by loading the DLL from
' that folder.
Imports System.Reflection


Public Class AssemblyResolver

    Public Shared Sub LoadSQLiteAssembly()
        Dim AssemblyPath As String = Application.StartupPath
        If Environment.Is64BitProcess Then
            AssemblyPath = IO.Path.Combine(AssemblyPath, "x64")
            AssemblyPath = IO.Path.Combine(AssemblyPath, "System.Data.SQLite.DLL")
            ' Loading happens only when the file exists, so a missing DLL makes this call do
            ' nothing.
            If My.Computer.FileSystem.FileExists(AssemblyPath) Then
                Dim SQLiteAssembly As Assembly = Assembly.LoadFrom(AssemblyPath)
            End If
        Else
            AssemblyPath = IO.Path.Combine(AssemblyPath, "x86")
        End If


    End Sub
    Public Shared Sub HandleUnresovledAssemblies()

        Dim currentDomain As AppDomain = AppDomain.CurrentDomain
        AddHandler currentDomain.AssemblyResolve, AddressOf currentDomain_AssemblyResolve

    End Sub
    Private Shared Function currentDomain_AssemblyResolve(sender As Object, args As ResolveEventArgs) As Assembly


        ' Requires an exact match on the whole requested name; any other request returns Nothing,
        ' so the runtime continues its usual failure handling.
        If args.Name = "System.Data.SQLite" Or args.Name = "Microsoft.Data.Sqlite" Then

            Dim AssemblyPath As String = Application.StartupPath
            If Environment.Is64BitProcess Then
                AssemblyPath = IO.Path.Combine(AssemblyPath, "64bit")
            Else
                AssemblyPath = IO.Path.Combine(AssemblyPath, "32")
            End If


            AssemblyPath = IO.Path.Combine(AssemblyPath, "System.Data.SQLite.DLL")

            Dim SQLiteAssembly As Assembly = Assembly.LoadFrom(AssemblyPath)
            Return SQLiteAssembly
        End If

        Return Nothing
    End Function


End Class
