' Two button handlers let the user pick a single .txt file for each of two fields through an
' OpenFileDialog. Both read BButtonEditAdresar to choose the dialog's starting folder, so a
' directory typed there before clicking is where browsing begins. The picked file is opened once
' only to test that it can be read, then closed at once. Only the bare file name is written back
' into the clicked editor.
Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.IO
Imports DevExpress.XtraEditors
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars
Imports DevExpress.XtraTreeList.Nodes

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_LorvezoFa
    Inherits bXtraForm

    Private Sub BButtonEditSubor_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSubor.ButtonClick
        Dim sf As New OpenFileDialog
        Dim cesta As String
        Dim nazov As String
        ' An empty directory field falls back to the user's Documents folder, passed through
        ' Retazce.AddBs before use as the initial directory.
        If Me.BButtonEditAdresar.Text <> "" Then
            nazov = Me.BButtonEditAdresar.Text
        Else
            nazov = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        With sf
            .InitialDirectory = nazov
            .Filter = "TXT súbor (*.txt)|*.txt"
            .FilterIndex = 1
            .RestoreDirectory = True
            .Multiselect = False
            If .ShowDialog() = DialogResult.OK Then
                Dim p As FileInfo = Nothing
                ' Multiselect is False, so after OK there is one file name and the Case Else
                ' branch does nothing.
                Select Case .FileNames.Length
                    Case 1
                        Dim fs As Stream
                        ' Any exception from OpenFile, such as the file being locked by another
                        ' process, leaves fs as Nothing. The user then sees a message and the
                        ' editor text stays unchanged.
                        Try
                            fs = .OpenFile
                        Catch
                            fs = Nothing
                        End Try
                        If Not fs Is Nothing Then
                            cesta = .FileName
                            p = New FileInfo(cesta)
                            Me.BButtonEditSubor.Text = p.Name
                            fs.Close()
                            fs.Dispose()
                        Else
                            MsgBox("Súbor má niekto otvorený ...")
                        End If
                    Case Else
                End Select
            Else
            End If
        End With
    End Sub

    ''' <summary>
    ''' Works the same way as the handler above, but writes the chosen file name into
    ''' BButtonEditSuborPol.
    ''' </summary>
    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick
        Dim sf As New OpenFileDialog
        Dim cesta As String
        Dim nazov As String
        If Me.BButtonEditAdresar.Text <> "" Then
            nazov = Me.BButtonEditAdresar.Text
        Else
            nazov = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        With sf
            .InitialDirectory = nazov
            .Filter = "TXT súbor (*.txt)|*.txt"
            .FilterIndex = 1
            .RestoreDirectory = True
            .Multiselect = False
            If .ShowDialog() = DialogResult.OK Then
                Dim p As FileInfo = Nothing
                Select Case .FileNames.Length
                    Case 1
                        Dim fs As Stream
                        Try
                            fs = .OpenFile
                        Catch
                            fs = Nothing
                        End Try
                        If Not fs Is Nothing Then
                            cesta = .FileName
                            p = New FileInfo(cesta)
                            Me.BButtonEditSuborPol.Text = p.Name
                            fs.Close()
                            fs.Dispose()
                        Else
                            MsgBox("Súbor má niekto otvorený ...")
                        End If
                    Case Else
                End Select
            Else
            End If
        End With
    End Sub

End Class
End Namespace
