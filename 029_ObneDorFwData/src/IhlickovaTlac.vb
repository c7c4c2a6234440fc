Imports System
Imports System.Collections.Generic
Imports System.Linq
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices
Imports ObneDor.Fw.Base

''' <summary>
''' Vytvorenie tlačového výstupu príkazmi pre ihličkovú tlačiareň.
''' </summary>
Public MustInherit Class IhlickovaTlac
#Region "Classes"
  ''' <summary>
  ''' The field order must match the native DOC_INFO_1 structure, and the strings are marshalled as
  ''' ANSI.
  ''' </summary>
  <StructLayout(LayoutKind.Sequential)>
  Public Class DOC_INFO_1
    <MarshalAs(UnmanagedType.LPStr)> Public pDocName As String
    <MarshalAs(UnmanagedType.LPStr)> Public pOutputFile As String
    <MarshalAs(UnmanagedType.LPStr)> Public pDataType As String
  End Class
#End Region

#Region "Enumy"
  ''' <summary>Čo sa má vytlačiť. Okrem toho to uľahčí rozpoznanie, či výstup tvorí DL alebo iný doklad.</summary>
  Public Enum eIhlickovaTlacCoZobrazit
    <Description("Neurčené")> Neurcene
    <Description("DL")> DL
  End Enum

  ''' <summary>Kam vložiť doplňujúce medzery, napr. pri doplnení stringu do dĺžky, ak je string kratší.</summary>
  Protected Enum eMedzeryVlozitNa
    Zaciatok
    Stred
    Koniec
  End Enum
#End Region

#Region "Ovládanie tlačiarne"
  ''' <summary>
  ''' ExactSpelling requires the export names to match exactly, which is why the ANSI "A" entry
  ''' points are named explicitly.
  ''' </summary>
  <DllImport("winspool.Drv", EntryPoint:="OpenPrinterA", SetLastError:=True, CharSet:=CharSet.Ansi,
       ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)> _
  Public Shared Function OpenPrinter(
      <MarshalAs(UnmanagedType.LPStr)> ByVal szPrinter As String,
      ByRef hPrinter As IntPtr,
      ByVal pd As IntPtr) As Boolean
  End Function

  <DllImport("winspool.Drv", EntryPoint:="ClosePrinter", SetLastError:=True,
      ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
  Public Shared Function ClosePrinter(
      ByVal hPrinter As IntPtr) As Boolean
  End Function

  <DllImport("winspool.Drv", EntryPoint:="StartDocPrinterA", SetLastError:=True, CharSet:=CharSet.Ansi,
       ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
  Public Shared Function StartDocPrinter(
      ByVal hPrinter As IntPtr,
      ByVal level As Int32,
      <[In]()> <MarshalAs(UnmanagedType.LPStruct)> ByVal di As DOC_INFO_1) As Boolean
  End Function

  <DllImport("winspool.Drv", EntryPoint:="EndDocPrinter", SetLastError:=True,
      ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
  Public Shared Function EndDocPrinter(
      ByVal hPrinter As IntPtr) As Boolean
  End Function

  <DllImport("winspool.Drv", EntryPoint:="StartPagePrinter", SetLastError:=True,
       ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
  Public Shared Function StartPagePrinter(
      ByVal hPrinter As IntPtr) As Boolean
  End Function

  <DllImport("winspool.Drv", EntryPoint:="EndPagePrinter", SetLastError:=True,
     ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
  Public Shared Function EndPagePrinter(
     ByVal hPrinter As IntPtr) _
     As Boolean
  End Function

  <DllImport("winspool.Drv", EntryPoint:="WritePrinter", SetLastError:=True,
     ExactSpelling:=True, CallingConvention:=CallingConvention.StdCall)>
  Public Shared Function WritePrinter(
     ByVal hPrinter As IntPtr, ByVal pBytes As IntPtr,
     ByVal dwCount As Integer, ByRef dwWritten As Integer) _
     As Boolean
  End Function
#End Region

#Region "Atribúty"
  Protected coZobrazit As eIhlickovaTlacCoZobrazit
  Protected Const char_esc As String = Chr(&H1B)
  Protected Const escSeq_escAt_initializePrinter As String = char_esc & "@"
  Protected Const escSeq_ff_koniecStranyOdstrankovanie As String = Chr(&HC)
  Protected Const escSeq_lf_novyRiadok As String = Chr(&HB)
  Protected Const escSeq_esck1_nastavSansSerif As String = char_esc & "k1"
  Protected Const escSeq_escP_cpi10_nastavHustotu10ZnakovNaPalec As String = char_esc & "P"
  Protected Const escSeq_si_zapnutZhustenePismo As String = Chr(&HF)
  Protected Const escSeq_dc2_vypnutZhustenePismo As String = Chr(&H12)
  Protected Const escSeq_escE_zapnutZvyraznenyMod As String = char_esc & "E"
  Protected Const escSeq_escF_vypnutZvyraznenyMod As String = char_esc & "F"
  ''' <summary>
  ''' ESC @ comes first because it resets the printer; settings sent before it would be lost.
  ''' </summary>
  Protected Const esqSeq_kombo_zaciatok As String = escSeq_escAt_initializePrinter & escSeq_dc2_vypnutZhustenePismo & escSeq_escP_cpi10_nastavHustotu10ZnakovNaPalec & escSeq_esck1_nastavSansSerif
  Protected Const esqSeq_kombo_klasickePismo As String = escSeq_dc2_vypnutZhustenePismo & escSeq_escP_cpi10_nastavHustotu10ZnakovNaPalec
  Private Const PrinterCharSet As CharSet = CharSet.Ansi
  ''' <summary>
  ''' Zero formats as an empty string, other values have no decimals, for example 12.6 gives "13".
  ''' </summary>
  Protected Const formatPrazdneAkNulaABezDesatinnych As String = "0;;#"
  Protected Const formatDatum As String = "dd.MM.yyyy"
  Protected Const formatCeleCisla As String = ""
  Protected Const formatDesatinne2 As String = "n2"
  Protected Const formatDesatinne3 As String = "n3"
  ''' <summary>
  ''' Together with the 4 header lines, the page break is triggered after 64 - 4 = 60 counted lines.
  ''' </summary>
  Protected Property pocetRiadkovNaStranu As Integer = 64
  Private Const pocetRiadkovNaHlavickuStrany As Integer = 4
  Private Property pocitadloRiadkov As Integer
  Private Property pocitadloStranDokladu As Integer = 1
  Protected Property identifikatorDokumentuAkNaViacStran As String

  ''' <summary>NamiestoFF sa nepoužije <see cref="escSeq_ff_koniecStranyOdstrankovanie"/> ale pár riadkov so medzerami.</summary>
  Property NamiestoFFOdstrankovaniaPridavatPrazdneRiadky As Boolean

  Protected Property output As String

  ''' <summary>Napr. pri pohľadávkach chceme pravdepodobne pokračovať a nie čakať s treťou a ďalšími pohľadávkami na nové strany.</summary>
  Protected Property zablokujPokracovanieNaDalsejStrane As Boolean = False
