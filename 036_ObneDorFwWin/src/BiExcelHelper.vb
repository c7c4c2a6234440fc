' Builds or refreshes an Excel pivot table that reads a SQL command over an ODBC or OLE DB
' connection, driving Excel through COM interop. PivotTable is the single entry point: it stores
' its arguments in fields, then InitExcel attaches to or starts Excel and opens, copies or creates
' the workbook, CreateOrUpdatePivotTable adds or refreshes the pivot cache and formats its fields,
' and CleanUP releases every COM object. The private methods share state through fields (oXL, oWB,
' oPivotCache, oWBConnection, oKTmiesto) instead of parameters, so they only work in that order.
' Errors are reported by setting Chyba, which callers must check after PivotTable returns.
Imports System.Windows.Forms
Imports System.Runtime.InteropServices
Imports Microsoft.Office.Interop
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data.DataSpolFun


Public Class BiExcelHelper


  Private Uow As UnitOfWorkSun
  Private AplikaciaData As AplikaciaData

#Region "Own"

  Private oXL As Excel.Application
  Private oWB As Excel.Workbook
  Private Command As String = ""
  Private oKTmiesto = Nothing
  Private KTmeno As String = ""
  Private Popis As String = ""
  Private oPivotCache As Excel.PivotCache
  Private oWBConnection As Excel.WorkbookConnection

  Private Subor As String
  Private DefaultSubor As String

  ''' <summary>
  ''' Error text for the last PivotTable call; empty means no error was recorded, and PivotTable
  ''' clears it at the start of every call.
  ''' </summary>
  Public Chyba As String = ""
  Private ShowExcel As Boolean
  Private Stlpce As XPCollection(Of tStlpec)
  Private FBEmbedDatabaseTempPath As String
  Private CommandForceRefresh As String
  Private Funkcia As eBiExcelFunkcia

  '-------------------------------------------------------------------------------------------------
  ' PUBLIC Vlastnosti
  '-------------------------------------------------------------------------------------------------
  ''' <summary>
  ''' Ak je viac datovych Prostredi podla nastavenia parametra programu XpoDatabaseIndex vrati vybrane datove prostredie
  ''' </summary>
  Public ReadOnly Property AktualneDP As tDatoveProstredie
    Get
      AktualneDP = Uow.AplikaciaData.AktualneDatoveProstredie
    End Get
  End Property

  ''' <summary>
  ''' Caches the major Excel version; 0 means not read yet, so the first read needs oXL to be set.
  ''' </summary>
  Private _XLverzia As Integer = 0
  Public ReadOnly Property XLverzia As Integer
    Get
      ' Takes the part before the first dot of Excel's version string, e.g. "16.0" gives 16.
      If _XLverzia = 0 Then _XLverzia = CInt(oXL.Version.Split("."c)(0))
      Return _XLverzia
    End Get
  End Property

  Public SavePassword As Boolean = False

#End Region

#Region "Konstruktor"

  Public Sub New(ByVal luow As UnitOfWorkSun)
    Me.Uow = luow
    AplikaciaData = Uow.AplikaciaData
  End Sub

#End Region

