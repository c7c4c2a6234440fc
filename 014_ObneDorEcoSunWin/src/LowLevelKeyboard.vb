' Turns raw keyboard input for one window handle into per-device key events and complete barcode
' or QR scans. Each key-down (message 256) raises KlavesStlaceny and Klaves. Each key-up (257)
' raises KlavesPusteny. Each event is filtered by its own device dictionary, and an empty
' dictionary lets every device through. Key-downs from devices typed as Skener, or from every
' device when VsetkyKlavesniceAkoSkener is set, are buffered per device name until ENTER. Skener
' then reports the text and whether it matches a registered button code. Stop and Start gate the
' whole handler, and AutodetectID suppresses events while it records which device the user
' touched.
Option Compare Text

Imports System.Text
Imports DevExpress.XtraEditors
Imports ObneDor.Utility
Imports System.Timers
Imports System.Windows.Forms
Imports ObneDor.Fw.Base

Public Class LowLevelKeyboard
    Implements IDisposable

#Region " Deklaracie a správanie SW "

#Region " Eventy "

    ''' <summary>
    ''' Klaves and KlavesStlaceny both fire on the same key-down, each checked against its own
    ''' device dictionary, so a device in both gets two notifications per key.
    ''' </summary>
    Public Event Klaves(pKlaves As String, pZariadenie As String)
    Public Event KlavesStlaceny(pKlaves As String, pZariadenie As String)
    Public Event KlavesPusteny(pKlaves As String, pZariadenie As String)
    Public Event Skener(pText As String, pTyp As eTypQr, pZariadenie As String)

#End Region

#Region " Konštanty "

    ''' <summary>
    ''' Longest gap in milliseconds that SpracujSkener allows between keys of one scan; a slower key
    ''' empties the device buffer before it is appended.
    ''' </summary>
    Private Const IntervalMedziKlavesami As Integer = 50

