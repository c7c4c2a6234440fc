' Wraps one tBiPrehlad report and offers the UI actions on it: raw SQL grid, Excel pivot, pivot
' and dashboard forms, CSV/XML/JSON/XLSX export, printing to PDF and backup to a folder. Most
' public entry points first check OpravnenieSpustat, which the constructor reads once from the
' report, and then PreverObjekt. Many of them suspend the main form's timers around the work and
' resume them afterwards. For the Zdruzeny type, most actions loop over Prehlady and handle each
' child's BiPrehlad; otherwise they handle the single report. NoShowForm lets the form-returning
' methods build a form without showing it.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

''' <summary>
''' The report arrives fully built in the constructor and is never looked up by ID here. Dispose
''' only drops references.
''' </summary>
Public Class BiHelperWin
    Implements IDisposable
    ' Pozn. - prehlad by sa zjednodusil ak by pri spusteni z toolbaru, alebo z kalku sa nepredksladalo objek tprehlad, 
    ' ale ID a tento objekt by sem prisiel v konstruktore. Bolo by to snazsie nadtym ID hladat Prehlad, ale myslim ze 
    ' sem nebude chodit v inych pripadoch ako z gridu kde uz je nacitany... takze nam vzdy moze priist objekt Prehlad   
    Private BiPrehlad As tBiPrehlad
    ''' <summary>
    ''' Application context handed to every form the helper opens; it also supplies the BIDir
    ''' default folder for exports and the JSON output.
    ''' </summary>
    Private oAplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Used only as the name argument passed to DashPreview.
    ''' </summary>
    Private Name As String = "BIprehlad"
    ''' <summary>
    ''' When True, ZobrazPivot, ZobrazDashboard, VytlacRptPdf and VyrobSimpleXls build and return
    ''' their form without calling Show, so the caller decides how to display it.
    ''' </summary>
    Public NoShowForm As Boolean        ' ak je true, tak ked vytvoraan objekt ze sa nezobrazuje samostatna forma ale len slauzi na tvorbu
    ''' <summary>
    ''' Stays True when the constructor gets no report, so in that case it is PreverObjekt that
    ''' blocks the actions, not this flag.
    ''' </summary>
    Private OpravnenieSpustat As Boolean = True

    ''' <summary>
    ''' Permission is read once here, so later changes to the report's permission are not seen.
    ''' ZobrazitOpravnenie False only suppresses the Zakaz message; the methods are still blocked.
    ''' </summary>
    Public Sub New(Prehlad As tBiPrehlad, lAplikaciaWin As AplikaciaWin, Optional ZobrazitOpravnenie As Boolean = True)
        BiPrehlad = Prehlad
        oAplikaciaWin = lAplikaciaWin
        If Not BiPrehlad Is Nothing Then
            OpravnenieSpustat = BiPrehlad.MamOpravnenieSpustat
            If Not OpravnenieSpustat And ZobrazitOpravnenie Then
                Info.Zakaz(String.Format(My.Resources.Resources.BiNemaOpravnenieSpustat, Prehlad.CisloPopis))
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the report's SQL in RawDataWinEditMain. The Zdruzeny type is refused with a warning
    ''' before any timers are touched.
    ''' </summary>
    Public Sub ZobrazSQLRawData()
        If Not OpravnenieSpustat Then Exit Sub
        If Not PreverObjekt() Then Exit Sub

        If BiPrehlad.Typ = eBiPrehladTyp.Zdruzeny Then
            Info.Vystraha(My.Resources.Resources.BiZdruzeneBezNahladu)
            Exit Sub
        End If

        AplikaciaWin.MainForm.SuspendTimers()

        ' When SQLview is set, VykonajCreateView runs before DajSQLCommand reads the command.
        If BiPrehlad.SQLview Then
            BiPrehlad.VykonajCreateView()
        End If

        Dim lSqlCmd As String = BiPrehlad.DajSQLCommand(False)
        ' The main table name comes from the Uow dictionary's class info for DajTypTabulky and is
        ' passed to the editor together with the SQL.
        Dim lMainTable As String = BiPrehlad.Uow.Dictionary.GetClassInfo(BiPrehlad.DajTypTabulky).TableName
        Dim oFormDetail As New RawDataWinEditMain(oAplikaciaWin, lSqlCmd, lMainTable, False)

        oFormDetail.ShowGridEditor(True)
        oFormDetail.Disposed()
        oFormDetail = Nothing

        AplikaciaWin.MainForm.ResumeTimers()

    End Sub

    ''' <summary>
    ''' The driver check makes a second KontrolaSQLdrivera call with False only when the first call
    ''' with True returns True, and aborts if that second call fails. In the ExcelOdpovedne branch
    ''' no return value is assigned, so the function returns False. Other modes dispose the form at
    ''' once and return the result of SpustiExcelPivotInternal.
    ''' </summary>
    Public Function SpustiExcelPivot(Funkcia As eBiExcelFunkcia, Optional commit As Boolean = True, Optional ByRef pVyslednyExcelSubor As String = "") As Boolean

        If Not OpravnenieSpustat Then Return False
        If Not PreverObjekt() Then Return False

        ' pozn.- ked mam 99%, ze nebude ini preferencia, tak by mozno islo iba oznamit zakau spustit bez dotazu. 
        If SpolFun.KontrolaSQLdrivera(True, False, oAplikaciaWin) Then
            If Not SpolFun.KontrolaSQLdrivera(False, False, oAplikaciaWin) Then Return False
        End If

        ' Null-conditional calls here, unlike the other methods, so this path also runs when
        ' MainForm is Nothing.
        AplikaciaWin.MainForm?.SuspendTimers()
        Dim oFormExcel As New PrehladBIExcel(oAplikaciaWin, BiPrehlad, commit, Me)

        ' The file name is read from the form before either branch, so the ByRef caller receives
        ' it in both branches.
        pVyslednyExcelSubor = oFormExcel.DajSuborXLS

        If Funkcia = eBiExcelFunkcia.ExcelOdpovedne Then
            oFormExcel.ShowDialog()
            oFormExcel.Dispose()
            oFormExcel = Nothing
        Else
            oFormExcel.Dispose()
            oFormExcel = Nothing
            SpustiExcelPivot = SpustiExcelPivotInternal(Funkcia, pVyslednyExcelSubor, commit)
        End If

        AplikaciaWin.MainForm?.ResumeTimers()
    End Function

    ''' <summary>
    ''' Excel version gate: 0 warns that Excel is missing, below 12 is rejected, and 12 to 14
    ''' require SQLview. For example, 14 with SQLview False shows BiExcelVyzadujeSqlView and returns
    ''' False, while 15 passes. The result is MaZmenenySql, not success; a failure only shows Chyba.
    ''' </summary>
    Public Function SpustiExcelPivotInternal(Funkcia As eBiExcelFunkcia, lsuborxlsx As String, Optional commit As Boolean = True) As Boolean

        If Not OpravnenieSpustat Then Return False

        Dim verzia As Integer = Systemove.ExcelVerzia()

        If verzia = 0 Then
            Info.Vystraha(My.Resources.Resources.BiExcelNieJeNainstalovany)
            Return False
        ElseIf verzia < 12 Then
            Info.Vystraha(String.Format(My.Resources.Resources.BiNedostatocnaVerziaExcel, verzia))
            Return False
        ElseIf verzia <= 14 And Not BiPrehlad.SQLview Then
            Info.Vystraha(String.Format(My.Resources.Resources.BiExcelVyzadujeSqlView, verzia))
            Return False
        End If

        ' pozn.- ked mam 99%, ze nebude ini preferencia, tak by mozno islo iba oznamit zakau spustit bez dotazu. 
        If SpolFun.KontrolaSQLdrivera(True, False, oAplikaciaWin) Then
            If Not SpolFun.KontrolaSQLdrivera(False, False, oAplikaciaWin) Then Return False
        End If

        ' ExcelSubor is set before branching, so OtvorExcel just opens that file with the shell
        ' Open verb and returns True without building anything.
        BiPrehlad.ExcelSubor = lsuborxlsx
        If Funkcia = eBiExcelFunkcia.OtvorExcel Then
            Process.Start(BiPrehlad.ExcelSubor, "Open")
            Return True
        End If

        Dim zmenenytt As Boolean

        ' Only VytvorExcel asks to overwrite; answering No returns False before the wait indicator
        ' is shown.
        If Funkcia = eBiExcelFunkcia.VytvorExcel Then
            If Not Info.Yn(String.Format(My.Resources.Resources.BiPrepisatPrednastavenym, BiPrehlad.ExcelSubor), My.Resources.Resources.BiPokracovatOtazka) Then
                Return False
            End If
        End If

        ' The wait indicator stays up during SpustiExcelKT and is closed before any error is
        ' shown.
        Info.Cakaj(True, My.Resources.Resources.BiNacitanieDoExcel)

        Dim oBiHelperData As New BiHelperData
        Dim res As Boolean = oBiHelperData.SpustiExcelKT(BiPrehlad, Funkcia)
        zmenenytt = oBiHelperData.MaZmenenySql
        ' The Uow is committed only when the SQL changed and commit is True; a caller passing
        ' False must commit itself.
        If zmenenytt And commit Then
            BiPrehlad.Uow.CommitChanges()
        End If

        Info.Cakaj(False, "Pracujem")
        If Not res Then
            Info.Vystraha(My.Resources.Resources.BiChybaVykonania, oBiHelperData.Chyba)
        End If


        Return zmenenytt
    End Function
    ''' <summary>
    ''' Builds a PivotForm over RawDataTable, with the columns and caption set after construction.
    ''' The Zdruzeny type is refused.
    ''' </summary>
    Public Function ZobrazPivot() As bXtraForm
        If Not OpravnenieSpustat Then Return Nothing
        If Not PreverObjekt() Then Return Nothing

        If BiPrehlad.Typ = eBiPrehladTyp.Zdruzeny Then
            Info.Vystraha(My.Resources.Resources.BiZdruzeneBezAnalyzy)
            Return Nothing
        End If

        Info.Cakaj(True, My.Resources.Resources.BiNacitaniePrehladu)
        AplikaciaWin.MainForm.SuspendTimers()
        Dim oform As New PivotForm(oAplikaciaWin, BiPrehlad.RawDataTable, String.Empty, Nothing, BiPrehlad.BiPostfixFile, BiPrehlad.BiPostfixDir, BiPrehlad.CisloPopis, False, "BI")
        oform.BiStlpce = BiPrehlad.Stlpce
        oform.Text = BiPrehlad.CisloPopis
        If Not NoShowForm Then oform.Show()
        AplikaciaWin.MainForm.ResumeTimers()
        Return oform
    End Function

    ''' <summary>
    ''' Each data source is keyed by BiNazovPreDashboard. Dictionary.Add throws if two children of a
    ''' Zdruzeny report share that name.
    ''' </summary>
    Public Function ZobrazDashboard() As bXtraForm
        If Not OpravnenieSpustat Then Return Nothing
        If Not PreverObjekt() Then Return Nothing

        Info.Cakaj(True, My.Resources.Resources.BiNacitaniePrehladu)
        AplikaciaWin.MainForm.SuspendTimers()

        Dim odashhelper As New DashboardSQLDataHelper
        odashhelper.ZoznamDataSource = New Dictionary(Of String, DashboardSQLDataSource)
        ' A Zdruzeny report contributes one data source per child, each with the child's own table
        ' and name.
        If BiPrehlad.Typ = eBiPrehladTyp.Zdruzeny Then
            For Each oprehl As tBiZdruzenyPrehlad In BiPrehlad.Prehlady
                odashhelper.ZoznamDataSource.Add(oprehl.BiPrehlad.BiNazovPreDashboard, New DashboardSQLDataSource With {.DataSource = oprehl.BiPrehlad.RawDataTable, .Nazov = oprehl.BiPrehlad.BiNazovPreDashboard, .Tabulka = oprehl.BiPrehlad.Tabulka})
            Next
        Else
            odashhelper.ZoznamDataSource.Add(BiPrehlad.BiNazovPreDashboard, New DashboardSQLDataSource With {.DataSource = BiPrehlad.RawDataTable, .Nazov = BiPrehlad.BiNazovPreDashboard, .Tabulka = BiPrehlad.Tabulka})
        End If

        Dim oform As New DashPreview(oAplikaciaWin, odashhelper, BiPrehlad.CisloPopis, Name, BiPrehlad.BiPostfixFile, BiPrehlad.BiPostfixDir, False)
        oform.Text = BiPrehlad.CisloPopis
        If Not NoShowForm Then oform.Show()
        AplikaciaWin.MainForm.ResumeTimers()
        Return oform
    End Function

    ''' <summary>
    ''' Shows the same SQL text that ZobrazSQLRawData uses, DajSQLCommand(False), in a text window.
    ''' </summary>
    Public Sub ZobrazSQLSelect()
        If Not OpravnenieSpustat Then Exit Sub
        If Not PreverObjekt() Then Exit Sub

        If Not PreverObjekt() Then Exit Sub

        Info.ZobrazitText("SQL select", BiPrehlad.DajSQLCommand(False), True, True)
    End Sub

    'rozdeleny cyklop pre jednotlive typy, neni ti cely okamzite uplny deil s cyklenim v prehlade
    Public Sub VytvorCSV(Optional ZobrazitPoVytvoreni As Boolean = False)
        ' The permission and report checks live here and in VytvorXML, because VytvorFile itself
        ' performs neither.
        If Not OpravnenieSpustat Then Exit Sub
        If Not PreverObjekt() Then Exit Sub
        AplikaciaWin.MainForm.SuspendTimers()
        VytvorFile(eBiFormat.Csv, ZobrazitPoVytvoreni)
        AplikaciaWin.MainForm.ResumeTimers()

    End Sub

    ''' <summary>
    ''' Same flow as VytvorCSV, writing XML instead.
    ''' </summary>
    Public Sub VytvorXML(Optional ZobrazitPoVytvoreni As Boolean = False)
        If Not OpravnenieSpustat Then Exit Sub
        If Not PreverObjekt() Then Exit Sub
        AplikaciaWin.MainForm.SuspendTimers()
        VytvorFile(eBiFormat.Xml, ZobrazitPoVytvoreni)
        AplikaciaWin.MainForm.ResumeTimers()
    End Sub

    ''' <summary>
    ''' Chooses which path property (CsvSubor or XmlSubor), which writer and which FTP connection
    ''' are used.
    ''' </summary>
    Public Enum eBiFormat
        Csv
        Xml
    End Enum

    ''' <summary>
    ''' If the path property is empty, the user picks a folder starting at BIDir, and that folder
    ''' path is stored back into the property. Cancel exits without writing.
    ''' </summary>
    Public Sub VytvorFile(format As eBiFormat, Optional ZobrazitPoVytvoreni As Boolean = False)
        Dim FBD As New FolderBrowserDialog

        Dim lSubor As String = String.Empty
        If format = eBiFormat.Csv Then
            lSubor = BiPrehlad.CsvSubor
        ElseIf format = eBiFormat.Xml Then
            lSubor = BiPrehlad.XmlSubor
        End If
        If ExtensionsString.IsEmpty(lSubor) Then
            FBD.SelectedPath = oAplikaciaWin.AplikaciaData.Cesty.BIDir
            FBD.Description = String.Format(My.Resources.Resources.BiVybratPriecinokExportu, format.ToString)
            Dim res As DialogResult = FBD.ShowDialog
            If res <> DialogResult.OK Then
                Exit Sub
            Else
                If format = eBiFormat.Csv Then
                    BiPrehlad.CsvSubor = FBD.SelectedPath
                ElseIf format = eBiFormat.Xml Then
                    BiPrehlad.XmlSubor = FBD.SelectedPath
                End If

            End If

        End If
        ' For the Zdruzeny type, each child is written using its own CsvSubor or XmlSubor, not the
        ' folder just stored on the parent.
        If BiPrehlad.Typ = eBiPrehladTyp.Zdruzeny Then
            For Each prehlobj As tBiZdruzenyPrehlad In BiPrehlad.Prehlady
                ZapisSubor(prehlobj.BiPrehlad, format, ZobrazitPoVytvoreni)
            Next
        Else
            ZapisSubor(BiPrehlad, format, ZobrazitPoVytvoreni)
        End If

    End Sub

    ''' <summary>
    ''' Dispatches to the writer for the chosen format; any other value writes nothing.
    ''' </summary>
    Private Sub ZapisSubor(prehlad As tBiPrehlad, format As eBiFormat, ZobrazitPoVytvoreni As Boolean)
        If format = eBiFormat.Csv Then
            ZapisCSV(prehlad, ZobrazitPoVytvoreni)
        ElseIf format = eBiFormat.Xml Then
            ZapisXML(prehlad, ZobrazitPoVytvoreni)
        End If
    End Sub
    ''' <summary>
    ''' Only the file-name part goes through KorektnyNazovSuboru; the directory is kept. If the name
    ''' has no extension, ".csv" is appended. For example, a stored path ending in "report" is
    ''' written as that directory plus the sanitized name plus ".csv".
    ''' </summary>
    Private Sub ZapisCSV(prehlad As tBiPrehlad, ZobrazitPoVytvoreni As Boolean)

        Dim pfilecinfo As New FileInfo(prehlad.CsvSubor)
        Dim nazov As String = Path.Combine(pfilecinfo.DirectoryName, Retazce.KorektnyNazovSuboru(pfilecinfo.Name))
        If ExtensionsString.IsEmpty(pfilecinfo.Extension) Then
            nazov &= ".csv"
        End If
        prehlad.WriteDataTableToCSV(nazov)
        If ZobrazitPoVytvoreni Then
            Process.Start(nazov, "Open")
        End If
        ' An upload happens only when CsvPripojenieFTP is set. The FileInfo passed in is built
        ' from the stored path, not from nazov.
        If Not prehlad.CsvPripojenieFTP Is Nothing Then
            Dim FTP As New PrenosFTP(prehlad.CsvPripojenieFTP)
            FTP.UploadFile(pfilecinfo, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Mirrors ZapisCSV, appending ".XML" when there is no extension and uploading through
    ''' XmlPripojenieFTP.
    ''' </summary>
    Private Sub ZapisXML(prehlad As tBiPrehlad, ZobrazitPoVytvoreni As Boolean)

        Dim pfilecinfo As New FileInfo(prehlad.XmlSubor)
        Dim nazov As String = Path.Combine(pfilecinfo.DirectoryName, Retazce.KorektnyNazovSuboru(pfilecinfo.Name))
        If ExtensionsString.IsEmpty(pfilecinfo.Extension) Then
            nazov &= ".XML"
        End If

        prehlad.WriteDataTableToXML(nazov)

        If ZobrazitPoVytvoreni Then
            Process.Start(nazov, "Open")
        End If

        If Not prehlad.XmlPripojenieFTP Is Nothing Then
            Dim FTP As New PrenosFTP(prehlad.XmlPripojenieFTP)
            FTP.UploadFile(pfilecinfo, Nothing)
        End If

    End Sub


    Public Sub VyvolajQueryWizard()
    End Sub

    ''' <summary>
    ''' Shared guard: shows a warning and returns False when no report was supplied.
    ''' </summary>
    Private Function PreverObjekt() As Boolean
        If BiPrehlad Is Nothing Then
            Info.Vystraha(My.Resources.Resources.BiNieJeVybranyPrehlad)
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' PDF viewer that regenerates its document on refresh through the owning helper instead of
    ''' reloading the original file.
    ''' </summary>
    Private Class FormPdfViewerEcosun
        Inherits FormPdfViewer
        Private oBiHelperWin As BiHelperWin

        Public Sub New(apli As AplikaciaWin, lpdfSunParam As pdfSunParam, lBiHelperWin As BiHelperWin)
            MyBase.New(apli, lpdfSunParam)
            oBiHelperWin = lBiHelperWin
        End Sub

        Public Overrides Sub RobimRefresh()
            ' Each refresh reruns the export and points the viewer at the first file of the first
            ' result. Indexing throws if the export returns no entries.
            If Not oBiHelperWin Is Nothing Then
                DajPrazdny()
                Dim oZoznamZestav As List(Of ExportTlacObj) = oBiHelperWin.DajZoznamTlacaku
                Dim oSunParam As New pdfSunParam(oZoznamZestav(0).Subory(0).FullName, String.Empty, String.Empty, String.Empty, String.Empty)
                opdfSunParam = oSunParam
                MyBase.RobimRefresh()
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Generates the PDF through DajZoznamTlacaku and shows the first produced file. There is no
    ''' OpravnenieSpustat check here.
    ''' </summary>
    Public Function VytlacRptPdf() As bXtraForm
        If Not PreverObjekt() Then Return Nothing
        Dim oZoznamZestav As List(Of ExportTlacObj) = DajZoznamTlacaku()
        Dim oSunParam As New pdfSunParam(oZoznamZestav(0).Subory(0).FullName, String.Empty, String.Empty, String.Empty, String.Empty)
        Dim oform As New FormPdfViewerEcosun(oAplikaciaWin, oSunParam, Me)
        oform.Text = BiPrehlad.CisloPopis
        If Not NoShowForm Then oform.Show()
        Return oform
    End Function

    ''' <summary>
    ''' Runs the print pipeline in Vytvor mode with PDF output. Passing dajLenSubor True sets
    ''' ParametrezVonka, and the produced files are returned.
    ''' </summary>
    Public Function DajZoznamTlacaku() As List(Of ExportTlacObj)
        Return SpustTlacak(eTypCoTlacak.Vytvor, TypExportuRpt.eTypExportType.Pdf, BiPrehlad, True)
    End Function

    ''' <summary>
    ''' Same pipeline in Vytlac mode, with dajLenSubor False; the returned list is ignored.
    ''' </summary>
    Public Sub VytlacRpt()
        If Not OpravnenieSpustat Then Exit Sub
        If Not PreverObjekt() Then Exit Sub

        SpustTlacak(eTypCoTlacak.Vytlac, TypExportuRpt.eTypExportType.Pdf, BiPrehlad, False)
    End Sub

    ''' <summary>
    ''' The node number is 14000 plus the integer value of Typ. For example, Typ value 2 gives
    ''' 14002, which is used for defVolbaTlacak, the added row and OtvorNodeCisloAktualne. The row
    ''' key is "BI_" plus Typ plus "_" plus Cislo. The method returns ListExportovanychSuborov as it
    ''' stands after RozhodniCoTlacak.
    ''' </summary>
    Private Function SpustTlacak(leTypTlaceas As eTypCoTlacak, ltypexp As TypExportuRpt.eTypExportType, lBiPrehlad As tBiPrehlad, dajLenSubor As Boolean) As List(Of ExportTlacObj)
        Dim StartNodeTlaci As Integer = 14000
        Dim oparam As paramPreTlacak = Nothing

        oparam = New paramPreTlacak
        oparam.coRobit = leTypTlaceas
        Dim lTables As New DataSet
        ' The Zdruzeny branch reads children from the BiPrehlad field, while the other branch uses
        ' the parameter. Both callers pass the field. DataSet.Tables.Add throws if a table already
        ' belongs to another DataSet.
        If BiPrehlad.Typ = eBiPrehladTyp.Zdruzeny Then
            For Each oprehlad As tBiZdruzenyPrehlad In BiPrehlad.Prehlady
                lTables.Tables.Add(oprehlad.BiPrehlad.RawDataTable)
            Next
        Else
            lTables.Tables.Add(lBiPrehlad.RawDataTable)
        End If
        oparam.DataTables = lTables
        oparam.PrefixUserDir = "BI"
        oparam.oTypExportuRpt = New TypExportuRpt
        oparam.ObjectKonkretnejTlace = lBiPrehlad
        oparam.oTypExportuRpt.ParametrezVonka = dajLenSubor
        oparam.oTypExportuRpt.TypExportTo = ltypexp

        Dim owww As uPanelGrid = Nothing
        owww = New uPanelGrid
        owww.oAplikaciaWin = oAplikaciaWin
        owww.Uow = lBiPrehlad.Uow
        owww.NahradnyTypPreTlacak = "uPanelGrid"
        ' The same node number is used here, in pridajRiadok and in OtvorNodeCisloAktualne, so
        ' that the added row is the one opened.
        owww.defVolbaTlacak = StartNodeTlaci + lBiPrehlad.Typ
        owww.PomObjectType = GetType(tBiPrehlad)
        Dim oagz As AkoZapnutGridove = New AkoZapnutGridove(eAkeZaznamyGridu.Samostatny_list, True, True)
        Dim oparamTlac As TlacakParametreEcoSun = New TlacakParametreEcoSun(owww, oAplikaciaWin)
        Dim AnalzyTlacak As New TlacakObjektBI(oparamTlac, StartNodeTlaci, If(oparam, Nothing)?.AkuVlastnuZostavu, oAplikaciaWin)
        AnalzyTlacak.pridajRiadok(String.Concat("BI_", lBiPrehlad.Typ.ToString, "_", lBiPrehlad.Cislo.ToString), String.Concat(lBiPrehlad.Popis, " [", lBiPrehlad.Cislo.ToString, "]"), StartNodeTlaci + lBiPrehlad.Typ, StartNodeTlaci, GetType(TlacakBI), GetType(TlacakEcoSunZGridu), oagz, GetType(uPanelGrid), False, 2)
        AnalzyTlacak.OtvorNodeCisloAktualne = StartNodeTlaci + lBiPrehlad.Typ
        Dim oform As New TlacakForm(oAplikaciaWin, AnalzyTlacak)
        oform.Text = BiPrehlad.CisloPopis
        oform.oParamPreTlacak = oparam
        oform.NeprepinajNic = True
        oform.RozhodniCoTlacak()

        Return oparam.ListExportovanychSuborov
    End Function

    ''' <summary>
    ''' Builds a base name such as "BI_Sales_7" from PopisKorektny "Sales" and Cislo 7. It is used
    ''' for the XLSX and JSON file names.
    ''' </summary>
    Private Function DajNazovPlainXls(bipr As tBiPrehlad) As String
        Return $"BI_{bipr.PopisKorektny}_{bipr.Cislo}"
    End Function

    ''' <summary>
    ''' Collects one ZoznamBIStru per table for FormExcel. View is set only for a single report;
    ''' Zdruzeny children get only a table and a name.
    ''' </summary>
    Public Function VyrobSimpleXls() As bXtraForm
        If Not OpravnenieSpustat Then Return Nothing
        If Not PreverObjekt() Then Return Nothing
        Info.Wait("Otvaram subor", BiPrehlad.Popis)
        Dim pole() As ZoznamBIStru = Nothing
        Dim ojedenstlpec As ZoznamBIStru
        If BiPrehlad.Typ = eBiPrehladTyp.Zdruzeny Then
            For Each prehlobj As tBiZdruzenyPrehlad In BiPrehlad.Prehlady
                ojedenstlpec.oDataTable = prehlobj.BiPrehlad.RawDataTable
                ojedenstlpec.Nazov = DajNazovPlainXls(prehlobj.BiPrehlad)
                pole.Add(ojedenstlpec)
            Next
        Else
            ojedenstlpec.oDataTable = BiPrehlad.RawDataTable
            ojedenstlpec.View = BiPrehlad.DajXpView
            ojedenstlpec.Nazov = DajNazovPlainXls(BiPrehlad)
            pole.Add(ojedenstlpec)
        End If

        Dim oXls As New FormExcel(oAplikaciaWin)
        ' The workbook name always comes from the parent report, even when the sheets come from
        ' children.
        oXls.OpenFromDatatable(pole, $"{DajNazovPlainXls(BiPrehlad)}.xlsx", True)
        oXls.Text = BiPrehlad.CisloPopis
        If Not NoShowForm Then oXls.Show()
        Return oXls
    End Function

    ''' <summary>
    ''' Writes one JSON file per table: one per child for the Zdruzeny type, otherwise one for the
    ''' report.
    ''' </summary>
    Public Sub VyrobSimpleJson(Optional ZobrazitPoVytvoreni As Boolean = True)
        If Not OpravnenieSpustat Then Exit Sub
        If Not PreverObjekt() Then Exit Sub

        Info.Wait(My.Resources.Resources.BiOtvaramSubor, BiPrehlad.Popis)
        AplikaciaWin.MainForm.SuspendTimers()

        If BiPrehlad.Typ = eBiPrehladTyp.Zdruzeny Then
            For Each prehlobj As tBiZdruzenyPrehlad In BiPrehlad.Prehlady
                ZapisJSON(prehlobj.BiPrehlad, ZobrazitPoVytvoreni)
            Next
        Else
            ZapisJSON(BiPrehlad, ZobrazitPoVytvoreni)
        End If


        AplikaciaWin.MainForm.ResumeTimers()
    End Sub

    Private Sub ZapisJSON(prehlad As tBiPrehlad, ZobrazitPoVytvoreni As Boolean)
        ' Output always goes to BIDir under the sanitized DajNazovPlainXls name plus ".json",
        ' ignoring any configured export path. File.WriteAllText overwrites an existing file.
        Dim lCesta As String = System.IO.Path.Combine(oAplikaciaWin.AplikaciaData.Cesty.BIDir, Retazce.KorektnyNazovSuboru(DajNazovPlainXls(prehlad)) & ".json")
        Dim x As DataTable = prehlad.RawDataTable()
        ' Newtonsoft serializes a DataTable as an array of row objects keyed by column name,
        ' indented here.
        Dim xserialized As String = Newtonsoft.Json.JsonConvert.SerializeObject(x, Newtonsoft.Json.Formatting.Indented)
        System.IO.File.WriteAllText(lCesta, xserialized)
        If ZobrazitPoVytvoreni Then
            Process.Start(lCesta, "Open")
        End If
    End Sub


    ''' <summary>
    ''' Backs the report up into a folder the user chooses. There is no OpravnenieSpustat check.
    ''' </summary>
    Public Sub UrobExportDoAdresara()
        If Not PreverObjekt() Then Exit Sub
        Dim FBD As New FolderBrowserDialog
        Dim lSubor As String = String.Empty
        Dim lAdresar As String = String.Empty
        ' lSubor is always empty at this point, so the folder dialog is always shown.
        If ExtensionsString.IsEmpty(lSubor) Then
            FBD.SelectedPath = oAplikaciaWin.AplikaciaData.Cesty.BIDir
            FBD.Description = My.Resources.Resources.BiVybratPriecinokZalohy
            Dim res As DialogResult = FBD.ShowDialog
            If res <> DialogResult.OK Then
                Exit Sub
            Else
                lAdresar = FBD.SelectedPath
            End If

        End If

        ' After the backup, the folder is opened in the shell.
        If Not ExtensionsString.IsEmpty(lAdresar) Then
            BiPrehlad.UrobZalohuDoAdresara(lAdresar)
            Process.Start(lAdresar, "Open")
        End If


    End Sub


#Region "IDisposable Support"
    ''' <summary>
    ''' Makes a second Dispose call a no-op.
    ''' </summary>
    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Only clears the two references; neither the report nor the application object is
        ' disposed here.
        If Not Me.disposedValue Then
            If disposing Then
                BiPrehlad = Nothing
                oAplikaciaWin = Nothing
            End If

        End If
        Me.disposedValue = True
    End Sub
    ' This code added by Visual Basic to correctly implement the disposable pattern.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub
#End Region
End Class