#Region "PivotTable"

  Public Sub PivotTable(ByVal lFunkcia As eBiExcelFunkcia,
                        ByVal lSubor As String,
                        ByVal lDefaultSubor As String,
                        ByVal PopisKT As String,
                        ByVal NazovKT As String,
                        ByVal lCommand As String,
                        ByVal lCommandForceRefresh As String,
                        ByVal lStlpce As XPCollection(Of tStlpec))
    Chyba = ""
    Funkcia = lFunkcia
    KTmeno = NazovKT
    Popis = PopisKT
    Command = lCommand
    CommandForceRefresh = lCommandForceRefresh
    Subor = lSubor
    DefaultSubor = lDefaultSubor
    Stlpce = lStlpce

    InitExcel()
    ' An error from InitExcel stops the run before anything is created or saved; later exceptions,
    ' such as the one CreatePivotTable throws when adding the connection fails, propagate to the
    ' caller instead of setting Chyba.
    If Chyba.IsNotEmpty Then Exit Sub
    CreateOrUpdatePivotTable()
    oWB.Save()
    ActivateExcel()
    CleanUP()
  End Sub

  Private Sub ActivateExcel()
    ' UpdateOnly runs stay hidden; CleanUP also quits Excel for them, so only the other modes
    ' leave a visible window for the user.
    If Funkcia <> eBiExcelFunkcia.UpdateOnly Then
      oXL.WindowState = Excel.XlWindowState.xlMaximized
      oXL.Visible = True
      AppActivate(oXL.Caption)
    End If
  End Sub

  Private Sub InitExcel()
    If Not DajExcel() Then
      CleanUP()
      Exit Sub
    End If
    ' oWB is set only when DajExcel attached to an already running Excel; a freshly created
    ' instance has no workbook yet.
    If oWB Is Nothing Then
      OtvorAleboVytvorSubor()
    Else
      If oWB.FullName = Subor Then
        If Not NajdiPivotCache() Then VytvorWS()
      Else
        ' A different workbook with the same file name blocks the open, because Excel cannot hold
        ' two workbooks with the same name at once.
        If System.IO.Path.GetFileName(oWB.FullName) = System.IO.Path.GetFileName(Subor) Then
          Chyba = String.Format(My.Resources.BiExcelSuborUzOtvoreny, System.IO.Path.GetFileName(Subor))
          Exit Sub
        End If
        OtvorAleboVytvorSubor()
      End If
    End If
  End Sub
  Private Function DajExcel() As Boolean
    Try
      ' Windowless EXCEL processes are killed first so GetActiveObject does not attach to a hidden
      ' leftover instance; when no Excel is running, the COMException is ignored and oXL stays
      ' Nothing.
      KillOrphanExcelProcess()
      oXL = DirectCast(Marshal.GetActiveObject("Excel.Application"), Excel.Application)
    Catch ex As COMException
    End Try
    If oXL Is Nothing Then
      Try
        ' Starts a new instance from a fixed CLSID and casts it to Excel.Application.
        oXL = DirectCast(Activator.CreateInstance(Marshal.GetTypeFromCLSID(New Guid("00024500-0000-0000-C000-000000000046"))), Excel.Application)
      Catch ex As Exception
        Chyba = String.Format(My.Resources.BiExcelChybaInstancie, ex.Message)
        Return False
      End Try
    Else
      oWB = oXL.ActiveWorkbook
      If oWB Is Nothing Then
        Chyba = String.Format(My.Resources.BiExcelAktivnyZositNedostupny, Subor)
        Return False
      End If

      ' When the running Excel shows another workbook, the target file must not be open in a
      ' second Excel process, detected by its window title.
      If oWB.FullName = Subor Then
        'is OK
      Else
        Dim p = DajProcesExcelSubor()
        If p IsNot Nothing Then
          Chyba = String.Format(My.Resources.BiExcelSuborVInomProcese, Subor)
          Return False
        End If
      End If
    End If
    If Me.Existuje64bitVerziaExcelu(oXL) Then
      Chyba = My.Resources.BiExcelVyzaduje32Bit
      Return False
    End If
    If Me.XLverzia < 12 Then
      Chyba = My.Resources.BiExcelVyzaduje2007
      Return False
    End If
    ' Runs last, so the reset only happens after every check on the Excel instance has passed.
    ProcessWhenResetToDefault()

    Return True
  End Function

  Private Sub ProcessWhenResetToDefault()
    If Funkcia <> eBiExcelFunkcia.ResetToDefault Then Exit Sub
    ' The target workbook is saved and closed in Excel so the file on disk can be copied and
    ' deleted.
    If oWB IsNot Nothing Then
      If oWB.FullName = Subor Then
        If Funkcia = eBiExcelFunkcia.ResetToDefault Then
          oWB.Save()
          oWB.Close()
        End If
      End If
    End If
    If IO.File.Exists(Subor) Then
      ' Keeps the old file as Subor.bak, overwriting an earlier backup; deleting Subor makes
      ' OtvorAleboVytvorSubor rebuild it from DefaultSubor or as a new workbook.
      IO.File.Copy(Subor, Subor & ".bak", True)
      IO.File.Delete(Subor)
    End If
  End Sub

  Private Sub OtvorAleboVytvorSubor()
    ' Order of preference: the existing file, then a copy of the default template, then a blank
    ' new workbook.
    If Not IO.File.Exists(Subor) Then
      If IO.File.Exists(DefaultSubor) Then
        IO.File.Copy(DefaultSubor, Subor)
        OtvorSubor()
      Else
        VytvorNovySubor()
      End If
    Else
      OtvorSubor()
    End If
  End Sub

  Private Sub OtvorSubor()
    oWB = oXL.Workbooks.Open(Subor)
    ' An existing pivot cache named KTmeno means update; otherwise a new sheet is added to hold a
    ' new pivot table.
    If Not NajdiPivotCache() Then VytvorWS()
  End Sub

  Private Sub VytvorWS()
    Dim oWS As Excel.Worksheet = DirectCast(oXL.Worksheets.Add, Excel.Worksheet)
    ' If Excel rejects Popis as a sheet name, for example because a sheet with that name already
    ' exists, " 1" is appended; if that also fails, the sheet keeps the name Excel gave it.
    Try
      oWS.Name = Popis
    Catch ex As Exception
      Try
        oWS.Name = Popis & " 1"
      Catch
      End Try
    End Try
    ' Cell A1 of the new sheet is where CreatePivotTable places the pivot table.
    oKTmiesto = oWS.Cells(1, 1)
  End Sub

  Private Sub VytvorNovySubor()
    oWB = oXL.Workbooks.Add
    VytvorWS()

    If Not Subor.IsEmpty Then
      oWB.SaveAs(Subor)
    End If
  End Sub

  Private Sub CreateOrUpdatePivotTable()
    ' The embedded database copy must exist before GetConnectionString points the connection at
    ' it.
    SetIfFirebirdEmbed()
    If oPivotCache IsNot Nothing Then
      UpdatePivotTable()
    Else
      CreatePivotTable()
    End If
    SetPivotFields()
  End Sub

  Private Sub SetPivotFields()
    Dim pf, PFdata As Excel.PivotFields

    Dim nw As Integer = oXL.Worksheets.Count
    ' Scans every worksheet because several pivot tables can share one cache; only tables whose
    ' cache is oPivotCache are formatted.
    For i As Integer = 1 To nw
      Dim WS As Excel.Worksheet = DirectCast(oXL.Worksheets(i), Excel.Worksheet)

      Dim np As Integer = DirectCast(WS.PivotTables, Excel.PivotTables).Count
      For ip As Integer = 1 To np
        Dim PT = WS.PivotTables(ip)
        If PT.PivotCache Is oPivotCache Then
          pf = PT.PivotFields
          For Each f As Excel.PivotField In pf
            ' Row, column and page fields also get their captions renamed; data fields only get
            ' their number format set.
            NastavPivotField(f, True)
          Next
          PFdata = PT.DataFields
          For Each f As Excel.PivotField In PFdata
            NastavPivotField(f)
          Next
        End If
      Next
    Next
  End Sub

  Private Sub NastavPivotField(ByVal pf As Excel.PivotField, Optional ByVal SetCaption As Boolean = False)
    ' Fields are matched by source column name against StlpecSQL; fields with no matching column
    ' are left unchanged.
    Dim sc = Stlpce.FirstOrDefault(Function(x) x.StlpecSQL = pf.SourceName)
    If sc Is Nothing Then
      Exit Sub
    Else
      Try
        ' The caption is replaced only while it still equals the raw SQL column name, so a caption
        ' the user renamed in Excel is kept.
        If SetCaption And pf.Caption = sc.StlpecSQL Then
          pf.Caption = sc.Nazov.Trim
        End If
        If sc.TypPola = "System.Decimal" Then
          ' Only a format still set to General is changed, e.g. a FormatPola of "# ##0.00" becomes
          ' "#,##0.00"; with no FormatPola the default "#,##0.00" is used.
          If pf.NumberFormat = "General" Then
            If Not sc.FormatPola.IsEmpty Then
              pf.NumberFormat = sc.FormatPola.Replace(" ", ",")
            Else
              pf.NumberFormat = "#,##0.00"
            End If
          End If
        End If
      Catch ex As Exception

      End Try
    End If
  End Sub

  Private Sub CreatePivotTable()
    Dim PivotTable As Excel.PivotTable = Nothing
    Dim cs As String = GetConnectionString()
    ' When ExcelRezim14 is true, a version-12 pivot cache is created and given its connection
    ' directly, then its workbook connection is renamed to KTmeno so NajdiPivotCache can find it
    ' on later runs.
    If Excel2007or2010() Then
      'Excel 2007,2010
      oPivotCache = oWB.PivotCaches().Create(Excel.XlPivotTableSourceType.xlExternal, ,
                                              Excel.XlPivotTableVersionList.xlPivotTableVersion12)

      With oPivotCache
        .Connection = cs
        .CommandType = Excel.XlCmdType.xlCmdSql
        .CommandText = Command
        PivotTable = .CreatePivotTable(oKTmiesto, KTmeno, , Excel.XlPivotTableVersionList.xlPivotTableVersion12)
        PivotTable.RowAxisLayout(Excel.XlLayoutRowType.xlTabularRow)
      End With
      oWBConnection = oPivotCache.WorkbookConnection
      oWBConnection.Name = KTmeno
      oWBConnection.Description = Popis
    Else
      ' In the other mode a named connection is added first and the cache is built on it; a
      ' failure is rethrown with the resource message in front of Excel's message.
      Try
        oWBConnection = oWB.Connections.Add2(KTmeno, Popis, cs, Command, Excel.XlCmdType.xlCmdSql)
      Catch ex As Exception
        Throw New Exception(My.Resources.BiExcelChybaSpojenia & vbCrLf & ex.Message)
      End Try
      oPivotCache = oWB.PivotCaches().Create(Excel.XlPivotTableSourceType.xlExternal, oWBConnection)
      PivotTable = oPivotCache.CreatePivotTable(oKTmiesto, KTmeno)
      PivotTable.RowAxisLayout(Excel.XlLayoutRowType.xlTabularRow)
    End If
    SetSavePassword()
    ' The pivot data is not stored in the saved file, so the workbook holds only the layout and
    ' the connection.
    PivotTable.SaveData = False
  End Sub
  Private Function Excel2007or2010() As Boolean
    Return ExcelRezim14(AplikaciaData)
  End Function

  Private Function Excel2007or2010Update() As Boolean
    Return ExcelRezim14Update(AplikaciaData)
  End Function


  Private Sub SetSavePassword()
    ' Firebird connections are reached through the OLEDBConnection object; every other provider
    ' uses ODBCConnection.
    If AplikaciaData.AktualneDatoveProstredie.XpoProvider = eXPOProviders.Firebird Then
      oWBConnection.OLEDBConnection.SavePassword = Me.SavePassword
    Else
      oWBConnection.ODBCConnection.SavePassword = Me.SavePassword
    End If
  End Sub

  Private Sub UpdatePivotTable()
    If Excel2007or2010Update() Then
      ' In this mode the stored connection and command are checked against the current ones, and
      ' the connection is then refreshed by its name KTmeno.
      If Not JeZhodnyConnect() Then Exit Sub
      If Not JeZhodnyCommand() Then Exit Sub
      oWB.Connections.Item(KTmeno).Refresh()
    Else
      Dim cs As String = GetConnectionString()
      oWBConnection = oPivotCache.WorkbookConnection
      If AplikaciaData.AktualneDatoveProstredie.XpoProvider = eXPOProviders.Firebird Then
        oWBConnection.OLEDBConnection.Connection = cs
        ' When given, CommandForceRefresh is run and refreshed first; Command is set and refreshed
        ' after it, so the command saved in the workbook is always Command.
        If Not CommandForceRefresh.IsEmpty Then
          oWBConnection.OLEDBConnection.CommandText = CommandForceRefresh
          oWBConnection.OLEDBConnection.Refresh()
        End If
        oWBConnection.OLEDBConnection.CommandText = Command
        oWBConnection.OLEDBConnection.Refresh()
      Else
        oWBConnection.ODBCConnection.Connection = cs
        If Not CommandForceRefresh.IsEmpty Then
          oWBConnection.ODBCConnection.CommandText = CommandForceRefresh
          oWBConnection.ODBCConnection.Refresh()
        End If
        oWBConnection.ODBCConnection.CommandText = Command
        oWBConnection.ODBCConnection.Refresh()
      End If
    End If
    SetSavePassword()
  End Sub

  Private Function JeZhodnyConnect() As Boolean
    ' A user setting turns off the connection string comparison.
    If AplikaciaData.NastaveniaFw.Uzivatel.ExcelNekontrolovatZhoduConnect Then Return True
    Dim dictcs As New Dictionary(Of String, String)
    Dim dictx As New Dictionary(Of String, String)
    Dim csin = GetConnectionString()
    Dim csx = ""
    If AplikaciaData.AktualneDatoveProstredie.XpoProvider = eXPOProviders.Firebird Then
      ' Braces are removed from Excel's stored string before parsing, so a value written with
      ' braces in one string and without them in the other still compares equal.
      csx = oWB.Connections(KTmeno).OLEDBConnection.Connection.ToString.Replace("{", "").Replace("}", "")
    Else
      csx = oWB.Connections(KTmeno).ODBCConnection.Connection.ToString.Replace("{", "").Replace("}", "")
    End If
    NaplnDictCS(dictcs, csin)
    NaplnDictCS(dictx, csx)
    If Not ZhodneDict(dictcs, dictx) Then
      Chyba = String.Format(My.Resources.BiExcelNezhodnePripojenie, csx, csx)
      Return True
    End If
    Return True
  End Function

  Private Function ZhodneDict(ByVal dictin As Dictionary(Of String, String), ByVal dictxl As Dictionary(Of String, String)) As Boolean
    ' The check goes one way only: every key of the current connection must exist in Excel's
    ' connection with an equal value, while extra keys on Excel's side are ignored.
    For Each p As KeyValuePair(Of String, String) In dictin
      If Not dictxl.ContainsKey(p.Key) Then Return False
      Dim x = dictxl(p.Key)
      If x Is Nothing Then Return False
      If Not x.ToLower.Equals(p.Value.ToLower) Then Return False
    Next
    Return True
  End Function

  Private Sub NaplnDictCS(ByVal dictcsin As Dictionary(Of String, String), ByVal ConnectionString As String)
    ' Parses "key=value;" pairs into lower-case entries, e.g. "UID=sa;DATABASE=x" gives uid=sa and
    ' database=x; empty parts and pairs with an empty side are skipped.
    Dim Items() = ConnectionString.Split(";"c)
    For Each i In Items
      If i.IsEmpty Then Continue For
      ' Only text up to the second "=" is used, so a value that contains "=" is cut short; a key
      ' that appears twice makes Dictionary.Add throw.
      Dim dvojica() = i.Split("="c)
      If dvojica.Length < 2 Then Continue For
      If dvojica(0).IsEmpty Or dvojica(1).IsEmpty Then Continue For
      dictcsin.Add(dvojica(0).ToLower, dvojica(1).ToLower)
    Next
  End Sub

  Private Function JeZhodnyCommand() As Boolean
    Dim prikaz As String = ""
    If AplikaciaData.AktualneDatoveProstredie.XpoProvider = eXPOProviders.Firebird Then
      ' Reads the command text stored in the workbook connection named KTmeno; the comparison with
      ' Command is case-sensitive.
      prikaz = oWB.Connections(KTmeno).OLEDBConnection.CommandText.ToString
    Else
      prikaz = oWB.Connections(KTmeno).ODBCConnection.CommandText.ToString
    End If
    If prikaz <> Command Then
      Chyba = String.Format(My.Resources.BiExcelNezhodnyPrikaz, prikaz, Command)
      Return True
    End If
    Return True
  End Function

