' Imports basic wage items for employment contracts from an Excel sheet into the database.
' XlsImportZakladneMzdovePol asks the user to confirm, prepares a log and picks the sheet. It
' reads from the XML settings in xDoc the first data row, the row count and, for each item code,
' the columns holding its amount, start and end. It then walks the rows and finds the
' tPamPracovnyPomer whose Cislo matches the row's contract number. Each item on that row with a
' nonzero amount and a filled start goes to ZakladnaMzdovaPolozka. All changes share one unit of
' work, committed after the last row, and then the log is closed and shown.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo   'kvoli XPQuery
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win.Pu


Namespace EcoSun.Win.Pam
Partial Friend Class ImportExcelPAM
    Inherits ImportExcel


#Region " dc_ "

    'Singleton premenne vid Trieda : ImportExcel

#End Region


#Region " Import dat do programu "

    'Zakladne mzdove polozky (Pamäť, Mzdy)
    '--------------------------

    Private Sub XlsImportZakladneMzdovePol(ByVal openFileDialog As OpenFileDialog)
        ' Otazocka gets the dialog and the key "PamZakladneMzdove". Nothing below runs unless it
        ' returns True: no log, no sheet, no unit of work and no database change.
        If Me.Otazocka(openFileDialog, "PamZakladneMzdove") Then
            ' The log is prepared before the sheet is selected, so zapisLogovyRiadok calls inside
            ' the loop have a file to write to.
            Me.PripravLogSubor()
            ' Counts rows whose contract number matched an existing contract. It is handed to
            ' KoniecLogSubor at the end. Rows with a blank number or an unknown contract are not
            ' counted.
            Dim pocetNacitanych As Integer = 0
            ' Root path of this import's settings in xDoc. The row limits are read directly under
            ' it, and the column settings one level down under Stlpce.
            Dim iImportCast As String = "ImportXLS/PamZakladneMzdove/"
            ' With the prefix above this yields "ImportXLS/PamZakladneMzdove/Stlpce/". Every
            ' column lookup below uses this path, so a column key that is moved elsewhere in the
            ' XML is not found here.
            Dim iStlpceCast As String = String.Format("{0}Stlpce/", iImportCast)
            ' SetSheet receives the same settings root. When it returns False the method leaves
            ' before the splash, the unit of work or any row is touched.
            If Me.SetSheet(openFileDialog, iImportCast) = False Then Exit Sub
            ' Upper bound of rows to scan. It is used both as the splash maximum and to compute
            ' the last row of the loop. Blank rows inside the range still count toward it.
            Dim iPocetZaznamov As Integer = GetNodeValue(xDoc, iImportCast, "MaxPocetZaznamov")
            ' First sheet row that holds data. Rows above it, such as headers, are never read.
            Dim iPrvyRiadokDat As Integer = GetNodeValue(xDoc, iImportCast, "PrvyRiadokDat")
            ' One unit of work is used for the contract lookups and for every change made by
            ' ZakladnaMzdovaPolozka. The whole import is therefore written by the single
            ' CommitChanges after the loop.
            Dim uow As New UnitOfWorkEcoSun(oAplikaciaData)
            ' WriteLog is switched off before any object is loaded or changed, so the setting
            ' covers the whole import.
            uow.WriteLog = False
            ' The splash gets iPocetZaznamov as its range. Inside the loop it is updated with the
            ' current row number and the contract being processed.
            AplikaciaWin.SplashInit(iPocetZaznamov, "Import dát z Excelu", "Zakladné mzdové položky")
            'Tabuľky z DB
            Me.dc_DefiniciaMzdovaPolozka = New XPQuery(Of tDefiniciaMzdovaPolozka)(uow)
            'Stĺpce povinné
            Dim cCisloPP As String = GetNodeValue(xDoc, iStlpceCast, "CisloPP")
            ' Each item has three settings under Stlpce: the column of the amount, of the start
            ' (Zac) and of the end (Kon). The values are passed unchanged to GetCellValue with the
            ' current row. The item codes and keys here must match the literals passed to
            ' ZakladnaMzdovaPolozka.
            Dim cM002 As String = GetNodeValue(xDoc, iStlpceCast, "M002")
            Dim cM002Zac As String = GetNodeValue(xDoc, iStlpceCast, "M002Zac")
            Dim cM002Kon As String = GetNodeValue(xDoc, iStlpceCast, "M002Kon")
            ' The M002Den group has its own three columns, independent of M002. A row may fill
            ' one, both or neither.
            Dim cM002Den As String = GetNodeValue(xDoc, iStlpceCast, "M002Den")
            Dim cM002DenZac As String = GetNodeValue(xDoc, iStlpceCast, "M002DenZac")
            Dim cM002DenKon As String = GetNodeValue(xDoc, iStlpceCast, "M002DenKon")
            Dim cM003 As String = GetNodeValue(xDoc, iStlpceCast, "M003")
            Dim cM003Zac As String = GetNodeValue(xDoc, iStlpceCast, "M003Zac")
            Dim cM003Kon As String = GetNodeValue(xDoc, iStlpceCast, "M003Kon")
            Dim cM005 As String = GetNodeValue(xDoc, iStlpceCast, "M005")
            Dim cM005Zac As String = GetNodeValue(xDoc, iStlpceCast, "M005Zac")
            Dim cM005Kon As String = GetNodeValue(xDoc, iStlpceCast, "M005Kon")
            Dim cM006 As String = GetNodeValue(xDoc, iStlpceCast, "M006")
            Dim cM006Zac As String = GetNodeValue(xDoc, iStlpceCast, "M006Zac")
            Dim cM006Kon As String = GetNodeValue(xDoc, iStlpceCast, "M006Kon")
            ' M0061 and M006 are separate keys. Each reads only its own three columns.
            Dim cM0061 As String = GetNodeValue(xDoc, iStlpceCast, "M0061")
            Dim cM0061Zac As String = GetNodeValue(xDoc, iStlpceCast, "M0061Zac")
            Dim cM0061Kon As String = GetNodeValue(xDoc, iStlpceCast, "M0061Kon")
            Dim cM007 As String = GetNodeValue(xDoc, iStlpceCast, "M007")
            Dim cM007Zac As String = GetNodeValue(xDoc, iStlpceCast, "M007Zac")
            Dim cM007Kon As String = GetNodeValue(xDoc, iStlpceCast, "M007Kon")
            Dim cM0072 As String = GetNodeValue(xDoc, iStlpceCast, "M0072")
            Dim cM0072Zac As String = GetNodeValue(xDoc, iStlpceCast, "M0072Zac")
            Dim cM0072Kon As String = GetNodeValue(xDoc, iStlpceCast, "M0072Kon")
            Dim cM008 As String = GetNodeValue(xDoc, iStlpceCast, "M008")
            Dim cM008Zac As String = GetNodeValue(xDoc, iStlpceCast, "M008Zac")
            Dim cM008Kon As String = GetNodeValue(xDoc, iStlpceCast, "M008Kon")
            Dim cM011 As String = GetNodeValue(xDoc, iStlpceCast, "M011")
            Dim cM011Zac As String = GetNodeValue(xDoc, iStlpceCast, "M011Zac")
            Dim cM011Kon As String = GetNodeValue(xDoc, iStlpceCast, "M011Kon")
            Dim cM012 As String = GetNodeValue(xDoc, iStlpceCast, "M012")
            Dim cM012Zac As String = GetNodeValue(xDoc, iStlpceCast, "M012Zac")
            Dim cM012Kon As String = GetNodeValue(xDoc, iStlpceCast, "M012Kon")
            Dim cM0160 As String = GetNodeValue(xDoc, iStlpceCast, "M0160")
            Dim cM0160Zac As String = GetNodeValue(xDoc, iStlpceCast, "M0160Zac")
            Dim cM0160Kon As String = GetNodeValue(xDoc, iStlpceCast, "M0160Kon")
            Dim cM0177 As String = GetNodeValue(xDoc, iStlpceCast, "M0177")
            Dim cM0177Zac As String = GetNodeValue(xDoc, iStlpceCast, "M0177Zac")
            Dim cM0177Kon As String = GetNodeValue(xDoc, iStlpceCast, "M0177Kon")
            Dim cM0187 As String = GetNodeValue(xDoc, iStlpceCast, "M0187")
            Dim cM0187Zac As String = GetNodeValue(xDoc, iStlpceCast, "M0187Zac")
            Dim cM0187Kon As String = GetNodeValue(xDoc, iStlpceCast, "M0187Kon")
            ' M0187S has its own columns, separate from M0187. The same holds for M0787H further
            ' down.
            Dim cM0187S As String = GetNodeValue(xDoc, iStlpceCast, "M0187S")
            Dim cM0187SZac As String = GetNodeValue(xDoc, iStlpceCast, "M0187SZac")
            Dim cM0187SKon As String = GetNodeValue(xDoc, iStlpceCast, "M0187SKon")
            Dim cM02177 As String = GetNodeValue(xDoc, iStlpceCast, "M02177")
            Dim cM02177Zac As String = GetNodeValue(xDoc, iStlpceCast, "M02177Zac")
            Dim cM02177Kon As String = GetNodeValue(xDoc, iStlpceCast, "M02177Kon")
            Dim cM027 As String = GetNodeValue(xDoc, iStlpceCast, "M027")
            Dim cM027Zac As String = GetNodeValue(xDoc, iStlpceCast, "M027Zac")
            Dim cM027Kon As String = GetNodeValue(xDoc, iStlpceCast, "M027Kon")
            ' Although the variable names contain 20116, the node read here is "M02_0116". The
            ' item code later passed to ZakladnaMzdovaPolozka for this group is also "M02_0116".
            ' The XML must use that key, not M02_20116.
            Dim cM02_20116 As String = GetNodeValue(xDoc, iStlpceCast, "M02_0116")
            Dim cM02_20116Zac As String = GetNodeValue(xDoc, iStlpceCast, "M02_0116Zac")
            Dim cM02_20116Kon As String = GetNodeValue(xDoc, iStlpceCast, "M02_0116Kon")
            ' Unlike the previous group, this one uses "M02_20115" for both the node key and the
            ' item code.
            Dim cM02_20115 As String = GetNodeValue(xDoc, iStlpceCast, "M02_20115")
            Dim cM02_20115Zac As String = GetNodeValue(xDoc, iStlpceCast, "M02_20115Zac")
            Dim cM02_20115Kon As String = GetNodeValue(xDoc, iStlpceCast, "M02_20115Kon")
            Dim cM045 As String = GetNodeValue(xDoc, iStlpceCast, "M045")
            Dim cM045Zac As String = GetNodeValue(xDoc, iStlpceCast, "M045Zac")
            Dim cM045Kon As String = GetNodeValue(xDoc, iStlpceCast, "M045Kon")
            Dim cM062 As String = GetNodeValue(xDoc, iStlpceCast, "M062")
            Dim cM062Zac As String = GetNodeValue(xDoc, iStlpceCast, "M062Zac")
            Dim cM062Kon As String = GetNodeValue(xDoc, iStlpceCast, "M062Kon")
            Dim cM063 As String = GetNodeValue(xDoc, iStlpceCast, "M063")
            Dim cM063Zac As String = GetNodeValue(xDoc, iStlpceCast, "M063Zac")
            Dim cM063Kon As String = GetNodeValue(xDoc, iStlpceCast, "M063Kon")
            Dim cM064 As String = GetNodeValue(xDoc, iStlpceCast, "M064")
            Dim cM064Zac As String = GetNodeValue(xDoc, iStlpceCast, "M064Zac")
            Dim cM064Kon As String = GetNodeValue(xDoc, iStlpceCast, "M064Kon")
            Dim cM0787 As String = GetNodeValue(xDoc, iStlpceCast, "M0787")
            Dim cM0787Zac As String = GetNodeValue(xDoc, iStlpceCast, "M0787Zac")
            Dim cM0787Kon As String = GetNodeValue(xDoc, iStlpceCast, "M0787Kon")
            Dim cM0787H As String = GetNodeValue(xDoc, iStlpceCast, "M0787H")
            Dim cM0787HZac As String = GetNodeValue(xDoc, iStlpceCast, "M0787HZac")
            Dim cM0787HKon As String = GetNodeValue(xDoc, iStlpceCast, "M0787HKon")
            Dim cM090 As String = GetNodeValue(xDoc, iStlpceCast, "M090")
            Dim cM090Zac As String = GetNodeValue(xDoc, iStlpceCast, "M090Zac")
            Dim cM090Kon As String = GetNodeValue(xDoc, iStlpceCast, "M090Kon")
            Dim cM092 As String = GetNodeValue(xDoc, iStlpceCast, "M092")
            Dim cM092Zac As String = GetNodeValue(xDoc, iStlpceCast, "M092Zac")
            Dim cM092Kon As String = GetNodeValue(xDoc, iStlpceCast, "M092Kon")
            ' From here the keys carry a prefix with an underscore, such as M1_, M2_ and M7_. They
            ' are read the same way as the plain keys above.
            Dim cM1_002 As String = GetNodeValue(xDoc, iStlpceCast, "M1_002")
            Dim cM1_002Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_002Zac")
            Dim cM1_002Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_002Kon")
            Dim cM1_009 As String = GetNodeValue(xDoc, iStlpceCast, "M1_009")
            Dim cM1_009Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_009Zac")
            Dim cM1_009Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_009Kon")
            Dim cM1_010 As String = GetNodeValue(xDoc, iStlpceCast, "M1_010")
            Dim cM1_010Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_010Zac")
            Dim cM1_010Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_010Kon")
            Dim cM1_011 As String = GetNodeValue(xDoc, iStlpceCast, "M1_011")
            Dim cM1_011Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_011Zac")
            Dim cM1_011Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_011Kon")
            Dim cM1_012 As String = GetNodeValue(xDoc, iStlpceCast, "M1_012")
            Dim cM1_012Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_012Zac")
            Dim cM1_012Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_012Kon")
            Dim cM1_013 As String = GetNodeValue(xDoc, iStlpceCast, "M1_013")
            Dim cM1_013Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_013Zac")
            Dim cM1_013Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_013Kon")
            Dim cM1_029 As String = GetNodeValue(xDoc, iStlpceCast, "M1_029")
            Dim cM1_029Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_029Zac")
            Dim cM1_029Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_029Kon")
            Dim cM1_0501 As String = GetNodeValue(xDoc, iStlpceCast, "M1_0501")
            Dim cM1_0501Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_0501Zac")
            Dim cM1_0501Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_0501Kon")
            Dim cM1_091 As String = GetNodeValue(xDoc, iStlpceCast, "M1_091")
            Dim cM1_091Zac As String = GetNodeValue(xDoc, iStlpceCast, "M1_091Zac")
            Dim cM1_091Kon As String = GetNodeValue(xDoc, iStlpceCast, "M1_091Kon")
            Dim cM2_012 As String = GetNodeValue(xDoc, iStlpceCast, "M2_012")
            Dim cM2_012Zac As String = GetNodeValue(xDoc, iStlpceCast, "M2_012Zac")
            Dim cM2_012Kon As String = GetNodeValue(xDoc, iStlpceCast, "M2_012Kon")
            Dim cM2_091 As String = GetNodeValue(xDoc, iStlpceCast, "M2_091")
            Dim cM2_091Zac As String = GetNodeValue(xDoc, iStlpceCast, "M2_091Zac")
            Dim cM2_091Kon As String = GetNodeValue(xDoc, iStlpceCast, "M2_091Kon")
            Dim cM7_0310 As String = GetNodeValue(xDoc, iStlpceCast, "M7_0310")
            Dim cM7_0310Zac As String = GetNodeValue(xDoc, iStlpceCast, "M7_0310Zac")
            Dim cM7_0310Kon As String = GetNodeValue(xDoc, iStlpceCast, "M7_0310Kon")

            ' The cell values are declared once, outside the loop, and reused for every row. Each
            ' group reads all three of its cells right before testing them, so no value from an
            ' earlier row can reach a later call.
            Dim cCisloPPHodnota, cM002Hodnota, cM002ZacHodnota, cM002KonHodnota, cM002DenHodnota, cM002DenZacHodnota, cM002DenKonHodnota, cM003Hodnota, cM003ZacHodnota, cM003KonHodnota, cM005Hodnota, cM005ZacHodnota, cM005KonHodnota, cM006Hodnota, cM006ZacHodnota, cM006KonHodnota, cM0061Hodnota, cM0061ZacHodnota, cM0061KonHodnota As String
            Dim cM007Hodnota, cM007ZacHodnota, cM007KonHodnota, cM0072Hodnota, cM0072ZacHodnota, cM0072KonHodnota, cM008Hodnota, cM008ZacHodnota, cM008KonHodnota, cM011Hodnota, cM011ZacHodnota, cM011KonHodnota, cM012Hodnota, cM012ZacHodnota, cM012KonHodnota, cM0160Hodnota, cM0160ZacHodnota, cM0160KonHodnota As String
            Dim cM0177Hodnota, cM0177ZacHodnota, cM0177KonHodnota, cM0187Hodnota, cM0187ZacHodnota, cM0187KonHodnota, cM0187SHodnota, cM0187SZacHodnota, cM0187SKonHodnota, cM02177Hodnota, cM02177ZacHodnota, cM02177KonHodnota, cM027Hodnota, cM027ZacHodnota, cM027KonHodnota, cM02_20116Hodnota, cM02_20116ZacHodnota, cM02_20116KonHodnota As String
            Dim cM02_20115Hodnota, cM02_20115ZacHodnota, cM02_20115KonHodnota, cM045Hodnota, cM045ZacHodnota, cM045KonHodnota, cM062Hodnota, cM062ZacHodnota, cM062KonHodnota, cM063Hodnota, cM063ZacHodnota, cM063KonHodnota, cM064Hodnota, cM064ZacHodnota, cM064KonHodnota, cM0787Hodnota, cM0787ZacHodnota, cM0787KonHodnota, cM0787HHodnota, cM0787HZacHodnota, cM0787HKonHodnota As String
            Dim cM090Hodnota, cM090ZacHodnota, cM090KonHodnota, cM092Hodnota, cM092ZacHodnota, cM092KonHodnota, cM1_002Hodnota, cM1_002ZacHodnota, cM1_002KonHodnota, cM1_009Hodnota, cM1_009ZacHodnota, cM1_009KonHodnota, cM1_010Hodnota, cM1_010ZacHodnota, cM1_010KonHodnota, cM1_011Hodnota, cM1_011ZacHodnota, cM1_011KonHodnota, cM1_012Hodnota, cM1_012ZacHodnota, cM1_012KonHodnota, cM1_013Hodnota, cM1_013ZacHodnota, cM1_013KonHodnota As String
            Dim cM1_029Hodnota, cM1_029ZacHodnota, cM1_029KonHodnota, cM1_0501Hodnota, cM1_0501ZacHodnota, cM1_0501KonHodnota, cM1_091Hodnota, cM1_091ZacHodnota, cM1_091KonHodnota, cM2_012Hodnota, cM2_012ZacHodnota, cM2_012KonHodnota, cM2_091Hodnota, cM2_091ZacHodnota, cM2_091KonHodnota, cM7_0310Hodnota, cM7_0310ZacHodnota, cM7_0310KonHodnota As String

            ' Holds the contract found for the current row. It is reassigned on every row that has
            ' a contract number, and it is the object every item on that row is attached to.
            Dim objTabPPomers As tPamPracovnyPomer


            ' The range is inclusive of both ends. For example, a first data row of 3 and a
            ' maximum of 500 scans rows 3 through 502. A maximum of 0 runs no iteration, and the
            ' import then only commits an unchanged unit of work and writes an empty log.
            For vRiadok As Integer = iPrvyRiadokDat To iPrvyRiadokDat + iPocetZaznamov - 1
                ' The contract number cell goes through IbaCisla before use. The filtered text,
                ' not the raw cell, is what the lookup and the messages use.
                cCisloPPHodnota = IbaCisla(Me.GetCellValue(sheet, vRiadok, cCisloPP))
                ' A blank contract number skips the row without a log entry and without counting
                ' it. Empty rows inside the scanned range are simply passed over.
                If String.IsNullOrEmpty(cCisloPPHodnota) Then Continue For
                ' The row number is the splash position, and the contract number is shown as its
                ' text.
                AplikaciaWin.SplashUpdate(String.Format("Cislo PP: {0}", cCisloPPHodnota), String.Empty, vRiadok)
                ' The contract number is passed as a parameter of the criteria rather than spliced
                ' into the text. The property name comes from NameOf, so a rename of Cislo keeps
                ' the criteria valid. FindObject returns one object or Nothing.
                objTabPPomers = uow.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse($"{NameOf(tPamPracovnyPomer.Cislo)}=?", cCisloPPHodnota))
                ' An unknown contract number is logged together with the sheet row, and the row is
                ' skipped entirely. None of its items are imported and it is not counted.
                If objTabPPomers Is Nothing Then
                    Me.zapisLogovyRiadok(String.Format("&CNa riadku {1}. Zamestnanec s číslom PP {0} nie je zadaný v pracovných pomeroch.", cCisloPPHodnota, vRiadok))
                Else
                    ' The three cells of an item are always read, even when the amount turns out
                    ' to be empty, before the condition decides whether to use them.
                    cM002Hodnota = Me.GetCellValue(sheet, vRiadok, cM002)
                    cM002ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM002Zac)
                    cM002KonHodnota = Me.GetCellValue(sheet, vRiadok, cM002Kon)
                    ' An item is imported only if its amount cell is not empty and GetCDec of it
                    ' is not 0. An empty cell is caught first, so GetCDec sees only filled text.
                    ' For example, an amount of 0 is skipped just like a blank one.
                    If Not String.IsNullOrEmpty(cM002Hodnota) AndAlso Me.GetCDec(cM002Hodnota) <> 0 Then
                        ' A filled amount with a blank start is skipped without any log line. The
                        ' end value is not checked and may be passed on empty, for example for an
                        ' item with no end.
                        If Not String.IsNullOrEmpty(cM002ZacHodnota) Then
                            ' The item code literal chooses which item ZakladnaMzdovaPolozka
                            ' handles. The amount, start and end go in as the raw cell text. The
                            ' contract and the shared unit of work tie the result to this row and
                            ' to the final commit.
                            Me.ZakladnaMzdovaPolozka(uow, "M002", cM002Hodnota, cM002ZacHodnota, cM002KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM002DenHodnota = Me.GetCellValue(sheet, vRiadok, cM002Den)
                    cM002DenZacHodnota = Me.GetCellValue(sheet, vRiadok, cM002DenZac)
                    cM002DenKonHodnota = Me.GetCellValue(sheet, vRiadok, cM002DenKon)
                    ' Same rule as for M002: the daily variant is imported only with a nonzero
                    ' amount and a filled start.
                    If Not String.IsNullOrEmpty(cM002DenHodnota) AndAlso Me.GetCDec(cM002DenHodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM002DenZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M002Den", cM002DenHodnota, cM002DenZacHodnota, cM002DenKonHodnota, objTabPPomers)
                        End If
                    End If

                    cM003Hodnota = Me.GetCellValue(sheet, vRiadok, cM003)
                    cM003ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM003Zac)
                    cM003KonHodnota = Me.GetCellValue(sheet, vRiadok, cM003Kon)
                    ' Each group stands alone. A skipped M002 or M002Den does not stop M003 from
                    ' being imported on the same row.
                    If Not String.IsNullOrEmpty(cM003Hodnota) AndAlso Me.GetCDec(cM003Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM003ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M003", cM003Hodnota, cM003ZacHodnota, cM003KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM005Hodnota = Me.GetCellValue(sheet, vRiadok, cM005)
                    cM005ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM005Zac)
                    cM005KonHodnota = Me.GetCellValue(sheet, vRiadok, cM005Kon)
                    If Not String.IsNullOrEmpty(cM005Hodnota) AndAlso Me.GetCDec(cM005Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM005ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M005", cM005Hodnota, cM005ZacHodnota, cM005KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM006Hodnota = Me.GetCellValue(sheet, vRiadok, cM006)
                    cM006ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM006Zac)
                    cM006KonHodnota = Me.GetCellValue(sheet, vRiadok, cM006Kon)
                    ' The groups run in a fixed order per row. When several items qualify,
                    ' ZakladnaMzdovaPolozka is called for them in the order written here, all with
                    ' the same contract.
                    If Not String.IsNullOrEmpty(cM006Hodnota) AndAlso Me.GetCDec(cM006Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM006ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M006", cM006Hodnota, cM006ZacHodnota, cM006KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM0061Hodnota = Me.GetCellValue(sheet, vRiadok, cM0061)
                    cM0061ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM0061Zac)
                    cM0061KonHodnota = Me.GetCellValue(sheet, vRiadok, cM0061Kon)
                    If Not String.IsNullOrEmpty(cM0061Hodnota) AndAlso Me.GetCDec(cM0061Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM0061ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M0061", cM0061Hodnota, cM0061ZacHodnota, cM0061KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM007Hodnota = Me.GetCellValue(sheet, vRiadok, cM007)
                    cM007ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM007Zac)
                    cM007KonHodnota = Me.GetCellValue(sheet, vRiadok, cM007Kon)
                    If Not String.IsNullOrEmpty(cM007Hodnota) AndAlso Me.GetCDec(cM007Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM007ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M007", cM007Hodnota, cM007ZacHodnota, cM007KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM0072Hodnota = Me.GetCellValue(sheet, vRiadok, cM0072)
                    cM0072ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM0072Zac)
                    cM0072KonHodnota = Me.GetCellValue(sheet, vRiadok, cM0072Kon)
                    ' The code string passed here, "M0072", equals the key used to read its
                    ' columns. A renamed key must be changed in both places.
                    If Not String.IsNullOrEmpty(cM0072Hodnota) AndAlso Me.GetCDec(cM0072Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM0072ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M0072", cM0072Hodnota, cM0072ZacHodnota, cM0072KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM008Hodnota = Me.GetCellValue(sheet, vRiadok, cM008)
                    cM008ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM008Zac)
                    cM008KonHodnota = Me.GetCellValue(sheet, vRiadok, cM008Kon)
                    If Not String.IsNullOrEmpty(cM008Hodnota) AndAlso Me.GetCDec(cM008Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM008ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M008", cM008Hodnota, cM008ZacHodnota, cM008KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM011Hodnota = Me.GetCellValue(sheet, vRiadok, cM011)
                    cM011ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM011Zac)
                    cM011KonHodnota = Me.GetCellValue(sheet, vRiadok, cM011Kon)
                    If Not String.IsNullOrEmpty(cM011Hodnota) AndAlso Me.GetCDec(cM011Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM011ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M011", cM011Hodnota, cM011ZacHodnota, cM011KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM012Hodnota = Me.GetCellValue(sheet, vRiadok, cM012)
                    cM012ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM012Zac)
                    cM012KonHodnota = Me.GetCellValue(sheet, vRiadok, cM012Kon)
                    If Not String.IsNullOrEmpty(cM012Hodnota) AndAlso Me.GetCDec(cM012Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM012ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M012", cM012Hodnota, cM012ZacHodnota, cM012KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM0160Hodnota = Me.GetCellValue(sheet, vRiadok, cM0160)
                    cM0160ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM0160Zac)
                    cM0160KonHodnota = Me.GetCellValue(sheet, vRiadok, cM0160Kon)
                    ' The condition depends only on this item's own three cells. For example, an
                    ' amount of 1200 with an empty start for M0160 leaves that item out while the
                    ' rest of the row still imports.
                    If Not String.IsNullOrEmpty(cM0160Hodnota) AndAlso Me.GetCDec(cM0160Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM0160ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M0160", cM0160Hodnota, cM0160ZacHodnota, cM0160KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM0177Hodnota = Me.GetCellValue(sheet, vRiadok, cM0177)
                    cM0177ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM0177Zac)
                    cM0177KonHodnota = Me.GetCellValue(sheet, vRiadok, cM0177Kon)
                    If Not String.IsNullOrEmpty(cM0177Hodnota) AndAlso Me.GetCDec(cM0177Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM0177ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M0177", cM0177Hodnota, cM0177ZacHodnota, cM0177KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM0187Hodnota = Me.GetCellValue(sheet, vRiadok, cM0187)
                    cM0187ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM0187Zac)
                    cM0187KonHodnota = Me.GetCellValue(sheet, vRiadok, cM0187Kon)
                    If Not String.IsNullOrEmpty(cM0187Hodnota) AndAlso Me.GetCDec(cM0187Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM0187ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M0187", cM0187Hodnota, cM0187ZacHodnota, cM0187KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM0187SHodnota = Me.GetCellValue(sheet, vRiadok, cM0187S)
                    cM0187SZacHodnota = Me.GetCellValue(sheet, vRiadok, cM0187SZac)
                    cM0187SKonHodnota = Me.GetCellValue(sheet, vRiadok, cM0187SKon)
                    If Not String.IsNullOrEmpty(cM0187SHodnota) AndAlso Me.GetCDec(cM0187SHodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM0187SZacHodnota) Then
                            ' "M0187S" is passed as its own code, distinct from "M0187", so both
                            ' can be imported for the same contract on one row.
                            Me.ZakladnaMzdovaPolozka(uow, "M0187S", cM0187SHodnota, cM0187SZacHodnota, cM0187SKonHodnota, objTabPPomers)
                        End If
                    End If

                    cM02177Hodnota = Me.GetCellValue(sheet, vRiadok, cM02177)
                    cM02177ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM02177Zac)
                    cM02177KonHodnota = Me.GetCellValue(sheet, vRiadok, cM02177Kon)
                    If Not String.IsNullOrEmpty(cM02177Hodnota) AndAlso Me.GetCDec(cM02177Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM02177ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M02177", cM02177Hodnota, cM02177ZacHodnota, cM02177KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM027Hodnota = Me.GetCellValue(sheet, vRiadok, cM027)
                    cM027ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM027Zac)
                    cM027KonHodnota = Me.GetCellValue(sheet, vRiadok, cM027Kon)
                    If Not String.IsNullOrEmpty(cM027Hodnota) AndAlso Me.GetCDec(cM027Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM027ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M027", cM027Hodnota, cM027ZacHodnota, cM027KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM02_20116Hodnota = Me.GetCellValue(sheet, vRiadok, cM02_20116)
                    cM02_20116ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM02_20116Zac)
                    cM02_20116KonHodnota = Me.GetCellValue(sheet, vRiadok, cM02_20116Kon)
                    If Not String.IsNullOrEmpty(cM02_20116Hodnota) AndAlso Me.GetCDec(cM02_20116Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM02_20116ZacHodnota) Then
                            ' This call passes "M02_0116", matching the node key read for this
                            ' group's columns, not the 20116 in the variable names.
                            Me.ZakladnaMzdovaPolozka(uow, "M02_0116", cM02_20116Hodnota, cM02_20116ZacHodnota, cM02_20116KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM02_20115Hodnota = Me.GetCellValue(sheet, vRiadok, cM02_20115)
                    cM02_20115ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM02_20115Zac)
                    cM02_20115KonHodnota = Me.GetCellValue(sheet, vRiadok, cM02_20115Kon)
                    If Not String.IsNullOrEmpty(cM02_20115Hodnota) AndAlso Me.GetCDec(cM02_20115Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM02_20115ZacHodnota) Then
                            ' For this group the code passed is "M02_20115", the same string as
                            ' its node keys.
                            Me.ZakladnaMzdovaPolozka(uow, "M02_20115", cM02_20115Hodnota, cM02_20115ZacHodnota, cM02_20115KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM045Hodnota = Me.GetCellValue(sheet, vRiadok, cM045)
                    cM045ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM045Zac)
                    cM045KonHodnota = Me.GetCellValue(sheet, vRiadok, cM045Kon)
                    If Not String.IsNullOrEmpty(cM045Hodnota) AndAlso Me.GetCDec(cM045Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM045ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M045", cM045Hodnota, cM045ZacHodnota, cM045KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM062Hodnota = Me.GetCellValue(sheet, vRiadok, cM062)
                    cM062ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM062Zac)
                    cM062KonHodnota = Me.GetCellValue(sheet, vRiadok, cM062Kon)
                    If Not String.IsNullOrEmpty(cM062Hodnota) AndAlso Me.GetCDec(cM062Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM062ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M062", cM062Hodnota, cM062ZacHodnota, cM062KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM063Hodnota = Me.GetCellValue(sheet, vRiadok, cM063)
                    cM063ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM063Zac)
                    cM063KonHodnota = Me.GetCellValue(sheet, vRiadok, cM063Kon)
                    If Not String.IsNullOrEmpty(cM063Hodnota) AndAlso Me.GetCDec(cM063Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM063ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M063", cM063Hodnota, cM063ZacHodnota, cM063KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM064Hodnota = Me.GetCellValue(sheet, vRiadok, cM064)
                    cM064ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM064Zac)
                    cM064KonHodnota = Me.GetCellValue(sheet, vRiadok, cM064Kon)
                    If Not String.IsNullOrEmpty(cM064Hodnota) AndAlso Me.GetCDec(cM064Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM064ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M064", cM064Hodnota, cM064ZacHodnota, cM064KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM0787Hodnota = Me.GetCellValue(sheet, vRiadok, cM0787)
                    cM0787ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM0787Zac)
                    cM0787KonHodnota = Me.GetCellValue(sheet, vRiadok, cM0787Kon)
                    If Not String.IsNullOrEmpty(cM0787Hodnota) AndAlso Me.GetCDec(cM0787Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM0787ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M0787", cM0787Hodnota, cM0787ZacHodnota, cM0787KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM0787HHodnota = Me.GetCellValue(sheet, vRiadok, cM0787H)
                    cM0787HZacHodnota = Me.GetCellValue(sheet, vRiadok, cM0787HZac)
                    cM0787HKonHodnota = Me.GetCellValue(sheet, vRiadok, cM0787HKon)
                    If Not String.IsNullOrEmpty(cM0787HHodnota) AndAlso Me.GetCDec(cM0787HHodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM0787HZacHodnota) Then
                            ' "M0787H" is handled separately from "M0787". Both can qualify on the
                            ' same row and both reach ZakladnaMzdovaPolozka.
                            Me.ZakladnaMzdovaPolozka(uow, "M0787H", cM0787HHodnota, cM0787HZacHodnota, cM0787HKonHodnota, objTabPPomers)
                        End If
                    End If

                    cM090Hodnota = Me.GetCellValue(sheet, vRiadok, cM090)
                    cM090ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM090Zac)
                    cM090KonHodnota = Me.GetCellValue(sheet, vRiadok, cM090Kon)
                    If Not String.IsNullOrEmpty(cM090Hodnota) AndAlso Me.GetCDec(cM090Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM090ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M090", cM090Hodnota, cM090ZacHodnota, cM090KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM092Hodnota = Me.GetCellValue(sheet, vRiadok, cM092)
                    cM092ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM092Zac)
                    cM092KonHodnota = Me.GetCellValue(sheet, vRiadok, cM092Kon)
                    If Not String.IsNullOrEmpty(cM092Hodnota) AndAlso Me.GetCDec(cM092Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM092ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M092", cM092Hodnota, cM092ZacHodnota, cM092KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_002Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_002)
                    cM1_002ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_002Zac)
                    cM1_002KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_002Kon)
                    If Not String.IsNullOrEmpty(cM1_002Hodnota) AndAlso Me.GetCDec(cM1_002Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_002ZacHodnota) Then
                            ' The underscore-prefixed codes are passed exactly as they are spelled
                            ' in the settings, such as "M1_002".
                            Me.ZakladnaMzdovaPolozka(uow, "M1_002", cM1_002Hodnota, cM1_002ZacHodnota, cM1_002KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_009Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_009)
                    cM1_009ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_009Zac)
                    cM1_009KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_009Kon)
                    If Not String.IsNullOrEmpty(cM1_009Hodnota) AndAlso Me.GetCDec(cM1_009Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_009ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M1_009", cM1_009Hodnota, cM1_009ZacHodnota, cM1_009KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_010Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_010)
                    cM1_010ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_010Zac)
                    cM1_010KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_010Kon)
                    If Not String.IsNullOrEmpty(cM1_010Hodnota) AndAlso Me.GetCDec(cM1_010Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_010ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M1_010", cM1_010Hodnota, cM1_010ZacHodnota, cM1_010KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_011Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_011)
                    cM1_011ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_011Zac)
                    cM1_011KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_011Kon)
                    If Not String.IsNullOrEmpty(cM1_011Hodnota) AndAlso Me.GetCDec(cM1_011Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_011ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M1_011", cM1_011Hodnota, cM1_011ZacHodnota, cM1_011KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_012Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_012)
                    cM1_012ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_012Zac)
                    cM1_012KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_012Kon)
                    If Not String.IsNullOrEmpty(cM1_012Hodnota) AndAlso Me.GetCDec(cM1_012Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_012ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M1_012", cM1_012Hodnota, cM1_012ZacHodnota, cM1_012KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_013Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_013)
                    cM1_013ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_013Zac)
                    cM1_013KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_013Kon)
                    If Not String.IsNullOrEmpty(cM1_013Hodnota) AndAlso Me.GetCDec(cM1_013Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_013ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M1_013", cM1_013Hodnota, cM1_013ZacHodnota, cM1_013KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_029Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_029)
                    cM1_029ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_029Zac)
                    cM1_029KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_029Kon)
                    If Not String.IsNullOrEmpty(cM1_029Hodnota) AndAlso Me.GetCDec(cM1_029Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_029ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M1_029", cM1_029Hodnota, cM1_029ZacHodnota, cM1_029KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_0501Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_0501)
                    cM1_0501ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_0501Zac)
                    cM1_0501KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_0501Kon)
                    If Not String.IsNullOrEmpty(cM1_0501Hodnota) AndAlso Me.GetCDec(cM1_0501Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_0501ZacHodnota) Then
                            ' "M1_0501" is passed with its four-digit suffix, matching the key it
                            ' was read under.
                            Me.ZakladnaMzdovaPolozka(uow, "M1_0501", cM1_0501Hodnota, cM1_0501ZacHodnota, cM1_0501KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM1_091Hodnota = Me.GetCellValue(sheet, vRiadok, cM1_091)
                    cM1_091ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM1_091Zac)
                    cM1_091KonHodnota = Me.GetCellValue(sheet, vRiadok, cM1_091Kon)
                    If Not String.IsNullOrEmpty(cM1_091Hodnota) AndAlso Me.GetCDec(cM1_091Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM1_091ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M1_091", cM1_091Hodnota, cM1_091ZacHodnota, cM1_091KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM2_012Hodnota = Me.GetCellValue(sheet, vRiadok, cM2_012)
                    cM2_012ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM2_012Zac)
                    cM2_012KonHodnota = Me.GetCellValue(sheet, vRiadok, cM2_012Kon)
                    If Not String.IsNullOrEmpty(cM2_012Hodnota) AndAlso Me.GetCDec(cM2_012Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM2_012ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M2_012", cM2_012Hodnota, cM2_012ZacHodnota, cM2_012KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM2_091Hodnota = Me.GetCellValue(sheet, vRiadok, cM2_091)
                    cM2_091ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM2_091Zac)
                    cM2_091KonHodnota = Me.GetCellValue(sheet, vRiadok, cM2_091Kon)
                    If Not String.IsNullOrEmpty(cM2_091Hodnota) AndAlso Me.GetCDec(cM2_091Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM2_091ZacHodnota) Then
                            Me.ZakladnaMzdovaPolozka(uow, "M2_091", cM2_091Hodnota, cM2_091ZacHodnota, cM2_091KonHodnota, objTabPPomers)
                        End If
                    End If

                    cM7_0310Hodnota = Me.GetCellValue(sheet, vRiadok, cM7_0310)
                    cM7_0310ZacHodnota = Me.GetCellValue(sheet, vRiadok, cM7_0310Zac)
                    cM7_0310KonHodnota = Me.GetCellValue(sheet, vRiadok, cM7_0310Kon)
                    If Not String.IsNullOrEmpty(cM7_0310Hodnota) AndAlso Me.GetCDec(cM7_0310Hodnota) <> 0 Then
                        If Not String.IsNullOrEmpty(cM7_0310ZacHodnota) Then
                            ' The last group of the row. After it the row counts as loaded,
                            ' whether or not any of the groups actually qualified.
                            Me.ZakladnaMzdovaPolozka(uow, "M7_0310", cM7_0310Hodnota, cM7_0310ZacHodnota, cM7_0310KonHodnota, objTabPPomers)
                        End If
                    End If

                    ' Incremented once per row with a matching contract, not once per imported
                    ' item. A row whose items were all blank or zero still adds one.
                    pocetNacitanych += 1
                End If
            Next vRiadok

            ' The only commit. Every change from all rows is written together here. If an
            ' exception stops the loop earlier, this line is never reached and nothing from the
            ' import is committed.
            uow.CommitChanges()
            ' The count of rows with a found contract and the flag False go to KoniecLogSubor. The
            ' log is finished here, after the commit.
            Me.KoniecLogSubor(pocetNacitanych, False)
            ' The finished log is shown only after both the commit and the log closing have run.
            Me.ukazLogovySubor()
        End If
    End Sub

#End Region

End Class
End Namespace
