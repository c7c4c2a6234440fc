' Lets the user pick one TXT file for BButtonEditSuborPol, starting in the folder typed in
' BButtonEditAdresar or else in My Documents. The file is opened briefly to check that it can be
' read before its name is stored.
Option Compare Text

Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data.Funkcie

Namespace EcoSun.Win.Fenrevel
Partial Public Class ImportIneXml_IsdocFD
    Inherits ObneDor.Fw.Win.bXtraForm

    Private Sub BButtonEditSuborPol_ButtonClick_1(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditSuborPol.ButtonClick

        Dim openFileDialog As OpenFileDialog = New OpenFileDialog()

        Dim vNazovZdroja As String
        Dim vPriecinok As String

        If BButtonEditAdresar.Text <> "" Then
            vPriecinok = BButtonEditAdresar.Text
        Else
            ' Used only when the folder field is blank.
            vPriecinok = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
        End If

        openFileDialog.InitialDirectory = vPriecinok

        openFileDialog.Filter = "TXT súbor (*.txt)|*.txt"

        openFileDialog.FilterIndex = 1

        openFileDialog.RestoreDirectory = True

        openFileDialog.Multiselect = False

        ' Cancelling the dialog leaves the field unchanged.
        If openFileDialog.ShowDialog() = DialogResult.OK Then

            Dim tFilInf As IO.FileInfo = Nothing

            Dim n As Integer = openFileDialog.FileNames.Length

            If n = 1 Then
                Dim p As System.IO.Stream
                ' Any exception from OpenFile is treated as the file being held open elsewhere.
                Try
                    p = openFileDialog.OpenFile()
                Catch
                    p = Nothing
                End Try
                If Not p Is Nothing Then
                    vNazovZdroja = openFileDialog.FileName
                    tFilInf = New System.IO.FileInfo(vNazovZdroja)
                    ' Only the bare file name is stored, not its folder. The stream is closed
                    ' right away because it served only as a check.
                    BButtonEditSuborPol.Text = tFilInf.Name

                    p.Close()
                    p.Dispose()
                Else
                    MsgBox("Súbor má niekto otvorený ...")
                End If

            End If

        End If

    End Sub


End Class
End Namespace
