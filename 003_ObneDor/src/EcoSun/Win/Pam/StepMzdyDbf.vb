' Turns the raw bytes of one DBF record field into a .NET value, and maps DBF type letters to the
' column types those values take. DajTyp picks the column type and DajHodnotu decodes the field
' itself. For memo fields, DajHodnotu opens the companion .fpt file only when it first needs it
' and hands the stream back through the ByRef argument, so later calls reuse it and the caller
' must dispose it. BigEndianInt reads the big-endian header integers of the memo file.
Imports System.Data
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace EcoSun.Win.Pam

Public NotInheritable Class StepMzdyDbf

    Private Sub New()
    End Sub

    ''' <summary>
    ''' Unknown letters throw, so a column set built from these types can only contain fields that
    ''' DajHodnotu also decodes.
    ''' </summary>
    Private Shared Function DajTyp(typ As Char) As Type
        Select Case typ
            Case "C"c, "M"c
                Return GetType(String)
            Case "F"c, "N"c, "Y"c
                Return GetType(Decimal)
            Case "I"c
                Return GetType(Integer)
            Case "B"c
                Return GetType(Double)
            Case "L"c
                Return GetType(Boolean)
            Case "D"c, "T"c
                Return GetType(DateTime)
            Case Else
                Throw New InvalidDataException("Nepodporovaný typ DBF poľa: " & CStr(typ))
        End Select
    End Function

    ''' <summary>
    ''' Reads from the field's offset in the record buffer, so the buffer must be at least Posun
    ''' plus Dlzka bytes long.
    ''' </summary>
    Private Shared Function DajHodnotu(zaznam As Byte(), pole As Pole, kodovanie As Encoding, cesta As String, ByRef memo As FileStream) As Object
        Dim text As String
        Select Case pole.Typ
            Case "C"c
                Return kodovanie.GetString(zaznam, pole.Posun, pole.Dlzka).TrimEnd(" "c, ChrW(0))
            Case "F"c, "N"c
                text = Encoding.ASCII.GetString(zaznam, pole.Posun, pole.Dlzka).Trim()
                If text.Length = 0 Then
                    Return DBNull.Value
                Else
                    ' Only a sign and a decimal point are allowed, so an exponent or thousands
                    ' separator throws a FormatException; "-12.50" parses to -12.50.
                    Return Decimal.Parse(text, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture)
                End If
            Case "I"c
                If Not (pole.Dlzka = 4) Then Throw New InvalidDataException()
                Return BitConverter.ToInt32(zaznam, pole.Posun)
            Case "Y"c
                If Not (pole.Dlzka = 8) Then Throw New InvalidDataException()
                ' The stored integer is scaled by 10000, so a stored 123450 becomes 12.345.
                Return CDec(BitConverter.ToInt64(zaznam, pole.Posun)) / 10000D
            Case "B"c
                If Not (pole.Dlzka = 8) Then Throw New InvalidDataException()
                Dim cislo As Double = BitConverter.ToDouble(zaznam, pole.Posun)
                If Double.IsNaN(cislo) OrElse Double.IsInfinity(cislo) Then Throw New InvalidDataException()
                Return cislo
            Case "L"c
                ' The field is a single byte; blank, zero or "?" means unknown and becomes DBNull
                ' rather than False.
                Select Case ChrW(zaznam(pole.Posun))
                    Case "T"c, "Y"c, "t"c, "y"c
                        Return True
                    Case "F"c, "N"c, "f"c, "n"c
                        Return False
                    Case ChrW(0), " "c, "?"c
                        Return DBNull.Value
                    Case Else
                        Throw New InvalidDataException()
                End Select
            Case "D"c
                text = Encoding.ASCII.GetString(zaznam, pole.Posun, pole.Dlzka)
                ' An all-blank or all-zero date is treated as empty instead of failing ParseExact.
                If String.IsNullOrWhiteSpace(text) OrElse text = "00000000" Then
                    Return DBNull.Value
                Else
                    Return DateTime.ParseExact(text, "yyyyMMdd", CultureInfo.InvariantCulture, DateTimeStyles.None)
                End If
            Case "T"c
                If Not (pole.Dlzka = 8) Then Throw New InvalidDataException()
                Dim den As Integer = BitConverter.ToInt32(zaznam, pole.Posun)
                Dim milisekundy As Integer = BitConverter.ToInt32(zaznam, pole.Posun + 4)
                If den = 0 AndAlso milisekundy = 0 Then
                    Return DBNull.Value
                Else
                    If milisekundy < 0 OrElse Not (milisekundy < 86400000) Then Throw New InvalidDataException()
                    Dim datum As New DateTime(1, 1, 1)
                    ' The day number is shifted so that 1721426 gives 0001-01-01 and 1721427 gives
                    ' 0001-01-02; the milliseconds then add the time of day.
                    datum = datum.AddDays(den - 1721426L)
                    Return datum.AddMilliseconds(milisekundy)
                End If
            Case "M"c
                If Not (pole.Dlzka = 4) Then Throw New InvalidDataException("Podporované je VFP memo so 4-bajtovým odkazom.")
                Dim blok As Integer = BitConverter.ToInt32(zaznam, pole.Posun)
                If blok = 0 Then
                    Return String.Empty
                Else
                    If blok < 0 Then Throw New InvalidDataException()
                    ' The stream is created only on the first non-empty memo and stays open for
                    ' the caller to reuse and close.
                    If memo Is Nothing Then memo = New FileStream(Path.ChangeExtension(cesta, ".fpt"), FileMode.Open, FileAccess.Read, FileShare.Read)
                    If memo.Length < 8L Then Throw New InvalidDataException()
                    memo.Position = 6L
                    ' The block size is the big-endian 16-bit value at bytes 6 and 7 of the memo
                    ' file header.
                    Dim velkostBloku As Integer = memo.ReadByte() * 256 + memo.ReadByte()
                    ' Ensures the 8-byte block header fits; with block 3 and size 64 the header
                    ' starts at 192, so the file must be at least 200 bytes long.
                    If velkostBloku < 1 OrElse CLng(blok) * CLng(velkostBloku) + 8L > memo.Length Then Throw New InvalidDataException()
                    memo.Position = CLng(blok) * CLng(velkostBloku)
                    Dim typBloku As Integer = BigEndianInt(memo)
                    Dim dlzka As Integer = BigEndianInt(memo)
                    ' Only text blocks (type 1) up to 16777216 bytes are accepted, and the data
                    ' must lie within the file.
                    If Not (typBloku = 1 AndAlso dlzka >= 0 AndAlso dlzka <= 16777216) OrElse memo.Position + dlzka > memo.Length Then Throw New InvalidDataException("Neplatné textové memo.")
                    Dim bajty As Byte() = New Byte(dlzka - 1) {}
                    Dim precitane As Integer = 0
                    While precitane < dlzka
                        Dim pocet As Integer = memo.Read(bajty, precitane, dlzka - precitane)
                        If pocet = 0 Then Throw New InvalidDataException()
                        precitane += pocet
                    End While
                    ' The loop above fills the buffer completely, since one Read may return fewer
                    ' bytes than asked.
                    Return kodovanie.GetString(bajty).TrimEnd(ChrW(0))
                End If
            Case Else
                Throw New InvalidDataException()
        End Select
    End Function

    ''' <summary>
    ''' Builds the value most significant byte first, so bytes 00 00 01 00 give 256; end of stream
    ''' throws.
    ''' </summary>
    Private Shared Function BigEndianInt(subor As Stream) As Integer
        Dim vysledok As Long = 0L
        For i As Integer = 0 To 3
            Dim bajt As Integer = subor.ReadByte()
            If bajt < 0 Then Throw New InvalidDataException()
            vysledok = vysledok * 256L + bajt
        Next
        ' Values above Int32.MaxValue are rejected instead of wrapping negative on conversion.
        If vysledok > 2147483647L Then Throw New InvalidDataException()
        Return CInt(vysledok)
    End Function

    ''' <summary>
    ''' Holds one field's name, type letter, byte length and offset within the record; NullBit
    ''' starts at -1.
    ''' </summary>
    Private Class Pole
        Public Nazov As String
        Public Typ As Char
        Public Dlzka As Integer
        Public Posun As Integer
        Public NullBit As Integer = -1
    End Class

End Class

End Namespace
