' Imports reference tables exported as XML into XPO persistent objects. Each method loads a file,
' treats every child of the root element as one row, and looks up an existing object by a key
' taken from the row. When no object matches, it creates one, then copies the values across and
' saves. The generic importers take the target type plus two parallel arrays: polia holds member
' names and polozkyXML holds child indices, and a column's position in polia decides how its value
' is converted. Some instance methods commit once through their own disposed UnitOfWorkEcoSun,
' while others write through the class-level uow and commit each row. The two shared importers
' build organizations with postal addresses and pass each row's IBAN to DoplnUcetSOLLATRA, which
' attaches a bank account without committing.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data.Fin
Imports ObneDor.EcoSun.Data.Mzd
Imports System.Xml

Namespace EcoSun.Data.Pam

    Partial Public Class DatoveFunkciePAM
        Implements IDisposable

        ''' <summary>
        '''    načíta súbor XML z VFP so zoznamom druhov zamestnania
        ''' </summary>
        ''' <param name="lAplikaciaData"> správca databáz </param>
        ''' <param name="cSubor"> názov importovaneho suboru </param>
        ''' <param name="tabulka"> reprozentuje tabulku, do ktorej sú dáta naplnené</param>
        ''' <param name="polia"> obsahuje zoznam názvov polí</param>
        ''' <param name="polozkyXML"> číselné kódy položiek v XML</param>
        Public Sub NacitajVFPDruhZamestnania(ByVal lAplikaciaData As AplikaciaData, ByVal cSubor As String,
                                             ByVal tabulka As System.Type, ByVal polia() As String, ByVal polozkyXML() As Integer)
            ' Loads into the class-level doc, so a call replaces whatever an earlier import on
            ' this instance loaded, and imports on one instance must not overlap.
            doc.Load(cSubor)

            ' All rows go through one unit of work that is committed once after the loop; an
            ' exception on any row leaves the Using block before CommitChanges, so no row of the
            ' file is committed by this method.
            Using ImpUOW As New UnitOfWorkEcoSun(lAplikaciaData)
                For Each childnode As XmlNode In doc.DocumentElement.ChildNodes()
                    Dim ImpTypZamestnanca As XPObjectObneDor = Nothing
                    ' The key member is always the first entry in polia and its lookup value is
                    ' always the row's first child, so polozkyXML(0) must point at child 0 for an
                    ' imported row to be matched again on the next import.
                    Dim kriterium As String = polia(0)

                    ' The key is compared as the raw InnerXml text; a found object is overwritten
                    ' with the row's values, otherwise a new one is created.
                    ImpTypZamestnanca = ImpUOW.FindObject(tabulka, CriteriaOperator.Parse(kriterium & "=?", childnode.ChildNodes(0).InnerXml))
                    If ImpTypZamestnanca Is Nothing Then
                        ' tabulka needs a public constructor taking the unit of work, and its
                        ' instances must be XPObjectObneDor, because they are filled through
                        ' SetMemberValue.
                        ImpTypZamestnanca = Activator.CreateInstance(tabulka, {ImpUOW})
                    End If

                    ' Entry i of polia names the member and entry i of polozkyXML gives the index
                    ' of the row child that feeds it, so polozkyXML needs at least as many entries
                    ' as polia.
                    For i As Integer = 0 To polia.Length - 1
                        ' The column's position decides its conversion: positions 0 and 1 are
                        ' text, 7 is a numeric flag, and every other position is a flag marked by
                        ' x.
                        Select Case i
                            Case 0
                                ' Left keeps at most 100 characters, e.g. a 130-character name is
                                ' stored as its first 100, while shorter text is kept whole.
                                ImpTypZamestnanca.SetMemberValue(polia(i), (Left(childnode.ChildNodes(polozkyXML(i)).InnerXml, 100)))
                                Exit Select
                            Case 1
                                ImpTypZamestnanca.SetMemberValue(polia(i), (Left(childnode.ChildNodes(polozkyXML(i)).InnerXml, 100)))
                                Exit Select
                            Case 7
                                ' Val reads the leading number, so "1" and "1abc" give True, while
                                ' "0", "" or "2" give False.
                                If Val(childnode.ChildNodes(polozkyXML(i)).InnerXml) = 1R Then
                                    ImpTypZamestnanca.SetMemberValue(polia(i), True)
                                Else
                                    ImpTypZamestnanca.SetMemberValue(polia(i), False)
                                End If
                                Exit Select
                            Case Else
                                ' Only an exact lowercase x sets True; an empty child, "X" or any
                                ' other text stores False.
                                If childnode.ChildNodes(polozkyXML(i)).InnerXml = "x" Then
                                    ImpTypZamestnanca.SetMemberValue(polia(i), True)
                                Else
                                    ImpTypZamestnanca.SetMemberValue(polia(i), False)
                                End If
                                Exit Select
                        End Select
                    Next

                    ' Save only registers the object in ImpUOW; nothing reaches the database until
                    ' CommitChanges after the last row.
                    ImpTypZamestnanca.Save()

                Next
                ImpUOW.CommitChanges()
            End Using

        End Sub


        ''' <summary>
        '''    načíta súbo XML z VFP so zoznamom vyrubovack na odvody 
        ''' </summary>
        ''' <param name="lAplikaciaData"> správca databáz </param>
        ''' <param name="cSubor"> názov importovaneho suboru </param>
        ''' <param name="tabulka"> reprozentuje tabulku, do ktorej sú dáta naplnené</param>
        ''' <param name="polia"> obsahuje zoznam názvov polí</param>
        ''' <param name="polozkyXML"> číselné kódy položiek v XML</param>
        Public Sub NacitajVFPDruhRLFO(ByVal lAplikaciaData As AplikaciaData, ByVal cSubor As String,
                                             ByVal tabulka As System.Type, ByVal polia() As String, ByVal polozkyXML() As Integer)
            doc.Load(cSubor)

            Using ImpUOW As New UnitOfWorkEcoSun(lAplikaciaData)
                For Each childnode As XmlNode In doc.DocumentElement.ChildNodes
                    Dim ImpPAM As XPObjectObneDor = Nothing
                    Dim kriterium As String = polia(0)

                    ' Same upsert rule as the employment-kind import: the match uses the text of
                    ' the row's first child, otherwise a new object is created.
                    ImpPAM = ImpUOW.FindObject(tabulka, CriteriaOperator.Parse(kriterium & "=?", childnode.ChildNodes(0).InnerXml))
                    If ImpPAM Is Nothing Then
                        ImpPAM = Activator.CreateInstance(tabulka, {ImpUOW})
                    End If

                    For i As Integer = 0 To polia.Length - 1
                        ' Positions 1 and 11 are integers, 12 is an optional date, 0 and 2 are
                        ' text cut to 100 characters, and all others are flags.
                        Select Case i
                            Case 0
                                ImpPAM.SetMemberValue(polia(i), Left(childnode.ChildNodes(polozkyXML(i)).InnerXml, 100))
                                Exit Select
                            Case 1
                                ' CInt throws on empty or non-numeric text, which leaves the Using
                                ' block before CommitChanges and drops the whole file's changes.
                                ImpPAM.SetMemberValue(polia(i), CInt(childnode.ChildNodes(polozkyXML(i)).InnerXml))
                                Exit Select
                            Case 2
                                ImpPAM.SetMemberValue(polia(i), Left(childnode.ChildNodes(polozkyXML(i)).InnerXml, 100))
                                Exit Select
                            Case 11
                                ImpPAM.SetMemberValue(polia(i), CInt(childnode.ChildNodes(polozkyXML(i)).InnerXml))
                                Exit Select
                            Case 12
                                ' An empty date leaves the member untouched, so an existing object
                                ' keeps its earlier date instead of having it cleared.
                                If Not String.IsNullOrEmpty(childnode.ChildNodes(polozkyXML(i)).InnerXml) Then
                                    ' The text must have a two-digit day and month and a
                                    ' four-digit year separated by dots; a single-digit day throws
                                    ' a FormatException.
                                    ImpPAM.SetMemberValue(polia(i), Date.ParseExact(childnode.ChildNodes(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                                End If

                                Exit Select
                            Case Else
                                ' Here a flag is true only for the exact text 1, unlike the x
                                ' marker used for employment kinds.
                                If childnode.ChildNodes(polozkyXML(i)).InnerXml = "1" Then
                                    ImpPAM.SetMemberValue(polia(i), True)
                                Else
                                    ImpPAM.SetMemberValue(polia(i), False)
                                End If
                                Exit Select
                        End Select
                    Next

                    ImpPAM.Save()

                Next
                ImpUOW.CommitChanges()
            End Using

        End Sub


        ''' <summary>
        '''    načíta súbor XML so životným minimom
        ''' </summary>
        ''' <param name="lAplikaciaData"> správca databáz </param>
        ''' <param name="cSubor"> názov importovaneho suboru </param>
        ''' <param name="tabulka"> reprozentuje tabulku, do ktorej sú dáta naplnené</param>
        ''' <param name="polia"> obsahuje zoznam názvov polí</param>
        ''' <param name="polozkyXML"> číselné kódy položiek v XML</param>
        Public Sub NacitajZivotneMinimum(ByVal lAplikaciaData As AplikaciaData, ByVal cSubor As String,
                                             ByVal tabulka As System.Type, ByVal polia() As String, ByVal polozkyXML() As Integer)
            ' Lookups and saves in this method go through the class-level uow, not through a unit
            ' of work built from lAplikaciaData.
            doc.Load(cSubor)

            For Each childnode As XmlNode In doc.DocumentElement.ChildNodes
                Dim ImpPAM As XPObjectObneDor = Nothing
                Dim kriterium As String = polia(0)

                ' The key is converted with CDate, which follows the current culture, while the
                ' stored value at position 0 uses ParseExact with a fixed day.month.year pattern;
                ' both must yield the same date for a row to be matched later.
                ImpPAM = uow.FindObject(tabulka, CriteriaOperator.Parse(kriterium & "=?", CDate(childnode.ChildNodes(0).InnerXml)))
                ' Insert only: a row whose date already exists is skipped entirely, so changed
                ' amounts in the file never update stored records.
                If ImpPAM Is Nothing Then
                    ImpPAM = Activator.CreateInstance(tabulka, {uow})
                    For i As Integer = 0 To polia.Length - 1
                        Select Case i
                            Case 0
                                ImpPAM.SetMemberValue(polia(i), Date.ParseExact(childnode.ChildNodes(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                                Exit Select
                            Case 1
                                ' CDec reads the amount with the current culture's decimal
                                ' separator; empty text throws and stops the import, but rows
                                ' already committed stay stored.
                                ImpPAM.SetMemberValue(polia(i), CDec(childnode.ChildNodes(polozkyXML(i)).InnerXml))
                                Exit Select
                            Case Else
                                If childnode.ChildNodes(polozkyXML(i)).InnerXml = "1" Then
                                    ImpPAM.SetMemberValue(polia(i), True)
                                Else
                                    ImpPAM.SetMemberValue(polia(i), False)
                                End If
                                Exit Select
                        End Select
                    Next

                    ' Each new row is saved and committed on its own, so a failure later in the
                    ' file leaves earlier rows in the database.
                    ImpPAM.SaveAndCommit()
                End If

            Next

        End Sub


        ''' <summary>
        '''    načíta súbo XML s daňovými zrážkami
        ''' </summary>
        ''' <param name="lAplikaciaData"> správca databáz </param>
        ''' <param name="cSubor"> názov importovaneho suboru </param>
        ''' <param name="tabulka"> reprozentuje tabulku, do ktorej sú dáta naplnené</param>
        ''' <param name="polia"> obsahuje zoznam názvov polí</param>
        ''' <param name="polozkyXML"> číselné kódy položiek v XML</param>
        Public Sub NacitajZrazkyKonstanty(ByVal lAplikaciaData As AplikaciaData, ByVal cSubor As String,
                                             ByVal tabulka As System.Type, ByVal polia() As String, ByVal polozkyXML() As Integer)
            doc.Load(cSubor)

            For Each childnode As XmlNode In doc.DocumentElement.ChildNodes
                Dim ImpPAM As XPObjectObneDor = Nothing
                Dim kriterium As String = polia(0)

                ' Uses the same date key as the living-minimum import, but here a found record is
                ' overwritten, so re-importing a file refreshes its values.
                ImpPAM = uow.FindObject(tabulka, CriteriaOperator.Parse(kriterium & "=?", CDate(childnode.ChildNodes(0).InnerXml)))
                If ImpPAM Is Nothing Then
                    ImpPAM = Activator.CreateInstance(tabulka, {uow})
                End If

                For i As Integer = 0 To polia.Length - 1
                    ' Only positions 0 to 10 are written: 0 is the date and 1 to 10 are decimals,
                    ' so any entries in polia beyond index 10 are ignored.
                    Select Case i
                        Case 0
                            ImpPAM.SetMemberValue(polia(i), Date.ParseExact(childnode.ChildNodes(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                            Exit Select
                        Case 1 To 10
                            ImpPAM.SetMemberValue(polia(i), CDec(childnode.ChildNodes(polozkyXML(i)).InnerXml))
                            Exit Select
                    End Select
                Next

                ' Saves and commits per row, so rows before a failing one stay stored.
                ImpPAM.SaveAndCommit()

            Next

        End Sub


        ''' <summary>
        '''    načíta súbo XML z VFP s základnými číselníkov
        ''' </summary>
        ''' <param name="lAplikaciaData"> správca databáz </param>
        ''' <param name="cSubor"> názov importovaneho suboru </param>
        ''' <param name="tabulka"> reprozentuje tabulku, do ktorej sú dáta naplnené</param>
        ''' <param name="polia"> obsahuje zoznam názvov polí</param>
        ''' <param name="polozkyXML"> číselné kódy položiek v XML</param>
        Public Sub NacitajXMLVFP(ByVal lAplikaciaData As AplikaciaData, ByVal cSubor As String,
                                             ByVal tabulka As System.Type, ByVal polia() As String, ByVal polozkyXML() As Integer)
            doc.Load(cSubor)

            Using ImpUOW As New UnitOfWorkEcoSun(lAplikaciaData)
                ' Builds one collection over the target type for the whole file, and each row's
                ' key is then looked up through it with NajdiObjekt rather than with
                ' ImpUOW.FindObject.
                Dim vsetky As New XPCollectionSun(ImpUOW, tabulka)
                For Each childnode As XmlNode In doc.DocumentElement.ChildNodes
                    Dim ImpPAM As XPObjectObneDor = Nothing
                    Dim kriterium As String = polia(0)

                    ImpPAM = vsetky.NajdiObjekt(CriteriaOperator.Parse(kriterium & "=?", childnode.ChildNodes(0).InnerXml))
                    If ImpPAM Is Nothing Then
                        ImpPAM = Activator.CreateInstance(tabulka, {ImpUOW})
                        ' Only objects created by this import have WriteLog switched off; existing
                        ' objects that are updated keep their setting.
                        ImpPAM.WriteLog = False
                    End If

                    ' Every column is treated as text cut to 100 characters with no type
                    ' conversion, so all target members must accept strings.
                    For i As Integer = 0 To polia.Length - 1
                        ImpPAM.SetMemberValue(polia(i), (Left(childnode.ChildNodes(polozkyXML(i)).InnerXml, 100)))
                    Next

                    ImpPAM.Save()

                Next
                ImpUOW.CommitChanges()
            End Using

        End Sub

        ''' <summary>
        '''    naplní typ zamestnanca sp
        ''' </summary>
        ''' <param name="lAplikaciaData"> správca databáz </param>
        ''' <param name="FileNameX"> obsahuje xml nazov</param>
        Public Sub NaplnTypZamestnancaSP(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
            doc.Load(FileNameX)

            For Each childnode As XmlNode In doc.DocumentElement.ChildNodes
                ' A node without children, such as an empty element or a comment or text node,
                ' carries no fields and is skipped.
                If childnode.ChildNodes.Count = 0 Then
                    Continue For
                End If

                ' The key is the pair typdohody and typsp, matched against TypZamestnanca and
                ' CisloSP; childnode("name") returns Nothing when the row lacks that element, so
                ' reading its InnerXml throws and stops the import.
                Dim NewDAJ As tTypZamestnancaSP = uow.FindObject(Of tTypZamestnancaSP)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ?", NameOf(tTypZamestnancaSP.TypZamestnanca), NameOf(tTypZamestnancaSP.CisloSP)), childnode("typdohody").InnerXml, childnode("typsp").InnerXml))

                ' Insert only: an existing pair keeps its description and flags even if the file
                ' changed them.
                If NewDAJ Is Nothing Then
                    NewDAJ = New tTypZamestnancaSP(uow)
                    NewDAJ.TypZamestnanca = childnode("typdohody").InnerXml
                    NewDAJ.CisloSP = CInt(childnode("typsp").InnerXml)
                    NewDAJ.Popis = childnode("popis").InnerXml
                    ' Each contribution flag is true only for the exact text 1; 0, empty or any
                    ' other value stores False.
                    If childnode("zp").InnerXml = "1" Then
                        NewDAJ.Zdravotne = True
                    Else
                        NewDAJ.Zdravotne = False
                    End If
                    If childnode("np").InnerXml = "1" Then
                        NewDAJ.Nemocenske = True
                    Else
                        NewDAJ.Nemocenske = False
                    End If
                    If childnode("sp").InnerXml = "1" Then
                        NewDAJ.Starobne = True
                    Else
                        NewDAJ.Starobne = False
                    End If
                    If childnode("ip").InnerXml = "1" Then
                        NewDAJ.Invalidne = True
                    Else
                        NewDAJ.Invalidne = False
                    End If
                    If childnode("pvn").InnerXml = "1" Then
                        NewDAJ.VNezamestnanosti = True
                    Else
                        NewDAJ.VNezamestnanosti = False
                    End If
                    If childnode("gp").InnerXml = "1" Then
                        NewDAJ.Garancne = True
                    Else
                        NewDAJ.Garancne = False
                    End If
                    If childnode("rfs").InnerXml = "1" Then
                        NewDAJ.RezervnyFond = True
                    Else
                        NewDAJ.RezervnyFond = False
                    End If
                    If childnode("up").InnerXml = "1" Then
                        NewDAJ.Urazove = True
                    Else
                        NewDAJ.Urazove = False
                    End If

                End If
                ' Commits after every row through the class-level uow, so rows processed before a
                ' failure remain stored; for an existing record this changes none of its fields.
                NewDAJ.Save()
                uow.CommitChanges()

            Next

        End Sub


        ''' <summary>
        '''    načíta súbor XML so zoznamom SOLLATRA
        ''' </summary>
        ''' <param name="lAplikaciaData"> správca databáz </param>
        ''' <param name="FileNameX"> názov importovaneho suboru </param>
        Public Shared Sub NaplnSOLLATRA(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
            ' Because the method is shared, it uses its own unit of work and XmlDocument rather
            ' than the instance's doc and uow.
            Dim impuow As New UnitOfWorkEcoSun(lAplikaciaData)

            Dim DocSOLLATRA As New XmlDocument
            DocSOLLATRA.Load(FileNameX)

            For Each childnode As XmlNode In DocSOLLATRA.DocumentElement.ChildNodes
                If childnode.ChildNodes.Count = 0 Then
                    Continue For
                End If

                Dim NovySOLLATRA As tSOLLATRA
                ' SOLLATRA records are matched by their kod column alone.
                NovySOLLATRA = impuow.FindObject(Of tSOLLATRA)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSOLLATRA.SollatraKod)), childnode("kod").InnerXml))
                ' A new record gets a name, a short id and a postal address; the address is
                ' committed first, then added to Adresy and set as PostovaAdresa before the record
                ' itself is committed.
                If NovySOLLATRA Is Nothing Then
                    NovySOLLATRA = New tSOLLATRA(impuow)
                    NovySOLLATRA.SollatraKod = childnode("kod").InnerXml
                    NovySOLLATRA.Nazov = childnode("nazov").InnerXml
                    NovySOLLATRA.IdOrganizacie = childnode("skratka").InnerXml

                    Dim adresa As tAdresa = NovySOLLATRA.PostovaAdresa
                    If adresa Is Nothing Then
                        adresa = New tAdresa(impuow)
                        adresa.Ulica = childnode("ulica").InnerXml
                        adresa.Mesto = childnode("obec").InnerXml
                        adresa.PSC = childnode("psc").InnerXml
                        adresa.Orientacne = childnode("cislo").InnerXml
                        adresa.SaveAndCommit()
                        NovySOLLATRA.Adresy.Add(adresa)
                        NovySOLLATRA.PostovaAdresa = adresa
                    End If

                    NovySOLLATRA.SaveAndCommit()

                Else
                    ' An existing record is refreshed only when its name differs from the file;
                    ' name and skratka are then overwritten, but an address that already exists is
                    ' left as it is, so address changes alone are not imported.
                    If NovySOLLATRA.Nazov <> childnode("nazov").InnerXml Then
                        NovySOLLATRA.Nazov = childnode("nazov").InnerXml
                        NovySOLLATRA.IdOrganizacie = childnode("skratka").InnerXml

                        Dim adresa As tAdresa = NovySOLLATRA.PostovaAdresa
                        If adresa Is Nothing Then
                            adresa = New tAdresa(impuow)
                            adresa.Ulica = childnode("ulica").InnerXml
                            adresa.Orientacne = childnode("cislo").InnerXml
                            adresa.Mesto = childnode("obec").InnerXml
                            adresa.PSC = childnode("psc").InnerXml
                            adresa.SaveAndCommit()
                            NovySOLLATRA.Adresy.Add(adresa)
                            NovySOLLATRA.PostovaAdresa = adresa
                        End If

                        NovySOLLATRA.SaveAndCommit()

                    End If
                End If

                ' Runs for new, updated and unchanged records alike, so every row with a non-empty
                ' IBAN goes through the account check.
                If Not String.IsNullOrEmpty(childnode("IBAN").InnerXml) Then
                    DoplnUcetSOLLATRA(impuow, NovySOLLATRA, childnode("IBAN").InnerXml)
                End If

            Next
        End Sub

        ''' <summary>
        '''    načíta súbor XML so zoznamom DDS
        ''' </summary>
        ''' <param name="lAplikaciaData"> správca databáz </param>
        ''' <param name="FileNameX"> názov importovaneho suboru </param>
        Public Shared Sub NaplnDDS(ByVal lAplikaciaData As AplikaciaData, ByVal FileNameX As String)
            ' Follows the same flow as NaplnSOLLATRA, but pension-fund records are matched by
            ' nazov because the file has no kod column.
            Dim impuow As New UnitOfWorkEcoSun(lAplikaciaData)

            Dim DocSOLLATRA As New XmlDocument
            DocSOLLATRA.Load(FileNameX)

            For Each childnode As XmlNode In DocSOLLATRA.DocumentElement.ChildNodes
                If childnode.ChildNodes.Count = 0 Then
                    Continue For
                End If

                Dim NovaDDS As tDDS
                NovaDDS = impuow.FindObject(Of tDDS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDDS.Nazov)), childnode("nazov").InnerXml))
                If NovaDDS Is Nothing Then
                    NovaDDS = New tDDS(impuow)
                    NovaDDS.Nazov = childnode("nazov").InnerXml
                    NovaDDS.IdOrganizacie = childnode("skratka").InnerXml

                    Dim adresa As tAdresa = NovaDDS.PostovaAdresa
                    If adresa Is Nothing Then
                        adresa = New tAdresa(impuow)
                        adresa.Ulica = childnode("ulica").InnerXml
                        adresa.Mesto = childnode("obec").InnerXml
                        adresa.PSC = childnode("psc").InnerXml
                        adresa.Orientacne = childnode("cislo").InnerXml
                        adresa.SaveAndCommit()
                        NovaDDS.Adresy.Add(adresa)
                        NovaDDS.PostovaAdresa = adresa
                    End If

                    NovaDDS.SaveAndCommit()

                Else
                    If NovaDDS.Nazov <> childnode("nazov").InnerXml Then
                        NovaDDS.Nazov = childnode("nazov").InnerXml
                        NovaDDS.IdOrganizacie = childnode("skratka").InnerXml

                        Dim adresa As tAdresa = NovaDDS.PostovaAdresa
                        If adresa Is Nothing Then
                            adresa = New tAdresa(impuow)
                            adresa.Ulica = childnode("ulica").InnerXml
                            adresa.Orientacne = childnode("cislo").InnerXml
                            adresa.Mesto = childnode("obec").InnerXml
                            adresa.PSC = childnode("psc").InnerXml
                            adresa.SaveAndCommit()
                            NovaDDS.Adresy.Add(adresa)
                            NovaDDS.PostovaAdresa = adresa
                        End If

                        NovaDDS.SaveAndCommit()

                    End If
                End If

                If Not String.IsNullOrEmpty(childnode("IBAN").InnerXml) Then
                    ' DDS records reuse the SOLLATRA account helper, which works with any
                    ' tOrganizacia.
                    DoplnUcetSOLLATRA(impuow, NovaDDS, childnode("IBAN").InnerXml)
                End If

            Next
        End Sub

        ''' <summary>
        ''' novaDDS must be a tOrganizacia, such as tSOLLATRA or tDDS, because it is cast to that type.
        ''' Nothing here is saved or committed; the new bank institution and account stay in impuow
        ''' for the caller.
        ''' </summary>
        Private Shared Sub DoplnUcetSOLLATRA(ByVal impuow As UnitOfWorkEcoSun, ByVal novaDDS As Object, ByVal lIBAN As String)
            Dim lUcetSOLLATRA As tBankovyUcet = Nothing
            ' An IBAN shorter than 9 characters is ignored and the organization keeps its accounts
            ' unchanged.
            If lIBAN.Length < 9 Then
                Exit Sub
            End If
            If novaDDS Is Nothing Then
                Exit Sub
            End If

            ' Splits the IBAN by fixed positions: e.g. for XX0012340000190123456789, characters 5
            ' to 8 give the bank code 1234, the next six give the prefix 000019, and the last ten
            ' give the account number 0123456789.
            Dim lUstav As String = lIBAN.Substring(4, 4)
            Dim lPredc As String = lIBAN.Substring(8, 6)
            Dim lCislo As String = Right(lIBAN, 10)

            ' An account is matched by owner Oid and full IBAN, so the same IBAN under another
            ' organization creates a separate account.
            lUcetSOLLATRA = impuow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse(String.Format("{0}=? AND {1}=?", NameOf(tBankovyUcet.Organizacia), NameOf(tBankovyUcet.IBAN)), CType(novaDDS, tOrganizacia).Oid, lIBAN))

            If lUcetSOLLATRA Is Nothing Then
                ' Bank institutions are shared across organizations by Kod; an unknown code gets a
                ' new institution named "Banka" followed by the code.
                Dim lUstavSOLLATRA As tBankovyUstav = impuow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse("Kod=?", lUstav))
                If lUstavSOLLATRA Is Nothing Then
                    lUstavSOLLATRA = New tBankovyUstav(impuow)
                    lUstavSOLLATRA.Kod = lUstav
                    lUstavSOLLATRA.Nazov = "Banka " + lUstav
                End If

                lUcetSOLLATRA = New tBankovyUcet(impuow) With {.PredCisloUctu = lPredc, .CisloUctu = lCislo, .IBAN = lIBAN, .BankUstav = lUstavSOLLATRA, .Organizacia = CType(novaDDS, tOrganizacia)}

                ' The new account is added to the organization's BankoveUcty and becomes the main
                ' account only when none is set, so an existing HlavnyUcet is never replaced.
                CType(novaDDS, tOrganizacia).BankoveUcty.Add(lUcetSOLLATRA)

                If CType(novaDDS, tOrganizacia).HlavnyUcet Is Nothing Then
                    CType(novaDDS, tOrganizacia).HlavnyUcet = lUcetSOLLATRA
                End If
            Else
                ' An account that already exists is not changed; it is only made the main account
                ' when the organization has none.
                If CType(novaDDS, tOrganizacia).HlavnyUcet Is Nothing Then
                    CType(novaDDS, tOrganizacia).HlavnyUcet = lUcetSOLLATRA
                End If
            End If
        End Sub
    End Class
End Namespace
