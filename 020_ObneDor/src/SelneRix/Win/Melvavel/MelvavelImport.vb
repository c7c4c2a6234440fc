' Runs one of four spreadsheet imports from button clicks and remembers a path per login between
' runs. Each button stores its import type in a field and then calls zavolajImport. zavolajImport
' reloads the saved path from the per-login file, runs a new ImportEcmzXls with that type and
' path, and writes the importer's resulting file name back to the same file. The next import, or
' the next time the form opens, therefore uses the file name from the last import as its path.
Namespace SelneRix.Win.Melvavel
Public Class MelvavelImport
    Inherits ObneDor.Fw.Win.bXtraForm

    ''' <summary>
    ''' Set by the button handlers before each call to zavolajImport, which reads it.
    ''' </summary>
    Private oTypMelvavelExcelImportu As TypMelvavelExcelImportu
    Private oImportEcmzXls As ImportEcmzXls

    Public Sub New()
        InitializeComponent()
        LabelControl1.Text = ""
        LabelControl2.Text = ""
        ' Loads the saved path when the form opens; if the file is missing or empty,
        ' lCestaMelvavelXls stays Nothing.
        Dim lPath = GetLPathParamPametane()
        'DESER SET
        If IO.File.Exists(lPath) Then
            Dim lTextSaT = My.Computer.FileSystem.ReadAllText(lPath)
            ' An empty file leaves lCestaMelvavelXls unchanged.
            If Not String.IsNullOrEmpty(lTextSaT) Then
                Try
                    lCestaMelvavelXls = lTextSaT
                Catch ex As Exception
                    lCestaMelvavelXls = ""
                End Try
            End If
        End If
    End Sub

    Public Sub New(lAppWin As Fw.Win.AplikaciaWin)
        MyBase.New(lAppWin)
        InitializeComponent()
        LabelControl1.Text = ""
        LabelControl2.Text = ""
        Dim lPath = GetLPathParamPametane()
        'DESER SET
        If IO.File.Exists(lPath) Then
            Dim lTextSaT = My.Computer.FileSystem.ReadAllText(lPath)
            If Not String.IsNullOrEmpty(lTextSaT) Then
                Try
                    lCestaMelvavelXls = lTextSaT
                Catch ex As Exception
                    lCestaMelvavelXls = ""
                End Try
            End If
        End If
    End Sub

    Private Function GetLPathParamPametane() As String
        ' There is one file per login; for login "abc" it is "abc_ImportMelvavelXls.xml" under
        ' LayNew.Cesta. It holds only the path as plain text.
        Return IO.Path.Combine(LayNew.Cesta, AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_ImportMelvavelXls.xml")
    End Function

    ''' <summary>
    ''' Path given to ImportXLS; it is reread from the per-login file before every import.
    ''' </summary>
    Dim lCestaMelvavelXls As String

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' The type must be set before zavolajImport runs, because zavolajImport reads it.
        oTypMelvavelExcelImportu = TypMelvavelExcelImportu.XlsImportKrst
        zavolajImport()
    End Sub

    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        oTypMelvavelExcelImportu = TypMelvavelExcelImportu.XlsImportKonfirmacia
        zavolajImport()
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        oTypMelvavelExcelImportu = TypMelvavelExcelImportu.XlsImportSobas
        zavolajImport()
    End Sub

    Private Sub SimpleButton4_Click(sender As Object, e As EventArgs) Handles SimpleButton4.Click
        oTypMelvavelExcelImportu = TypMelvavelExcelImportu.XlsImportPohreb
        zavolajImport()
    End Sub

    ''' <summary>
    ''' Given to each new importer, then replaced by the importer's value after the import.
    ''' </summary>
    Public oFileName As String


    Private Sub zavolajImport()
        ' Rereading here picks up the name that the previous import wrote.
        Dim lPath = GetLPathParamPametane()
        'DESER SET
        If IO.File.Exists(lPath) Then
            Dim lTextSaT = My.Computer.FileSystem.ReadAllText(lPath)
            If Not String.IsNullOrEmpty(lTextSaT) Then
                Try
                    lCestaMelvavelXls = lTextSaT
                Catch ex As Exception
                    lCestaMelvavelXls = ""
                End Try
            End If
        End If


        Dim lImportEcmzXls As New ImportEcmzXls(CType(AplikaciaWin.AplikaciaData, AplikaciaDataSelnerix), oFileName)
        lImportEcmzXls.ImportXLS(oTypMelvavelExcelImportu, lCestaMelvavelXls)
        oFileName = lImportEcmzXls.oFileName
        ' With append False, the file keeps only the newest name.
        My.Computer.FileSystem.WriteAllText(lPath, oFileName, False)
    End Sub

End Class
End Namespace
