' Imports statistical code lists from XML and CSV files into persistent tables through the shared
' unit of work, matching records by a key field. Most loaders update a matching record and create
' one when none matches; the SK NACE CSV loader only adds missing records. The XML loaders reload
' the shared XmlDocument and treat each child of the root element, or each nested "child" element
' for the SK NACE tree, as one row. An index array parallel to the field-name array picks both the
' source child node and the conversion. The PreverPocetZaznamov family compares a source row count
' with the table's record count so an import can be skipped; ImportCiselnikovStatistika drives the
' generic XML loader for four code lists.
Imports System.Xml
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class StatistickeCiselnikyXML
    ''' <summary>
    ''' Reused by every XML loader: each Load replaces its contents, so it holds only the most
    ''' recently read file. The PreverPocetZaznamov overloads take their own doc parameter, which
    ''' hides this field inside them.
    ''' </summary>
    Private doc As XmlDocument
    ''' <summary>
    ''' Every lookup, new record and CommitChanges in this class goes through this unit of work, so
    ''' records created by one loader belong to the same session as those of the next.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun

    Public Sub New(ldoc As XmlDocument, luow As UnitOfWorkEcoSun)
        doc = ldoc
        uow = luow

    End Sub

    ''' <summary>
    ''' Each of the four lists is optional: the path comes from DajDefDataXml in the data directory
    ''' with the xml extension, and a missing file is skipped silently. Example for tOkec: OkecKod
    ''' is read from child 0, OkecNazov from child 6 and OkecPlnyNazov from child 5; because index 0
    ''' reaches the Case Else branch with i = 0, SkNace is also filled from the code.
    ''' </summary>
    Public Sub ImportCiselnikovStatistika(lAplikaciaData As AplikaciaData, lkonverzie As Konverzie)
        Dim cSubor As String
        cSubor = lAplikaciaData.DajDefDataXml("cis5601_OkecSKNace", EnumDefDir.Data, "xml")
        If My.Computer.FileSystem.FileExists(cSubor) Then
            lkonverzie.InformujSql("tOkec", 0)
            NacitajXMLStatistikaSK(lAplikaciaData, cSubor, GetType(tOkec),
                                 {"OkecKod", "OkecNazov", "OkecPlnyNazov"},
                                 {0, 6, 5})
        End If

        cSubor = lAplikaciaData.DajDefDataXml("cis0036_DruhVlastnictva", EnumDefDir.Data, "xml")
        If My.Computer.FileSystem.FileExists(cSubor) Then
            lkonverzie.InformujSql("tDruhVlastnictva", 0)
            ' Indices 1 and 2 select the date branch of NacitajXMLStatistikaSK, so DVPlatiOD and
            ' DVPlatiDO are parsed as dd.MM.yyyy, and index 11 truncates DVPoznamka to 100
            ' characters.
            NacitajXMLStatistikaSK(lAplikaciaData, cSubor, GetType(tDruhVlastnictva),
                                 {"DruhVlastnictvaKod", "DruhVlastnictva", "DVPlatiOD", "DVPlatiDO", "DVPlnyNazov", "DVPlnyNazovEn", "DruhVlastnictvaEn", "DVPoznamka"},
                                 {0, 6, 1, 2, 5, 7, 8, 11})
        End If

        cSubor = lAplikaciaData.DajDefDataXml("cisTrhVyrobkov", EnumDefDir.Data, "xml")
        If My.Computer.FileSystem.FileExists(cSubor) Then
            lkonverzie.InformujSql("tTrhVyrobkov", 0)
            NacitajXMLStatistikaSK(lAplikaciaData, cSubor, GetType(tTrhVyrobkov),
                                 {"TrhVyrobkovKod", "TrhVyrobkov", "TrhVyrobkovPlnyNazov"},
                                 {0, 6, 5})
        End If

        cSubor = lAplikaciaData.DajDefDataXml("cisCuzdiJazyk", EnumDefDir.Data, "xml")
        If My.Computer.FileSystem.FileExists(cSubor) Then
            lkonverzie.InformujSql("tCudziJazyk", 0)
            NacitajXMLStatistikaSK(lAplikaciaData, cSubor, GetType(tCudziJazyk),
                                 {"CudziJazykKod", "CudziJazyk", "CudziJazykEn"},
                                 {0, 5, 7})
        End If

    End Sub

    ''' <summary>
    ''' Count() with no filter counts all records of ltyp. Example: a source with 120 rows and a
    ''' table with 120 records returns False; with 119 records it returns True. A table whose record
    ''' count is equal but whose content differs is therefore never reimported.
    ''' </summary>
    Public Function PreverPocetZaznamov(pocXml_riadkov As Integer, uow As UnitOfWorkEcoSun, ltyp As Type) As Boolean
        Dim pocSQL_zazaam As Integer

        'Ak je v SQL tabulke aspon tolko zaznamov ako v zdroji, import sa nevykona
        pocSQL_zazaam = CInt(uow.Evaluate(ltyp, CriteriaOperator.Parse("Count()"), Nothing))
        If pocSQL_zazaam >= pocXml_riadkov Then Return False
        Return True

    End Function

    Public Function PreverPocetZaznamov(FileNameXML As String, doc As Xml.XmlDocument, uow As UnitOfWorkEcoSun, ltyp As Type) As Boolean
        Dim pocXml_riadkov As Integer
        Dim pocSQL_zazaam As Integer

        'Ak je v SQL tabulke aspon tolko zaznamov ako v XML, import sa nevykona
        doc.Load(FileNameXML)
        ' Every direct child of the root element counts as one row, matching the rows that the XML
        ' loaders iterate.
        pocXml_riadkov = doc.DocumentElement.ChildNodes.Count
        pocSQL_zazaam = CInt(uow.Evaluate(ltyp, CriteriaOperator.Parse("Count()"), Nothing))
        If pocSQL_zazaam >= pocXml_riadkov Then
            Return False
        Else
            Return True
        End If
    End Function


    ''' <summary>
    ''' Unlike PreverPocetZaznamov this returns True whenever the counts differ in either direction,
    ''' including when the table holds more records than the file.
    ''' </summary>
    Public Function PreverPocetZaznamovRozdiel(FileNameXML As String, doc As Xml.XmlDocument, uow As UnitOfWorkEcoSun, ltyp As Type) As Boolean
        Dim pocXml_riadkov As Integer
        Dim pocSQL_zazaam As Integer

        'Import sa vykona, ak sa pocet zaznamov v SQL lisi od poctu v XML
        doc.Load(FileNameXML)
        pocXml_riadkov = doc.DocumentElement.ChildNodes.Count
        pocSQL_zazaam = CInt(uow.Evaluate(ltyp, CriteriaOperator.Parse("Count()"), Nothing))
        If pocSQL_zazaam = pocXml_riadkov Then
            Return False
        Else
            Return True
        End If
    End Function

    Public Function PreverPocetZaznamovObce(FileNameXML As String, doc As Xml.XmlDocument, uow As UnitOfWorkEcoSun, ltyp As Type) As Boolean
        Dim pocXml_riadkov As Integer
        Dim pocSQL_zazaam As Integer

        'Ak je v SQL tabulke aspon tolko zaznamov ako v XML, import sa nevykona
        doc.Load(FileNameXML)
        pocXml_riadkov = doc.DocumentElement.ChildNodes.Count
        ' Only records where both OkresObce and Okres are set are counted, so records lacking a
        ' district link do not count toward the total and can make the import run even when the
        ' table's full count matches the file.
        pocSQL_zazaam = CInt(uow.Evaluate(ltyp, CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse(String.Format("{0} IS NOT NULL And {1} IS NOT NULL", "OkresObce", "Okres"))))
        If pocSQL_zazaam >= pocXml_riadkov Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Generic upsert loader. polia and polozkyXML are parallel: polozkyXML(i) gives both the child
    ''' node to read and how to convert it for member polia(i). Codes 1–4 are dates, 7 is the tObce
    ''' code with state, 11 truncates to 100 characters, 20–25 read child (code − 20), 22 and 23
    ''' also link Okres or Kraj, and any other code writes the raw text. Each row is saved, and a
    ''' single CommitChanges runs after the whole file.
    ''' </summary>
    Public Sub NacitajXMLStatistikaSK(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia As String(), polozkyXML As Integer())
        Dim xrecord As XPObjectObneDor
        Dim xrecordKod As String
        Dim test As Boolean
        Dim datum As Date
        Dim testnull As Boolean
        Dim txt As String
        Dim tmpInt As Integer
        Dim maxTxtSize As Integer

        doc.Load(cSubor)

        ' Lookup collection over the target table, used to find an existing record by its key
        ' before creating a new one.
        Dim cS As New XPCollectionSun(uow, tabulka)

        'prečítaj nové hodnoty plnohodnotního číselníka
        For Each child As XmlNode In doc.DocumentElement.ChildNodes
            ' The key member is always the first name in polia, and its value is always matched
            ' against child 0 whatever polozkyXML(0) holds.
            xrecordKod = polia(0)
            ' Empty row elements are skipped, which also guarantees that child 0 exists for the
            ' key lookup below.
            If child.ChildNodes.Count = 0 Then
                Continue For
            End If

            xrecord = cS.NajdiObjekt(CriteriaOperator.Parse(xrecordKod & "=?", child.ChildNodes(0).InnerXml))
            If xrecord Is Nothing Then
                ' Activator passes the unit of work to the type's constructor, so tabulka needs a
                ' constructor that accepts it, and the new record belongs to this session.
                xrecord = Activator.CreateInstance(tabulka, uow)
            End If
            For i = 0 To polia.Length - 1
                '21.02.2019
                '1. v XML su datumy pre zaciatok startuje tj .prazdne
                '   hodi to exception
                Select Case polozkyXML(i)
                    ' For tOdvetvie and tCisDovodPrerusenia the text is stored unparsed. For any
                    ' other table a non-empty value is parsed exactly as dd.MM.yyyy, e.g.
                    ' "01.07.2009" becomes 1 July 2009, and an empty value leaves the member
                    ' unchanged. A non-empty value in another format throws FormatException,
                    ' ending the load before CommitChanges.
                    Case 1 To 4                ' DateTime
                        If tabulka.Name = "tOdvetvie" Or tabulka.Name = "tCisDovodPrerusenia" Then
                            xrecord.SetMemberValue(polia(i), child.ChildNodes(polozkyXML(i)).InnerXml)
                        Else
                            If Not String.IsNullOrEmpty(child.ChildNodes.Item(polozkyXML(i)).InnerXml) Then
                                xrecord.SetMemberValue(polia(i), Date.ParseExact(child.ChildNodes.Item(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                                testnull = False
                            Else
                                testnull = True
                            End If
                            ' This test always looks at child 1, whatever date field is being
                            ' processed; when it parses under the current culture the same value
                            ' is written again, and when it fails the first write still stands.
                            test = Date.TryParse(child.ChildNodes.Item(1).InnerXml, datum)
                            If test And testnull = False Then
                                xrecord.SetMemberValue(polia(i), Date.ParseExact(child.ChildNodes.Item(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                            End If
                        End If
                    ' Only tObce uses this code: the text is stored and then, via CInt, a value
                    ' below 9 sets StatObce to "703" while 9 or more clears it; e.g. "3" gives
                    ' "703", "12" gives an empty string. Non-numeric text throws. For any other
                    ' table this index sets nothing.
                    Case 7     'tObce
                        If tabulka.Name = "tObce" Then
                            txt = child.ChildNodes(polozkyXML(i)).InnerXml
                            xrecord.SetMemberValue(polia(i), txt)
                            If CInt(txt) < 9 Then
                                xrecord.SetMemberValue("StatObce", "703")
                            Else
                                xrecord.SetMemberValue("StatObce", String.Empty)
                            End If
                        End If

                    Case 11    'tObce

                        ' Left keeps at most the first 100 characters; shorter text is stored
                        ' unchanged.
                        xrecord.SetMemberValue(polia(i), Left(child.ChildNodes(polozkyXML(i)).InnerXml, 100))

                    ' The offset of 20 lets a table take raw text from children 0–5 without
                    ' hitting the date branch reserved for 1–4; e.g. 21 reads child 1 as text and
                    ' 25 reads child 5.
                    Case 20, 21, 24, 25

                        xrecord.SetMemberValue(polia(i), child.ChildNodes(polozkyXML(i) - 20).InnerXml)

                    ' Code 22 reads child 2, stores it, then links the tOkres whose OkresKod
                    ' equals it; when no district matches, Okres keeps its previous value.
                    Case 22

                        Dim lKod As String
                        Dim lOkres As tOkres

                        lKod = child.ChildNodes(polozkyXML(i) - 20).InnerXml
                        xrecord.SetMemberValue(polia(i), lKod)

                        lOkres = uow.FindObject(Of tOkres)(CriteriaOperator.Parse(String.Format("{0} = ?", "OkresKod"), lKod))

                        If lOkres IsNot Nothing Then xrecord.SetMemberValue("Okres", lOkres)

                    ' Code 23 reads child 3 and links the tKraj with the same KrajKod, leaving
                    ' Kraj unchanged when none matches.
                    Case 23

                        Dim lKod As String
                        Dim lKraj As tKraj

                        lKod = child.ChildNodes(polozkyXML(i) - 20).InnerXml
                        xrecord.SetMemberValue(polia(i), lKod)

                        lKraj = uow.FindObject(Of tKraj)(CriteriaOperator.Parse(String.Format("{0} = ?", "KrajKod"), lKod))

                        If lKraj IsNot Nothing Then xrecord.SetMemberValue("Kraj", lKraj)

                    Case Else
                        ' For tOkec the key also fills SkNace with its last five characters:
                        ' "0123456" gives "23456", and a code of five characters or fewer is
                        ' copied whole.
                        If tabulka.Name = "tOkec" And i = 0 Then
                            xrecord.SetMemberValue(polia(i), child.ChildNodes(polozkyXML(i)).InnerXml)
                            xrecord.SetMemberValue("SkNace", Right(child.ChildNodes(polozkyXML(i)).InnerXml, 5))
                        Else
                            ' The length limit comes from tOrganizacia.Nazov and the text is cut
                            ' to one character less than that size. Example with a maximum of 100:
                            ' 150 characters become 99, exactly 100 become 99, and 80 stay 80.
                            If tabulka.Name = "tOdborovyZvaz" And i = 1 Then
                                'Fix pre Odborove zvazy ak je nazov dlhsi ako pole Nazov
                                txt = child.ChildNodes(polozkyXML(i)).InnerXml
                                tmpInt = txt.Length
                                maxTxtSize = lAplikaciaData.GetMaxPropertySize(GetType(tOrganizacia), "Nazov", False)
                                If tmpInt >= maxTxtSize Then
                                    tmpInt = maxTxtSize - 1
                                End If
                                txt = txt.Substring(0, tmpInt)
                                xrecord.SetMemberValue(polia(i), txt)
                            Else
                                xrecord.SetMemberValue(polia(i), child.ChildNodes(polozkyXML(i)).InnerXml)
                            End If
                        End If
                End Select
            Next
            ' Save only marks the record in the unit of work; nothing from the file is committed
            ' until the loop finishes, so an exception mid-file leaves this method's changes
            ' uncommitted.
            xrecord.Save()
        Next

        uow.CommitChanges()


    End Sub


    ''' <summary>
    ''' Same upsert scheme as NacitajXMLStatistikaSK but with fewer codes: 1–4 as dates, 11
    ''' truncated, and tOkec's SkNace copy. There is no skip for empty rows, so each row element
    ''' must have at least one child, and dates are always parsed, with no tOdvetvie exception.
    ''' </summary>
    Public Sub NacitajXMLTypZamestnancaSP(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia As String(), polozkyXML As Integer())
        Dim xrecord As XPObjectObneDor
        Dim xrecordKod As String
        Dim test As Boolean
        Dim datum As Date
        Dim testnull As Boolean

        doc.Load(cSubor)

        Dim cS As New XPCollectionSun(uow, tabulka)

        'prečítaj nové hodnoty plnohodnotního číselníka
        For Each child As XmlNode In doc.DocumentElement.ChildNodes
            xrecordKod = polia(0)

            xrecord = cS.NajdiObjekt(CriteriaOperator.Parse(xrecordKod & "=?", child.ChildNodes(0).InnerXml))

            If xrecord Is Nothing Then
                xrecord = Activator.CreateInstance(tabulka, uow)
            End If
            For i = 0 To polia.Length - 1
                '21.02.2019
                '1. v XML su datumy pre zaciatok startuje tj .prazdne
                '   hodi to exception
                Select Case polozkyXML(i)
                    Case 1 To 4                ' DateTime

                        If Not String.IsNullOrEmpty(child.ChildNodes.Item(polozkyXML(i)).InnerXml) Then
                            xrecord.SetMemberValue(polia(i), Date.ParseExact(child.ChildNodes.Item(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                            testnull = False
                        Else
                            testnull = True
                        End If
                        ' As in NacitajXMLStatistikaSK, only child 1 is tested here and a
                        ' successful parse just repeats the write above.
                        test = Date.TryParse(child.ChildNodes.Item(1).InnerXml, datum)
                        If test And testnull = False Then
                            xrecord.SetMemberValue(polia(i), Date.ParseExact(child.ChildNodes.Item(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                        End If

                    Case 11
                        xrecord.SetMemberValue(polia(i), Left(child.ChildNodes(polozkyXML(i)).InnerXml, 100))


                    Case Else
                        If tabulka.Name = "tOkec" And i = 0 Then
                            xrecord.SetMemberValue(polia(i), child.ChildNodes(polozkyXML(i)).InnerXml)
                            xrecord.SetMemberValue("SkNace", Right(child.ChildNodes(polozkyXML(i)).InnerXml, 5))
                        Else
                            xrecord.SetMemberValue(polia(i), child.ChildNodes(polozkyXML(i)).InnerXml)
                        End If
                End Select
            Next
            xrecord.Save()
        Next

        uow.CommitChanges()


    End Sub

    ''' <summary>
    ''' Every mapped value is cut to 100 characters, and U+202F narrow no-break space (ChrW(8239))
    ''' is replaced by an ordinary space, so keys and names compare and display with normal spaces.
    ''' </summary>
    Public Sub NacitajXMLSKISKO08(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia As String(), polozkyXML As Integer())
        Dim xrecord As XPObjectObneDor
        Dim xrecordKod As String

        doc.Load(cSubor)

        Dim cS As New XPCollectionSun(uow, tabulka)

        'prečítaj nové hodnoty plnohodnotního číselníka
        For Each child As XmlNode In doc.DocumentElement.ChildNodes
            xrecordKod = polia(0)

            xrecord = cS.NajdiObjekt(CriteriaOperator.Parse(xrecordKod & "=?", child.ChildNodes(0).InnerXml))

            If xrecord Is Nothing Then
                xrecord = Activator.CreateInstance(tabulka, uow)
            End If
            For i = 0 To polia.Length - 1
                xrecord.SetMemberValue(polia(i), Left(child.ChildNodes(polozkyXML(i)).InnerXml, 100).ToString.Replace(ChrW(8239), " "))
            Next
            xrecord.Save()
            ' Committing inside the loop persists each row on its own, so rows before a failing
            ' row remain stored.
            uow.CommitChanges()
        Next

    End Sub

    ''' <summary>
    ''' Rows are only the "child" elements nested under root → levels → codeCompositions →
    ''' codeAssociations; elements with any other name at each level are ignored. The key is matched
    ''' against the first child of each row, and all changes are committed once after the walk.
    ''' </summary>
    Public Sub NacitajXMLSkNace(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia As String(), polozkyXML As Integer())
        Dim xrecord As XPObjectObneDor
        Dim xrecordKod As String

        doc.Load(cSubor)

        For Each level_0 As XmlNode In doc.DocumentElement.ChildNodes
            If level_0.Name = "levels" Then
                For Each level_1 As XmlNode In level_0.ChildNodes
                    If level_1.Name = "codeCompositions" Then
                        For Each level_2 As XmlNode In level_1.ChildNodes
                            If level_2.Name = "codeAssociations" Then
                                For Each znak_level As XmlNode In level_2.ChildNodes
                                    If znak_level.Name = "child" Then
                                        xrecordKod = polia(0)

                                        ' Lookup goes straight through the unit of work instead of
                                        ' a preloaded collection, with the same
                                        ' key-equals-parameter criteria as the other loaders.
                                        xrecord = uow.FindObject(tabulka, BinaryOperator.Parse(xrecordKod & "=?", znak_level.ChildNodes(0).InnerXml))

                                        If xrecord Is Nothing Then
                                            xrecord = Activator.CreateInstance(tabulka, uow)
                                        End If

                                        ' The loop stops at Length − 3, so the last two names in
                                        ' polia are never filled here; with five names only
                                        ' indices 0–2 are written, each truncated to 100
                                        ' characters.
                                        For i = 0 To polia.Length - 3
                                            xrecord.SetMemberValue(polia(i), Left(znak_level.ChildNodes(polozkyXML(i)).InnerXml, 100))
                                        Next

                                        xrecord.Save()
                                    End If
                                Next
                            End If
                        Next
                    End If

                Next
            End If
        Next
        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Reads a semicolon-separated file whose lines are split on LF with CR removed afterwards, so
    ''' both LF and CRLF endings work. Records are keyed by Skupina (column 4) and updated in place
    ''' or created, with a commit after each row.
    ''' </summary>
    Public Sub NacitajCsvRecyklFond(lAplikaciaData As AplikaciaData, cSubor As String)
        Dim xrecord As tRecyklacnyPoplatok = Nothing
        Dim radok As String
        Dim cellArray As String()
        Dim riadok As Integer = 0
        Dim stlpec As Integer = 1

        radok = My.Computer.FileSystem.ReadAllText(cSubor)

        If radok.IsEmpty Then Exit Sub

        Dim li As String() = radok.Split(Chr(10))

        ' One element is discounted from the row count: a 50-line file ending in a newline splits
        ' into 51 elements and is compared as 50. The whole file is skipped when the table already
        ' holds at least that many records.
        If PreverPocetZaznamov(li.Count - 1, uow, GetType(tRecyklacnyPoplatok)) = True Then
            For Each item In li
                riadok = riadok + 1
                stlpec = 1

                item = item.Replace(Chr(13), String.Empty).Replace(Chr(10), String.Empty)

                cellArray = item.Split(";"c)

                ' Blank lines split into a single element and are dropped by the length test; rows
                ' with an empty Skupina column are dropped as well.
                If cellArray Is Nothing OrElse cellArray.Length < 3 OrElse String.IsNullOrEmpty(cellArray(3)) Then
                    Continue For
                End If

                ' Surrounding double quotes are trimmed from Skupina before matching, so a quoted
                ' and an unquoted key find the same record.
                xrecord = uow.FindObject(Of tRecyklacnyPoplatok)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skupina"), cellArray(3).Trim(Chr(34))))

                If xrecord Is Nothing Then xrecord = New tRecyklacnyPoplatok(uow)

                If xrecord IsNot Nothing Then
                    xrecord.Tovar = cellArray(0)
                    xrecord.Kategoria = cellArray(1)
                    xrecord.PopisKategorie = cellArray(2)
                    xrecord.Skupina = cellArray(3)
                    xrecord.PopisSkupiny = cellArray(4)
                    ' Only an exact "T" sets the flag; any other value, including lower-case "t",
                    ' clears it.
                    xrecord.PovinnostUvadzat = IIf(cellArray(5) = "T", True, False)
                    ' A positive column 7 is a per-item fee; otherwise a positive column 8 is a
                    ' per-kg fee. Example: "0" then "3" stores 3 with JePoplatokZaKg True. When
                    ' both are zero or negative, Poplatok and the flag keep their previous values.
                    ' CDec follows the current culture and throws on non-numeric text.
                    If CDec(cellArray(6)) > 0 Then
                        xrecord.Poplatok = CDec(cellArray(6))
                        xrecord.JePoplatokZaKg = False
                    Else
                        If CDec(cellArray(7)) > 0 Then
                            xrecord.Poplatok = CDec(cellArray(7))
                            xrecord.JePoplatokZaKg = True
                        End If
                    End If
                End If

                uow.CommitChanges()

                stlpec = stlpec + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same row format and upsert as NacitajCsvRecyklFond, but without the record-count guard, so
    ''' every run rewrites all matching rows. A row with exactly nine fields also gets PlatnyOd from
    ''' the fixed literal; other rows keep their previous PlatnyOd.
    ''' </summary>
    Public Sub NacitajCsvRecyklFond2019(lAplikaciaData As AplikaciaData, cSubor As String)
        Dim xrecord As tRecyklacnyPoplatok = Nothing
        Dim radok As String
        Dim cellArray As String()
        Dim riadok As Integer = 0
        Dim stlpec As Integer = 1

        radok = My.Computer.FileSystem.ReadAllText(cSubor)

        If radok.IsEmpty Then Exit Sub

        Dim li As String() = radok.Split(Chr(10))

        Dim pom_first As Boolean = True

        For Each item In li
            riadok = riadok + 1
            stlpec = 1

            item = item.Replace(Chr(13), String.Empty).Replace(Chr(10), String.Empty)

            cellArray = item.Split(";"c)

            If cellArray Is Nothing OrElse cellArray.Length < 3 OrElse String.IsNullOrEmpty(cellArray(3)) Then
                Continue For
            End If

            xrecord = uow.FindObject(Of tRecyklacnyPoplatok)(CriteriaOperator.Parse(String.Format("{0} = ?", "Skupina"), cellArray(3).Trim(Chr(34))))

            If xrecord Is Nothing Then xrecord = New tRecyklacnyPoplatok(uow)

            If xrecord IsNot Nothing Then
                xrecord.Tovar = cellArray(0)
                xrecord.Kategoria = cellArray(1)
                xrecord.PopisKategorie = cellArray(2)
                xrecord.Skupina = cellArray(3)
                xrecord.PopisSkupiny = cellArray(4)
                xrecord.PovinnostUvadzat = IIf(cellArray(5) = "T", True, False)
                If CDec(cellArray(6)) > 0 Then
                    xrecord.Poplatok = CDec(cellArray(6))
                    xrecord.JePoplatokZaKg = False
                Else
                    If CDec(cellArray(7)) > 0 Then
                        xrecord.Poplatok = CDec(cellArray(7))
                        xrecord.JePoplatokZaKg = True
                    End If
                End If

                If cellArray.Length = 9 Then
                    ' The literal reads the same day-first or month-first, so CDate yields the
                    ' same date under either culture order.
                    xrecord.PlatnyOd = CDate("01.01.2019")
                End If
            End If

            uow.CommitChanges()

            stlpec = stlpec + 1
        Next
    End Sub

    ''' <summary>
    ''' Reads a pipe-separated SK NACE export, skips its first (header) line, and only adds records
    ''' whose Acronym is not yet in the table; existing records are never updated. Each new record
    ''' is saved and committed individually.
    ''' </summary>
    Public Sub NacitajCsvSkNace(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia As String(), polozkyXML As Integer())
        Dim xrecord As tSkNace = Nothing
        Dim radok As String
        Dim cellArray As String()
        Dim riadok As Integer = 0
        Dim stlpec As Integer = 1
        Dim tSkNaceList As XPCollectionSun(Of tSkNace)

        radok = My.Computer.FileSystem.ReadAllText(cSubor)
        ' All existing tSkNace records are searched in memory through this collection, by Acronym,
        ' for each row.
        tSkNaceList = New XPCollectionSun(Of tSkNace)(uow)

        If radok.IsEmpty Then Exit Sub

        Dim li As String() = radok.Split(Chr(10))

        ' As in NacitajCsvRecyklFond, one element is discounted from the row count, and the import
        ' runs only while the table holds fewer records.
        If PreverPocetZaznamov(li.Count - 1, uow, GetType(tSkNace)) = True Then

            For Each item In li
                riadok = riadok + 1

                'preskocenie prvej linie
                If riadok = 1 Then
                    Continue For
                End If

                stlpec = 1

                item = item.Replace(Chr(13), String.Empty).Replace(Chr(10), String.Empty)

                ' Rows are skipped unless they have at least three fields and a non-empty Acronym
                ' in column 3.
                cellArray = item.Split("|"c)

                If cellArray Is Nothing OrElse cellArray.Length < 3 OrElse String.IsNullOrEmpty(cellArray(2)) Then
                    Continue For
                End If

                xrecord = (From s In tSkNaceList
                           Where s.Acronym = cellArray(2).Trim(Chr(34))
                           Select s).FirstOrDefault()

                ' A row whose Acronym already exists is ignored entirely, leaving that record's
                ' other columns as they are.
                If xrecord IsNot Nothing Then Continue For

                xrecord = New tSkNace(uow)

                ' Columns map to members by position, with quotes trimmed from each field; column
                ' 2 is ignored. Titles are cut to 100 characters except ShortTitle, which keeps
                ' 300. SortNumber uses CInt and the four date columns use CDate under the current
                ' culture.
                For Each item2 In cellArray
                    item2 = item2.Trim(Chr(34))
                    Select Case stlpec
                        Case 1  'SortNumber
                            If Not (item2 Is String.Empty) Then xrecord.SortNumber = CInt(item2)
                        Case 2  'nepouziva sa
                        Case 3  'Acronym
                            xrecord.Acronym = item2
                        Case 4  'OfficialTitle
                            xrecord.OfficialTitle = Left(item2, 100)
                        Case 5  'MediumTitle
                            xrecord.MediumTitle = Left(item2, 100)
                        Case 6  'ShortTitle
                            xrecord.ShortTitle = Left(item2, 300)
                        Case 7  'OfficialTitleEn
                            xrecord.OfficialTitleEn = Left(item2, 100)
                        Case 8  'MediumTitleEn
                            xrecord.MediumTitleEn = Left(item2, 100)
                        Case 9  'ShortTitleEn 
                            xrecord.ShortTitleEn = Left(item2, 100)
                        Case 10 'Note
                            xrecord.Note = item2
                        Case 11 'NoteEn
                            xrecord.NoteEn = item2
                        Case 12 'Includes
                            xrecord.Includes = item2
                        Case 13 'IncludesAlso
                            xrecord.IncludesAlso = item2
                        Case 14 'Excludes 
                            xrecord.Excludes = item2
                        Case 15 'Info
                            xrecord.Info = item2
                        Case 16 'AdditionalInfo
                            xrecord.AdditionalInfo = item2
                        Case 17 'InfoEn
                            xrecord.InfoEn = item2
                        Case 18 'UnitOfMeasure
                            xrecord.UnitOfMeasure = item2
                        Case 19 'ParentCode
                            xrecord.ParentCode = item2
                        Case 20 'ValidFrom
                            If Not (item2 Is String.Empty) Then xrecord.ValidFrom = CDate(item2)
                        Case 21 'ValidTo
                            If Not (item2 Is String.Empty) Then xrecord.ValidTo = CDate(item2)
                        Case 22 'DateCreated
                            If Not (item2 Is String.Empty) Then xrecord.DateCreated = CDate(item2)
                        Case 23 'DateModified
                            If Not (item2 Is String.Empty) Then xrecord.DateModified = CDate(item2)
                    End Select

                    stlpec = stlpec + 1
                Next

                ' Committing each new record at once means a failure later in the file does not
                ' lose records already added.
                xrecord.SaveAndCommit()


            Next
        End If
    End Sub


End Class