#End Region


#Region "Connect String"

  Private Function GetConnectionString() As String
    Dim cs = SqlDataHelper.GetOdbcConnectionString(Uow)
    ' For an embedded Firebird database, the database path in the ODBC string is replaced by the
    ' temporary copy prepared by SetIfFirebirdEmbed.
    If AktualneDP.XpoProvider = eXPOProviders.FirebirdEmbedded Then
      cs = cs.Replace(Uow.Connection.Database, FBEmbedDatabaseTempPath)
    End If
    Return cs
  End Function

#End Region

#Region "CheckIfPivotExists"

  Private Sub SetIfFirebirdEmbed()
    If AktualneDP.XpoProvider = eXPOProviders.FirebirdEmbedded Then
      FBEmbedDatabaseTempPath = AktualneDP.FBEmbedDatabaseTempPath
      Dim DestSubor As String = ""
      ' Overwrites any earlier temp copy, so Excel always reads a fresh copy of the database file.
      IO.File.Copy(AktualneDP.FBEmbedDatabaseFullPath, FBEmbedDatabaseTempPath, True)
    End If
  End Sub

  Private Function NajdiPivotCache() As Boolean
    For Each o As Excel.PivotCache In oWB.PivotCaches
      ' Takes the first cache whose connection name equals KTmeno exactly, and keeps both the
      ' cache and its connection for the update path.
      If o.WorkbookConnection.Name = KTmeno Then
        oPivotCache = o
        oWBConnection = oPivotCache.WorkbookConnection
        Return True
      End If
    Next
    Return False
  End Function