#End Region

    Enum eTypZariadenia
        Nedefinovane
        Klavesnica
        Skener
    End Enum

    Enum eTypQr
        Vseobecny = 0
        Tlacitko
    End Enum

    ''' <summary>
    ''' When True, every device counts as a scanner regardless of the dictionaries, scans go through
    ''' SpracujBoxSkener, SHIFT keys are dropped and period and minus keys are normalised.
    ''' </summary>
    Public Property VsetkyKlavesniceAkoSkener As Boolean

    ''' <summary>
    ''' One text buffer per device name, shared by the box path and the ordinary scanner path.
    ''' </summary>
    Private SkenovaneData As Dictionary(Of String, StringBuilder)
    Private TlacitkaQrKody As List(Of String)
    ''' <summary>
    ''' A single stopwatch for all devices, so keys from two scanners arriving together restart each
    ''' other's gap timing.
    ''' </summary>
    Private Stopky As Stopwatch

    Private Vypnute As Boolean
    Private BeziAutodetect As Boolean
    Private UzBoloDispose As Boolean

#Region " BOX SKENER "

    ''' <summary>
    ''' Per-device gap timers and the set of devices whose current scan is already spoiled; both are
    ''' cleared for a device on its ENTER.
    ''' </summary>
    Private ReadOnly BoxStopky As New Dictionary(Of String, Stopwatch)
    Private ReadOnly BoxNeplatny As New HashSet(Of String)

    ''' <summary>
    ''' Collects one-character keys per device and raises Skener on ENTER only if no gap exceeded
    ''' 100 ms, no multi-character key name other than ENTER arrived and the text stayed under 100
    ''' characters. For example, "1" at 0 ms, "2" at 20 ms and ENTER at 40 ms raise "12". A 150 ms
    ''' pause before "2" marks the device invalid, so that ENTER raises nothing.
    ''' </summary>
    Private Sub SpracujBoxSkener(zariadenie As String, klaves As String)
        If String.IsNullOrEmpty(klaves) Then Return

        If Not SkenovaneData.ContainsKey(zariadenie) Then
            SkenovaneData.Add(zariadenie, New StringBuilder)
        End If

        If Not BoxStopky.ContainsKey(zariadenie) Then
            BoxStopky.Add(zariadenie, New Stopwatch)
        End If

        Dim sw = BoxStopky(zariadenie)
        Dim builder = SkenovaneData(zariadenie)

        ' The first key of a scan finds the stopwatch stopped, because it was reset on the
        ' previous ENTER, so it is never flagged.
        If sw.IsRunning AndAlso sw.ElapsedMilliseconds > 100 Then
            BoxNeplatny.Add(zariadenie)
        End If

        ' Option Compare Text makes this match case-insensitive.
        If klaves = "ENTER" Then
            Dim finalText = builder.ToString().Trim()
            Dim limitProblem = BoxNeplatny.Contains(zariadenie)

            ' State is cleared before raising the event, so a spoiled scan never carries into the
            ' next one even if a handler throws.
            builder.Clear()
            sw.Reset()
            BoxNeplatny.Remove(zariadenie)

            If (Not limitProblem AndAlso finalText.Length > 0) Then
                RaiseEvent Skener(finalText, VratTlacitkoTyp(finalText), zariadenie)
            End If
            Return
        End If

        ' An invalid key does not stop collection; the scan is discarded only when its ENTER
        ' arrives.
        If klaves.Length = 1 AndAlso builder.Length < 100 Then
            builder.Append(klaves)
        Else
            BoxNeplatny.Add(zariadenie)
        End If
        sw.Restart()
    End Sub

#End Region

#Region " Keyboard "

    Private WithEvents Klavesnica As RawInput

    Public ReadOnly Property PosledneZariadenie As String

    Public ReadOnly Property PoslednyKlaves As String

#End Region

#Region " Globálne hodnoty "

    Public ReadOnly Property AktivneOkno As Form

#End Region

#Region " Povolené zariadenia "

    ''' <summary>
    ''' Keyed by device name, ordinal and case-sensitive. An empty dictionary means all devices
    ''' pass, and the values feed VratZariadenieTyp.
    ''' </summary>
    Private _ZariadeniaKlaves As Dictionary(Of String, eTypZariadenia)

    Private ReadOnly Property ZariadeniaKlaves As Dictionary(Of String, eTypZariadenia)
        Get
            If _ZariadeniaKlaves Is Nothing Then _ZariadeniaKlaves = New Dictionary(Of String, eTypZariadenia)()

            Return _ZariadeniaKlaves
        End Get
    End Property

    Private _ZariadeniaKlavesStlaceny As Dictionary(Of String, eTypZariadenia)

    Private ReadOnly Property ZariadeniaKlavesStlaceny As Dictionary(Of String, eTypZariadenia)
        Get
            If _ZariadeniaKlavesStlaceny Is Nothing Then _ZariadeniaKlavesStlaceny = New Dictionary(Of String, eTypZariadenia)()

            Return _ZariadeniaKlavesStlaceny
        End Get
    End Property

    Private _ZariadeniaKlavesPusteny As Dictionary(Of String, eTypZariadenia)
    Private ReadOnly Property ZariadeniaKlavesPusteny As Dictionary(Of String, eTypZariadenia)
        Get
            If _ZariadeniaKlavesPusteny Is Nothing Then _ZariadeniaKlavesPusteny = New Dictionary(Of String, eTypZariadenia)()

            Return _ZariadeniaKlavesPusteny
        End Get
    End Property

#End Region

#End Region

#Region " Konštruktory a dekonštruktory "

    Public Sub New(pHandle As IntPtr)
        Fw.Base.Systemove.ZapniNumLock()

        Klavesnica = New RawInput(pHandle, False)
        SkenovaneData = New Dictionary(Of String, StringBuilder)
        TlacitkaQrKody = New List(Of String)
        Stopky = New Stopwatch()
    End Sub

#Region "IDisposable Support"

    ''' <summary>
    ''' Only drops references and sets the flag; a repeated call returns at once.
    ''' </summary>
    Protected Overridable Sub Dispose(disposing As Boolean)
        If UzBoloDispose Then Return

        If disposing Then
            Klavesnica = Nothing
            SkenovaneData = Nothing
            TlacitkaQrKody = Nothing
            Stopky = Nothing

            _AktivneOkno = Nothing

            _ZariadeniaKlaves = Nothing
            _ZariadeniaKlavesStlaceny = Nothing
            _ZariadeniaKlavesPusteny = Nothing
        End If

        UzBoloDispose = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

