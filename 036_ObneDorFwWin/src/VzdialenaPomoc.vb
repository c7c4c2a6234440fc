' Launches one of two remote-help executables kept in the application directory. The executable is
' either the one requested or the one the user picks in a dialog, and a message is shown when the
' file is missing.
Imports ObneDor.Fw.Data
Imports System.IO
Imports ObneDor.Fw.Base

Public Class VzdialenaPomoc

    Private Const constUltraVNC As String = "ObneDorVNC.exe"
    Private Const constTeamViewer As String = "ObneDorTeamViewer.exe"

    ''' <summary>
    ''' Both paths are built on each read from the current application directory.
    ''' </summary>
    Private ReadOnly Property CestaUltraVNC As String
        Get
            Return Path.Combine(_aplikaciaData.Cesty.Adresar, constUltraVNC)
        End Get
    End Property

    Private ReadOnly Property CestaTeamViewer As String
        Get
            Return Path.Combine(_aplikaciaData.Cesty.Adresar, constTeamViewer)
        End Get
    End Property

    Private _aplikaciaData As AplikaciaData

    Public Sub New(ByVal AplikaciaData As AplikaciaData)
        _aplikaciaData = AplikaciaData
    End Sub

    Public Sub Spust(Optional ByVal Typ As eVzdialenaPomoc = eVzdialenaPomoc.PonuknutVyber)
        Dim afi As FileInfo = Nothing

        Select Case Typ
            Case eVzdialenaPomoc.TeamViewer
                afi = New FileInfo(CestaTeamViewer)
            Case eVzdialenaPomoc.UltraVNC
                afi = New FileInfo(CestaUltraVNC)
            Case eVzdialenaPomoc.PonuknutVyber
                Dim frm As New frmVyberVzdialenaPomoc
                ' The dialog answers Yes for the CestaTeamViewer file and No for the CestaUltraVNC
                ' file; any other result leaves afi Nothing, so nothing starts.
                Dim result As DialogResult = frm.ShowDialog()
                Select Case result
                    Case System.Windows.Forms.DialogResult.Yes
                        afi = New FileInfo(CestaTeamViewer)
                    Case System.Windows.Forms.DialogResult.No
                        afi = New FileInfo(CestaUltraVNC)
                End Select
        End Select

        If afi Is Nothing Then Exit Sub

        ' A missing file gives an Info.Zakaz message with the full path instead of a launch;
        ' otherwise the file starts in a normal window with no arguments.
        If Not afi.Exists Then
            Info.Zakaz(String.Format(My.Resources.Neexistuje_súbor0 & " {0}!", afi.FullName))
        Else
            Base.Systemove.Spust(afi.FullName, ProcessWindowStyle.Normal, False, False, New String() {})
        End If
    End Sub


End Class
