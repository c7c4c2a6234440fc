Imports System.IO
Imports System.Text
Imports System.Xml.Serialization
Imports ObneDor.FiscalModul.Emulator.Extensions

Namespace Data
''' <summary>
''' Written from its callers (Pokladna, PokladnicnyDoklad, FM; 041 FiscalEcoSun.InicializaciaEmulator): the
''' identification of the business the emulated register belongs to, kept in the emulator's folder and
''' printed at the head of every document.
''' </summary>
<Serializable>
Public Class IdentifikacneUdajePodnikatela
    Private Const NazovSuboru As String = "podnikatel.xml"

    Public Property ObchodneMeno As String
    Public Property Adresa As String
    Public Property PrevadzkaNazov As String
    Public Property PrevadzkaAdresaRiadok1 As String
    Public Property PrevadzkaAdresaRiadok2 As String
    Public Property ICO As String
    Public Property DIC As String
    Public Property ICDPH As String
    Public Property KodPokladne As String
    Public Property OverovaciKodPodnikatela As String

    ''' <summary>The identification saved in the folder, or Nothing when none is saved (or it cannot be read).</summary>
    Public Shared Function Nacitaj(aAdresar As String) As IdentifikacneUdajePodnikatela
        Dim lSubor = Path.Combine(aAdresar, NazovSuboru)
        If Not File.Exists(lSubor) Then Return Nothing
        Try
            Using fs As FileStream = File.OpenRead(lSubor)
                Return DirectCast(New XmlSerializer(GetType(IdentifikacneUdajePodnikatela)).Deserialize(fs), IdentifikacneUdajePodnikatela)
            End Using
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Return Nothing
        End Try
    End Function

    Public Function Uloz(aAdresar As String) As Boolean
        Try
            If aAdresar.VytvorAdresar = False Then Return False
            Using fs As FileStream = File.Open(Path.Combine(aAdresar, NazovSuboru), FileMode.Create)
                Call New XmlSerializer(GetType(IdentifikacneUdajePodnikatela)).Serialize(fs, Me)
            End Using
            Return True
        Catch ex As Exception
            Debug.WriteLine(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>The document head: name and address, the shop, the tax numbers and the register code (CZ labels in CZ mode).</summary>
    Public Function ToPrintString(pRezim As eEmulatorRezim) As String
        Dim vSb As New StringBuilder
        Dim riadok = Sub(text As String)
                         If Not String.IsNullOrEmpty(text) Then
                             For Each r In text.Split({vbCrLf, vbLf}, StringSplitOptions.None)
                                 vSb.AppendLine(Printer.ZarovnajNaStred(r))
                             Next
                         End If
                     End Sub
        riadok(ObchodneMeno)
        riadok(Adresa)
        riadok(PrevadzkaNazov)
        riadok(PrevadzkaAdresaRiadok1)
        riadok(PrevadzkaAdresaRiadok2)
        If pRezim = eEmulatorRezim.CZ Then
            If Not String.IsNullOrEmpty(ICO) Then vSb.AppendLine($"IČ: {ICO}")
            If Not String.IsNullOrEmpty(ICDPH) Then vSb.AppendLine($"DIČ: {ICDPH}")
            If Not String.IsNullOrEmpty(KodPokladne) Then vSb.AppendLine($"Pokladna: {KodPokladne}")
        Else
            If Not String.IsNullOrEmpty(ICO) Then vSb.AppendLine($"IČO: {ICO}")
            If Not String.IsNullOrEmpty(DIC) Then vSb.AppendLine($"DIČ: {DIC}")
            If Not String.IsNullOrEmpty(ICDPH) Then vSb.AppendLine($"IČ DPH: {ICDPH}")
            If Not String.IsNullOrEmpty(KodPokladne) Then vSb.AppendLine($"Kód pokladne: {KodPokladne}")
        End If
        Return vSb.ToString().TrimEnd()
    End Function
End Class
End Namespace
