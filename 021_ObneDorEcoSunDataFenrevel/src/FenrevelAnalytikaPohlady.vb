' Saved analytics views, with their model data and grid settings, are validated and stored as XML.
' A view's Over checks the section, the enums, the numeric ranges, the list sizes and that product
' keys and monthly targets are unique, and it hands nested checks to the child objects. The book's
' Over checks the last-used view and every named view against the book's section. Nacitaj returns
' an empty book when the file is missing; otherwise it deserializes under a size cap, then
' validates the book and checks its section. Uloz validates first, serializes to memory, checks
' the size, then writes through a temporary file.
Imports System.IO
Imports System.Text
Imports System.Xml
Imports System.Xml.Serialization

''' <summary>
''' Uložený pohľad analytiky.
''' Drží modelové dáta (filter, scenár, ...) a nastavenie gridov.
''' </summary>
Public Class FenrevelAnalytikaUlozenyPohlad
    Public Property Nazov As String = String.Empty
    Public Property Sekcia As String
    Public Property Pohlad As FenrevelAnalytikaPohlad
    Public Property Filter As New FenrevelAnalytikaUlozenyFilter
    ''' <summary>
    ''' Three curve slots by default; Over requires exactly three non-null entries of at most 512
    ''' characters each.
    ''' </summary>
    Public Property Krivky As String() = {"Bez krivky", "Bez krivky", "Bez krivky"}
    Public Property Scenar As New FenrevelAnalytikaScenar
    Public Property Horizont As Integer = 6
    Public Property DodaciaLehota As Integer = 7
    Public Property Pokrytie As Integer = 30
    Public Property Rezerva As Integer = 7
    Public Property PlanSkupina As FenrevelAnalytikaPlanSkupina
    Public Property Produkty As New List(Of FenrevelAnalytikaUlozenyProdukt)
    Public Property Ciele As New List(Of FenrevelAnalytikaMesacnyCiel)
    Public Property Peniaze As New FenrevelAnalytikaPenaznyScenar
    Public Property Suhrn As New FenrevelAnalytikaUlozenyGrid
    Public Property Detail As New FenrevelAnalytikaUlozenyGrid
    Public Property Parametre As New FenrevelAnalytikaUlozenyGrid
    Public Property VybraneKluce As New List(Of String)
    Public Property Predvolba As FenrevelAnalytikaPredvolbaObdobia
    Public Property Karta As Integer
    Public Property Rozdelenie As Integer = 400
    ''' <summary>
    ''' Throws ArgumentException at the first violation. The nested Over calls run before the
    ''' numeric range checks, so a nested error surfaces ahead of a bad Horizont or Karta.
    ''' </summary>
    Public Sub Over()
        ' Sekcia is matched case-sensitively against the six allowed values, so Nothing or "Trzby"
        ' fails.
        If Not {"trzby", "produkty", "partneri", "sklad", "doklady", "predikcie"}.Contains(Sekcia) OrElse
                Not [Enum].IsDefined(GetType(FenrevelAnalytikaPohlad), Pohlad) OrElse
                Not [Enum].IsDefined(GetType(FenrevelAnalytikaPlanSkupina), PlanSkupina) Then
            Throw New ArgumentException("Neplatná sekcia alebo prehľad.")
        End If
        ' An empty Nazov passes here; only the book requires a non-blank name for its named views.
        If Nazov Is Nothing OrElse Nazov.Length > 120 OrElse Filter Is Nothing OrElse Scenar Is Nothing OrElse Peniaze Is Nothing OrElse
                Suhrn Is Nothing OrElse Detail Is Nothing OrElse Parametre Is Nothing Then
            Throw New ArgumentException("Neúplné nastavenie pohľadu.")
        End If
        If Not [Enum].IsDefined(GetType(FenrevelAnalytikaPredvolbaObdobia), Predvolba) OrElse
                VybraneKluce Is Nothing OrElse VybraneKluce.Count > 50000 OrElse
                VybraneKluce.Any(Function(k) k Is Nothing OrElse k.Length > 1024) Then
            Throw New ArgumentException("Neplatný výber alebo časová predvoľba.")
        End If
        Filter.DoFiltra()
        Scenar.Over()
        Peniaze.Over()
        Suhrn.Over()
        Detail.Over()
        Parametre.Over()
        ' Inclusive ranges: for example, Horizont 24 passes and 25 fails, and Karta may only be 0,
        ' 1 or 2.
        If Krivky Is Nothing OrElse Krivky.Length <> 3 OrElse Krivky.Any(Function(k) k Is Nothing OrElse k.Length > 512) OrElse
                Horizont < 1 OrElse Horizont > 24 OrElse DodaciaLehota < 0 OrElse DodaciaLehota > 365 OrElse
                Pokrytie < 1 OrElse Pokrytie > 365 OrElse Rezerva < 0 OrElse Rezerva > 365 OrElse Karta < 0 OrElse Karta > 2 OrElse
                Rozdelenie < 0 OrElse Rozdelenie > 20000 Then
            Throw New ArgumentException("Neplatné parametre pohľadu.")
        End If
        If Produkty Is Nothing OrElse Ciele Is Nothing OrElse Produkty.Count > 50000 OrElse Ciele.Count > 50000 Then
            Throw New ArgumentException("Príliš veľa cieľov / produktových parametrov.")
        End If
        ' The default string comparer is ordinal and case-sensitive, so keys "A1" and "a1" count
        ' as distinct.
        Dim identity As New HashSet(Of String)
        For Each produkt In Produkty
            ' The null check short-circuits before Kluc is read. Add returns False for a key
            ' already seen, which makes a repeated product key fail.
            If produkt Is Nothing OrElse String.IsNullOrWhiteSpace(produkt.Kluc) OrElse produkt.Kluc.Length > 512 OrElse
                    Not identity.Add(produkt.Kluc) OrElse produkt.Parametre Is Nothing OrElse produkt.Parametre.Scenar Is Nothing Then
                Throw New ArgumentException("Neplatný produktový scenár.")
            End If
            produkt.Parametre.Scenar.Over()
            If produkt.Parametre.FixneNaklady < 0 OrElse produkt.Parametre.Elasticita < 0 OrElse produkt.Parametre.Elasticita > 10 Then
                Throw New ArgumentException("Neplatné fixné náklady alebo elasticita.")
            End If
        Next
        ' The set is reused for target keys, so clearing it keeps a product key from colliding
        ' with a target key.
        identity.Clear()
        For Each ciel In Ciele
            If ciel Is Nothing Then
                Throw New ArgumentException("Chýba mesačný cieľ.")
            End If
            ciel.Over()
            ' A null Rozsah, Identita or Nazov counts as length zero. Duplicate Kluc values across
            ' targets fail here.
            If (If(ciel.Rozsah, String.Empty)).Length > 512 OrElse (If(ciel.Identita, String.Empty)).Length > 512 OrElse (If(ciel.Nazov, String.Empty)).Length > 512 OrElse Not identity.Add(ciel.Kluc) Then
                Throw New ArgumentException("Neplatný alebo duplicitný mesačný cieľ.")
            End If
        Next
    End Sub