#End Region

#Region "Zabit Orphan process"
  Private Sub KillOrphanExcelProcess()
    Dim lProcesy = From p In Process.GetProcessesByName("EXCEL")
    For Each p As Process In lProcesy
      ' An empty MainWindowTitle marks an instance with no visible window; failures to kill a
      ' process are ignored.
      If p.MainWindowTitle = "" Then
        Try
          p.Kill()
        Catch ex As Exception

        End Try
      End If
    Next

  End Sub

  Private Function DajProcesExcelSubor() As Process
    Dim lProcesy = From p In Process.GetProcessesByName("EXCEL")
    For Each p As Process In lProcesy
      ' Matches a title such as "C:\data\a.xlsx - Excel" for Subor "C:\data\a.xlsx", compared
      ' without regard to case.
      If p.MainWindowTitle.ToLower = Subor.ToLower & " - excel" Then
        Return p
      End If
    Next
    Return Nothing
  End Function
#End Region

#Region "Cleanup"

  Private Sub CleanUP()
    ' Objects are released from the innermost to the outermost, ending with the application, and
    ' each field is set to Nothing so a later call starts clean.
    If oKTmiesto IsNot Nothing Then
      Marshal.ReleaseComObject(oKTmiesto)
      Marshal.FinalReleaseComObject(oKTmiesto)
      oKTmiesto = Nothing
    End If
    If oPivotCache IsNot Nothing Then
      Marshal.ReleaseComObject(oPivotCache)
      Marshal.FinalReleaseComObject(oPivotCache)
      oPivotCache = Nothing
    End If
    If oWBConnection IsNot Nothing Then
      Marshal.ReleaseComObject(oWBConnection)
      Marshal.FinalReleaseComObject(oWBConnection)
      oWBConnection = Nothing
    End If
    If oWB IsNot Nothing Then
      Marshal.ReleaseComObject(oWB)
      Marshal.FinalReleaseComObject(oWB)
      oWB = Nothing
    End If
    If oXL IsNot Nothing Then
      ' Only UpdateOnly quits Excel; in the other modes the window stays open for the user after
      ' the references are dropped.
      If Funkcia = eBiExcelFunkcia.UpdateOnly Then
        oXL.Quit()
      End If
      Marshal.ReleaseComObject(oXL)
      Marshal.FinalReleaseComObject(oXL)
      oXL = Nothing
    End If
    ' Collecting and waiting for finalizers frees any remaining runtime callable wrappers, so
    ' Excel can exit once the user closes it.
    GC.Collect()
    GC.WaitForPendingFinalizers()
  End Sub


