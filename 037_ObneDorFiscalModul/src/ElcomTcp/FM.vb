' Holds the connection settings, device identity, VAT rates and receipt totals of a fiscal printer
' that the program reaches over TCP through a local server process, together with the checks run
' around printing. Device values are read as strings by name through GetProperty and
' GetAccumulator. The Vrat* helpers turn them into identity and version strings, falling back to
' "--- DEMO ---" when a read fails. The FiServ helpers find, start and kill the server process in
' the caller's own Windows session. The date and service-inspection checks show message boxes, and
' their Boolean results decide whether work may continue.
Option Strict On
Imports System.Threading
Imports ObneDor.FiscalModul.Vseobecne
Imports System.IO

Namespace ElcomTcp
Partial Public Class FM
    Private Const VerziaFM As String = "1.11.101"
    Private Const VerziaFMDatum As String = "28.04.2020"
    Private Const NazovFM As String = "Fiscal Modul Elcom EFox"
    Private Const NazovServerProces As String = "fiserv"
    Private Const ChybaClaim As String = "Fiscal Modul Elcom EFox nie je pripojený, alebo je už používaný inou aplikáciou!"
    Private Const ThreadSleepPosliPrikaz As Integer = 10
    Private Const ThreadSleepObtainProcess As Integer = 1000
    Private Const TimeOutPing As Integer = 10000

    ''' <summary>
    ''' Thresholds compared with FirmwareNum and ProtokolNum, as TlacitTransactionID does. Those
    ''' properties fall back to 999 on an unparsable version, so a demo connection passes every such
    ''' threshold.
    ''' </summary>
    Private Const constFirmware_UhradyFa As Double = 3.072
    Private Const constFirmware_PrintTransactionID As Double = 3.0832
    Private Const constProtokol_PlatcaDane As Double = 0.45

    Private Const ChybaOtvorenyKryt As String = "Tlačiareň má otvorený kryt!"
    Private Const ChybaSkoroPapier As String = "V tlačiarni dochádza papier!"
    Private Const ChybaPapier As String = "V tlačiarni chýba papier!"

    Private Const TimeOutVseobecny As Integer = 10000
    Private Const TimeOutResetPrinter As Integer = 25000
    Private Const TimeOutParagon As Integer = 180000
    Private Const TimeOutJournal As Integer = 25000
    Private Const TimeOutJournalRec As Integer = 15000
    Private Const TimeOutJournalExport As Integer = 300000
    Private Const TimeOutFiscalMemoryTable As Integer = 600000

    ''' <summary>
    ''' Link to the printer server; UkladatTcpLog forwards its log switch to it.
    ''' </summary>
    Private Tcp As TcpIO
    Private Uspora As UspornyRezim

    'pouzite v UlozPoslednyDoklad
    Private UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPred As String
    Private UlozPoslednyDokladNaDisk_TextZurnalPocetRiadovPo As String
    Private UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPred As String
    Private UlozPoslednyDokladNaDisk_BinaryZurnalPocetRiadovPo As String

    Private TreningovyRezimZapnuty As Boolean

    ''' <summary>
    ''' These three flags are set by ServisnyZasahKontrola when the device reports the matching
    ''' inspection request, and they are never cleared in this class.
    ''' </summary>
    Private VyzadovanaServisnaPrehliadkaPlanovana As Boolean
    Private VyzadovanaServisnaPrehliadkaBateria As Boolean
    Private VyzadovanaServisnaPrehliadkaPamat As Boolean

    Private _OK As Boolean
    Private _Pripojene As Boolean
    Private _CestaHDD As String
    Private _Adresa As String
    Private _TcpPort As Integer
    Private _ComPort As String
    Private _IdPC As String
    Private _IdUzivatel As String

    'typy tlace pre tcp 
    Private _SirkaTlace As Integer
    Private _TypTlaciarne As Integer

    Private _Paragon As Paragon
    Private _ParagonInfo As Paragon
    Private _UhradaFaMulti As UhradaFaMulti

    Private _Paragon_Cislo As Integer
    Private _Paragon_CisloDU As Integer

    Private _Paragon_VytlacenyOK As Boolean

    Private _DPH_A As Double
    Private _DPH_B As Double
    Private _DPH_C As Double
    Private _DPH_ZHora As Boolean

    ''' <summary>
    ''' Forwards to Tcp.LogZapnuty. While Tcp is Nothing, the getter reads False and the setter
    ''' silently does nothing.
    ''' </summary>
    Private Property UkladatTcpLog() As Boolean
        Get
            If Tcp IsNot Nothing Then Return Tcp.LogZapnuty Else Return False
        End Get
        Set(ByVal value As Boolean)
            If Tcp IsNot Nothing Then Tcp.LogZapnuty = value
        End Set
    End Property

    Private _Firmware As String
    Public ReadOnly Property Firmware() As String
        Get
            Return _Firmware
        End Get
    End Property

    Public ReadOnly Property FirmwareNum() As Double
        Get
            Try
                ' Dots become commas and underscores are dropped before parsing with the current
                ' culture. For example "3.07_2" becomes "3,072", which a comma-decimal culture
                ' reads as 3.072. Any failure, including the "--- DEMO ---" placeholder, returns
                ' 999.
                Return System.Convert.ToDouble(Firmware.Replace(".", ",").Replace("_", ""))
            Catch ex As Exception
                Return 999
            End Try
        End Get
    End Property

    Private _Protokol As String
    Public ReadOnly Property Protokol() As String
        Get
            Return _Protokol
        End Get
    End Property

    Public ReadOnly Property ProtokolNum() As Double
        Get
            Try
                ' Parsed the same way as FirmwareNum but without removing underscores, and 999
                ' again on failure.
                Return System.Convert.ToDouble(Protokol.Replace(".", ","))
            Catch ex As Exception
                Return 999
            End Try
        End Get
    End Property


    Private _SN As String
    Public ReadOnly Property SN() As String
        Get
            Return _SN
        End Get
    End Property

    Private _DKP As String
    Public ReadOnly Property DKP() As String
        Get
            Return _DKP
        End Get
    End Property

    Private _IcDPH As String
    Public ReadOnly Property IcDPH() As String
        Get
            Return _IcDPH
        End Get
    End Property

    Public Shared ReadOnly Property Verzia() As String
        Get
            Return VerziaFM
        End Get
    End Property

    Public Shared ReadOnly Property Nazov() As String
        Get
            Return NazovFM
        End Get
    End Property

    Public Shared ReadOnly Property VerziaDatum() As String
        Get
            Return VerziaFMDatum
        End Get
    End Property

    Public ReadOnly Property OK() As Boolean
        Get
            Return _OK
        End Get
    End Property

    Public ReadOnly Property Pripojene() As Boolean
        Get
            Return _Pripojene
        End Get
    End Property

    Public ReadOnly Property CestaHDD() As String
        Get
            Return _CestaHDD
        End Get
    End Property

    Public ReadOnly Property Adresa() As String
        Get
            Return _Adresa
        End Get
    End Property

    Public ReadOnly Property TcpPort() As Integer
        Get
            Return _TcpPort
        End Get
    End Property

    Public ReadOnly Property ComPort() As String
        Get
            Return _ComPort
        End Get
    End Property

    Public ReadOnly Property IdPC() As String
        Get
            Return _IdPC
        End Get
    End Property

    Public ReadOnly Property IdUzivatel() As String
        Get
            Return _IdUzivatel
        End Get
    End Property

    Public ReadOnly Property SirkaTlace() As Integer
        Get
            Return _SirkaTlace
        End Get
    End Property

    Public ReadOnly Property TypTlaciarne() As Integer
        Get
            Return _TypTlaciarne
        End Get
    End Property

    Public ReadOnly Property Paragon_Cislo() As Integer
        Get
            Return _Paragon_Cislo
        End Get
    End Property

    Public ReadOnly Property Paragon_CisloDU() As Integer
        Get
            Return _Paragon_CisloDU
        End Get
    End Property

    Public ReadOnly Property Paragon_VytlacenyOK() As Boolean
        Get
            Return _Paragon_VytlacenyOK
        End Get
    End Property

    Private _JeMoznyPredaj As Boolean
    Private _LCDPocetZnakov As Integer
    Private _Zdielanie As Boolean
    Private _JeMoznyPredajVratneObaly As Boolean
    Private _JeMoznyPredajUhradaFa As Boolean

    Private _Nastavenia As Nastavenia
    Private ReadOnly Property Nastavenia() As Nastavenia
        Get
            Return _Nastavenia
        End Get
    End Property


    'paragon
    Private ReadOnly Property Paragon() As Paragon
        Get
            Return _Paragon
        End Get
    End Property

    Public ReadOnly Property ParagonInfo() As Paragon
        Get
            ' Created lazily with an empty ID on first read, so callers always get an instance
            ' even before any receipt exists.
            If _ParagonInfo Is Nothing Then
                _ParagonInfo = New Paragon("", Me)
            End If

            Return _ParagonInfo
        End Get
    End Property

    ''' <summary>
    ''' Friend, so other types in the assembly can record the last receipt total that
    ''' ParagonPosledny_SumaCelkom exposes.
    ''' </summary>
    Friend _ParagonPosledny_SumaCelkom As Double

    Private ReadOnly Property UhradaFaMulti() As UhradaFaMulti
        Get
            Return _UhradaFaMulti
        End Get
    End Property

    ''' <summary>
    ''' This property and the Paragon_* and ParagonUhradaFa* totals below return "" or 0 while no
    ''' receipt object exists, instead of throwing.
    ''' </summary>
    ReadOnly Property Paragon_ID() As String
        Get
            If Paragon Is Nothing Then Return "" Else Return Paragon.ID
        End Get
    End Property

    ReadOnly Property ParagonUhradaFa_ID() As String
        Get
            If UhradaFaMulti Is Nothing Then Return "" Else Return UhradaFaMulti.ID
        End Get
    End Property

    ReadOnly Property ParagonPosledny_SumaCelkom() As Double
        Get
            Return _ParagonPosledny_SumaCelkom
        End Get
    End Property

    Public ReadOnly Property ParagonUhradaFaMulti_SumaCelkom() As Double
        Get
            If UhradaFaMulti Is Nothing Then Return 0 Else Return UhradaFaMulti.SumaCelkom
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaCelkom
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_A() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaCelkom_A
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_B() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaCelkom_B
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_C() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaCelkom_C
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_0() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaCelkom_0
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_A() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaDPH_A
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_B() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaDPH_B
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_C() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaDPH_C
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaBez_A() As Double
        Get
            ' The net amount is derived as gross minus VAT for the rate. For example, a gross of
            ' 12.00 with VAT 2.00 gives 10.00.
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaCelkom_A - Paragon.SumaDPH_A
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaBez_B() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaCelkom_B - Paragon.SumaDPH_B
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaBez_C() As Double
        Get
            If Paragon Is Nothing Then Return 0 Else Return Paragon.SumaCelkom_C - Paragon.SumaDPH_C
        End Get
    End Property



    Public ReadOnly Property DPH_A() As Double
        Get
            Return _DPH_A
        End Get
    End Property

    Public ReadOnly Property DPH_B() As Double
        Get
            Return _DPH_B
        End Get
    End Property

    Public ReadOnly Property DPH_C() As Double
        Get
            Return _DPH_C
        End Get
    End Property

    Public Property DPH_ZHora() As Boolean
        Get
            Return _DPH_ZHora
        End Get
        Set(ByVal value As Boolean)
            _DPH_ZHora = value
        End Set
    End Property

    Private _paragon_Design As Integer
    Public Property Paragon_Design() As Integer
        Get
            Return _paragon_Design
        End Get
        Set(ByVal value As Integer)
            ' Only the values 1 to 4 are stored; any other value is ignored without error, and the
            ' field stays 0 until a valid value is set.
            If value > 0 And value < 5 Then
                _paragon_Design = value
            End If
        End Set
    End Property

    Public ReadOnly Property JeMoznyPredaj() As Boolean
        Get
            Return _JeMoznyPredaj
        End Get
    End Property

    Public ReadOnly Property LCDPocetZnakov() As Integer
        Get
            Return _LCDPocetZnakov
        End Get
    End Property

    Public ReadOnly Property Zdielanie() As Boolean
        Get
            Return _Zdielanie
        End Get
    End Property

    Public ReadOnly Property ParagonUlozitTextovuKopiu() As Boolean
        Get
            ' In training mode no text copy of the receipt is kept; otherwise the copy is always
            ' allowed.
            If TreningovyRezimZapnuty Then
                Return False
            Else
                'VB.Net cez TcpFiServ moze vzdy nahrat text suborz na ucely emailovania
                Return True
            End If
        End Get
    End Property

    Public ReadOnly Property JeMoznyPredajVratneObaly() As Boolean
        Get
            Return _JeMoznyPredajVratneObaly
        End Get
    End Property

    Public ReadOnly Property JeMoznyPredajUhradaFa() As Boolean
        Get
            Return _JeMoznyPredajUhradaFa
        End Get
    End Property

    ''' <summary>
    ''' The ProtocolVersion property holds the protocol and the firmware separated by a space. This
    ''' method keeps the part before the first space, so a value shaped "P (F)" yields "P".
    ''' </summary>
    Private Function VratProtokol() As String
        Dim V As String = ""
        Dim Sem As String = "--- DEMO ---"

        If Not GetProperty("ProtocolVersion", V) Then Return Sem

        Sem = V.Split(CChar(" "))(0)
        Return Sem
    End Function

    Private Function VratFirmware() As String
        Dim V As String = ""
        Dim Sem As String = "--- DEMO ---"

        If Not GetProperty("ProtocolVersion", V) Then Return Sem

        ' Takes the second space-separated token and strips its parentheses, so "P (F)" yields
        ' "F".
        Sem = V.Split(CChar(" "))(1).Replace("(", "").Replace(")", "")
        Return Sem
    End Function

    Private Function VratSN() As String
        Dim V As String = ""
        If Not GetProperty("SerialNumber", V) Then Return "--- DEMO ---" Else Return V
    End Function

    Private Function VratDKP() As String
        Dim V As String = ""
        If Not GetAccumulator("FP_GD_PRINTER_ID", V) Then Return "--- DEMO ---"
        ' The printer ID accumulator is reduced to its digits with IbaCisla before it is returned.
        V = IbaCisla(V)
        Return V
    End Function

    Private Function VratIcDPH() As String
        Dim V As String = ""
        If Not GetAccumulator("FP_GD_TPN_ID", V) Then Return "--- DEMO ---"
        Return V
    End Function

    Private Function ZaDenPocetBlockov() As Integer
        Dim V As String = ""

        ' Returns 0 both when the counter cannot be read and when its text is not an integer, so 0
        ' does not prove that no receipts were issued.
        If GetAccumulator("FP_GD_FISCAL_REC_CNT", V) = False Then Return 0

        Dim Cislo As Integer
        Try
            Cislo = Convert.ToInt32(V)
        Catch
            Cislo = 0
        End Try

        Return Cislo
    End Function

    ''' <summary>
    ''' The cover is checked before the paper, so at most one error box is shown. A nearly empty
    ''' roll does not block printing here.
    ''' </summary>
    Private Function TestTlaciarnePredTlacou() As Boolean
        If TestOtvorenyKryt() Then
            MBx(ChybaOtvorenyKryt)
            Return False
        End If

        If TestPapierChyba() Then
            MBx(ChybaPapier)
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' These status tests count only the exact value "1" as true. A failed read is treated as "not
    ''' open" or "paper present".
    ''' </summary>
    Private Function TestOtvorenyKryt() As Boolean
        Dim Sem As Boolean = False
        Dim V As String = ""

        If GetProperty("CoverOpen", V) Then
            If V = "1" Then Sem = True
        End If

        Return Sem
    End Function

    Private Function TestPapierChyba() As Boolean
        Dim Sem As Boolean = False
        Dim V As String = ""

        If GetProperty("RecEmpty", V) Then
            If V = "1" Then Sem = True
        End If

        Return Sem
    End Function

    Private Function TestPapierSkoroChyba() As Boolean
        Dim Sem As Boolean = False
        Dim V As String = ""

        If GetProperty("RecNearEnd", V) Then
            If V = "1" Then Sem = True
        End If

        Return Sem
    End Function

    Private Sub NacitajBuduce_ParagonCislo_CisloDU()
        Dim V As String = ""
        ' The next receipt number is the fiscal receipt counter plus one, and the next
        ' daily-closure number is the closure counter plus one. For example, a counter of 41 gives
        ' 42. When a read fails, the earlier value of the field is kept.
        If GetAccumulator("FP_GD_FISCAL_REC_CNT", V) Then _Paragon_Cislo = Convert.ToInt32(V) + 1

        Dim VDU As String = ""
        If GetAccumulator("FP_GD_Z_REPORT_RCD_CNT", VDU) Then _Paragon_CisloDU = Convert.ToInt32(VDU) + 1
    End Sub

    ''' <summary>
    ''' The printer variant picks which font line-length property to read: variant 1 uses font A and
    ''' variant 2 uses font B. Any other variant, a failed read or an unparsable answer falls back
    ''' to 40 characters.
    ''' </summary>
    Private Function PocetZnakovNaRiadok() As Integer
        Dim Pred As Integer = 40
        Dim StrCommand As String = String.Empty
        Dim StrResult As String = String.Empty
        Dim Cislo As Integer = 0

        Select Case VratTypTlaciarne()
            Case 1 : StrCommand = "FontALineLength"
            Case 2 : StrCommand = "FontBLineLength"
            Case Else : Return Pred
        End Select

        If Not GetProperty(StrCommand, StrResult) Then Return Pred

        Try
            Cislo = Convert.ToInt32(StrResult)
        Catch
            Cislo = Pred
        End Try

        Return Cislo
    End Function

    Private Function VratTypTlaciarne() As Integer
        Dim StrResult As String = String.Empty
        Dim Cislo As Integer = 0

        ' Returns 0 when the variant cannot be read or parsed, which PocetZnakovNaRiadok then
        ' treats as an unknown variant.
        If Not GetProperty("PrinterVariant", StrResult) Then Return 0
        Try
            Cislo = Convert.ToInt32(StrResult)
        Catch
            Return 0
        End Try

        Return Cislo
    End Function

    ''' <summary>
    ''' Cuts a leading bracketed tag and then a braced tag, each together with the one character
    ''' after its closing sign. For example "[E5] {x} No paper" becomes "{x} No paper" and then "No
    ''' paper". Text is cut only when it contains both signs of a pair.
    ''' </summary>
    Private Function UpravErrorText(ErrorText As String) As String
        Dim Vysl As String = ErrorText.Trim()

        If Vysl.Contains("[") And Vysl.Contains("]") Then
            Vysl = Vysl.Substring(Vysl.IndexOf("]") + 2)
        End If

        If Vysl.Contains("{") And Vysl.Contains("}") Then
            Vysl = Vysl.Substring(Vysl.IndexOf("}") + 2)
        End If

        Return Vysl
    End Function

    Private Function FiServJeSpusteny() As Boolean
        Dim Sem As Boolean = False

        ' Only processes in the same session as this program are considered, matching the scope
        ' FiServKill uses.
        Dim SessionCurrent As Integer = Process.GetCurrentProcess().SessionId

        For Each Proc As Process In Process.GetProcesses()
            ' The name match ignores case and is limited to the caller's Windows session, so
            ' server processes in other terminal sessions are neither counted nor killed. Under
            ' Mono a process that ends while the list is read throws on ProcessName; it is skipped.
            Try
                If Proc.ProcessName.ToLower = NazovServerProces.ToLower And Proc.SessionId = SessionCurrent Then
                    Sem = True
                    Exit For
                End If
            Catch ex As InvalidOperationException
            End Try
        Next

        Return Sem
    End Function

    Private Function FiServStart() As Boolean
        ' The server is looked for at the path the FiServCesta setting names, else at this fixed
        ' path under the x86 Program Files folder; if it is missing, the method returns False
        ' without starting anything.
        Dim SpustitelnyFiServ As New FileInfo(If(String.IsNullOrEmpty(Nastavenia.FiServCesta), Path.Combine(VratProgramFilesX86Adresar(), "ObneDor\EFox\FiServ\FiServ.exe"), Nastavenia.FiServCesta))

        If Not SpustitelnyFiServ.Exists Then Return False

        ' The server receives the TCP port and the COM port as its two arguments. The fixed 2.5
        ' second pause gives it time to appear in the process list before FiServJeSpusteny
        ' confirms that it is running.
        Process.Start(SpustitelnyFiServ.FullName, String.Format("{0} {1}", TcpPort, ComPort))
        Thread.Sleep(2500)

        Return FiServJeSpusteny()
    End Function

    Private Sub FiServRestart()
        ' The TCP link is dropped before the server is killed. A new server is started only when
        ' one was actually found and killed, and any failure to start is not reported to the
        ' caller.
        Tcp.DisConnect()

        If FiServKill() Then
            FiServStart()
        End If
    End Sub

    Private Function FiServKill() As Boolean
        Dim Sem As Boolean = False
        Dim SessionCurrent As Integer = Process.GetCurrentProcess().SessionId

        ' Kills only the first matching process, then stops; any further servers in the same
        ' session keep running.
        For Each Proc As Process In Process.GetProcesses()
            Try
                If Proc.ProcessName.ToLower = NazovServerProces.ToLower And Proc.SessionId = SessionCurrent Then
                    Proc.Kill()
                    Sem = True
                    Exit For
                End If
            Catch ex As InvalidOperationException
                ' ended while the list was read (Mono)
            End Try
        Next

        Return Sem
    End Function

    ''' <summary>
    ''' A session counts as a remote desktop session only when SESSIONNAME starts with "RDP-". An
    ''' unset variable means a local session.
    ''' </summary>
    Private Function JeTerminalServer() As Boolean
        Dim Sem As Boolean = False

        Const VariableSESSIONNAME = "SESSIONNAME"
        Dim Value As String = Environment.GetEnvironmentVariable(VariableSESSIONNAME)

        If Not String.IsNullOrEmpty(Value) AndAlso Value.IndexOf("RDP-") = 0 Then Sem = True

        Return Sem
    End Function

    Private Function JeTerminalServer2() As Boolean
        ' This is an alternative test that asks Windows Forms whether the session is a terminal
        ' server session.
        Return System.Windows.Forms.SystemInformation.TerminalServerSession
    End Function

    ''' <summary>
    ''' Runs a helper program from the application folder with "on" or "off" and blocks until it
    ''' exits. Success means exit code 1. The method returns False without running anything when the
    ''' helper is missing or the session is remote.
    ''' </summary>
    Private Function EFoxPortZapnutVypnut(ByVal Zapnut As Boolean) As Boolean
        Const ProgramEFoxPort As String = "EFoxPort.exe"
        Dim Spustitelny As New FileInfo(Path.Combine(My.Application.Info.DirectoryPath, ProgramEFoxPort))

        If Not Spustitelny.Exists Then Return False
        If JeTerminalServer() Then Return False 'ak mame terminal server, tak nic nerobime a string nevypiname

        Dim PortStart As Process
        If Zapnut Then
            PortStart = Process.Start(Spustitelny.FullName, "on")
        Else
            PortStart = Process.Start(Spustitelny.FullName, "off")
        End If

        PortStart.WaitForExit()

        Return PortStart.ExitCode = 1
    End Function

    Private Sub AutomatickeOtvaranieZasuvky(ByVal Zapnut As Boolean)
        Dim Stav As String
        If Zapnut Then Stav = "1" Else Stav = "0"

        ' The device property takes "1" to enable the setting and "0" to disable it.
        SetProperty("AutomaticDrawerOpening", Stav)
    End Sub

    Private Sub TlacitTransactionID(ByVal Zapnut As Boolean)
        ' Firmware older than the threshold is left untouched. Because FirmwareNum returns 999 on
        ' unparsable versions, such devices still get the property set.
        If FirmwareNum < constFirmware_PrintTransactionID Then Exit Sub

        Dim Stav As String
        If Zapnut Then Stav = "1" Else Stav = "0"

        SetProperty("TransactionIDPrinting", Stav)
    End Sub

    Private Sub TlaceneLogoZapnut()
        ' Logo printing is switched with HeaderBitmap values "1" for on and "8" for off, as
        ' TlaceneLogoVypnut uses.
        SetProperty("HeaderBitmap", "1")
    End Sub

    Private Sub TlaceneLogoVypnut()
        SetProperty("HeaderBitmap", "8")
    End Sub

    ''' <summary>
    ''' Joins the non-empty lines with line breaks, using the class name as the caption. Typ 0 shows
    ''' an error icon, 1 a warning and 2 information; any other Typ shows nothing. If only Riadok2
    ''' is given, the text starts with a line break.
    ''' </summary>
    Private Sub MBxvi(ByVal Typ As Integer, ByVal Riadok1 As String, ByVal Riadok2 As String, ByVal Riadok3 As String)
        Dim Sem As String = ""

        If Not String.IsNullOrEmpty(Riadok1) Then Sem = Riadok1
        If Not String.IsNullOrEmpty(Riadok2) Then Sem = String.Format("{0}{1}{2}", Sem, vbNewLine, Riadok2)
        If Not String.IsNullOrEmpty(Riadok3) Then Sem = String.Format("{0}{1}{2}", Sem, vbNewLine, Riadok3)

        Select Case Typ
            Case 0 : MessageBox.Show(Sem, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case 1 : MessageBox.Show(Sem, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Case 2 : MessageBox.Show(Sem, Nazov, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select
    End Sub

    Private Sub MBx(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(0, Riadok1, Riadok2, Riadok3)
    End Sub

    Private Sub MBv(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(1, Riadok1, Riadok2, Riadok3)
    End Sub

    Private Sub MBi(ByVal Riadok1 As String, Optional ByVal Riadok2 As String = "", Optional ByVal Riadok3 As String = "")
        MBxvi(2, Riadok1, Riadok2, Riadok3)
    End Sub

    ''' <summary>
    ''' Maps the access state reported by the server to eStavTyp. A failed query or an unrecognised
    ''' state gives Nezname.
    ''' </summary>
    Private Function IsClaimed() As eStavTyp
        Dim V As String = ""

        If Not GetAccessState(V) Then Return eStavTyp.Nezname

        Select Case V
            Case "Ready" : Return eStavTyp.ObsadenaMojouAplikaciou
            Case "Free" : Return eStavTyp.Volna
            Case "Occupied" : Return eStavTyp.ObsadenaInouAplikaciou
            Case "Broken" : Return eStavTyp.SpadnuteSpojenie
        End Select

        Return eStavTyp.Nezname
    End Function

    ''' <summary>
    ''' Returns False, which blocks further operations, only when the calendar days of the printer
    ''' and the PC differ. An unreadable or empty printer date lets work continue. A time gap of an
    ''' hour or more on the same day only warns: for example 10:00 against 11:30 shows the warning
    ''' and still returns True, while 23:30 against 00:10 the next day blocks.
    ''' </summary>
    Private Function TestDatumJeRozdiel() As Boolean
        Dim FisDatum As Date
        Dim Sys As Date = Now

        If Not GetDate(eDatumTyp.Aktualny, FisDatum) Then
            Return True
        ElseIf FisDatum = Nothing Then
            Return True
        ElseIf FisDatum.Date <> Sys.Date Then
            MBv(String.Format("Nastavený dátum v {0} ({1}.{2}.{3}) a v počítači ({4}.{5}.{6}) je rozdielny!", _
            Nazov, FisDatum.Day, FisDatum.Month, FisDatum.Year, Sys.Day, Sys.Month, Sys.Year), "", _
            "Bez opravy dátumu nie sú povolené ďalšie operácie.")
            Return False
        End If

        If Math.Abs((FisDatum - Sys).TotalSeconds) >= 3600 Then
            MBv(String.Format("Rozdiel medzi nastaveným časom v {0} a časom v počítači je viac ako hodina!", Nazov))
        End If

        Return True
    End Function

    Private Function JeKontrolaDatumovChyba(ByVal Typ As eKontrolaDatumov) As Boolean
        Dim FisDatum As Date
        Dim Otvorenia As Date
        Dim Sem As Boolean = False

        ' Every failure path returns False, meaning "no error found", so an unopened business day
        ' or an unreadable date never raises either condition.
        If DayOpened() = False Then
            Return False
        ElseIf GetDate(eDatumTyp.Aktualny, FisDatum) = False Then
            Return False
        ElseIf GetDate(eDatumTyp.ZaciatokObchodnehoDna, Otvorenia) = False Then
            Return False
        ElseIf FisDatum = Nothing Or Otvorenia = Nothing Then
            Return False
        Else
            Select Case Typ
                ' A current date after the day the business day was opened means a daily closure
                ' is still due. For example, a day opened yesterday and still open today gives
                ' True.
                Case eKontrolaDatumov.JePotrebnaDU
                    'beh z vypnutim pocitaca bez DU
                    If FisDatum.Date > Otvorenia.Date Then Sem = True
                Case eKontrolaDatumov.JePosunutyDatum
                    ' A current date before the opening date means the printer clock was set back.
                    If FisDatum.Date < Otvorenia.Date Then Sem = True
            End Select

            Return Sem
        End If
    End Function

    Private Sub ServisnyZasahKontrola()
        Dim Pocitadlo As Integer
        Dim Vyzadovanie As String = ""
        Dim Stav As String = ""
        Dim Popis As String = ""
        Dim Zapisane As String = ""

        ' Handles at most three pending inspection requests, one per pass. The loop ends early
        ' when the request cannot be read or its state is "0".
        For Pocitadlo = 1 To 3
            If Not GetInspectionRequest(Stav, Vyzadovanie) OrElse Stav = "0" Then Exit For
            Select Case Vyzadovanie
                Case "FP_INSPRQ_SCHEDULED"
                    '====================
                    VyzadovanaServisnaPrehliadkaPlanovana = True
                    Dim DatumS As Date
                    Dim DatumP As Date

                    GetInspectionRequestDetail(Vyzadovanie, Popis, Zapisane)

                    Try
                        ' The recorded date gets a 60-day grace period. If the text does not
                        ' parse, only a warning is shown and the request is not affirmed.
                        DatumS = Convert.ToDateTime(Zapisane)
                        DatumP = DatumS.AddDays(60)
                    Catch
                        DatumS = Nothing
                    End Try

                    If DatumS = Nothing Then
                        MBv("Fiskálna tlačiareň si vyžaduje plánovanú kontrolu!", String.Format("{0}.", Popis))
                    Else
                        Dim SerivsnaPrehliadka As New frmServisnaPrehliadka(Me, DatumS, DatumP)
                        Dim Vysledok As Windows.Forms.DialogResult = SerivsnaPrehliadka.ShowDialog()
                        ' The request is affirmed while the grace period is still running or when
                        ' the dialog returns OK. Otherwise the loop stops, leaving this request
                        ' and any later ones for the next check.
                        If DatumP > Now Or Vysledok = Windows.Forms.DialogResult.OK Then
                            AffirmInspectionRequest(Vyzadovanie)
                        Else
                            Exit For
                        End If
                    End If
                    '====================
                Case "FP_INSPRQ_BACK_BAT_LOW"
                    '====================
                    VyzadovanaServisnaPrehliadkaBateria = True
                    ' Battery and memory warnings are always shown and then affirmed, with nothing
                    ' for the user to decide.
                    GetInspectionRequestDetail(Vyzadovanie, Popis, Zapisane)
                    MBv("Je potrebné vymeniť záložnú batériu fiskálnej tlačiarne!", String.Format("{0}.", Popis))
                    AffirmInspectionRequest(Vyzadovanie)
                    '====================
                Case "FP_INSPRQ_FM_SATUR"
                    '====================
                    VyzadovanaServisnaPrehliadkaPamat = True
                    GetInspectionRequestDetail(Vyzadovanie, Popis, Zapisane)
                    MBv("Fiskálna pamäť sa blíži k svojmu zaplneniu!", String.Format("{0}.", Popis))
                    AffirmInspectionRequest(Vyzadovanie)
                    '====================
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Sets a scheduled inspection date only when the printer has a fiscalization date and its
    ''' scheduled-inspection record holds no parsable date. An existing date is never overwritten.
    ''' </summary>
    Private Sub ServisnyZasahPlanovanaKontrolaNastav()
        Dim ServisInstalacia As Date
        Dim ServisDnes As Date
        Dim ServisDatum As Date
        Dim Vyzadovanie As String = ""
        Dim Zapisane As String = ""

        'rozhodnutie, ci servisny zasah treba zafixnut
        If Not GetDate(eDatumTyp.Fiskalizacia, ServisInstalacia) OrElse ServisInstalacia = Nothing Then
            Exit Sub
        End If

        If Not GetInspectionRequestDetail("FP_INSPRQ_SCHEDULED", Vyzadovanie, Zapisane) Then
            Exit Sub
        End If

        Try
            ServisDatum = Convert.ToDateTime(Zapisane)
        Catch
            ServisDatum = Nothing
        End Try

        If ServisDatum <> Nothing Then Exit Sub

        ' The default date is one year and a day after fiscalization. If that date has already
        ' passed, it moves to 7 + CInt(30 * Rnd()) days from now, which is 7 to 37 days. For
        ' example, Rnd() = 0.5 gives 7 + 15 = 22 days.
        ServisDnes = ServisInstalacia.AddDays(366)
        If ServisDnes < Now Then ServisDnes = Now.AddDays(7 + CInt(30 * Rnd()))

        'nastavime servisny zazah
        ResetInspectionRequestScheduled(ServisDnes)
    End Sub

End Class
End Namespace