#End Region

#End Region

#Region " Private "

#Region " Autodetect Form "

    ''' <summary>
    ''' Modal dialog that gives the user something to type or scan into while AutodetectID records
    ''' the device. Enter pressed while it has focus triggers AcceptButton and closes it.
    ''' </summary>
    Private Class FormAutoDetect
        Inherits XtraForm

        Private ReadOnly txtVstup As TextEdit
        Private ReadOnly cmdOK As SimpleButton

        Public Sub New()
            txtVstup = New TextEdit()
            cmdOK = New SimpleButton()

            InitializeComponent()
        End Sub

        Private Sub InitializeComponent()
            Const lnmMargin = 15

            Text = "Teraz použite zariadenie"
            StartPosition = FormStartPosition.CenterParent
            FormBorderStyle = FormBorderStyle.FixedDialog
            MaximizeBox = False
            MinimizeBox = False
            Size = New Size(300, 120)

            txtVstup.Size = New Size(ClientSize.Width - lnmMargin * 2, 20)
            txtVstup.Location = New Point(lnmMargin, lnmMargin)

            cmdOK.Text = "OK"
            cmdOK.Size = New Size(ClientSize.Width - lnmMargin * 12, 23)
            cmdOK.Location = New Point(lnmMargin * 6, IntervalMedziKlavesami)
            AddHandler cmdOK.Click, AddressOf CloseButton_Click

            AcceptButton = cmdOK

            Controls.Add(txtVstup)
            Controls.Add(cmdOK)
        End Sub

        Private Sub CloseButton_Click(sender As Object, e As EventArgs)
            Close()
        End Sub
    End Class

