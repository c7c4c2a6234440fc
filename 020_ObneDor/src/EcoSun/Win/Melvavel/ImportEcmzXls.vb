Imports ObneDor.EcoSun.Data.Melvavel
Imports ObneDor.FW.ComponentModel
Imports ObneDor.Fw



Namespace EcoSun.Win.Melvavel
    Partial Friend Class ImportEcmzXls
        Inherits ImportXlsDX
#Region " A. Property "
        ''' <summary>
        ''' Once filled, by the caller or by the dialog, the name stays on the instance, so a later
        ''' ImportXLS call reuses it without asking again.
        ''' </summary>
        Public oFileName As String
        Private EcoSunDataCesta As String

#End Region

#Region "Konstruktory "
        Public Sub New(lAplikaciaData As ObneDor.EcoSun.Data.AplikaciaDataEcosun, lFileName As String)
            MyBase.New(lAplikaciaData)
            ' Must be set before ImportXLS runs, because its LoadXls step loads the import
            ' configuration.
            ImportXlsXmlFile = "ImportMelvavelXls.cfg"
            oFileName = lFileName
            'Nastavenie cesty kde by mal byt adresar s exportnymi subormi.
            EcoSunDataCesta = oAplikaciaData.Nastavenia.GlobalMelvavel.MelvavelAdresarXls
        End Sub
#End Region


#Region "Import súborov"
        Public Sub ImportXLS(lTypExcelImportu As TypMelvavelExcelImportu, lCestaKuXls As String)
            'nastavenie aktualnych hodnot.
            AkyImport = lTypExcelImportu
            'pokial sa nepodari nacitat konfiguraciu importu tak koncime
            If LoadXls() = False Then Exit Sub
            ' Stays False when the user cancels the dialog, and then nothing is imported.
            Dim oVybraneXls As Boolean = False
            '' Vytvorenie a inicializácia OpenFileDialog.
            SetOpenFileDialog()
            If String.IsNullOrEmpty(oFileName) = True Then
            End If
            'Ak nie je vyplneny filename tak ho vyberie pouzivatel.
            If String.IsNullOrEmpty(oFileName) Then
                '!!!!!! Vybranie názvu FILENAME....
                If OpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    oVybraneXls = True
                    oFileName = OpenFileDialog.FileName
                End If
            Else
                'Ak bol vyplneny filename tak nacitame zadane fn a urobime import.
                OpenFileDialog.FileName = oFileName
                ' The import methods take the dialog, not the name, so its FileName must hold the
                ' given file in this branch too.
                oVybraneXls = True
            End If
            If oVybraneXls Then
                Dim oTypDialogu As TypMelvavelExcelImportu = lTypExcelImportu
                ' A record type not listed here imports nothing.
                Select Case oTypDialogu
                    Case TypMelvavelExcelImportu.XlsImportKrst
                        Me.ImportXlsMelvavelKrst(OpenFileDialog)
                    Case TypMelvavelExcelImportu.XlsImportKonfirmacia
                        Me.ImportXlsMelvavelKonfirmacia(OpenFileDialog)
                    Case TypMelvavelExcelImportu.XlsImportSobas
                        Me.ImportXlsMelvavelSobas(OpenFileDialog)
                    Case TypMelvavelExcelImportu.XlsImportPohreb
                        Me.ImportXlsMelvavelPohreb(OpenFileDialog)
                End Select
            End If
            '!uvolnenie memmory
            OpenFileDialog = Nothing
        End Sub
#End Region

    End Class
End Namespace
