' Reads a dBase table file into a DataTable in one pass. Nacitaj reads the header, picks the text
' encoding through DajKodovanie, and walks the field descriptors, giving each kept field a column
' and its byte offset within a record. It then reads the fixed-length records and converts each
' field with DajHodnotu. Descriptors must be read first, since the record loop slices each record
' by the offsets they accumulate.
Imports System.Data
Imports System.IO
Imports System.Text

' s16 g003j: the table reader the STEP import calls (StepMzdyDbf.Nacitaj(subor, True, obdobie)); the field types and
' values are read by DajTyp/DajHodnotu beside it. A dBase/Visual FoxPro table: 32-byte header (record count at 4,
' header length at 8, record length at 10, code page at 29), 32-byte field descriptors up to 0x0D, then the records
' (first byte "*" = deleted). A bad header throws InvalidDataException (the caller skips the table); a bad value
' becomes DBNull and is listed in ExtendedProperties("ChybyCitania").
Namespace EcoSun.Win.Pam
    Partial Public NotInheritable Class StepMzdyDbf

        ''' <summary>Reads the table; vynechatZmazane skips deleted records; obdobie (yyyyMM) keeps only the rows of that MZOBDOBIE.</summary>
        Public Shared Function Nacitaj(ByVal cesta As String, ByVal vynechatZmazane As Boolean, Optional ByVal obdobie As String = Nothing) As DataTable
            Dim tabulka As New DataTable(Path.GetFileNameWithoutExtension(cesta))
            Dim chyby As New List(Of String)
            ' The list is attached before reading, so the caller finds on the returned table the
            ' same list the loop fills. An empty list means no value failed.
            tabulka.ExtendedProperties("ChybyCitania") = chyby
            ' It is declared outside the Using, so the Finally block disposes it however the read
            ' ends.
            Dim memo As FileStream = Nothing
            Try
                Using subor As New FileStream(cesta, FileMode.Open, FileAccess.Read, FileShare.Read)
                    Dim hlavicka(31) As Byte
                    If subor.Read(hlavicka, 0, 32) <> 32 Then Throw New InvalidDataException("Neúplná hlavička DBF.")
                    Dim pocet As Integer = BitConverter.ToInt32(hlavicka, 4)
                    Dim dlzkaHlavicky As Integer = BitConverter.ToUInt16(hlavicka, 8)
                    Dim dlzkaZaznamu As Integer = BitConverter.ToUInt16(hlavicka, 10)
                    ' A header under 33 bytes cannot hold the 32 fixed bytes plus the 0x0D
                    ' terminator of the field list.
                    If pocet < 0 OrElse dlzkaHlavicky < 33 OrElse dlzkaZaznamu < 1 Then Throw New InvalidDataException("Neplatná hlavička DBF.")
                    Dim kodovanie As Encoding = DajKodovanie(hlavicka(29))
                    Dim polia As New List(Of Pole)
                    Dim nullFlags As Pole = Nothing
                    ' Offsets start at 1 because byte 0 of each record is the deletion mark.
                    Dim posun As Integer = 1, nullBit As Integer = 0
                    Dim popis(31) As Byte
                    Do
                        Dim prvy As Integer = subor.ReadByte()
                        If prvy < 0 Then Throw New InvalidDataException("Neúplný popis polí DBF.")
                        If prvy = &HD Then Exit Do
                        popis(0) = CByte(prvy)
                        If subor.Read(popis, 1, 31) <> 31 Then Throw New InvalidDataException("Neúplný popis polí DBF.")
                        ' The name is the first 11 bytes, cut at the first zero byte and trimmed,
                        ' so KALROK followed by zero bytes reads as KALROK.
                        Dim nazov As String = Encoding.ASCII.GetString(popis, 0, 11).Split(ChrW(0))(0).Trim()
                        Dim pole As New Pole With {.Nazov = nazov, .Typ = ChrW(popis(11)), .Dlzka = popis(16), .Posun = posun}
                        ' The offset grows for every descriptor, skipped ones too, so later fields
                        ' keep their true positions. Fields of length 4 and 6 get offsets 1 and 5,
                        ' and the next starts at 11.
                        posun += pole.Dlzka
                        If pole.Typ = "0"c OrElse (popis(18) And &H1) <> 0 Then
                            ' the system field _NullFlags holds one bit a nullable field
                            If pole.Typ = "0"c Then nullFlags = pole
                            Continue Do
                        End If
                        ' Each field with flag 0x02 takes the next bit of the null-flags field, in
                        ' descriptor order.
                        If (popis(18) And &H2) <> 0 Then pole.NullBit = nullBit : nullBit += 1
                        polia.Add(pole)
                        tabulka.Columns.Add(nazov, DajTyp(pole.Typ))
                    Loop
                    ' After the loop, posun is 1 plus the sum of all field lengths, and it must
                    ' fit in one record.
                    If posun > dlzkaZaznamu Then Throw New InvalidDataException("Polia DBF presahujú dĺžku záznamu.")
                    Dim obdobieStlpec As Boolean = obdobie IsNot Nothing AndAlso tabulka.Columns.Contains("MZOBDOBIE")
                    subor.Position = dlzkaHlavicky
                    Dim zaznam(dlzkaZaznamu - 1) As Byte
                    For cislo As Integer = 1 To pocet
                        Dim precitane As Integer = 0
                        ' Read may return fewer bytes than asked, so it repeats until the record
                        ' is full or the file ends.
                        While precitane < dlzkaZaznamu
                            Dim n As Integer = subor.Read(zaznam, precitane, dlzkaZaznamu - precitane)
                            If n = 0 Then Exit While
                            precitane += n
                        End While
                        If precitane < dlzkaZaznamu Then
                            ' A single byte 0x1A, the dBase end-of-file mark, ends reading
                            ' quietly. Any other short record is listed before reading stops.
                            If Not (precitane = 1 AndAlso zaznam(0) = &H1A) Then chyby.Add(tabulka.TableName & ": neúplný záznam " & cislo & " na konci súboru.")
                            Exit For
                        End If
                        If vynechatZmazane AndAlso zaznam(0) = AscW("*"c) Then Continue For
                        Dim riadok As DataRow = tabulka.NewRow()
                        For Each pole As Pole In polia
                            Try
                                ' NullBit 10 reads byte nullFlags.Posun + 1 with mask 4.
                                If pole.NullBit >= 0 AndAlso nullFlags IsNot Nothing AndAlso
                                   (zaznam(nullFlags.Posun + pole.NullBit \ 8) And (1 << (pole.NullBit Mod 8))) <> 0 Then
                                    riadok(pole.Nazov) = DBNull.Value
                                Else
                                    riadok(pole.Nazov) = DajHodnotu(zaznam, pole, kodovanie, cesta, memo)
                                End If
                            Catch ex As Exception When TypeOf ex Is InvalidDataException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                                riadok(pole.Nazov) = DBNull.Value
                                chyby.Add(tabulka.TableName & ": neplatná hodnota " & pole.Nazov & " v zázname " & cislo & ".")
                            End Try
                        Next
                        ' The filter runs after conversion, so conversion errors in rows outside
                        ' the period are still listed. It applies only when the table has
                        ' MZOBDOBIE.
                        If obdobieStlpec AndAlso Convert.ToString(riadok("MZOBDOBIE")).Trim() <> obdobie Then Continue For
                        tabulka.Rows.Add(riadok)
                    Next
                End Using
            Finally
                If memo IsNot Nothing Then memo.Dispose()
            End Try
            Return tabulka
        End Function

        ''' <summary>The text code page by the table's language-driver byte; an unmarked table is Central European (1250).</summary>
        Private Shared Function DajKodovanie(ByVal kod As Byte) As Encoding
            Dim stranka As Integer
            Select Case kod
                Case &H1 : stranka = 437
                Case &H2 : stranka = 850
                Case &H3, &H57 : stranka = 1252
                Case &H64 : stranka = 852
                Case &H65 : stranka = 866
                Case &HC9 : stranka = 1251
                ' Every byte not matched above falls back to 1250, so an unknown driver byte is
                ' read as 1250 rather than rejected.
                Case Else : stranka = 1250
            End Select
            Return Encoding.GetEncoding(stranka)
        End Function

    End Class
End Namespace