#End Region

#Region "Metódy"
  Public Sub New(ByVal coZobrazit As eIhlickovaTlacCoZobrazit)
    Me.coZobrazit = coZobrazit
  End Sub

  Public MustOverride Function VytvorSubor(ByVal cestaPreSubor As String, ByVal objektyNaTlac As List(Of XPObjectObneDor)) As Tuple(Of Boolean, String)

  Public Function VytvorSubor(ByVal objektNaTlac As XPObjectObneDor) As Tuple(Of Boolean, String)
    Dim cesta As String = objektNaTlac?.Uow?.AplikaciaData?.Cesty?.Adresar
    Return VytvorSubor(cesta, New List(Of XPObjectObneDor) From {objektNaTlac})
  End Function

  Public Function VytvorSubor(ByVal cestaPreSubor As String, ByVal objektNaTlac As XPObjectObneDor) As Tuple(Of Boolean, String)
    Return VytvorSubor(cestaPreSubor, New List(Of XPObjectObneDor) From {objektNaTlac})
  End Function

  Public Function VytvorSubor(ByVal objektyNaTlac As List(Of XPObjectObneDor)) As Tuple(Of Boolean, String)
    Dim cesta As String = objektyNaTlac?.FirstOrDefault?.Uow?.AplikaciaData?.Cesty?.Adresar
    Return VytvorSubor(cesta, objektyNaTlac)
  End Function

  Public Sub TlacSubor(ByVal tlaciarenNazov As String, ByVal cestaSuboruVrataneNazvu As String)
    ' upravené podľa http://www.vbforums.com/showthread.php?636113-VB-Pure-Print-RAW-data-or-IMG-data-to-Printer-from-File

    Dim chunkMode As Boolean = False

    Dim hPrinter As IntPtr
    ' hPrinter receives the handle that all later winspool calls use.
    OpenPrinter(tlaciarenNazov, hPrinter, IntPtr.Zero)

    ' The RAW data type sends the file bytes to the printer unchanged, so the embedded control
    ' codes reach it.
    Dim di = New DOC_INFO_1() With {
        .pDocName = "dokument",
        .pDataType = "RAW"
        }

    StartDocPrinter(hPrinter, 1, di)

    Using br As BinaryReader = New BinaryReader(File.Open(cestaSuboruVrataneNazvu, FileMode.Open))
      Dim length As Integer = CInt(br.BaseStream.Length)

      If chunkMode Then
        Dim numChunks As Integer = length \ 8192 '<- Chunks of 8 Kb (Adjust as desired)
        Dim residualChunk As Integer = length Mod 8192

        For i As Integer = 0 To numChunks - 1
          PrintCore(br, hPrinter, 8192)
        Next

        If residualChunk > 0 Then
          PrintCore(br, hPrinter, residualChunk)
        End If
      Else
        PrintCore(br, hPrinter, length)
      End If
    End Using

    EndDocPrinter(hPrinter)
    ClosePrinter(hPrinter)

  End Sub

  Private Sub PrintCore(ByVal reader As BinaryReader, ByVal printer As IntPtr, ByVal dlzka As Integer)
    Dim bytes(dlzka - 1) As Byte 'Byte array to hold the data
    reader.Read(bytes, 0, dlzka) 'Read from the BinaryReader

    Dim dummy As Integer
    Dim ipHandle As IntPtr 'Unmanaged pointer that holds the data during transmission
    'To the printer
    ipHandle = Marshal.AllocHGlobal(bytes.Length)
    Marshal.Copy(bytes, 0, ipHandle, bytes.Length)
    Dim result As Boolean = WritePrinter(printer, ipHandle, dlzka, dummy) 'Print!
    Marshal.FreeHGlobal(ipHandle)
  End Sub

  Protected Sub DoplnOutput(ByVal riadok As String, Optional koniecDokladu As Boolean = False)
    ' In VB, Nothing compares equal to String.Empty, so the first line is added without a leading
    ' line break.
    If output = String.Empty Then
      output = riadok
    Else
      output &= vbNewLine & riadok
    End If
    ' Every call counts as exactly one line; the page logic below depends on this count.
    Me.pocitadloRiadkov += 1


    If koniecDokladu Then
      ' Kontrola, či sme na začiatku strany a či sa to nebude odstrankovavat
      If NamiestoFFOdstrankovaniaPridavatPrazdneRiadky Then
        SpravManualneOdstrankovanie()
      Else
        output = output & escSeq_ff_koniecStranyOdstrankovanie
      End If
      ' A document that reached page 2 contains the placeholder. It is replaced only at the end of
      ' the document, when the final page count is known.
      If output.Contains("strana 2/<ttlNumberOfPages>") Then
        output = output.Replace("<ttlNumberOfPages>", pocitadloStranDokladu.ToString)
      End If
      ' The counters are reset so the next document in the same output starts at page 1.
      pocitadloStranDokladu = 1
      pocitadloRiadkov = 0
      Exit Sub
    End If

    ' Za hlavičkou dokladu pridaj odstrankovanie a novú hlavičku
    If Me.pocitadloRiadkov = pocetRiadkovNaStranu - pocetRiadkovNaHlavickuStrany AndAlso Not zablokujPokracovanieNaDalsejStrane Then
      ' Two line breaks add two lines. The footer is printed in normal 10 cpi type, indented by 25
      ' spaces.
      output &= $"{vbNewLine}{vbNewLine}{esqSeq_kombo_klasickePismo}{DajMedzery(25)}{identifikatorDokumentuAkNaViacStran} strana {pocitadloStranDokladu}/<ttlNumberOfPages>"
      pocitadloRiadkov += 2

      ' Na vygenerovanej hlavicke dopln odstrankovanie riadkov na dalsej strane
      If NamiestoFFOdstrankovaniaPridavatPrazdneRiadky Then
        SpravManualneOdstrankovanie()
      Else
        output &= $"{vbNewLine}{escSeq_ff_koniecStranyOdstrankovanie}"
        ' The form feed follows its own line break, so it counts as a line.
        pocitadloRiadkov += 1
      End If

      pocitadloStranDokladu += 1
      ' After the next page's header, condensed type is switched back on for the body lines.
      output &= $"{vbNewLine}{DajMedzery(25)}{identifikatorDokumentuAkNaViacStran} strana {pocitadloStranDokladu}/<ttlNumberOfPages>{vbNewLine}{escSeq_si_zapnutZhustenePismo}"
      pocitadloRiadkov += 2

    End If
  End Sub

  Private Sub SpravManualneOdstrankovanie()
    ' Pads to the next multiple of 64, then adds 4 blank lines in place of the header. For
    ' example, at 62 lines, 2 are added to reach 64, then 4 more give 68. At a multiple such as 0,
    ' only the 4 are added.
    While Me.pocitadloRiadkov Mod pocetRiadkovNaStranu <> 0
      output &= $"{vbNewLine}"
      pocitadloRiadkov += 1
    End While
    For i = 1 To pocetRiadkovNaHlavickuStrany
      output &= $"{vbNewLine}"
      pocitadloRiadkov += 1
    Next
  End Sub

  ''' <summary>
  ''' Clears the output and counters so the next file starts fresh.
  ''' </summary>
  Public Sub VytvorSuborDalsi()
    Me.pocitadloRiadkov = 0
    Me.pocitadloStranDokladu = 1
    output = String.Empty
  End Sub

  ''' <summary>
  ''' Vráti string s x-násobkom znaku.
  ''' </summary>
  Protected Function DajZnakXKrat(ByVal znak As Char, ByVal pocet As Integer) As String
    Return New String(znak, pocet)
  End Function

  ''' <summary>
  ''' Vráti string s X medzerami. Doplnenie pre primitívnu lokalizáciu.
  ''' Je tu možnosť ObneDor.Fw.Base.Texty.DajMedzeryAkoString, ale toto je zároveň o polovicu kratšie a rýchlejšie.
  ''' Ostáva otázka, či by sa nemalo nahradiť ToString, keďže tie medzery by mali byť väčšia jednotka ako 1 znak.
  ''' </summary>
  Protected Function DajMedzery(ByVal pocet As Integer) As String
    Return DajZnakXKrat(" "c, pocet)
  End Function

  Protected Function BezDiakritiky(ByVal text As String) As String
    If text Is Nothing Then Return String.Empty
    Return Retazce.OdstranDiakritiku(text)
  End Function

  ''' <summary>
  ''' Doplní požadovaný string do požadovanej dĺžky ak je text kratší než požadovaná dĺžka, alebo vráti len požadovanú dĺžku stringu.
  ''' </summary>
  Protected Function UpravDlzku(ByVal text As String, ByVal dlzka As Integer, Optional ByVal pridajOkraje As Boolean = False, Optional ByVal doplnujuceMedzery As eMedzeryVlozitNa = eMedzeryVlozitNa.Koniec, Optional ByVal klucPreIndexOfAkMedzeryStred As String = "", Optional ByVal ignorujDiakritiku As Boolean = False) As String
    ' Ošetri null
    If text Is Nothing Then text = String.Empty
    ' Odstráni diakritiku
    If Not ignorujDiakritiku Then text = Me.BezDiakritiky(text)
    ' Pridaj okraje
    If pridajOkraje Then text = $" {text} "
    ' Vráti požadovaný text
    If text.Length > dlzka Then
      Return text.Substring(0, dlzka)
    ElseIf text.Length < dlzka Then
      ' Vráti výsledný text s medzerami
      Select Case doplnujuceMedzery
        Case eMedzeryVlozitNa.Zaciatok
          Return Me.DajMedzery(dlzka - text.Length) & text
        Case eMedzeryVlozitNa.Stred
          ' An empty key gives index 0, so the padding goes first. A key not present gives -1, and
          ' Insert throws ArgumentOutOfRangeException.
          Return text.Insert(text.IndexOf(klucPreIndexOfAkMedzeryStred), Me.DajMedzery(dlzka - text.Length))
        Case Else
          Return text & Me.DajMedzery(dlzka - text.Length)
      End Select
    Else
      ' Vráti nezmenený text
      Return text
    End If
  End Function

  ''' <summary>
  ''' Ak je parameter text prázdny, alebo prázdny string, potom vráti tento metóda ako výstup medzery, 
  ''' v opačnom prípade vráti tento metóda ako výstup parameter text. 
  ''' </summary>
  Protected Function DajMedzeryAkPrazdne(text As String, Optional pocetMedzier As Integer = 8) As String
    If String.IsNullOrEmpty(text) Then
      Return Me.DajMedzery(pocetMedzier)
    Else
      Return text
    End If
  End Function

  ''' <summary>
  ''' Používa sa pri tlače prevodov na seba. Prevod na seba budeme formátovať ako číslo s dvoma desatinnými miestami. Pretože v prvom prípade sa prevádza 80 000 EUR a v druhom prípade 1 EUR.
  ''' </summary>
  Protected Function FormatujAOdstranNuly(hodnota As Decimal, format As String) As String
    ' Removes ordinary spaces, such as a space group separator, for example "80 000,00" becomes
    ' "80000,00" where the culture uses one.
    Return hodnota.ToString(format).Replace(" ", "")
  End Function
#End Region
End Class
