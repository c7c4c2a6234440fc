' Imports a Visual FoxPro table set into XPO objects, one DBF table per ImportDbf call, through
' the Visual FoxPro OLE DB provider. The constructor opens an append-mode log file, and
' Inicializuj checks the source folder and derives the working folders. ImportDbf opens or reuses
' the shared connection and counts the matching records. It then reads them in recno-bounded
' batches through VykonajQuery, and VykonajImport hands each non-deleted row to the overridable
' ImportRiadok, committing units of work as it goes. When the provider cannot read a decimal
' value, UrobSelectSPoliami copies the rows into a temporary table with recast numeric columns and
' may run an external repair program once before retrying. All logging goes through the
' marker-driven zapisLogovyRiadok, and the shared PrerusenyImport flag stops every later table
' once it is set.
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Dbf.Import
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

''' <summary>
''' Base class for one import run. Derived classes fill in ImportRiadok and PoInicializacii, and
''' callers must call KoniecImportu last because it closes the log writer that every logging method
''' writes to.
''' </summary>
Public Class ImportVfp

    Implements IDisposable

    Event KoniecImport()
    ''' <summary>
    ''' Raised by the log writers with each written line, and by PrerusenyImp with an empty text and
    ''' prerusit set to True. A handler that sets prerusit to False withdraws a pending user cancel.
    ''' </summary>
    Event ImportLog(info1 As String, ByRef prerusit As Boolean)
    ''' <summary>
    ''' This class passes infoValue -6 with error messages, -8 and -1 when a top-level table starts,
    ''' -3 when it ends, -10 for nested-table counts, and the running record number while rows are
    ''' imported.
    ''' </summary>
    Public Event ImportPriebehEvent(info1 As String, info2 As String, info3 As String, infoValue As Integer, Cancel As Boolean, Progress2 As Boolean)
    ''' <summary>
    ''' Result of DajFoxChybu. Only DecimalValue leads to the recast-and-retry path in VykonajQuery;
    ''' Iná covers every other failure.
    ''' </summary>
    Enum eDbfChyba
        Žiadna = 0
        DecimalValue = 1
        Iná = -1
    End Enum

    Public Enum eImpNetRozne
        instal = 1
        ucty_ins = 2
        par_sys = 3
        obd_dph = 4
        paruc = 5
        ju_paruc = 6
        moduly_lic = 7
        kluc = 8
        par_dph = 9

    End Enum

    Public LastImportDate As Date
    ''' <summary>
    ''' Used only in the header text that ZapisUvodnyLog writes for yearly object types.
    ''' </summary>
    Public RokImp As String
    Public Property Parametre As ImportVfpEcosunParametre
    Public ListEnumueTpoh As Dictionary(Of String, [Enum])
    Public Cesta As String = String.Empty
    Public Property ObneDorCesta As String
    Public ObneDorRokCesta As String
    Friend DataFirmaCesta As String = String.Empty
    ''' <summary>
    ''' Subfolder name handed to DataSpolFun.dajCestuLogu when the log path is built.
    ''' </summary>
    Private CestaSuboruLog As String = "ImportZEcoSun"
    Friend Vfpconstring As String
    ''' <summary>
    ''' One connection shared by all ImportDbf calls. UrobVfpConnection replaces it only when the
    ''' folder changes.
    ''' </summary>
    Protected oConnection As OleDb.OleDbConnection
    ''' <summary>
    ''' Connection string of the open oConnection, compared by UrobVfpConnection to decide whether
    ''' to reopen.
    ''' </summary>
    Private oVfpconstring As String

    Private _rtfbox As RichTextBox

    Public oAplikaciaData As AplikaciaDataEcosun
    Public Rok As String
    Private LogFileName As String = String.Empty
    Public LogWriter As StreamWriter
    Private StartTime As Date = Now
    Public LogSuborKomplet As String

    ''' <summary>
    ''' Holds one VfpDbf instance per type. DajVfpDbf reuses it and overwrites its row on every
    ''' call.
    ''' </summary>
    Public VfpDbfDict As Dictionary(Of Type, VfpDbf)
    Public lOrginalOID As OriginalOID = New OriginalOID()
    Public ObneDorTemp As String

    ''' <summary>
    ''' Column list with decimal casts, built once per DbfTabulka name by UrobSelectSPoliami, so
    ''' later batches of the same table skip the schema probe.
    ''' </summary>
    Private StlpceChybTabuly As Dictionary(Of String, String)

    Public InfoText As String = String.Empty
    ''' <summary>
    ''' Overwritten in the constructor from the global setting. VykonajImport compares its row
    ''' counter against this value.
    ''' </summary>
    Public IntervalUnitOfWork As Integer = 100
    ''' <summary>
    ''' Number of recno positions per batch. It also sets the batch count in ImportDbf, rounded up.
    ''' </summary>
    Public IntervalWherePocet As Integer = 500
    ''' <summary>
    ''' Depth of ImportDbf calls in progress. A value above 1 means the current table is being
    ''' imported from inside another table's row import.
    ''' </summary>
    Public ProcesIN As Integer = 0
    Public QueryRiadky As String = String.Empty
    ''' <summary>
    ''' Once True, ImportDbf returns at once and row loops stop. The only reset in this class is
    ''' before the retry that follows the repair program.
    ''' </summary>
    Public PrerusenyImport As Boolean = False
    Public MamZmenenySelect As Boolean = False
    ''' <summary>
    ''' While True, log fragments are gathered in TextLogu rather than written. A text containing
    ''' &amp;0 sets it, and a text containing &amp;1 clears it and writes the gathered line.
    ''' </summary>
    Private NezapisujKoniecRiadku As Boolean = False
    Private TextLogu As String = String.Empty
    ''' <summary>
    ''' Incremented for every logged text carrying &amp;C. KoniecImportu uses it to choose the
    ''' closing summary.
    ''' </summary>
    Public BolaChybaNejaka As Integer = 0
    Public BoloVarovanie As Integer = 0
    Public ObneDorDat As Boolean = False

    Public ReadOnly Property RtfBox As RichTextBox
        Get
            If _rtfbox Is Nothing Then

                _rtfbox = New RichTextBox
            End If

            Return _rtfbox
        End Get
    End Property

    Public Sub New(lAplikaciaData As AplikaciaDataEcosun, lParametre As ImportVfpEcosunParametre)
        ' The log file name is built from unpadded date and time parts, so hour 1 minute 15 and
        ' hour 11 minute 5 both give "115". The retry loop below avoids clashing with a file that
        ' is already open.
        oAplikaciaData = lAplikaciaData
        VfpDbfDict = New Dictionary(Of Type, VfpDbf)
        Parametre = lParametre
        Rok = Parametre.Rok
        Cesta = AddBs(Parametre.Cesta.Trim)
        LogFileName = String.Format("LogImpVFP_{0}{1}{2}_{3}{4}{5}.txt", Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second)
        LogSuborKomplet = String.Format("{0}{1}", DataSpolFun.dajCestuLogu(oAplikaciaData, CestaSuboruLog), LogFileName)
        If LogWriter IsNot Nothing Then LogWriter.Close()
        ' Up to 21 candidate names are tried. When the base name is reported open it becomes
        ' name_0.txt, then _0 is replaced by _1, and so on. If _19 is also open, _20 is used
        ' without a further check.
        For pokus As Integer = 0 To 20
            Dim lsubor As New FileInfo(LogSuborKomplet)
            If Not lsubor.JeSuborOtvoreny Then Exit For
            If pokus = 0 Then
                LogSuborKomplet = LogSuborKomplet.Replace(".txt", String.Format("_{0}.txt", pokus))
            Else
                LogSuborKomplet = LogSuborKomplet.Replace(String.Format("_{0}.txt", pokus - 1), String.Format("_{0}.txt", pokus))
            End If
        Next
        ' Opened in append mode with AutoFlush, so lines reach disk immediately and a reused name
        ' keeps its earlier content.
        LogWriter = My.Computer.FileSystem.OpenTextFileWriter(LogSuborKomplet, True)
        LogWriter.AutoFlush = True
        LogWriter.WriteLine("Začiatok importu: " & Now.ToLongTimeString)
        IntervalUnitOfWork = oAplikaciaData.Nastavenia.Global.VfpImportDavkaPocet
    End Sub

    Sub ZapisPoznamku(lfieldName As String, lxpobject As XPObjectObneDor, lPoznamka As String)
        ' The plain text is loaded into the RichTextBox and its Rtf is stored into the named
        ' member. The box is cleared afterwards so the next note starts empty. Nothing happens for
        ' an empty field name or a null object.
        If lfieldName.IsEmpty = False AndAlso lxpobject IsNot Nothing Then
            RtfBox.Text = lPoznamka
            lxpobject.SetMemberValue(lfieldName, RtfBox.Rtf)
            RtfBox.Text = Nothing
            RtfBox.Rtf = Nothing
        End If
    End Sub


    ''' <summary>
    ''' Vráti Z cache alebo nový Objekt
    ''' </summary>
    Function DajVfpDbf(Of T As VfpDbf)(lrow As DataRow) As T
        ' Returns the cached instance for T after attaching lrow. An instance obtained by an
        ' earlier call therefore now reads the new row. T needs a parameterless constructor
        ' because Activator creates it on first use.
        Dim lType = GetType(T)
        If Not VfpDbfDict.ContainsKey(lType) Then
            VfpDbfDict.Add(lType, DirectCast(Activator.CreateInstance(lType), VfpDbf))
        End If
        Dim lVfpDbf = VfpDbfDict(lType)
        lVfpDbf.row = lrow
        Return CType(lVfpDbf, T)
    End Function

    Sub KoniecImportu()
        ' Writes the error or success summary and the elapsed time, then closes LogWriter. Any
        ' later logging call would write to a closed writer, so this must be the last call of a
        ' run.
        Dim celCas As TimeSpan = Now - StartTime
        If BolaChybaNejaka > 0 Then
            LogWriter.WriteLine("************************************************")
            LogWriter.WriteLine("POZOR, v importe sa vyskytli chyby: " & BolaChybaNejaka.ToString)
            LogWriter.WriteLine("************************************************")
        Else
            LogWriter.WriteLine("Import prebehol bez chýb")

        End If
        LogWriter.WriteLine("Trvanie importu: " & celCas.ToString("hh\:mm\:ss"))
        LogWriter.WriteLine("Koniec importu: " & Now.ToLongTimeString)
        LogWriter.Close()
    End Sub

    Function zapisLogoveRiadky(text As String) As String
        ' Marker-driven log writer that finds its markers anywhere in the text. &V counts a
        ' warning, &C counts an error, and &W only marks the line as worth keeping. &0 and &1 open
        ' and close a buffered line. Unlike zapisLogovyRiadok, it adds no "POZOR:" or "Chyba:"
        ' prefix.
        Dim chyba As Boolean = False
        Dim zapisat As Boolean = True
        Dim viacpocet As Boolean = False

        If text.Contains("&V") Then
            BoloVarovanie += 1
            text = String.Format("{0}", text.Replace("&V", String.Empty))
            viacpocet = True
        End If

        If text.Contains("&C") Then
            BolaChybaNejaka += 1
            text = String.Format("{0}", text.Replace("&C", String.Empty))
            chyba = True
        End If

        If text.Contains("&W") Then
            text = String.Format("{0}", text.Replace("&W", String.Empty))
            viacpocet = True
        End If

        If text.Contains("&0") Then
            NezapisujKoniecRiadku = True
            text = text.Replace("&0", String.Empty)
        End If

        ' With LogujLenChyby, only texts carrying &C, &V or &W are written. For example, "&WVFP
        ' chyba: x" is written and "VFP: Rozsah [2]=…" is dropped.
        If Parametre.LogujLenChyby Then
            zapisat = chyba Or viacpocet
        Else
            zapisat = True
        End If
        ' A closing &1 appends this fragment with a newline to the buffered text and writes the
        ' whole buffer once. Whether it is written is decided by this closing call's markers
        ' alone.
        If text.Contains("&1") Then
            NezapisujKoniecRiadku = False
            text = text.Replace("&1", String.Empty)
            TextLogu &= " " & text & vbNewLine
            If zapisat Then
                LogWriter.WriteLine(TextLogu)
                LogWriter.Flush()
                RaiseEvent ImportLog(TextLogu, False)
            End If

            TextLogu = String.Empty
        Else
            If Not NezapisujKoniecRiadku Then
                Dim riadok As String = String.Format("{0}{1}", String.Empty, text, vbNewLine)
                If zapisat Then
                    LogWriter.WriteLine(riadok)
                    LogWriter.Flush()
                    RaiseEvent ImportLog(riadok, False)
                End If
            Else
                ' While buffering, fragments are joined with a leading space and nothing is
                ' written or raised until a text containing &1 arrives.
                TextLogu &= " " & text
            End If
        End If

        Return text
    End Function

    Function zapisLogovyRiadok(text As String) As String
        ' Same flow as zapisLogoveRiadky, but &V, &C and &W count only at the start of the text,
        ' and they add a prefix. "&CNenašiel som tabuľku: x" increments BolaChybaNejaka and
        ' returns "Chyba: Nenašiel som tabuľku: x", which callers often pass on as info1 to
        ' ImportPriebeh.
        Dim chyba As Boolean = False
        Dim zapisat As Boolean = True
        Dim viacpocet As Boolean = False

        If text.StartsWith("&V") Then
            BoloVarovanie += 1
            ' Replace removes every &V in the text, not only the leading one.
            text = String.Format("POZOR: {0}", text.Replace("&V", String.Empty))
            viacpocet = True
        End If

        If text.StartsWith("&C") Then
            BolaChybaNejaka += 1
            text = String.Format("Chyba: {0}", text.Replace("&C", String.Empty))
            chyba = True
        End If

        If text.StartsWith("&W") Then
            text = String.Format("{0}", text.Replace("&W", String.Empty))
            viacpocet = True
        End If

        If text.Contains("&0") Then
            NezapisujKoniecRiadku = True
            text = text.Replace("&0", String.Empty)
        End If

        ' As in zapisLogoveRiadky, errors-only mode keeps only texts whose leading marker was &C,
        ' &V or &W.
        If Parametre.LogujLenChyby Then
            zapisat = chyba Or viacpocet
        Else
            zapisat = True
        End If
        If text.Contains("&1") Then
            NezapisujKoniecRiadku = False
            text = text.Replace("&1", String.Empty)
            TextLogu &= " " & text & vbNewLine
            If zapisat Then
                LogWriter.WriteLine(TextLogu)
                LogWriter.Flush()
                RaiseEvent ImportLog(TextLogu, False)
            End If

            TextLogu = String.Empty
        Else
            If Not NezapisujKoniecRiadku Then
                Dim riadok As String = String.Format("{0}{1}", String.Empty, text, vbNewLine)
                If zapisat Then
                    LogWriter.WriteLine(riadok)
                    LogWriter.Flush()
                    RaiseEvent ImportLog(riadok, False)
                End If
            Else
                TextLogu &= " " & text
            End If
        End If

        Return text
    End Function

    Function CreatNewUow(lPomObjektImportParam As DbfImportHelper) As UnitOfWorkEcoSun
        ' Each new unit of work looks up the user with Id "900" again and stores it in
        ' lOrginalOID. UowCommitAndDispose clears that reference whenever a session ends.
        Dim newUow As New UnitOfWorkEcoSun(oAplikaciaData)
        lOrginalOID.LAdministrator = newUow.FindObject(Of tUzivatel)(CriteriaOperator.Parse(String.Format("{0} = ?", "Id"), "900"))
        ' The helper's Sklad was loaded in the previous session, so it is reloaded into the new
        ' one before ImportRiadok can use it.
        If lPomObjektImportParam IsNot Nothing Then
            lPomObjektImportParam.PrepniObjekty(newUow)
        End If

        ' Both flags are set on every session this class creates, including each replacement made
        ' during batching.
        newUow.WriteLog = False
        newUow.AplikacnaLogikaVypnuta = True

        Return newUow
    End Function


    ''' <summary>
    ''' Funkcia ktorá inicializuje import vfp
    ''' </summary>
    ''' <returns>Poznámka.. ak je false -> znamená vážnejšiu chybu a je dovod na prerušenie importu (pozr volajuci kod)</returns>
    Public Function Inicializuj() As Boolean
        ' Returns False after logging an error when Cesta is empty or the folder does not exist;
        ' callers treat False as a reason to stop. Cesta already went through AddBs in the
        ' constructor.
        If String.IsNullOrEmpty(Cesta) Then
            ImportPriebeh(zapisLogovyRiadok("&CNie je nastavená cesta na EcoSun "), String.Empty, " ", -6, False, False)
            Return False
        End If

        If Not My.Computer.FileSystem.DirectoryExists(Cesta) Then
            ImportPriebeh(zapisLogovyRiadok("&CNenašiel som cestu na EcoSun "), zapisLogovyRiadok(Cesta), " ", -6, False, False)
            Return False
        End If
        Dim lsuborcesta = AddBs(Cesta + "\obnedor")
        LogWriter.WriteLine("Cesta importu dát: " & Cesta)
        ' Both working paths are built from the obnedor subfolder under Cesta.
        ObneDorCesta = DataRok(lsuborcesta)
        ' ObneDorCesta and ObneDorRokCesta differ only by the appended Rok and year.
        ObneDorRokCesta = DataRok(lsuborcesta, Rok)
        ' UrobSelectSPoliami and GenerujObjektZDBF place TempTable.dbf here, so the folder must
        ' exist before any DBF is read.
        ObneDorTemp = Cesta & "TempDotNet\"
        If Not My.Computer.FileSystem.DirectoryExists(ObneDorTemp) Then
            My.Computer.FileSystem.CreateDirectory(ObneDorTemp)
        End If
        ' Derived-class hook, reached only after the folder checks pass and the working paths are
        ' set.
        PoInicializacii()

        Return True
    End Function

    Public Overridable Sub PoInicializacii()
    End Sub

    ''' <summary>
    ''' Called by VykonajImport for each non-deleted row of a batch. The uow passed in can be a new
    ''' instance between calls, because VykonajImport commits and replaces its own sessions.
    ''' </summary>
    Public Overridable Sub ImportRiadok(row As DataRow, xpoTabulka As Type, uow As UnitOfWorkEcoSun, lPomObjektImportParam As DbfImportHelper)

    End Sub


    Private Function VykonajQuery(DbfTabulka As String, ByRef bolachyba As Boolean, connection As OleDb.OleDbConnection, lQuery As String,
                     zistujemPocet As Boolean, ByRef TableNameVyber As String, AkaTabulka As String, NerobProgress As Boolean, Vnoreny As Boolean) As DataSet
        ' Fills a DataSet table named DbfTabulka. A decimal-value failure is logged as a warning
        ' and handed to UrobSelectSPoliami, which then fills "TempTable". Any other failure sets
        ' bolachyba and PrerusenyImport. TableNameVyber tells the caller which table name holds
        ' the rows.
        Dim lfoxChba As eDbfChyba = eDbfChyba.Žiadna
        MamZmenenySelect = False
        Dim text As String = "&W"
        text = ""

        Using adapter As New OleDb.OleDbDataAdapter(lQuery, connection)
            ' Row queries are logged before running, and count queries are logged only if they
            ' fail. The text carries no marker, so it is written only when LogujLenChyby is off.
            If zistujemPocet = False And NerobProgress = False Then zapisLogovyRiadok($"{text}VFP query: {lQuery}")

            Dim ds As New DataSet()
            Try
                TableNameVyber = DbfTabulka
                adapter.Fill(ds, DbfTabulka)

            Catch ex As Exception
                If zistujemPocet Then
                    zapisLogovyRiadok($"{text}VFP query: {lQuery}")
                End If
                lfoxChba = DajFoxChybu(ex, False)
                If lfoxChba = eDbfChyba.DecimalValue Then
                    zapisLogovyRiadok("&VProblém pri načítani DBF: " & ex.Message)
                Else
                    bolachyba = True
                    PrerusenyImport = True
                    zapisLogovyRiadok("&CChyba pri načítani DBF")
                    zapisLogovyRiadok("&C" & ex.Message)
                    ImportPriebeh("Chyba pri načítaní VFP DBF", ex.Message, " ", -6, False, False)
                End If

            End Try
            ' Pass 2 runs only when pass 1 set opakujeme, which happens after the repair program
            ' has been started.
            If lfoxChba = eDbfChyba.DecimalValue Then
                'Pri chybe sa musíme pokúsiť vytvoriť vnorený select a naformátovať tam desatinné miesta

                Dim opakujeme As Boolean = False
                For pokus As Integer = 1 To 2
                    ' bolachyba is overwritten with the fallback result, so a successful recast
                    ' read clears the error state for the caller.
                    bolachyba = UrobSelectSPoliami(DbfTabulka, connection, lQuery, TableNameVyber, ds, adapter, pokus, opakujeme, AkaTabulka)
                    If opakujeme Then
                        opakujeme = False
                    Else
                        Exit For
                    End If
                Next
            End If
            ' The DataSet is returned even after a failure, so callers must check bolachyba before
            ' reading its tables.
            Return ds
        End Using
    End Function

    Private ReadOnly Property FileExe As FileInfo
        Get
            ' FileInfo caches its Exists state on first access, so the result is fixed for the
            ' lifetime of this instance.
            If _lfileexe Is Nothing Then
                Dim lcesta As String = AddBs(Me.oAplikaciaData.Cesty.Adresar) & "sundotnetfixdbf.exe"
                _lfileexe = New FileInfo(lcesta)
            End If

            Return _lfileexe
        End Get
    End Property
    Private _lfileexe As FileInfo

    Private Sub ZavolajSunDotNetFixDbf(AkaTabulka As String)
        ' Writes the launch line even when it then runs nothing. The program is started only if
        ' both the repair executable and the table exist, with the table's full path and "2" as
        ' arguments.
        Dim lf As New FileInfo(AkaTabulka)
        zapisLogovyRiadok("&WSpustený opravný program: " & Me.FileExe.FullName & " " & lf.FullName & " 2")
        If Me.FileExe.Exists And lf.Exists Then
            Systemove.Spust(FileExe.FullName, ProcessWindowStyle.Normal, True, False, New String() {lf.FullName, "2"})
            zapisLogovyRiadok("&WOpravný program: " & Me.FileExe.FullName & " prebehol.")
        End If
    End Sub

    Private Function UrobSelectSPoliami(DbfTabulka As String, connection As OleDb.OleDbConnection, lQuery As String,
                                        ByRef TableNameVyber As String,
                                        ByRef ds As DataSet, adapter As OleDb.OleDbDataAdapter, pokus As Integer,
                                        ByRef opakujeme As Boolean, AkaTabulka As String) As Boolean
        ' The rows selected by lQuery are written into TempTable.dbf. The selection is then read
        ' back with decimal columns recast to N(20, scale), and the temp table is closed and
        ' deleted. Returns True when the recast read fails for good; opakujeme is set when a
        ' second pass is worthwhile.
        Dim bolachyba As Boolean = False
        Using command As New OleDb.OleDbCommand("Set Deleted on", connection)


            command.ExecuteNonQuery()
            Dim sqlSelect As String = String.Empty
            Dim TempTable As String = ObneDorTemp & "TempTable.dbf"
            ' TempTable.dbf in ObneDorTemp is shared by every table and by GenerujObjektZDBF, so a
            ' leftover copy is removed first.
            If My.Computer.FileSystem.FileExists(TempTable) Then
                My.Computer.FileSystem.DeleteFile(TempTable)
            End If

            ' The VFP "into table" clause writes the batch's selected rows, including the
            ' del_zaznam column, into a free table. The later read therefore needs no where or
            ' order clause.
            sqlSelect = lQuery & " into table ('" & TempTable & "')" & vbNewLine
            command.CommandText = sqlSelect
            command.ExecuteNonQuery()


            If Me.StlpceChybTabuly Is Nothing Then
                StlpceChybTabuly = New Dictionary(Of String, String)
            End If
            Dim oldVystup = String.Empty
            If StlpceChybTabuly.ContainsKey(DbfTabulka) Then
                oldVystup = StlpceChybTabuly(DbfTabulka)
            Else
                ' The always-false condition returns no rows, so the reader supplies only the
                ' column schema of the temp table.
                sqlSelect = "select * from ('" & TempTable & "') where (.f.) "
                Dim ds1 As New DataSet()
                command.CommandText = sqlSelect
                Dim reader As OleDb.OleDbDataReader = command.ExecuteReader()
                ' Retrieve the schema
                Dim tableSchema As DataTable = reader.GetSchemaTable()
                Dim stlpecMeno As String = String.Empty
                Dim stlpecDatovyTyp As String = String.Empty
                Dim PresicePrecision As Integer = 0
                Dim PresiceScale As Integer = 0
                Dim vystup As String = String.Empty
                Dim nasobitel As String = String.Empty

                For Each thisColumn As DataRow In tableSchema.Rows

                    stlpecMeno = thisColumn("ColumnName").ToString
                    stlpecDatovyTyp = thisColumn("DataType").ToString
                    PresicePrecision = CInt(thisColumn("NumericPrecision"))
                    PresiceScale = CInt(thisColumn("NumericScale"))
                    ' The result must fit N(20, scale). For example, precision 18 and scale 4 give
                    ' 22, so the scale becomes 2. With precision 20 or more, the scale drops to
                    ' zero or below and the column is read uncast.
                    If PresicePrecision + PresiceScale > 20 Then
                        PresiceScale = 20 - PresicePrecision
                    End If
                    ' Only decimal columns with a positive scale are cast; other columns are
                    ' listed by name. A result might be "del_zaznam,cislo,cast(suma as N(20,2)) as
                    ' suma".
                    If stlpecDatovyTyp.ToUpper.Equals("SYSTEM.DECIMAL") And PresiceScale > 0 Then
                        vystup &= nasobitel & "cast(" & stlpecMeno & " as N(20," & PresiceScale.ToString & ")) as " & stlpecMeno
                    Else
                        vystup &= nasobitel & stlpecMeno
                    End If
                    nasobitel = ","
                Next
                tableSchema.Clear()
                tableSchema.Dispose()

                reader.Close()
                ' Cached under the bare table name, so every later batch of this table reuses the
                ' same list without probing again.
                StlpceChybTabuly.Add(DbfTabulka, vystup)
                oldVystup = vystup
            End If
            sqlSelect = "select " & oldVystup & " from ('" & TempTable & "')"

            adapter.SelectCommand.CommandText = sqlSelect
            zapisLogovyRiadok("&WOpravný select: " & sqlSelect)
            Dim lfoxChba = eDbfChyba.Žiadna

            Try
                ' VykonajImport reads the rows from this table name, which is returned through the
                ' ByRef parameter.
                TableNameVyber = "TempTable"
                adapter.Fill(ds, TableNameVyber)
                MamZmenenySelect = True
            Catch ex As Exception
                ' On the first pass with the repair program available, the failure is logged as a
                ' warning and not counted. Otherwise it is counted as an error, and DajFoxChybu
                ' also logs the repair hint.
                If (Me.FileExe.Exists And pokus = 1) Then
                    zapisLogovyRiadok("&WVFP chyba: " & ex.Message)
                    lfoxChba = DajFoxChybu(ex, False)
                Else
                    zapisLogovyRiadok("&CVFP chyba: " & ex.Message)
                    lfoxChba = DajFoxChybu(ex, True, AkaTabulka)
                End If
                If lfoxChba = eDbfChyba.DecimalValue Then
                    ' Retry path: run the repair program, clear the stop flag set by VykonajQuery,
                    ' and wait 10 seconds before VykonajQuery starts pass 2. A failure on pass 2
                    ' always ends in KoniecNeriesitelnaDbfChyba.
                    If Me.FileExe.Exists And pokus = 1 Then
                        opakujeme = True
                        bolachyba = False
                        ZavolajSunDotNetFixDbf(AkaTabulka)
                        PrerusenyImport = False
                        Threading.Thread.Sleep(10000)
                    Else
                        KoniecNeriesitelnaDbfChyba(opakujeme, bolachyba, ex)

                    End If
                Else
                    KoniecNeriesitelnaDbfChyba(opakujeme, bolachyba, ex)
                End If
            End Try

            ' "use in" closes the temp table inside the provider session. Without it, the file
            ' would still be open and could not be deleted.
            sqlSelect = "use in 'TempTable'" & vbNewLine
            command.CommandText = sqlSelect
            command.ExecuteNonQuery()
            If My.Computer.FileSystem.FileExists(TempTable) Then
                My.Computer.FileSystem.DeleteFile(TempTable)
            End If
        End Using

        Return bolachyba
    End Function

    Private Sub KoniecNeriesitelnaDbfChyba(ByRef opakujeme As Boolean, ByRef bolachyba As Boolean, ex As Exception)
        ' Final outcome for an unrecoverable read: no retry, the batch is marked failed, and the
        ' stop flag ends the whole run.
        opakujeme = False
        bolachyba = True
        PrerusenyImport = True
        Me.zapisLogovyRiadok("&C Chyba pri načítaní VFP výrazu")
        Me.zapisLogovyRiadok("&C" & ex.Message)
        ImportPriebeh("Chyba pri načítaní VFP DBF ", String.Empty, " ", -6, False, False)

    End Sub

    Public Sub ImportDbf(cesta As String, DbfTabulka As String, XpoTabulka As Type, Optional Where As String = "",
                         Optional ImportHelper As DbfImportHelper = Nothing, Optional lvlastnyUow As UnitOfWorkEcoSun = Nothing,
                         Optional BezDelete As Boolean = False, Optional NerobProgress As Boolean = False)


        ' Imports one DBF table. It returns at once if the run is already stopped, and it stops
        ' the run if the file is missing. It opens the connection, counts records with the same
        ' filter, then imports batch by batch until all batches finish or the stop flag is set.
        Dim Vnoreny As Boolean = False
        Dim casImp As Date = Now
        If PrerusenyImport Then Exit Sub

        Dim AkaTabulka As String = AddBs(cesta) & DbfTabulka
        ' A missing table is not skipped: it sets PrerusenyImport, so every later ImportDbf call
        ' also returns without work.
        If Not My.Computer.FileSystem.FileExists(AkaTabulka) Then
            If AkaTabulka.ToLower.Contains("shopzakaznikimport") Then
                ImportPriebeh(zapisLogovyRiadok($"&CTabuľka '{DbfTabulka}' musí byť nakopírovaná v priečinku {cesta}"), String.Empty, " ", -6, False, False)
            Else
                ImportPriebeh(zapisLogovyRiadok("&CNenašiel som tabuľku: " & AkaTabulka), String.Empty, " ", -6, False, False)
            End If

            PrerusenyImport = True
            Exit Sub
        End If

        ' Every path past this point must decrement ProcesIN again, as the early exit and the end
        ' of the method do.
        ProcesIN += 1
        If ProcesIN > 1 Then Vnoreny = True 'nastáva vnorenie zatial len pri Dodací list prijatý vs. dodací list vydaný
        ZapisUvodnyLog(DbfTabulka, XpoTabulka, AkaTabulka, NerobProgress, Not Where.IsEmpty)

        ' Reopens the connection only when cesta differs from the previous call's folder.
        UrobVfpConnection(cesta)

        Dim bolachyba As Boolean = False
        Dim WhereVyraz As String = String.Empty
        If Not String.IsNullOrEmpty(Where) Then
            WhereVyraz = String.Format("where ({0}) ", Where)
        End If
        Dim LTableNameVyber As String = String.Empty
        ' A count of zero or less also covers a failed count query, because DajPocetDbfZaznamov
        ' returns 0 when bolachyba is set.
        Dim CelkovyPocetZaznamov As Integer = DajPocetDbfZaznamov(DbfTabulka, NerobProgress, AkaTabulka, bolachyba, WhereVyraz, LTableNameVyber)

        If CelkovyPocetZaznamov <= 0 Then 'znamená chyba alebo neexistujúci objekt
            ProgressDbfZiadneZaznamy(NerobProgress, Vnoreny)
            ProcesIN -= 1
            Exit Sub
        End If
        ' Indexes are refreshed only for top-level imports that own their session, for tDokladFS
        ' types, and for one SQL engine type.
        If (lvlastnyUow Is Nothing) Then

            If PrerusenyImport = False Then
                If GetType(tDokladFS).IsAssignableFrom(XpoTabulka) Then
                    If Me.oAplikaciaData.SQLEngine() = eSQLEngineType.mySql_8_MY Then

                        ObnovVfpIndexyDokladov()
                    End If
                End If
            End If
        End If
        ProgressDbfUvod(DbfTabulka, XpoTabulka, NerobProgress, Vnoreny, CelkovyPocetZaznamov)

        Dim ZaznamIritator As Integer = 0
        Dim RecnoAktualne As Integer = 1
        ' Rounded up, so 1234 records with batches of 500 give 3 batches: recno 1–499... more
        ' exactly recno 1–500, 501–1000 and 1001 onward. The count is taken after the filter while
        ' the ranges use physical recno. For example, 600 filtered records spread over 100000 rows
        ' give 2 batches, and the open-ended last batch still reaches them all.
        Dim PocetDavok As Integer = CInt(Math.Ceiling(CelkovyPocetZaznamov / IntervalWherePocet))
        For Davka = 1 To PocetDavok
            ' The range depends on RecnoAktualne before it is advanced below, so the first batch
            ' starts at recno 1.
            WhereVyraz = DajVfpWhereVyraz(Where, NerobProgress, WhereVyraz, RecnoAktualne, PocetDavok, Davka)

            Dim OrderByy As String = ""
            If ImportHelper IsNot Nothing Then
                If ImportHelper.OrderBy.IsNotEmpty Then
                    OrderByy = ImportHelper.OrderBy
                End If
            End If
            RecnoAktualne += IntervalWherePocet

            Dim lQuery As String = ""
            ' The kmen table is read with a fixed column list, while every other table takes all
            ' columns. Both forms prepend deleted() as del_zaznam.
            If AkaTabulka.ToLower.Contains("\subor\kmen.dbf") Then
                lQuery = String.Format("Select deleted() as del_zaznam,osc,priez,meno,datnar,rodcislo,cop,nastup,vypoved,ulica,mesto,psc from ('{0}') {1}{2}", AkaTabulka, WhereVyraz, OrderByy)
            Else
                lQuery = String.Format("Select deleted() as del_zaznam, * from ('{0}') {1}{2}", AkaTabulka, WhereVyraz, OrderByy)
            End If

            Dim ds As DataSet = VykonajQuery(DbfTabulka, bolachyba, Me.oConnection, lQuery, False, LTableNameVyber, AkaTabulka, NerobProgress, Not Where.IsEmpty)

            ' Rows are imported only while no read error has occurred in this table. Once
            ' bolachyba is set it stays set for the remaining batches.
            If bolachyba = False Then 'ak sme zatial nenasli chybu v dbf tabulke, tak pustime import
                VykonajImport(DbfTabulka, XpoTabulka, ImportHelper, lvlastnyUow, BezDelete, NerobProgress, Vnoreny, ds, LTableNameVyber, CelkovyPocetZaznamov, ZaznamIritator)
            End If

            If Me.PrerusenyImport Then
                zapisLogovyRiadok($"&WImport zrušený na zázname: {ZaznamIritator}")
                ' After a stop, the summary reports the number of rows processed rather than the
                ' counted total.
                CelkovyPocetZaznamov = ZaznamIritator
                Exit For
            End If
        Next

        ProgressDbfZaver(DbfTabulka, NerobProgress, casImp, Vnoreny, CelkovyPocetZaznamov, Not Where.IsEmpty)

        ProcesIN -= 1
    End Sub

    ''' <summary>
    ''' Obnoví len pomocné indexy. Prvý index dokladov ostáva bez zmeny po vytvorení databázy.
    ''' </summary>
    Private Sub ObnovVfpIndexyDokladov()
        ' Uses its own short-lived unit of work. A limit reported by ObnovPreVfp or any exception
        ' is only logged as a warning, and the import continues.
        Try
            Using tempUow As New UnitOfWorkEcoSun(Me.oAplikaciaData)
                If Not IndexyDokladFS.ObnovPreVfp(tempUow) Then
                    zapisLogovyRiadok("&WTabuľka dokladov dosiahla limit indexov MySQL. Import pokračuje s dostupnými indexmi.")
                End If
            End Using
        Catch ex As Exception
            zapisLogovyRiadok("&WPomocné indexy VFP sa nepodarilo obnoviť. Import pokračuje. " & ex.GetBaseException.Message)
        End Try
    End Sub

    Private Sub ProgressDbfZiadneZaznamy(NerobProgress As Boolean, Progress2 As Boolean)
        ' Only a nested import reports a zero count on the secondary progress channel. A top-level
        ' table with no records reports nothing here.
        If Progress2 Then
            If NerobProgress = False Then ImportPriebeh("", "", "0", -10, False, Progress2)
        End If
    End Sub

    Private Sub ProgressDbfUvod(DbfTabulka As String, XpoTabulka As Type, NerobProgress As Boolean, Progress2 As Boolean, CelkovyPocetZaznamov As Integer)
        ' A nested table sends its count with -10. A top-level table first sends -8, then -1 with
        ' the table name, the XPO type name and the count plus one.
        If Progress2 Then
            If NerobProgress = False Then ImportPriebeh("", "", (CelkovyPocetZaznamov).ToString, -10, False, Progress2)
        Else
            ImportPriebeh(String.Empty, String.Empty, String.Empty, -8, False, Progress2)
            ImportPriebeh(String.Format("Import {0}  ", DbfTabulka), XpoTabulka.Name, (CelkovyPocetZaznamov + 1).ToString, -1, True, Progress2)
        End If
    End Sub

    Private Sub ProgressDbfZaver(DbfTabulka As String, NerobProgress As Boolean, CasStart As Date, Progress2 As Boolean, CelkovyPocetZaznamov As Integer, Vnoreny As Boolean)
        Dim text As String = "&W"
        text = ""
        ' Elapsed time and the -3 end signal are sent only for a non-nested run. The record count
        ' line is logged whenever progress output is enabled.
        If Progress2 = False Then
            Dim celCas As TimeSpan = Now - CasStart
            ImportPriebeh(String.Empty, String.Empty, String.Empty, -3, False, Progress2)
            If NerobProgress = False Then zapisLogovyRiadok($"{text}Čas importu: {celCas.ToString("hh\:mm\:ss\.f")}")
        End If

        If NerobProgress = False Then
            zapisLogovyRiadok($"{text}Počet importovaných záznamov z {DbfTabulka}: {CelkovyPocetZaznamov}")
            zapisLogovyRiadok($"{text}*")
        End If


    End Sub

    Private Function DajVfpWhereVyraz(Where As String, NerobProgress As Boolean, WhereVyraz As String, RecnoAktualne As Integer, PocetDavok As Integer, Davka As Integer) As String
        ' Builds the where clause for one batch. With batches of 500, batch 2 of 3 at
        ' RecnoAktualne 501 gives "where ( recno()>=501 And recno()<1001) and (filter) ". The last
        ' batch has no upper bound, and a single batch has no recno condition.
        Dim LWhereRecnoDavky As String
        If PocetDavok = 1 Then
            LWhereRecnoDavky = String.Empty
        Else
            If Davka = PocetDavok Then
                LWhereRecnoDavky = String.Format(" recno()>={0} ", RecnoAktualne)
            Else
                LWhereRecnoDavky = String.Format(" recno()>={0} And recno()<{1}", RecnoAktualne, RecnoAktualne + Me.IntervalWherePocet)
            End If
            If NerobProgress = False Then zapisLogovyRiadok(String.Format("VFP: Rozsah [{0}]={1}", Davka, LWhereRecnoDavky))
        End If

        ' Each of the four branches assigns a value, so the result depends only on the range and
        ' Where, never on the WhereVyraz passed in.
        If Not String.IsNullOrEmpty(LWhereRecnoDavky) And Not String.IsNullOrEmpty(Where) Then
            WhereVyraz = String.Format("where ({0}) and ({1}) ", LWhereRecnoDavky, Where)
        ElseIf Not String.IsNullOrEmpty(LWhereRecnoDavky) And String.IsNullOrEmpty(Where) Then
            WhereVyraz = String.Format("where ({0}) ", LWhereRecnoDavky)
        ElseIf String.IsNullOrEmpty(LWhereRecnoDavky) And Not String.IsNullOrEmpty(Where) Then
            WhereVyraz = String.Format("where ({0}) ", Where)
        ElseIf String.IsNullOrEmpty(LWhereRecnoDavky) And String.IsNullOrEmpty(Where) Then
            WhereVyraz = String.Empty
        End If
        Return WhereVyraz
    End Function

    Private Sub VykonajImport(DbfTabulka As String, XpoTabulka As Type, ImportHelper As DbfImportHelper, lvlastnyUow As UnitOfWorkEcoSun, BezDelete As Boolean, NerobProgress As Boolean, Progress2 As Boolean, ds As DataSet, lTableNameVyber As String, CelkovyPocetZaznamov As Integer, ByRef zaznamI As Integer)
        ' Imports one batch. A session is created here unless the caller supplies one, and only
        ' self-created sessions are committed. The first commit comes after 101 imported rows,
        ' because the check runs before the increment, and each later commit after another 100.
        Dim delZaznam As Boolean = False
        Dim UnitOF As Integer = 0
        Dim impuow As UnitOfWorkEcoSun = Nothing
        Dim progressText As String
        ' The table is taken before the DataSet is disposed. Disposing the DataSet leaves the
        ' table's rows readable.
        Dim tbl As DataTable = ds.Tables(lTableNameVyber)
        ds.Dispose()
        Dim BPSO As Integer = tbl.Rows.Count
        If lvlastnyUow Is Nothing Then
            impuow = CreatNewUow(ImportHelper)
        Else
            impuow = lvlastnyUow
        End If
        impuow.PrebiehaImport = True

        delZaznam = False
        For i = 0 To BPSO - 1
            ' Checked before every row, so a cancel takes effect between rows and not inside
            ' ImportRiadok.
            If PrerusenyImp() Then Exit For
            ' zaznamI is passed by reference and carries on across batches, so progress reads
            ' 501/1234 at the start of batch 2. Deleted rows are counted too.
            zaznamI += 1
            progressText = String.Format("({0}/{1}) ", zaznamI, CelkovyPocetZaznamov)
            If NerobProgress = False Then
                ImportPriebeh(String.Format("{0} -> {1}  {2}", DbfTabulka.ToUpper, XpoTabulka.Name, progressText), "", String.Empty, zaznamI, False, Progress2)
            End If

            ' With BezDelete, del_zaznam is never read and every row is imported.
            If BezDelete = False Then delZaznam = CBool(tbl.Rows(i)("del_zaznam"))

            If Not delZaznam Then
                If ImportHelper IsNot Nothing Then
                    ImportHelper.Priebeh = progressText
                End If
                If impuow IsNot Nothing Then impuow.WriteLog = False

                ImportRiadok(tbl.Rows.Item(i), XpoTabulka, impuow, ImportHelper)
                ' A caller-supplied session is never committed or replaced here, but the counter
                ' still resets.
                If UnitOF = IntervalUnitOfWork Then
                    If lvlastnyUow Is Nothing Then
                        UowCommitAndDispose(impuow)
                        impuow = CreatNewUow(ImportHelper)
                    End If
                    UnitOF = 0
                End If
                UnitOF += 1
            End If


        Next
        tbl.Dispose()

        ' The final commit also runs after a cancel, so rows already passed to ImportRiadok are
        ' saved.
        If lvlastnyUow Is Nothing Then
            If impuow IsNot Nothing Then

                UowCommitAndDispose(impuow)
            End If
        End If
    End Sub

    Private Sub UowCommitAndDispose(impuow As UnitOfWorkEcoSun)
        ' The cached administrator belongs to the session being disposed, so it is cleared here.
        ' CreatNewUow fetches it again for the next session.
        impuow.CommitChanges()
        If lOrginalOID.LAdministrator IsNot Nothing Then
            lOrginalOID.LAdministrator = Nothing
        End If
        impuow.FlushChanges()
        impuow.Disconnect()
        impuow.Dispose()
    End Sub

    Private Sub ZapisUvodnyLog(DbfTabulka As String, XpoTabulka As Type, AkaTabulka As String, NerobProgress As Boolean, Vnoreny As Boolean)
        ' Writes the three-line header for a table, naming the source and target years for yearly
        ' XPO types. Nothing is written when progress output is off.
        If NerobProgress Then Exit Sub

        Dim text As String = "&W"
        text = ""

        Dim text2 As String = String.Empty
        ' text2 stays empty for types that do not derive from XPCustomObject.
        If XpoTabulka.IsSubclassOf(GetType(XPCustomObject)) Then
            If XpoTabulka.IsSubclassOf(GetType(XpoEcoSunRocna)) Or XpoTabulka.IsSubclassOf(GetType(XpoEcoSunPrilohaRocna)) Then
                text2 = String.Format(" z VFP roku {0} do roku {1}", RokImp, Me.oAplikaciaData.ROT.AppRok.Rok)
            Else
                text2 = "VFP ObneDor do nadročných dát"
            End If
        End If
        zapisLogovyRiadok($"{text}*")
        zapisLogovyRiadok($"{text}Importujem tabuľku: {AkaTabulka}")
        zapisLogovyRiadok($"{text}Importujem dáta {DbfTabulka} {text2} ")
    End Sub

    ''' <summary>
    ''' Na danej tabuľke urobíme Select Count a vrátime počet riadkov
    ''' </summary>
    Private Function DajPocetDbfZaznamov(DbfTabulka As String, NerobProgress As Boolean, AkaTabulka As String, ByRef bolachyba As Boolean, Where1 As String, ByRef lTableNameVyber As String) As Integer
        Dim lQuery As String
        ' Runs a CNT(0) query with the same where clause as the import. Returns 0 on failure or an
        ' empty result, so a positive value means the count succeeded. The count is logged only
        ' for unfiltered tables.
        Dim CelkovyPocetZaznamov As Integer = 0
        Dim ds As DataSet = Nothing
        lQuery = String.Format("select CNT(0) as pocet from ('{0}') {1}", AkaTabulka, Where1)
        ds = VykonajQuery(DbfTabulka, bolachyba, Me.oConnection, lQuery, True, lTableNameVyber, AkaTabulka, NerobProgress, Not Where1.IsEmpty)
        If bolachyba = False Then
            If ds IsNot Nothing Then
                Dim CNT As DataTable = ds.Tables(DbfTabulka)
                If CNT.Rows.Count > 0 Then
                    CelkovyPocetZaznamov = CInt(CNT.Rows.Item(0)("pocet"))
                    If NerobProgress = False Then
                        If Where1.IsEmpty Then
                            zapisLogovyRiadok($"&WPočet záznamov v {lTableNameVyber}: {CNT.Rows.Item(0)("pocet")}")
                        End If
                    End If
                End If
                CNT.Dispose()
                ds.Dispose()
            End If
        End If
        Return CelkovyPocetZaznamov
    End Function

    Private Function PrerusenyImp() As Boolean

        ' Returns True and sets PrerusenyImport when either the UI cancel flag or PrerusenyImport
        ' is set. For a UI-only cancel, handlers of ImportLog may set lContinue to False, which
        ' clears the cancel flag and returns False so the import goes on.
        Dim ss As Boolean = False
        If PomocneFunkcie.ProgressCancelled Or PrerusenyImport Then
            Dim lContinue As Boolean = True
            If PrerusenyImport = False Then
                RaiseEvent ImportLog(String.Empty, lContinue)
                If Not lContinue Then
                    PomocneFunkcie.ProgressCancelled = False
                End If
            End If

            If lContinue = True Then
                PomocneFunkcie.ProgressCancelled = False
                PrerusenyImport = True
                ss = True
            End If
        End If
        Return ss
    End Function

    ''' <summary>
    ''' Vytvorí spojenie, alebo ak už existuje, tak ho uzatvorí a vytvorí nové
    ''' </summary>
    Protected Sub UrobVfpConnection(cesta As String)

        ' The folder is the Data Source, and tables are then addressed by full path in each query.
        Dim lVfpConstring = "Provider=VFPOLEDB.1;Data Source=" & cesta
        If oConnection Is Nothing Then
            oConnection = New OleDb.OleDbConnection(lVfpConstring)
            Me.oConnection.Open()
            oVfpconstring = lVfpConstring
        Else
            If oVfpconstring <> lVfpConstring Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = New OleDb.OleDbConnection(lVfpConstring)
                Me.oConnection.Open()
                oVfpconstring = lVfpConstring
            End If
        End If
        ' SET DELETED ON is applied on every call, whether the connection was reused or reopened.
        Dim command As New OleDb.OleDbCommand("Set Deleted on", oConnection)

        command.ExecuteNonQuery()
    End Sub

    Function DataRok(ModulCesta As String, Optional rok As String = "") As String
        Dim text1 As String
        ' Appends "Rok" and the year to ModulCesta, which must already end with a separator; "X\"
        ' with rok "N" gives "X\RokN". Without a year, ModulCesta is returned unchanged.
        If String.IsNullOrEmpty(rok) Then
            text1 = String.Format("{0}", ModulCesta)
        Else
            text1 = String.Format("{0}Rok{1}", ModulCesta, rok)
        End If

        Return text1
    End Function

    Function DataRokSubor(ModulCesta As String, Optional rok As String = "") As String
        Dim text1 As String
        ' Gives "X\subor" without a year, or "X\RokN\subor" with year N.
        If String.IsNullOrEmpty(rok) Then
            text1 = String.Format("{0}subor", ModulCesta)
        Else
            text1 = String.Format("{0}Rok{1}\subor", ModulCesta, rok)
        End If

        Return text1
    End Function

    Function DataRokSuborSklad(ModulCesta As String, Optional rok As String = "", Optional sklad As String = "") As String
        Dim text1 As String
        ' Same as DataRokSubor with the sklad folder appended. An empty sklad leaves a trailing
        ' separator.
        If String.IsNullOrEmpty(rok) Then
            text1 = String.Format("{0}subor\{1}", ModulCesta, sklad)
        Else
            text1 = String.Format("{0}Rok{1}\subor\{2}", ModulCesta, rok, sklad)
        End If

        Return text1
    End Function

    Function DataRokCisel(ModulCesta As String, Optional rok As String = "") As String
        Dim text1 As String
        ' Gives the cisel folder under ModulCesta, or under its RokN folder when a year is given.
        If String.IsNullOrEmpty(rok) Then
            text1 = String.Format("{0}cisel", ModulCesta)
        Else
            text1 = String.Format("{0}Rok{1}\cisel", ModulCesta, rok)
        End If

        Return text1
    End Function


    Function DataRokEcosunNet(ModulCesta As String, Optional rok As String = "") As String
        Dim text1 As String
        ' Gives the ExportEcosunNet folder under ModulCesta, or under its RokN folder when a year
        ' is given.
        If String.IsNullOrEmpty(rok) Then
            text1 = String.Format("{0}ExportEcosunNet", ModulCesta)
        Else
            text1 = String.Format("{0}Rok{1}\ExportEcosunNet", ModulCesta, rok)
        End If

        Return text1
    End Function

    Function DajFoxChybu(ex As Exception, oznam As Boolean, Optional AkaTabulka As String = "") As eDbfChyba
        ' Classifies the failure by the provider's message text. Only the decimal-value message
        ' returns DecimalValue, and every other message returns Iná. With oznam, two error lines
        ' naming the repair program and table are logged.
        Dim lChyba As eDbfChyba = eDbfChyba.Iná

        Dim CoVratim As String = ex.Message
        If CoVratim.Contains("The provider could not determine the Decimal value.") Then
            If oznam Then
                zapisLogovyRiadok("&CDBF tabuľku je nutné opraviť.")
                zapisLogovyRiadok("&CSpustite SunDotNetFixDbf.exe " & AkaTabulka & " 2 ")

            End If
            lChyba = eDbfChyba.DecimalValue
        ElseIf CoVratim.Contains("variable") Then

        End If

        Return lChyba

    End Function

    Public Sub ImportPriebeh(info1 As String, Optional info2 As String = "", Optional info3 As String = "", Optional infoValue As Integer = 0, Optional Cancel As Boolean = False, Optional Progress2 As Boolean = False)
        ' Only forwards its arguments to ImportPriebehEvent; the optional defaults apply for
        ' omitted values.
        RaiseEvent ImportPriebehEvent(info1, info2, info3, infoValue, Cancel, Progress2)
    End Sub

    Function DajVyrazPreHladanie(VyrazHladany As String) As String
        ' Builds a VFP string literal. Text is wrapped in double quotes, or in single quotes if it
        ' contains a double quote. If it contains both, Chr() codes are concatenated. Empty or
        ' null input yields an empty string.
        Dim vystup As String = String.Empty
        If Not String.IsNullOrEmpty(VyrazHladany) Then
            If Not VyrazHladany.Contains(ControlChars.Quote) Then
                vystup = String.Format("{0}{1}{2}", ControlChars.Quote, VyrazHladany, ControlChars.Quote)
                Return vystup
            Else
                If Not VyrazHladany.Contains("'") Then
                    vystup = String.Format("{0}{1}{2}", "'"c, VyrazHladany, "'"c)
                    Return vystup
                Else
                    vystup = UpravRetazec(VyrazHladany)
                    Return vystup
                End If
            End If
        Else
            Return vystup
        End If
    End Function

    Private Function UpravRetazec(lRetazec As String) As String
        Dim vystup As String = String.Empty
        For i = 0 To lRetazec.Length - 1
            ' Asc uses the ANSI code page. For example, a"b gives Chr(97)+Chr(34)+Chr(98).
            vystup &= "Chr(" & Asc(lRetazec.Substring(i, 1)).ToString & ")"
            If i < lRetazec.Length - 1 Then vystup &= "+"
        Next
        Return vystup
    End Function

    Function DajTypUctu(typ As String) As eTypUctu
        ' Maps one-letter account codes; any other value, including empty, gives Nedefinovaný.
        Select Case typ
            Case "A"
                Return eTypUctu.Aktívny
            Case "P"
                Return eTypUctu.Pasívny
            Case "N"
                Return eTypUctu.Nákladový
            Case "V"
                Return eTypUctu.Výnosový
            Case "?"
                Return eTypUctu.Podsúvahový
            Case "Z"
                Return eTypUctu.Začiatočný
            Case Else
                Return eTypUctu.Nedefinovaný

        End Select
    End Function

    ''' <summary>
    ''' Plain carrier of a task code and return values. Only NavratText is initialised, and the
    ''' other fields keep their defaults.
    ''' </summary>
    Class ImpNetRozne
        Public CoRobim As eImpNetRozne
        Public NavratOid As Guid
        Public NavratText As String
        Public NavratText2 As String
        Public Cislo1 As Integer

        Public Sub New()
            NavratText = String.Empty
        End Sub
    End Class

    Function GenerujObjektZDBF(CsetDbfTabulka As String) As String
        ' Generates VB source for a VfpDbf subclass with one read-only property per column. The
        ' rows are copied into TempTable.dbf with the file's folder as Data Source, and the schema
        ' is read back. Needs ObneDorTemp, which Inicializuj sets. A missing file logs an error
        ' and returns an empty string.
        Dim vystup As String = String.Empty
        Dim CestaDBFSuboru As String = CsetDbfTabulka
        Dim infosubor As New FileInfo(CestaDBFSuboru)
        Dim lconstring = "Provider=VFPOLEDB.1;Data Source=" & infosubor.DirectoryName
        Using connection As New OleDb.OleDbConnection(lconstring)
            If Not My.Computer.FileSystem.FileExists(CestaDBFSuboru) Then
                ImportPriebeh(zapisLogovyRiadok("&CNenašiel som tabuľku: " & CestaDBFSuboru), String.Empty, " ", -6, False, False)
                Return String.Empty
            End If

            ' "KMEN.DBF" is lowered and title-cased to "Kmen.Dbf", and removing ".Dbf" leaves the
            ' class name "Kmen".
            Dim lTypeName As String = Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(infosubor.Name.ToLower).Replace(".Dbf", String.Empty)
            vystup = $"Public Class {lTypeName}" & vbNewLine
            vystup &= "Inherits VfpDbf" & vbNewLine & vbNewLine
            vystup &= "Public Sub New()" & vbNewLine & "MyBase.New()" & vbNewLine & "End Sub" & vbNewLine & vbNewLine
            connection.Open()

            Using command As New OleDb.OleDbCommand("Set Deleted On", connection)


                command.ExecuteNonQuery()

                Dim sqlSelect As String = "Select  * from " & CestaDBFSuboru
                Dim TempTable As String = ObneDorTemp & "TempTable.dbf"
                If My.Computer.FileSystem.FileExists(TempTable) Then
                    My.Computer.FileSystem.DeleteFile(TempTable)
                End If

                Dim lsqlSelect As String

                lsqlSelect = String.Empty
                lsqlSelect = sqlSelect & " into table ('" & TempTable & "')" & vbNewLine
                command.CommandText = lsqlSelect
                command.ExecuteNonQuery()

                sqlSelect = "select * from  ('" & TempTable & "') where (.f.) "

                Dim ds As New DataSet()
                command.CommandText = sqlSelect

                Dim reader As OleDb.OleDbDataReader = command.ExecuteReader()

                ' Retrieve the schema
                Dim tableSchema As DataTable = reader.GetSchemaTable()
                Dim stlpecMeno As String = String.Empty
                Dim stlpecDatovyTyp As String = String.Empty
                Dim PresicePrecision As Integer = 0
                Dim PresiceScale As Integer = 0
                Dim vystupAS As String = String.Empty
                Dim vystupAS1 As String = String.Empty
                Dim vystupAS2 As String = String.Empty
                For Each thisColumn As DataRow In tableSchema.Rows

                    stlpecMeno = thisColumn("ColumnName").ToString
                    stlpecDatovyTyp = thisColumn("DataType").ToString
                    PresicePrecision = CInt(thisColumn("NumericPrecision"))
                    PresiceScale = CInt(thisColumn("NumericScale"))
                    vystupAS1 = "("
                    vystupAS2 = ")"
                    ' The getter helper follows the data type: a decimal with scale 0 uses
                    ' GetRowInteger, while the property type still comes from DataType. Unmatched
                    ' types produce a plain parenthesised column name.
                    If stlpecDatovyTyp.ToUpper.Equals("SYSTEM.DECIMAL") Then
                        vystupAS1 = "GetRowDecimal("
                        If PresiceScale = 0 Then vystupAS1 = "GetRowInteger("

                    ElseIf stlpecDatovyTyp.ToUpper.Equals("SYSTEM.DATETIME") Then
                        vystupAS1 = "GetRowDate("
                    ElseIf stlpecDatovyTyp.ToUpper.Equals("SYSTEM.STRING") Then
                        vystupAS1 = "GetRowString("
                        vystupAS2 = ")"
                    ElseIf stlpecDatovyTyp.ToUpper.Equals("SYSTEM.BOOLEAN") Then
                        vystupAS1 = "GetRowBoolean("
                        vystupAS2 = ")"
                    End If

                    vystup &= $"Public Overridable ReadOnly Property {stlpecMeno} As {stlpecDatovyTyp.Replace("System.", String.Empty)}" & vbNewLine
                    vystup &= "Get" & vbNewLine
                    ' A Decimal column "suma" with scale 2 gives "return GetRowDecimal("suma")".
                    vystup &= $"return {vystupAS1}""" & stlpecMeno & $"""{vystupAS2}" & vbNewLine
                    vystup &= "End Get" & vbNewLine
                    vystup &= "End Property" & vbNewLine & vbNewLine
                Next
                tableSchema.Clear()
                tableSchema.Dispose()

                reader.Close()
                ' The temp table is deleted here without a "use in", unlike UrobSelectSPoliami.
                If My.Computer.FileSystem.FileExists(TempTable) Then
                    My.Computer.FileSystem.DeleteFile(TempTable)
                End If
            End Using
        End Using
        vystup &= "End Class" & vbNewLine
        Return vystup

    End Function

    Sub DajKoniecImport()
        ' Raises KoniecImport; nothing else in the class raises it.
        RaiseEvent KoniecImport()
    End Sub

#Region "IDisposable Support"
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' Clears the administrator reference and disposes the RichTextBox, each guarded by a null
        ' check. The log writer is closed by KoniecImportu, not here.
        If Not Me.disposedValue Then
            If disposing Then
            End If
        End If
        If Me.lOrginalOID IsNot Nothing Then
            Me.lOrginalOID.LAdministrator = Nothing
            lOrginalOID = Nothing
        End If
        If _rtfbox IsNot Nothing Then
            _rtfbox.Dispose()
            _rtfbox = Nothing
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Standard dispose pattern: release resources, then stop the finaliser from running.
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Private disposedValue As Boolean

    ''' <summary>
    ''' Settings read by the constructor: Cesta becomes the source folder and Rok the year.
    ''' LogujLenChyby defaults to True, so by default only lines carrying &amp;C, &amp;V or &amp;W
    ''' are written.
    ''' </summary>
    Public Class ImportVfpEcosunParametre
        Public Property LogujLenChyby As Boolean = True
        Public Property Cesta As String = String.Empty
        Public Property RokAppData As String = String.Empty
        Public Property Rok As String = String.Empty
        Public Property NajvyssiRok As Boolean
        Public Property PokracovatNapriekChybe As Boolean
    End Class

    ''' <summary>
    ''' Per-table state passed to ImportRiadok and to CreatNewUow. It holds references to XPO
    ''' objects, and only Sklad is reloaded when a new session starts.
    ''' </summary>
    Public Class DbfImportHelper
        Public UctZavDefiniciaRiadok As tUctZavDefiniciaRiadok
        Public Hladane_Z_r1 As String
        Public ktorysklad As String
        Public ktoreObdobie As String
        Private _sklad As tSklad
        Private _skladGuid As Guid

        Public Property Sklad As tSklad
            Get
                Return _sklad
            End Get
            Set(ByVal value As tSklad)
                _sklad = value
                If _sklad IsNot Nothing Then
                    _skladGuid = _sklad.Oid
                Else
                    _skladGuid = Guid.Empty
                End If
            End Set
        End Property
        Public Property Organizacia As tOrganizacia
        Public Property PolFS As tPolFS

        Public Priebeh As String = String.Empty
        Public Parametre As Object
        Public Property CisRad As tCiselnyRad
        Public Property SkladovaPozicia As tSkladovaPozicia
        Public JeToOK As Boolean = False
        Public TypImp As Integer = 0
        Public Tpoh As eTpoh
        Public lDokladTyp As tDokladTyp
        Public nasielTextKTypuDokladu As Boolean
        Public XpStlpec As String
        Public HladanaCzak As String

        Public Property XpObjekt As XPObjectObneDor

        Public Karta As tKarta
        Public Property DokladOBJ As tDokladOPF
        Public Property DokladCPCD As tDokladCPCD
        Public Property SaldoFS As tSaldo
        Public Property DokladFS As tDokladFS
        Public Property Paragon As tParagon
        Public Property Pripad As tPripad
        Public ShopDKP As String
        Public EAN_ZK As String
        Public OrderBy As String
        Sub PrepniObjekty(pomuow As UnitOfWorkEcoSun)
            ' Loads Sklad again in the new session by its stored Oid. If no object matches,
            ' FindObject returns null, and the setter then resets the stored Oid to empty.
            If Sklad IsNot Nothing Then
                Me.Sklad = DirectCast(pomuow.FindObject(GetType(tSklad), CriteriaOperator.Parse("Oid = ? ", _skladGuid)), tSklad)
            End If
        End Sub

        Sub Dispose()
            ' Clears only Hladane_Z_r1 and Organizacia; the class does not implement IDisposable.
            Me.Hladane_Z_r1 = Nothing
            Organizacia = Nothing

        End Sub

    End Class

#End Region
End Class