#End Region

#Region "Test"
  ''' <summary>
  ''' Builds a workbook with three sheets and one pivot table on a MySQL ODBC connection made from
  ''' the unit of work's connection string, as a manual check of Connections.Add2 and
  ''' PivotCaches.Create.
  ''' </summary>
  Public Sub Test()
    Dim oXL As Excel.Application
    Dim oWB As Excel.Workbook
    Dim oKTmiesto
    oXL = DirectCast(Activator.CreateInstance(Marshal.GetTypeFromCLSID(New Guid("00024500-0000-0000-C000-000000000046"))), Excel.Application)
    oWB = oXL.Workbooks.Add
    oXL.Visible = True
    oXL.Worksheets.Add()
    oXL.Worksheets.Add()
    oKTmiesto = oXL.Worksheets(1).Cells(1, 1)
    Dim oRng2 = oXL.Worksheets(2).Cells(1, 1)
    Dim oRng3 = oXL.Worksheets(3).Cells(1, 1)
    Dim ConnectionString As String = "UID=root;PASSWORD=<password>;PORT=3306;DATABASE=sampledb;SERVER=203.0.113.10;"
    ConnectionString = Uow.Connection.ConnectionString.Replace("user id", "uid")
    Dim oWBConnection As Excel.WorkbookConnection = oWB.Connections.Add2("MySQL", "", String.Format("ODBC;DRIVER=MySQL ODBC 5.1 Driver;{0}", ConnectionString), "select * from dph", 2)
    Dim KT = oWB.PivotCaches.Create(Excel.XlPivotTableSourceType.xlExternal, oWB.Connections("MYSQL"))
    KT.CreatePivotTable(oKTmiesto, "KT1")
  End Sub

  ''' <summary>
  ''' Opens a fixed workbook in a new visible Excel and refreshes each of its connections.
  ''' </summary>
  Public Sub Test2()
    oXL = DirectCast(Activator.CreateInstance(Marshal.GetTypeFromCLSID(New Guid("00024500-0000-0000-C000-000000000046"))), Excel.Application)
    Dim oWB = oXL.Workbooks.Open("d:\temp\fenrevel1.xlsx")

    oXL.Visible = True
    For Each OWConn As Excel.WorkbookConnection In oWB.Connections
      OWConn.Refresh()
    Next

  End Sub


  Public Function Existuje64bitVerziaExcelu(ByVal app As Microsoft.Office.Interop.Excel.Application) As Boolean
    Return False
  End Function

  Private Function DajPoleMienRegistrovychSuborov(ByVal hladaciRegistryKeyString As String) As String()
    Dim subKey As Microsoft.Win32.RegistryKey
    Dim poleMiemSubRegistryKey() As String

    ' Returns the subkey names under the given HKEY_LOCAL_MACHINE key, or Nothing when that key
    ' does not exist.
    subKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey(hladaciRegistryKeyString)
    If subKey Is Nothing Then
      Return Nothing
    End If
    poleMiemSubRegistryKey = subKey.GetSubKeyNames()
    Return poleMiemSubRegistryKey
  End Function

#End Region


End Class