#End Region

    ''' <summary>
    ''' An empty list allows every device; otherwise only listed names pass.
    ''' </summary>
    Private Function VratJePovoleneZariadenie_Core(pZoznam As Dictionary(Of String, eTypZariadenia), pZariadenie As String) As Boolean
        If pZoznam.Count = 0 Then Return True

        Return pZoznam.ContainsKey(pZariadenie)
    End Function

    Private Function VratJePovoleneZariadenieKlaves(pZariadenie As String) As Boolean
        Return VratJePovoleneZariadenie_Core(ZariadeniaKlaves, pZariadenie)
    End Function

    Private Function VratJePovoleneZariadenieKlavesStlaceny(pZariadenie As String) As Boolean
        Return VratJePovoleneZariadenie_Core(ZariadeniaKlavesStlaceny, pZariadenie)
    End Function

    Private Function VratJePovoleneZariadenieKlavesPusteny(pZariadenie As String) As Boolean
        Return VratJePovoleneZariadenie_Core(ZariadeniaKlavesPusteny, pZariadenie)
    End Function

    ''' <summary>
    ''' Lookup order decides the type when a device sits in several dictionaries: Klaves first, then
    ''' Stlaceny, then Pusteny.
    ''' </summary>
    Private Function VratZariadenieTyp(pZariadenie As String) As eTypZariadenia
        If VsetkyKlavesniceAkoSkener Then
            Return eTypZariadenia.Skener
        End If

        If ZariadeniaKlaves.ContainsKey(pZariadenie) Then
            Return ZariadeniaKlaves(pZariadenie)
        End If

        If ZariadeniaKlavesStlaceny.ContainsKey(pZariadenie) Then
            Return ZariadeniaKlavesStlaceny(pZariadenie)
        End If

        If ZariadeniaKlavesPusteny.ContainsKey(pZariadenie) Then
            Return ZariadeniaKlavesPusteny(pZariadenie)
        End If

        Return eTypZariadenia.Nedefinovane
    End Function

    ''' <summary>
    ''' Appends the key name, which may be several characters, to the device buffer and raises
    ''' Skener once the buffer ends with "ENTER". For example, "A", "B", "ENTER" within 50 ms of
    ''' each other give the buffer "ABENTER" and the text "AB". A key arriving after a longer pause
    ''' first clears the buffer, so slow human typing never completes a scan.
    ''' </summary>
    Private Sub SpracujSkener(pZariadenie As String, pKlaves As String)

        If VsetkyKlavesniceAkoSkener Then
            SpracujBoxSkener(pZariadenie, pKlaves)
            Return
        End If

        If Not SkenovaneData.ContainsKey(pZariadenie) Then
            SkenovaneData.Add(pZariadenie, New StringBuilder)
        End If

        ' A stopped stopwatch means a fresh scan, for example after the previous ENTER.
        If Not Stopky.IsRunning OrElse Stopky.ElapsedMilliseconds > IntervalMedziKlavesami Then
            SkenovaneData(pZariadenie).Clear()
        End If

        SkenovaneData(pZariadenie).Append(pKlaves)
        Stopky.Restart()

        ' EndsWith here is not governed by Option Compare Text and stays case-sensitive.
        If SkenovaneData(pZariadenie).ToString().EndsWith("ENTER") Then
            Stopky.Stop()

            ' Removes the trailing "ENTER" and surrounding spaces; text that is empty after
            ' trimming raises nothing.
            Dim lnmText = SkenovaneData(pZariadenie).ToString().Substring(0, SkenovaneData(pZariadenie).Length - "ENTER".Length).Trim()
            SkenovaneData(pZariadenie).Clear()

            If Not String.IsNullOrEmpty(lnmText) Then
                RaiseEvent Skener(lnmText, VratTlacitkoTyp(lnmText), pZariadenie)
            End If
        End If
    End Sub

    Private Sub PosledneHodnotyReset()
        _PosledneZariadenie = String.Empty
        _PoslednyKlaves = String.Empty
    End Sub

    ''' <summary>
    ''' Codes are stored uppercased by TlacitkoPridat, and List.Contains compares exactly, so
    ''' uppercasing here makes the match case-insensitive.
    ''' </summary>
    Private Function VratTlacitkoTyp(pQrKod As String) As eTypQr
        pQrKod = pQrKod.ToUpper

        Return If(TlacitkaQrKody.Contains(pQrKod), eTypQr.Tlacitko, eTypQr.Vseobecny)
    End Function

#Region " Events "

    ''' <summary>
    ''' When stopped, nothing is recorded. During autodetect, only the last device and key are
    ''' recorded and no event is raised.
    ''' </summary>
    Private Sub Klavesnica_KeyPressed(ByVal sender As Object, ByVal e As RawInputEventArg) Handles Klavesnica.KeyPressed
        If Vypnute Then Return

        _PosledneZariadenie = e.KeyPressEvent.DeviceName
        _PoslednyKlaves = e.KeyPressEvent.VKeyName

        If BeziAutodetect Then
            Return
        End If

        Select Case e.KeyPressEvent.Message
            Case 256
                If VratJePovoleneZariadenieKlavesStlaceny(e.KeyPressEvent.DeviceName) Then
                    RaiseEvent KlavesStlaceny(e.KeyPressEvent.VKeyName, e.KeyPressEvent.DeviceName)
                End If

                If VratJePovoleneZariadenieKlaves(e.KeyPressEvent.DeviceName) Then
                    RaiseEvent Klaves(e.KeyPressEvent.VKeyName, e.KeyPressEvent.DeviceName)
                End If

                If VratJePovoleneZariadenieKlaves(e.KeyPressEvent.DeviceName) Then
                    ' Scanner handling needs the device to pass the Klaves dictionary as well as
                    ' resolve to Skener.
                    If VratZariadenieTyp(e.KeyPressEvent.DeviceName) = eTypZariadenia.Skener Then
                        ' In box mode, SHIFT presses would otherwise arrive as multi-character
                        ' names and spoil the scan.
                        If VsetkyKlavesniceAkoSkener AndAlso e.KeyPressEvent.VKeyName.IndexOf("SHIFT", StringComparison.OrdinalIgnoreCase) >= 0 Then
                            Return
                        End If

                        ' The scanner paths use Key rather than VKeyName, which the plain events
                        ' carry.
                        Dim lnmKlaves As String = e.KeyPressEvent.Key

                        ' Main-row and numeric-keypad period and minus keys are mapped to one
                        ' character each, so either key yields the same text.
                        If VsetkyKlavesniceAkoSkener AndAlso (e.KeyPressEvent.VKey = 190 OrElse e.KeyPressEvent.VKey = 110) Then
                            lnmKlaves = "."
                        ElseIf VsetkyKlavesniceAkoSkener AndAlso (e.KeyPressEvent.VKey = 189 OrElse e.KeyPressEvent.VKey = 109) Then
                            lnmKlaves = "-"
                        End If

                        SpracujSkener(e.KeyPressEvent.DeviceName, lnmKlaves)
                    End If
                End If
            Case 257
                If VratJePovoleneZariadenieKlavesPusteny(e.KeyPressEvent.DeviceName) Then
                    RaiseEvent KlavesPusteny(e.KeyPressEvent.VKeyName, e.KeyPressEvent.DeviceName)
                End If
        End Select
    End Sub

#End Region

#End Region

#Region " Public "

#Region " Eventy "

    ''' <summary>
    ''' Empty names and duplicates are ignored, so the first type registered for a device wins.
    ''' </summary>
    Public Sub EventKlavesZariadeniePridat(pZariadenie As String, pTyp As eTypZariadenia)
        If ExtensionsString.IsEmpty(pZariadenie) OrElse ZariadeniaKlaves.ContainsKey(pZariadenie) Then Return

        ZariadeniaKlaves.Add(pZariadenie, pTyp)
    End Sub

    ''' <summary>
    ''' Repeated registration keeps the first type.
    ''' </summary>
    Public Sub EventKlavesPustenyZariadeniePridat(pZariadenie As String, pTyp As eTypZariadenia)
        If ZariadeniaKlavesPusteny.ContainsKey(pZariadenie) Then Return

        ZariadeniaKlavesPusteny.Add(pZariadenie, pTyp)
    End Sub

    Public Sub EventKlavesStlacenyZariadeniePridat(pZariadenie As String, pTyp As eTypZariadenia)
        If ZariadeniaKlavesStlaceny.ContainsKey(pZariadenie) Then Return

        ZariadeniaKlavesStlaceny.Add(pZariadenie, pTyp)
    End Sub

#End Region


#Region " Správanie HW  "

    Public Sub Start()
        Vypnute = False
    End Sub

    Public Sub [Stop]()
        Vypnute = True
    End Sub

#End Region

#Region " Pomocné "

    ''' <summary>
    ''' Blocks on the modal dialog and returns the device of the last key seen while it was open. It
    ''' returns an empty string if no key reached the handler, for example when OK was clicked with
    ''' the mouse.
    ''' </summary>
    Public Function AutodetectID() As String
        Dim lnmForm As New FormAutoDetect()

        PosledneHodnotyReset()
        BeziAutodetect = True

        lnmForm.ShowDialog()

        BeziAutodetect = False
        Return PosledneZariadenie
    End Function