End Class
''' <summary>
''' Knižnica pomenovaných pohľadov jednej sekcie.
''' </summary>
Public Class FenrevelAnalytikaKnihaPohladov
    ''' <summary>
    ''' Over accepts only version 1, so a file with any other Verzia is rejected on load.
    ''' </summary>
    Public Property Verzia As Integer = 1
    Public Property Sekcia As String
    Public Property Posledny As FenrevelAnalytikaUlozenyPohlad
    Public Property Pohlady As New List(Of FenrevelAnalytikaUlozenyPohlad)
    Public Sub Over()
        If Verzia <> 1 OrElse Not {"trzby", "produkty", "partneri", "sklad", "doklady", "predikcie"}.Contains(Sekcia) OrElse
                Pohlady Is Nothing OrElse Pohlady.Count > 100 Then
            Throw New ArgumentException("Nepodporovaný súbor pohľadov.")
        End If

        ' Posledny is optional and need not appear in Pohlady, but it must belong to the same
        ' section.
        If Posledny IsNot Nothing Then
            Posledny.Over()
            If Posledny.Sekcia <> Sekcia Then
                Throw New ArgumentException("Posledný pohľad je z inej sekcie.")
            End If
        End If

        ' Names are trimmed and compared case-insensitively under the current culture, so "Mesiac"
        ' and " mesiac " collide.
        Dim miena As New HashSet(Of String)(StringComparer.CurrentCultureIgnoreCase)
        For Each pohlad In Pohlady
            If pohlad Is Nothing Then
                Throw New ArgumentException("Chýba pomenovaný pohľad.")
            End If
            pohlad.Over()
            If pohlad.Sekcia <> Sekcia OrElse String.IsNullOrWhiteSpace(pohlad.Nazov) OrElse
                    Not miena.Add(pohlad.Nazov.Trim()) Then
                Throw New ArgumentException("Neplatné alebo duplicitné meno pohľadu.")
            End If
        Next
    End Sub
