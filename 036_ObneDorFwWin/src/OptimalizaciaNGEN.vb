' Runs the runtime's ngen.exe on this application's own executable to install, uninstall or update
' its native image. The three public methods each pass one action to a shared routine. That
' routine turns the action into the tool's command word and stops with a message from Info.Zakaz
' if either file is missing. Otherwise it launches the tool silently under a wait cursor.
Option Explicit On
Option Strict On
Option Infer On

Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Windows.Forms
Imports ObneDor.Fw.Base

Public Class OptimalizaciaNGEN

    Private Enum eNGEN
        Install
        UnInstall
        Update
    End Enum

    Private Shared Sub Vykonaj(Ako As eNGEN)

        Dim PresNGEN As New FileInfo(Path.Combine(RuntimeEnvironment.GetRuntimeDirectory, "ngen.exe"))
        Dim ImageExe As New FileInfo(ObneDor.Fw.Base.Systemove.VratCestuUNC(Application.ExecutablePath))

        ' Every enum member is matched below, so the empty default never reaches the command line.
        Dim PrikaznyRadok As String = String.Empty
        Select Case Ako
            Case eNGEN.Install : PrikaznyRadok = "install"
            Case eNGEN.UnInstall : PrikaznyRadok = "uninstall"
            Case eNGEN.Update : PrikaznyRadok = "update"
        End Select

        If Not PresNGEN.Exists Then Info.Zakaz(String.Format("Neexistuje súbor: ""{0}""!", PresNGEN.FullName)) : Exit Sub
        If Not ImageExe.Exists Then Info.Zakaz(String.Format("Neexistuje súbor: ""{0}""!", ImageExe.FullName)) : Exit Sub

        Cursor.Current = Cursors.WaitCursor
        ' The executable path is quoted so that a path with spaces stays one argument.
        Systemove.Spust(PresNGEN.FullName, ProcessWindowStyle.Normal, True, True, PrikaznyRadok, String.Format("""{0}""", ImageExe.FullName), "/silent", "/nologo")
        Cursor.Current = Cursors.Default

    End Sub

    Public Shared Sub Install()
        Vykonaj(eNGEN.Install)
    End Sub

    Public Shared Sub UnInstall()
        Vykonaj(eNGEN.UnInstall)
    End Sub

    Public Shared Sub Update()
        Vykonaj(eNGEN.Update)
    End Sub

End Class
