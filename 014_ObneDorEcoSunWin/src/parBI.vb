' Settings page that lets the user download and install the ODBC driver matching the application's
' SQL engine. On load it binds the checkboxes and the driver combo to user and computer settings,
' and detects the engine. It also checks whether a MySQL connection actually reaches MariaDB, and
' fills the driver list. CoStiahnut maps the engine to archive name, file mask, default installer
' and switches, and the download, menu and install steps all rely on it. The popup menu raises
' ClickMenuDriver back to MenuClick_ItemClick. Option Compare Text makes the string comparisons
' here case-insensitive, including the hash check and the Select Case on menu tags.
Option Compare Text

Imports System.ComponentModel
Imports System.IO
Imports System.Security.Cryptography
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class parBI
    Inherits _parEcoSun

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie je nevyhnutné pre Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The page always reports itself valid, so nothing here blocks saving.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function


    Private Sub parCmms_Load(sender As Object, e As EventArgs) Handles Me.Load
        BCheckEditExcelRezim14novy.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "ExcelRezim14", True))
        BCheckEditExcelRezim14oprava.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "ExcelRezim14Update", True))
        BCheckEditZhodaSqlPripojenia.DataBindings.Add(New Binding("EditValue", NastaveniaFwUzivatel, "ExcelNekontrolovatZhoduConnect", True))
        ' Order matters here: win64 must be set before CoStiahnut(3) picks the MSSQL installer,
        ' and the engine type must be known before DajZoznamODBC and PripravMenu run.
        win64 = Environment.Is64BitOperatingSystem
        eSQLEngineType1 = SqlDataHelper.GetSQLEngineType(ParentFormEcoSun.AplikaciaDataEcoSun)
        DajZoznamODBC()
        ' DataMember is filled by DajZoznamODBC just above, so this binding must follow it. The
        ' combo value is stored in the computer-settings property named for the engine, e.g.
        ' DriverMySQL.
        BComboBoxEditSQL.DataBindings.Add(New Binding("EditValue", NastaveniaFwPocitac, DataMember, True))

        If eSQLEngineType1 = eSQLEngineType.EngineMySql Then
            Dim conn = TryCast(ParentFormEcoSun.AplikaciaDataEcoSun.DefaultDataLayerSun.ConnectionSun, System.Data.Common.DbConnection)
            ' MariaDB is assumed only when the connection is a DbConnection, is already open, and
            ' its ServerVersion contains "MariaDB" in any case. Otherwise the flag stays False and
            ' the MySQL package is used.
            pouzitBalikMariaDb = conn IsNot Nothing AndAlso conn.State = ConnectionState.Open AndAlso conn.ServerVersion.IndexOf("MariaDB", StringComparison.OrdinalIgnoreCase) > -1
        End If

        PripravMenu()
        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    ''' <summary>
    ''' Package name and per-bitness installer names with their expected SHA-256 digests, written as
    ''' uppercase hex without separators to match the format SpustiMariaDbMsi computes.
    ''' </summary>
    Const BalikMariaDb As String = "ODBC_MariaDB.zip",
       InstalatorMariaDb32 As String = "mariadb-connector-odbc-3.2.10-win32.msi",
       InstalatorMariaDb64 As String = "mariadb-connector-odbc-3.2.10-win64.msi",
       Sha256MariaDb32 As String = "7B78F372D9F31D081D21C6C81FFC87106A3E4088D14F5DF31430B5660EA9934D",
       Sha256MariaDb64 As String = "4A020E297AB7CFE5DE1BCA63AB6016F4C36E7F30E850BEDD25320025355C74D5"
    Dim pouzitBalikMariaDb As Boolean
    Dim lNewButtonMenuDriver As ButtonMenuDriverODBC
    Dim eSQLEngineType1 As eSQLEngineType
    Private SqlSubstr As String = String.Empty
    Private DataMember As String = String.Empty
    Private win64 As Boolean = False
    ''' <summary>
    ''' Sets the settings property name, the layout label and the combo items for the current
    ''' engine. An engine not listed leaves all three unchanged. It is also called after an
    ''' installer is launched, to reload the driver list.
    ''' </summary>
    Private Sub DajZoznamODBC()
        Select Case eSQLEngineType1
            Case eSQLEngineType.EngineMySql
                DataMember = "DriverMySQL"
                layDriver.Text = "MySQL"
                SetComboDatasource(BComboBoxEditSQL)
            Case eSQLEngineType.EngineMsSQL
                DataMember = "DriverMSSQL"
                layDriver.Text = "MS SQL"
                ' MS SQL offers only the fixed SQLOLEDB provider instead of querying installed
                ' drivers.
                BComboBoxEditSQL.Properties.Items.Clear()
                BComboBoxEditSQL.Properties.Items.Add("SQLOLEDB")

            Case eSQLEngineType.EngineFirebird
                DataMember = "DriverFirebird"
                layDriver.Text = "Firebird"
                SetComboDatasource(BComboBoxEditSQL)

            Case eSQLEngineType.EngineSQLite
                DataMember = "DriverSQLite"
                layDriver.Text = "SQLite"
                SetComboDatasource(BComboBoxEditSQL)
        End Select
    End Sub

    Private Sub SetComboDatasource(ByVal BComboBoxEditSQL As bComboBoxEdit)
        BComboBoxEditSQL.Properties.Items.Clear()
        Dim lDriver = SqlDataHelper.GetEngineDriverList(ParentFormEcoSun.AplikaciaDataEcoSun)
        For Each s As String In lDriver
            BComboBoxEditSQL.Properties.Items.Add(s)

        Next
    End Sub

    Private Sub BComboBoxEditMySQL_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BComboBoxEditSQL.ButtonClick
        ' Button 0 is the combo's drop-down button; any other button tests the selected driver.
        If e.Button.Index = 0 Then
            Return
        End If
        Dim s As String = String.Empty
        Dim koho As String = String.Empty
        If DataSpolFun.MaHodnotu(sender.EditValue) Then
            koho = sender.EditValue.ToString
        End If
        ' An empty combo is tested as an empty name. TestOvladaca returns an empty string when the
        ' driver is fine, and error text otherwise.
        s = SqlDataHelper.TestOvladaca(koho, CType(NastaveniaFwPocitac, XPObjectObneDor).Uow)
        If s.IsEmpty Then
            Info.Oznam(My.Resources.Resources.BiOvladacJeVPoradku)
        Else
            Info.Zakaz(My.Resources.Resources.BiChybaOvladaca, s)
        End If
    End Sub

    ' 1 stiahnut archiv, 2 vstupná zložka, obsahujúca súbory balíka instalácie, 3 súbor inštalácie
    Private Function CoStiahnut(ByVal lcoChcem As Integer) As String
        ' Code 4 returns installer command-line switches; an empty result makes NainstalujOvladac
        ' start the file directly. Example: MS SQL on 64-bit Windows gives "sqlncli_2012_x64.msi"
        ' for 3 and " /passive" for 4. Any other code or engine yields an empty string.
        Dim result As String = String.Empty
        Select Case eSQLEngineType1
            Case eSQLEngineType.EngineMySql
                If lcoChcem = 1 Then
                    result = "ODBC_MySQL.zip"
                ElseIf lcoChcem = 2 Then
                    result = "mysql*.bat"
                ElseIf lcoChcem = 3 Then
                    result = "mysqlodbc.bat"
                ElseIf lcoChcem = 4 Then
                    result = ""
                End If

            Case eSQLEngineType.EngineMsSQL
                If lcoChcem = 1 Then
                    result = "ODBC_MSSQL.zip"
                ElseIf lcoChcem = 2 Then
                    result = "sqlncli"
                ElseIf lcoChcem = 3 Then
                    If win64 Then
                        result = "sqlncli_2012_x64.msi"
                    Else
                        result = "sqlncli_2012_win32.msi"
                    End If

                ElseIf lcoChcem = 4 Then
                    result = " /passive"
                End If

            Case eSQLEngineType.EngineFirebird
                If lcoChcem = 1 Then
                    result = "ODBC_FB.zip"
                ElseIf lcoChcem = 2 Then
                    result = "Firebird"
                ElseIf lcoChcem = 3 Then
                    result = "Firebird_ODBC_2.0.5.156_Win32.exe"
                ElseIf lcoChcem = 4 Then
                    result = " /passive"
                End If

            Case eSQLEngineType.EngineSQLite
                If lcoChcem = 1 Then
                    result = "ODBC_SQLITE.zip"
                ElseIf lcoChcem = 2 Then
                    result = "sqlite"
                ElseIf lcoChcem = 3 Then
                    result = "sqliteodbc.exe"
                ElseIf lcoChcem = 4 Then
                    result = " /passive"
                End If

        End Select
        Return result
    End Function

    Private Function StiahniOvladace(ByVal nazovBalika As String, ByVal automaticky As Boolean) As DialogResult
        With parentParamForm.AplikaciaWin
            ' The download goes into the ODBC install folder; the last argument marks the MariaDB
            ' package. The dialog result is returned but not used by the callers.
            Using formular As New DownloadForm(parentParamForm.AplikaciaWin, nazovBalika, 1, .AplikaciaData.Cesty.Instal_ODBC, automaticky, automaticky, nazovBalika = BalikMariaDb)
                Return formular.ShowDialog()
            End Using
        End With
    End Function

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' When MariaDB was detected, the MariaDB package is downloaded instead of the engine
        ' archive. The menu is then rebuilt so the newly present files show up.
        StiahniOvladace(If(pouzitBalikMariaDb, BalikMariaDb, CoStiahnut(1)), False)
        PripravMenu()

    End Sub

    Private Shared Function SpustiMariaDbMsi(ByVal cesta As String, ByVal ocakavanySha256 As String) As Integer
        Using fs = File.OpenRead(cesta)
            Using sha = SHA256.Create()
                ' The digest is formatted as uppercase hex without dashes, e.g. bytes 7B 78 become
                ' "7B78". Because of Option Compare Text, the comparison ignores case.
                Dim hash As String = BitConverter.ToString(sha.ComputeHash(fs)).Replace("-", "")
                ' A mismatch throws before msiexec is started, so an unverified installer is never
                ' run.
                If hash <> ocakavanySha256 Then
                    Throw New CryptographicException($"Kontrolný súčet inštalátora {Path.GetFileName(cesta)} sa nezhoduje. Odstráňte súbor z inštalačného priečinka a stiahnite balík znova.")
                End If
                Dim systemDir As String = Environment.SystemDirectory
                ' A 32-bit process on 64-bit Windows is redirected away from System32. The
                ' Sysnative alias reaches the native msiexec.
                If Environment.Is64BitOperatingSystem AndAlso Not Environment.Is64BitProcess Then
                    systemDir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Windows), "Sysnative")
                End If

                Dim psi As New ProcessStartInfo(Path.Combine(systemDir, "msiexec.exe"), $"/i ""{cesta}"" /norestart") With {.UseShellExecute = True}
                Using p = Process.Start(psi)
                    ' Blocks the calling thread until the installer exits and hands back its exit
                    ' code.
                    p.WaitForExit()
                    Return p.ExitCode
                End Using
            End Using
        End Using
    End Function

    Private Sub NainstalujOvladac(ByVal koho As String)
        ' The file name is appended directly to Instal_ODBC, so that path is expected to end with
        ' a separator.
        Dim CestaSuboru As String = $"{parentParamForm.AplikaciaWin.AplikaciaData.Cesty.Instal_ODBC}{koho}"
        If My.Computer.FileSystem.FileExists(CestaSuboru) Then
            Dim co As String = CoStiahnut(4)
            ' With no switches (the MySQL batch file), the quoted file is started with the install
            ' folder as working directory and waited on for at most one second.
            If co.IsEmpty Then

                Dim proc As Process = New Process
                proc.StartInfo.WindowStyle = ProcessWindowStyle.Normal
                proc.StartInfo.WorkingDirectory = parentParamForm.AplikaciaWin.AplikaciaData.Cesty.Instal_ODBC
                proc.StartInfo.FileName = """" & CestaSuboru & """"
                proc.Start()
                proc.WaitForExit(1000)
            Else
                ' With switches, the installer is started without waiting for it.
                Process.Start(CestaSuboru, $"{co}")
            End If
            ' The driver list is reloaded right after launch, while the installer may still be
            ' running.
            DajZoznamODBC()
        Else
            Info.Vystraha(String.Format(My.Resources.Resources.BiInstalacnySuborNeexistuje, CestaSuboru))
        End If


    End Sub

    Private Sub PripravMenu()
        Dim ss = CoStiahnut(2)
        ' The mask is the engine prefix plus "*.*", e.g. "sqlncli*.*" for MS SQL, searched in the
        ' top folder only.
        Dim filesDat = FastDirectoryEnumerator.GetFilesArray(parentParamForm.AplikaciaWin.AplikaciaData.Cesty.Instal_ODBC, $"{ss}*.*", SearchOption.TopDirectoryOnly)
        Dim MainForm As frmMDIEcoSunMain = CType(ObneDor.Fw.Win.AplikaciaWin.MainForm, frmMDIEcoSunMain)
        ' The previous menu is disposed, which also detaches its item handlers, before a new one
        ' replaces it.
        lNewButtonMenuDriver?.Dispose()
        Dim lfinalSubor = CoStiahnut(3)
        If eSQLEngineType1 = eSQLEngineType.EngineMySql Then
            ' For MySQL, the default batch file and the MariaDB package are put in front, so they
            ' are offered even before they exist on disk. With MariaDB detected, the package
            ' becomes the highlighted first item.
            filesDat = New String() {lfinalSubor, BalikMariaDb}.Concat(filesDat).ToArray()
            If pouzitBalikMariaDb Then lfinalSubor = BalikMariaDb
        End If
        lNewButtonMenuDriver = New ButtonMenuDriverODBC(MainForm.BarManagerMdi, filesDat, lfinalSubor)

        AddHandler lNewButtonMenuDriver.ClickMenuDriver, New ButtonMenuDriverODBC.ClickMenuDriverEventHandler(AddressOf MenuClick_ItemClick)
        Me.BDropDownButton1.DropDownControl = lNewButtonMenuDriver
    End Sub

    ''' <summary>
    ''' Popup menu listing the default installer first, marked with a check glyph. Then come the
    ''' other distinct file names, then an item that opens the install folder. Every item click is
    ''' forwarded as ClickMenuDriver.
    ''' </summary>
    Public Class ButtonMenuDriverODBC
        Inherits PopupMenu
        Public Event ClickMenuDriver(sender As Object, e As ItemClickEventArgs)

        Public Sub New(lbarManager1 As BarManager, lfilesDat As String(), ByVal coprve As String)
            MyBase.New(lbarManager1)

            Dim prvaPolozka As BarButtonItem = GetEditMenu(lbarManager1, coprve, coprve)
            prvaPolozka.Glyph = My.Resources.Resources.certificate_ok2
            MyBase.ItemLinks.Add(prvaPolozka)
            ' Paths are reduced to file names and duplicates are dropped ignoring case. Names
            ' prepended for MySQL and the same files found on disk therefore appear once, and the
            ' first item is not repeated.
            For Each newParam As String In lfilesDat.Select(Function(subor) IO.Path.GetFileName(subor)).Distinct(StringComparer.OrdinalIgnoreCase)
                If Not String.Equals(coprve, newParam, StringComparison.OrdinalIgnoreCase) Then
                    MyBase.ItemLinks.Add(GetEditMenu(lbarManager1, newParam, newParam))
                End If
            Next

            MyBase.ItemLinks.Add(GetEditMenu(lbarManager1, My.Resources.Resources.BiOtvoritInstalacnyPriecinok, "folder"))


        End Sub


        Private Function GetEditMenu(lbarManager1 As BarManager, ByVal lNewVariable As String, ByVal newParam As String) As BarButtonItem

            ' The MariaDB package gets a readable caption, while Tag keeps the raw file name that
            ' MenuClick_ItemClick dispatches on.
            Dim edit3 As New BarButtonItem(lbarManager1, If(newParam = BalikMariaDb, "MariaDB Connector/ODBC 3.2", lNewVariable))
            edit3.Tag = newParam
            AddHandler edit3.ItemClick, New ItemClickEventHandler(AddressOf mymenu_Click)
            Return edit3
        End Function

        Private Sub mymenu_Click(ByVal sender As Object, ByVal e As ItemClickEventArgs)
            RaiseEvent ClickMenuDriver(sender, e)
        End Sub

        ''' <summary>
        ''' Detaches the click handler from every item still linked, so disposed menus no longer
        ''' raise events.
        ''' </summary>
        Private Sub ButtonMenuTrovy_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
            For Each itemLinka As BarItemLink In ItemLinks
                RemoveHandler itemLinka.Item.ItemClick, AddressOf mymenu_Click
            Next

        End Sub

    End Class

    Async Private Sub BDropDownButton1_Click(sender As Object, e As EventArgs) Handles BDropDownButton1.Click
        ' With MariaDB the dedicated async install runs. Otherwise the engine archive is
        ' downloaded automatically, the menu is refreshed, and the default installer is started.
        If pouzitBalikMariaDb Then
            Await NainstalujMariaDbAsync()
        Else
            StiahniOvladace(CoStiahnut(1), True)
            PripravMenu()
            NainstalujOvladac(CoStiahnut(3))
        End If
    End Sub


    Async Sub MenuClick_ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)
        Dim newParam As String = CType(e.Item.Tag, String)
        ' Tags are file names or "folder". Select Case compares them ignoring case because of
        ' Option Compare Text.
        Select Case newParam
            Case "folder"
                ' Starting the folder path through the shell opens it in Explorer.
                System.Diagnostics.Process.Start(parentParamForm.AplikaciaWin.AplikaciaData.Cesty.Instal_ODBC)
            Case BalikMariaDb
                Await NainstalujMariaDbAsync()
            Case Else
                NainstalujOvladac(newParam)
        End Select
    End Sub

End Class