#Region " Globálne hodnoty "

    Public Sub AktivneOknoNastavit(pForm As Form)
        _AktivneOkno = pForm
    End Sub

#End Region

#Region " Tlačidla na skeneri "

    ''' <summary>
    ''' Pridá QR kód do zoznamu QR kódov pre tlačidlá.
    ''' </summary>
    ''' <param name="pQrKod">QR kód, ktorý sa má pridať do zoznamu QR kódov pre tlačidlá.</param>
    Public Sub TlacitkoPridat(pQrKod As String)
        ' Stored uppercased to match the normalisation in VratTlacitkoTyp.
        pQrKod = pQrKod.ToUpper

        If TlacitkaQrKody.Contains(pQrKod) Then Return

        TlacitkaQrKody.Add(pQrKod)
    End Sub

    ''' <summary>
    ''' Odstráni zadaný QR kód zo zoznamu QR kódov pre tlačidlá.
    ''' </summary>
    ''' <param name="pQrKod">QR kód, ktorý sa má vymazať zo zoznamu QR kódov pre tlačidlá.</param>
    Public Sub TlacitkoVymazat(pQrKod As String)
        pQrKod = pQrKod.ToUpper

        If Not TlacitkaQrKody.Contains(pQrKod) Then Return

        TlacitkaQrKody.Remove(pQrKod)
    End Sub

#End Region

#End Region

#End Region
End Class