End Class
''' <summary>
''' Načítava a ukladá knihu pohľadov s limitom 16 MB (parser aj serialized payload).
''' </summary>
Public NotInheritable Class FenrevelAnalytikaPohlady
    ''' <summary>
    ''' 16777216 = 16 × 1024 × 1024. It caps the file's bytes, the parser's character count and the
    ''' serialized output.
    ''' </summary>
    Private Const MaxVelkost As Integer = 16777216
    ''' <summary>
    ''' The private constructor leaves only the shared members usable.
    ''' </summary>
    Private Sub New()
    End Sub
    Public Shared Function Nacitaj(cesta As String, sekcia As String) As FenrevelAnalytikaKnihaPohladov
        ' A missing file is not an error; the new book carries the requested section and the
        ' default Verzia 1.
        If Not System.IO.File.Exists(cesta) Then
            Return New FenrevelAnalytikaKnihaPohladov With {.Sekcia = sekcia}
        End If
        ' The size is checked before any parsing, so an oversized file is rejected without being
        ' read.
        If New FileInfo(cesta).Length > MaxVelkost Then
            Throw New ArgumentException("Súbor pohľadov prekročil povolenú veľkosť.")
        End If
        ' With DTDs prohibited, the reader throws on a DOCTYPE, and the null resolver keeps
        ' external resources from being fetched.
        Dim nastavenia As New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing, .MaxCharactersInDocument = MaxVelkost}
        Using stream = File.OpenRead(cesta)
            Using reader = XmlReader.Create(stream, nastavenia)
                Dim series = New XmlSerializer(GetType(FenrevelAnalytikaKnihaPohladov))
                Dim kniha = CType(series.Deserialize(reader), FenrevelAnalytikaKnihaPohladov)
                ' Validation runs right after deserialization, so invalid content throws instead
                ' of reaching the caller.
                kniha.Over()
                If kniha.Sekcia <> sekcia Then
                    Throw New ArgumentException("Súbor pohľadov je z inej sekcie.")
                End If
                Return kniha
            End Using
        End Using
    End Function
    Public Shared Sub Uloz(cesta As String, kniha As FenrevelAnalytikaKnihaPohladov)
        ' Validating first means an invalid book never reaches the disk.
        kniha.Over()
        Dim bytes As Byte()
        Using buffer = New MemoryStream()
            ' CloseOutput False keeps the buffer open after the writer is disposed; that disposal
            ' flushes the writer, so buffer.Length is complete when it is checked.
            Using writer = XmlWriter.Create(buffer, New XmlWriterSettings With {.Encoding = New UTF8Encoding(False), .Indent = True, .CloseOutput = False})
                Dim series = New XmlSerializer(GetType(FenrevelAnalytikaKnihaPohladov))
                series.Serialize(writer, kniha)
            End Using
            If buffer.Length > MaxVelkost Then
                Throw New ArgumentException("Nastavenia pohľadov sú príliš rozsiahle.")
            End If
            bytes = buffer.ToArray()
        End Using
        Dim adresar = Path.GetDirectoryName(Path.GetFullPath(cesta))
        Directory.CreateDirectory(adresar)
        ' The temporary file sits in the target directory, so Replace or Move stays on the same
        ' volume.
        Dim temp = Path.Combine(adresar, ".pohlady-" & Guid.NewGuid().ToString("N") & ".tmp")
        Try
            ' CreateNew fails rather than overwriting an existing file, and Flush(True) pushes the
            ' bytes through to disk before the swap.
            Using stream = New FileStream(temp, FileMode.CreateNew, FileAccess.Write, FileShare.None)
                stream.Write(bytes, 0, bytes.Length)
                stream.Flush(True)
            End Using
            If System.IO.File.Exists(cesta) Then
                ' Replace with no backup path swaps the new content into the existing file in one
                ' step.
                File.Replace(temp, cesta, Nothing)
            Else
                File.Move(temp, cesta)
            End If
        Finally
            ' After a successful Replace or Move the temporary file is gone; if either failed,
            ' this removes the leftover file.
            If File.Exists(temp) Then File.Delete(temp)
        End Try
    End Sub
End Class
