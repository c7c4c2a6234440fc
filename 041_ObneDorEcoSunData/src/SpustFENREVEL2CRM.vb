' Reads the first row of a Visual FoxPro control table through OLE DB into Prostredie, Agenada and
' Kod, then deletes the control file. spustParsovanie then dispatches on Kod. Only code "0A" does
' work: it points an ImportVfpEcosun at the configured VFP directory, runs a full DbfImportDodod
' for the trimmed agenda between Inicializuj and KoniecImportu, and disposes it. Any other code
' only logs an error.
Imports System.Data.OleDb
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

''' <summary>
''' Runs one legacy data import described by an FENREVEL2CRM control file. Call NacitajParOasisu
''' first, because it fills Prostredie, Agenada and Kod.
''' </summary>
Public Class SpustFENREVEL2CRM
    Private oAplikaciaData As AplikaciaDataEcosun

    ''' <summary>
    ''' These stay empty when the control file is missing, empty or unreadable, so spustParsovanie
    ''' then falls into Case Else.
    ''' </summary>
    Public Prostredie As String = String.Empty ''CRM DP
    Public Agenada As String = String.Empty
    Public Kod As String = String.Empty
    Public Sub New(ByVal lAplikaciaData As AplikaciaDataEcosun)
        oAplikaciaData = lAplikaciaData
    End Sub

    Public Sub spustParsovanie()
        Select Case Kod
            Case "0A"
                Dim oImportVfpEcosunPar As New ImportVfp.ImportVfpEcosunParametre
                Dim lImportVfpEcosun As ImportVfpEcosun
                oImportVfpEcosunPar.Cesta = oAplikaciaData.Nastavenia.Global.VfpEcoSunAdresar

                lImportVfpEcosun = New ImportVfpEcosun(oAplikaciaData, oImportVfpEcosunPar)
                ' Otvor logovaci subor
                lImportVfpEcosun.Inicializuj()
                lImportVfpEcosun.DbfImportDodod(ImportVfpEcosun.ImportModeDdod.OasisDododFullPovolene, Agenada.Trim(), False)
                'Zatvor logovaci subor
                lImportVfpEcosun.KoniecImportu()
                lImportVfpEcosun.Dispose()
                lImportVfpEcosun = Nothing

            Case Else
                LogPrikazovehoRiadka.Chyba("Riadiaci súbor FENREVEL2CRM neobsahuje podporovaný kód operácie.")
        End Select
    End Sub

    Public Sub NacitajParOasisu(CestaSubor As String)
        Dim fInfo As New System.IO.FileInfo(CestaSubor)
        Dim sqlQuery As String
        Dim fullPath As String
        Dim fileName As String
        Dim cs As String
        Dim Prvy, Druhy As Boolean

        If fInfo.Exists Then
            ' The data source is the file itself, and the full path serves as the table name in
            ' the query.
            sqlQuery = "Select * from " & CestaSubor
            fullPath = fInfo.FullName
            ' fileName is used only as the DataSet table name, so it only has to match between
            ' Fill and the Tables lookup.
            fileName = fInfo.Name & "." & fInfo.Extension
            cs = "Provider=VFPOLEDB.1;Data Source=" & fullPath

            Prvy = False
            Druhy = False
            Using cnn As New OleDbConnection(cs)
                cnn.Open()
                Using da As New OleDbDataAdapter(sqlQuery, cnn)
                    Dim ds As New DataSet
                    Try
                        da.Fill(ds, fileName)
                        Dim ar As DataRow
                        With ds.Tables(fileName)
                            If .Rows.Count > 0 Then
                                ' Only the first row is read; any further rows are ignored.
                                ar = .Rows(0)

                                Prostredie = ar("crm_DP").ToString
                                Agenada = ar("Agenda").ToString
                                Kod = ar("Kod").ToString
                            Else
                                LogPrikazovehoRiadka.Chyba("Riadiaci súbor FENREVEL2CRM je prázdny.")
                            End If
                        End With
                    Catch ex As Exception
                        LogPrikazovehoRiadka.Chyba("Obsah riadiaceho súboru FENREVEL2CRM sa nepodarilo načítať.")
                        LogPrikazovehoRiadka.Vynimka(ex, True)
                    End Try
                End Using
            End Using
            ' The file is deleted even when Fill failed or returned no rows. An exception from
            ' cnn.Open escapes before this line, so in that case the file is kept.
            fInfo.Delete()
        Else
            LogPrikazovehoRiadka.Chyba("Riadiaci súbor FENREVEL2CRM sa nenašiel alebo sa nedá čítať.")
        End If
    End Sub
End Class
