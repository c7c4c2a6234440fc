' Imports rows from XML files into persistent lookup tables through XPO units of work. Each method
' loads a file and walks the children of its root element. For each row it looks for an existing
' record by a key taken from that row, creates a record when none matches, then copies child
' values into members and saves. The generic loaders receive the target type plus two parallel
' arrays, member names and child-node positions, and a member's place in those arrays decides how
' its text is converted. Some methods work in a fresh UnitOfWorkEcoSun committed once at the end,
' others use the class-level uow and doc, and the shared methods keep their own document and unit
' of work.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports System
Imports System.Xml
Imports System.Environment


Partial Public Class DatoveFunkciePAM
    Inherits FunkciePamEcosun
    Implements IDisposable


#Region "priority naplne"


    ''' <summary>
    ''' Upserts one record per row element, so records already matched on polia(0) are overwritten,
    ''' not skipped. polozkyXML must have at least as many entries as polia, because polozkyXML(i)
    ''' selects the child node for polia(i).
    ''' </summary>
    Public Sub NacitajVFPDruhZamestnania(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia() As String, polozkyXML() As Integer)

        ' Reloads the class-level doc, replacing whatever document an earlier call left in it.
        doc.Load(cSubor)
        Dim ul As XPObjectObneDor
        Dim lnazov As String

        ' All rows go into this unit and are committed once after the loop, so an exception
        ' mid-file disposes the unit without committing any row.
        Using lUnit As New UnitOfWorkEcoSun(lAplikaciaData)
            For Each xn As XmlNode In doc.DocumentElement.ChildNodes
                lnazov = polia(0)
                ' The key value always comes from child node 0, whatever polozkyXML(0) holds; key
                ' and stored value agree only when polozkyXML(0) is 0.
                Dim filter As CriteriaOperator = CriteriaOperator.Parse(lnazov & "=?", xn.ChildNodes(0).InnerXml)
                ul = DirectCast(lUnit.FindObject(tabulka, filter), XPObjectObneDor)
                If ul Is Nothing Then
                    ' The target type needs a constructor taking the unit of work, because
                    ' Activator passes lUnit as its single argument.
                    ul = DirectCast(Activator.CreateInstance(tabulka, lUnit), XPObjectObneDor)
                End If
                For i As Integer = 0 To polia.Length - 1
                    Select Case i
                        Case 0
                            ' Text columns are cut to their first 100 characters; a shorter value
                            ' is stored unchanged.
                            ul.SetMemberValue(polia(i), Strings.Left((xn.ChildNodes(polozkyXML(i)).InnerXml), 100))
                        Case 1
                            ul.SetMemberValue(polia(i), Strings.Left((xn.ChildNodes(polozkyXML(i)).InnerXml), 100))
                        Case 7
                            ' Val reads the leading number, so "1" and "1.0" give True, while "",
                            ' "0" or "x" give False.
                            If Val(xn.ChildNodes(polozkyXML(i)).InnerXml) = 1 Then
                                ul.SetMemberValue(polia(i), True)
                            Else
                                ul.SetMemberValue(polia(i), False)
                            End If
                        Case Else
                            ' Every other column is a flag marked by the literal "x"; any other
                            ' text, including "1", stores False.
                            If xn.ChildNodes(polozkyXML(i)).InnerXml = "x" Then
                                ul.SetMemberValue(polia(i), True)
                            Else
                                ul.SetMemberValue(polia(i), False)
                            End If
                    End Select
                Next
                ul.Save()
            Next
            lUnit.CommitChanges()
        End Using
    End Sub
    ''' <summary>
    ''' Uses the same upsert flow as NacitajVFPDruhZamestnania with a different column layout:
    ''' positions 1 and 11 are integers, 12 is a date, and the remaining flag columns use "1"
    ''' instead of "x".
    ''' </summary>
    Public Sub NacitajVFPDruhRLFO(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia() As String, polozkyXML() As Integer)

        doc.Load(cSubor)
        Dim ul As XPObjectObneDor
        Dim lnazov As String

        Using lUnit As New UnitOfWorkEcoSun(lAplikaciaData)
            For Each xn As XmlNode In doc.DocumentElement.ChildNodes
                lnazov = polia(0)
                Dim filter As CriteriaOperator = CriteriaOperator.Parse(lnazov & "=?", xn.ChildNodes(0).InnerXml)
                ul = DirectCast(lUnit.FindObject(tabulka, filter), XPObjectObneDor)
                If ul Is Nothing Then
                    ul = DirectCast(Activator.CreateInstance(tabulka, lUnit), XPObjectObneDor)
                End If
                For i As Integer = 0 To polia.Length - 1
                    Select Case i
                        Case 0
                            ul.SetMemberValue(polia(i), Strings.Left((xn.ChildNodes(polozkyXML(i)).InnerXml), 100))
                        Case 1
                            ' CInt throws on empty or non-numeric text, which aborts the whole
                            ' import before the commit.
                            ul.SetMemberValue(polia(i), CInt(xn.ChildNodes(polozkyXML(i)).InnerXml))
                        Case 2
                            ul.SetMemberValue(polia(i), Strings.Left((xn.ChildNodes(polozkyXML(i)).InnerXml), 100))
                        Case 11
                            ul.SetMemberValue(polia(i), CInt(xn.ChildNodes(polozkyXML(i)).InnerXml))
                        Case 12
                            ' An empty date leaves the member untouched, so a found record keeps
                            ' its earlier date.
                            If Not String.IsNullOrEmpty(xn.ChildNodes(polozkyXML(i)).InnerXml) Then
                                ' The pattern demands two digits for day and month, so a one-digit
                                ' day in the file throws.
                                ul.SetMemberValue(polia(i), DateTime.ParseExact(xn.ChildNodes(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                            End If
                        Case Else
                            ' Flags here are True only for "1"; an "x" stores False.
                            If xn.ChildNodes(polozkyXML(i)).InnerXml = "1" Then
                                ul.SetMemberValue(polia(i), True)
                            Else
                                ul.SetMemberValue(polia(i), False)
                            End If
                    End Select
                Next
                ul.Save()
            Next
            lUnit.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Fills the rating table from child 0 (subfactor), 1 (level), 2 (points), 3 (name) and 4
    ''' (note). Rows already present for the same subfactor and level are left as they are, so this
    ''' load only inserts.
    ''' </summary>
    Private Sub NaplnCiselnikVahyOdmenovania(ByRef in_aplikaciaData As AplikaciaData, in_Subor As String)
        Dim lPamHodnotenie As tCisPamHodnotenie = Nothing

        doc.Load(in_Subor)

        Dim SubFaktor As Integer = 0
        Dim Uroven As Integer = 0
        Dim Faktor As enumFaktor

        For Each xn As XmlNode In doc.DocumentElement.ChildNodes
            SubFaktor = xn.ChildNodes(0).InnerXml.ToInteger
            Uroven = xn.ChildNodes(1).InnerXml.ToInteger
            ' The factor is not in the file; it is derived from the subfactor through
            ' tPamHodnotenieFaktory.DajFaktor.
            Faktor = tPamHodnotenieFaktory.DajFaktor(CType(xn.ChildNodes(0).InnerXml.ToInteger, enumSubFaktor))

            ' Subfactor plus level forms the key, so one subfactor may have several levels.
            Dim filter As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}=? and {1}=?", NameOf(tCisPamHodnotenie.SubFaktor), NameOf(tCisPamHodnotenie.Uroven)), SubFaktor, Uroven)

            lPamHodnotenie = uow.FindObject(Of tCisPamHodnotenie)(filter)
            If lPamHodnotenie Is Nothing Then
                ' Body, Nazov and Poznamka are set only on creation; a later file with different
                ' points does not change an existing row.
                lPamHodnotenie = New tCisPamHodnotenie(uow) With {.Faktor = Faktor, .SubFaktor = CType(xn.ChildNodes(0).InnerXml.ToInteger, enumSubFaktor), .Uroven = xn.ChildNodes(1).InnerXml.ToInteger}
                ' CDec parses with the current culture, so the file's decimal separator must match
                ' it.
                lPamHodnotenie.Body = CDec(xn.ChildNodes(2).InnerXml)
                lPamHodnotenie.Nazov = xn.ChildNodes(3).InnerXml
                lPamHodnotenie.Poznamka = xn.ChildNodes(4).InnerXml

            End If

        Next
        ' One commit on the class-level uow covers every inserted row.
        uow.CommitChanges()

    End Sub

    ''' <summary>
    ''' Loads dated amounts: position 0 is the date key, position 1 a decimal, and other positions
    ''' are "1" flags. Only missing dates are inserted; a found record is not updated.
    ''' </summary>
    Public Sub NacitajZivotneMinimum(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia() As String, polozkyXML() As Integer)
        doc.Load(cSubor)
        Dim ul As XPObjectObneDor
        Dim lnazov As String

        For Each xn As XmlNode In doc.DocumentElement.ChildNodes
            lnazov = polia(0)
            ' The lookup converts the key with CDate, while the stored value below is read with
            ' the fixed dd.MM.yyyy pattern.
            Dim filter As CriteriaOperator = CriteriaOperator.Parse(lnazov & "=?", CDate(xn.ChildNodes(0).InnerXml))
            ul = DirectCast(uow.FindObject(tabulka, filter), XPObjectObneDor)
            If ul Is Nothing Then
                ' New objects are created in the class-level uow, so the target type needs a
                ' constructor taking that unit.
                ul = DirectCast(Activator.CreateInstance(tabulka, uow), XPObjectObneDor)
                For i As Integer = 0 To polia.Length - 1
                    Select Case i
                        Case 0
                            ul.SetMemberValue(polia(i), DateTime.ParseExact(xn.ChildNodes(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                        Case 1
                            ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                        Case Else
                            If xn.ChildNodes(polozkyXML(i)).InnerXml = "1" Then
                                ul.SetMemberValue(polia(i), True)
                            Else
                                ul.SetMemberValue(polia(i), False)
                            End If
                    End Select

                Next
                ' Each new record goes through SaveAndCommit inside the loop instead of one commit
                ' after it.
                ul.SaveAndCommit()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Upserts dated constants: position 0 is the date key and positions 1 to 10 are decimals.
    ''' Found records are overwritten on every run.
    ''' </summary>
    Public Sub NacitajZrazkyKonstanty(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia() As String, polozkyXML() As Integer)
        doc.Load(cSubor)
        Dim ul As XPObjectObneDor
        Dim lnazov As String

        For Each xn As XmlNode In doc.DocumentElement.ChildNodes
            lnazov = polia(0)
            Dim filter As CriteriaOperator = CriteriaOperator.Parse(lnazov & "=?", CDate(xn.ChildNodes(0).InnerXml))
            ul = DirectCast(uow.FindObject(tabulka, filter), XPObjectObneDor)
            If ul Is Nothing Then
                ul = DirectCast(Activator.CreateInstance(tabulka, uow), XPObjectObneDor)
            End If
            For i As Integer = 0 To polia.Length - 1
                Select Case i
                    Case 0
                        ul.SetMemberValue(polia(i), DateTime.ParseExact(xn.ChildNodes(polozkyXML(i)).InnerXml, "dd.MM.yyyy", Nothing))
                    Case 1
                        ' Positions 1 to 10 all convert through CDec with the current culture, so
                        ' an empty cell throws.
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 2
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 3
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 4
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 5
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 6
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 7
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 8
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 9
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    Case 10
                        ul.SetMemberValue(polia(i), CDec(xn.ChildNodes(polozkyXML(i)).InnerXml))
                    ' Positions above 10 are ignored; with 12 member names, polia(11) is never
                    ' set.
                    Case Else
                End Select
            Next
            ' Every row, new or found, is saved through SaveAndCommit inside the loop.
            ul.SaveAndCommit()
        Next
    End Sub


    ''' <summary>
    ''' Generic string import: every listed member receives the text of its child node, cut to 100
    ''' characters, with no type conversion, so each member must accept a string.
    ''' </summary>
    Public Sub NacitajXMLVFP(lAplikaciaData As AplikaciaData, cSubor As String, tabulka As Type, polia() As String, polozkyXML() As Integer)

        doc.Load(cSubor)
        Dim ul As XPObjectObneDor
        Dim lnazov As String

        Using lUnit As New UnitOfWorkEcoSun(lAplikaciaData)
            ' Lookups go through an XPCollectionSun over tabulka bound to the same unit as the
            ' objects created below.
            Dim lColXus As New XPCollectionSun(lUnit, tabulka)
            For Each xn As XmlNode In doc.DocumentElement.ChildNodes
                lnazov = polia(0)
                ul = lColXus.NajdiObjekt(CriteriaOperator.Parse(lnazov & "=?", xn.ChildNodes(0).InnerXml))
                If ul Is Nothing Then
                    ul = DirectCast(Activator.CreateInstance(tabulka, lUnit), XPObjectObneDor)
                    ' WriteLog is turned off only on newly created objects; found objects keep
                    ' their setting.
                    ul.WriteLog = False
                End If
                For i As Integer = 0 To polia.Length - 1
                    ul.SetMemberValue(polia(i), Left(xn.ChildNodes(polozkyXML(i)).InnerXml, 100))
                Next
                ul.Save()
            Next
            ' A single commit covers the whole file, so no row is committed when one fails before
            ' this line.
            lUnit.CommitChanges()
        End Using
    End Sub


    ''' <summary>
    ''' Inserts employee type rows keyed by typdohody plus typsp; an existing pair is left
    ''' unchanged. Children are read by element name, so each row needs typdohody, typsp, popis and
    ''' the eight flag elements.
    ''' </summary>
    Public Sub NaplnTypZamestnancaSP(lAplikaciaData As AplikaciaData, FileNameX As String)
        doc.Load(FileNameX)

        For Each xn As XmlNode In doc.DocumentElement.ChildNodes
            ' Elements without children carry no data and are skipped.
            If xn.ChildNodes.Count = 0 Then
                Continue For
            End If

            Dim nhex As tTypZamestnancaSP = uow.FindObject(Of tTypZamestnancaSP)(CriteriaOperator.Parse(String.Format("{0} = ? AND {1} = ?", NameOf(tTypZamestnancaSP.TypZamestnanca), NameOf(tTypZamestnancaSP.CisloSP)), xn("typdohody").InnerXml, xn("typsp").InnerXml))

            If nhex Is Nothing Then
                ' CisloSP takes typsp through CInt, so that element must hold a whole number.
                nhex = New tTypZamestnancaSP(uow) With {.TypZamestnanca = xn("typdohody").InnerXml, .CisloSP = CInt(xn("typsp").InnerXml), .Popis = xn("popis").InnerXml}

                ' Each insurance flag is True only for the exact text "1"; any other value,
                ' including empty, gives False.
                If xn("zp").InnerXml = "1" Then
                    nhex.Zdravotne = True
                Else
                    nhex.Zdravotne = False
                End If

                If xn("np").InnerXml = "1" Then
                    nhex.Nemocenske = True
                Else
                    nhex.Nemocenske = False
                End If

                If xn("sp").InnerXml = "1" Then
                    nhex.Starobne = True
                Else
                    nhex.Starobne = False
                End If

                If xn("ip").InnerXml = "1" Then
                    nhex.Invalidne = True
                Else
                    nhex.Invalidne = False
                End If

                If xn("pvn").InnerXml = "1" Then
                    nhex.VNezamestnanosti = True
                Else
                    nhex.VNezamestnanosti = False
                End If

                If xn("gp").InnerXml = "1" Then
                    nhex.Garancne = True
                Else
                    nhex.Garancne = False
                End If

                If xn("rfs").InnerXml = "1" Then
                    nhex.RezervnyFond = True
                Else
                    nhex.RezervnyFond = False
                End If

                If xn("up").InnerXml = "1" Then
                    nhex.Urazove = True
                Else
                    nhex.Urazove = False
                End If
            End If

            ' Found rows are saved and committed again unchanged, so every row costs one commit on
            ' the class-level uow.
            nhex.Save()
            uow.CommitChanges()
        Next
    End Sub

    ''' <summary>
    ''' Shared import of pension companies keyed by kod, using its own XmlDocument and
    ''' UnitOfWorkEcoSun instead of the instance fields. New companies get name, short id and a
    ''' postal address; found ones are updated only when the name differs. Each row with an IBAN
    ''' then gets a bank account through DoplnUcetSOLLATRA.
    ''' </summary>
    Public Shared Sub NaplnSOLLATRA(lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim impuow As New UnitOfWorkEcoSun(lAplikaciaData)

        Dim doc As New XmlDocument
        doc.Load(FileNameX)
        Dim novaSOLLATRA As tSOLLATRA

        For Each xn As XmlNode In doc.DocumentElement.ChildNodes
            If xn.ChildNodes.Count = 0 Then
                Continue For
            End If

            novaSOLLATRA = impuow.FindObject(Of tSOLLATRA)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tSOLLATRA.SollatraKod)), xn("kod").InnerXml))
            If novaSOLLATRA Is Nothing Then
                novaSOLLATRA = New tSOLLATRA(impuow) With {.SollatraKod = xn("kod").InnerXml, .Nazov = xn("nazov").InnerXml, .IdOrganizacie = xn("skratka").InnerXml}
                ' The address is built only when the company has no postal address yet.
                Dim PostovaAdresa = novaSOLLATRA.PostovaAdresa
                If PostovaAdresa Is Nothing Then
                    PostovaAdresa = New tAdresa(impuow) With {.Ulica = xn("ulica").InnerXml, .Mesto = xn("obec").InnerXml, .PSC = xn("psc").InnerXml, .Orientacne = xn("cislo").InnerXml}
                    ' The address is committed before it is linked, then added to Adresy and set
                    ' as PostovaAdresa, so it appears in both.
                    PostovaAdresa.SaveAndCommit()
                    novaSOLLATRA.Adresy.Add(PostovaAdresa)
                    novaSOLLATRA.PostovaAdresa = PostovaAdresa
                End If

                novaSOLLATRA.SaveAndCommit()
            Else
                ' A name change also refreshes the short id, but an existing postal address keeps
                ' its old street, number, town and postcode.
                If novaSOLLATRA.Nazov <> xn("nazov").InnerXml Then
                    novaSOLLATRA.Nazov = xn("nazov").InnerXml
                    novaSOLLATRA.IdOrganizacie = xn("skratka").InnerXml
                    Dim PostovaAdresa = novaSOLLATRA.PostovaAdresa
                    If PostovaAdresa Is Nothing Then
                        PostovaAdresa = New tAdresa(impuow) With {.Ulica = xn("ulica").InnerXml, .Orientacne = xn("cislo").InnerXml, .Mesto = xn("obec").InnerXml, .PSC = xn("psc").InnerXml}
                        PostovaAdresa.SaveAndCommit()
                        novaSOLLATRA.Adresy.Add(PostovaAdresa)
                        novaSOLLATRA.PostovaAdresa = PostovaAdresa
                    End If

                    novaSOLLATRA.SaveAndCommit()
                End If
            End If

            ' Runs for new and found companies alike; an empty IBAN element skips the account
            ' step.
            If Not String.IsNullOrEmpty(xn("IBAN").InnerXml) Then
                DoplnUcetSOLLATRA(impuow, novaSOLLATRA, xn("IBAN").InnerXml)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Same as NaplnSOLLATRA, but the key is the name. The else branch runs only for records found
    ''' by that name.
    ''' </summary>
    Public Shared Sub NaplnDDS(lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim impuow As New UnitOfWorkEcoSun(lAplikaciaData)

        Dim doc As New XmlDocument
        doc.Load(FileNameX)
        Dim novaDDS As tDDS

        For Each xn As XmlNode In doc.DocumentElement.ChildNodes
            If xn.ChildNodes.Count = 0 Then
                Continue For
            End If

            ' The lookup matches on nazov instead of a code.
            novaDDS = impuow.FindObject(Of tDDS)(CriteriaOperator.Parse(String.Format("{0} = ?", NameOf(tDDS.Nazov)), xn("nazov").InnerXml))
            If novaDDS Is Nothing Then
                ' New records get no code; only name, short id and address come from the file.
                novaDDS = New tDDS(impuow) With {.Nazov = xn("nazov").InnerXml, .IdOrganizacie = xn("skratka").InnerXml}
                Dim PostovaAdresa = novaDDS.PostovaAdresa
                If PostovaAdresa Is Nothing Then
                    PostovaAdresa = New tAdresa(impuow) With {.Ulica = xn("ulica").InnerXml, .Mesto = xn("obec").InnerXml, .PSC = xn("psc").InnerXml, .Orientacne = xn("cislo").InnerXml}
                    PostovaAdresa.SaveAndCommit()
                    novaDDS.Adresy.Add(PostovaAdresa)
                    novaDDS.PostovaAdresa = PostovaAdresa
                End If

                novaDDS.SaveAndCommit()
            Else
                If novaDDS.Nazov <> xn("nazov").InnerXml Then
                    novaDDS.Nazov = xn("nazov").InnerXml
                    novaDDS.IdOrganizacie = xn("skratka").InnerXml
                    Dim PostovaAdresa = novaDDS.PostovaAdresa
                    If PostovaAdresa Is Nothing Then
                        PostovaAdresa = New tAdresa(impuow) With {.Ulica = xn("ulica").InnerXml, .Orientacne = xn("cislo").InnerXml, .Mesto = xn("obec").InnerXml, .PSC = xn("psc").InnerXml}
                        PostovaAdresa.SaveAndCommit()
                        novaDDS.Adresy.Add(PostovaAdresa)
                        novaDDS.PostovaAdresa = PostovaAdresa
                    End If

                    novaDDS.SaveAndCommit()
                End If
            End If

            ' The tDDS object goes to the same account helper used for tSOLLATRA.
            If Not String.IsNullOrEmpty(xn("IBAN").InnerXml) Then
                DoplnUcetSOLLATRA(impuow, novaDDS, xn("IBAN").InnerXml)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Adds an IBAN account to a pension company (tSOLLATRA or tDDS) and sets it as the main account
    ''' when none is set. The object must derive from tOrganizacia, or the DirectCast throws.
    ''' Changes stay in impuow; nothing is committed here.
    ''' </summary>
    Private Shared Sub DoplnUcetSOLLATRA(impuow As UnitOfWorkEcoSun, novaDDS As Object, lIBAN As String)
        Dim lUcet As tBankovyUcet = Nothing
        ' IBANs shorter than 9 characters are ignored.
        If lIBAN.Length < 9 Then Exit Sub
        If novaDDS Is Nothing Then Exit Sub

        ' The IBAN is split at fixed positions: in a 24-character value, characters 5 to 8 give
        ' the bank code, 9 to 14 the prefix and the last 10 the account number.
        Dim bu As String = lIBAN.Substring(4, 4)
        Dim pucu As String = lIBAN.Substring(8, 6)
        Dim ucu As String = Right(lIBAN, 10)
        ' An account counts as present only when both the owner Oid and the full IBAN match, so
        ' the same IBAN under another organization creates a separate account.
        lUcet = impuow.FindObject(Of tBankovyUcet)(CriteriaOperator.Parse($"{NameOf(tBankovyUcet.Organizacia)}=? AND {NameOf(tBankovyUcet.IBAN)}=?", DirectCast(novaDDS, tOrganizacia).Oid, lIBAN))
        If lUcet Is Nothing Then
            Dim bu_ust As tBankovyUstav = impuow.FindObject(Of tBankovyUstav)(CriteriaOperator.Parse($"{NameOf(tBankovyUstav.Kod)}=?", bu))
            If bu_ust Is Nothing Then
                ' An unknown bank code creates a bank record whose placeholder name is "Banka "
                ' followed by the code.
                bu_ust = New tBankovyUstav(impuow) With {.Kod = bu, .Nazov = "Banka " & bu}
            End If
            ' The account points to its owner and is also added to BankoveUcty below, so both
            ' sides of the link are set.
            Dim lUcetNew = New tBankovyUcet(impuow) With {.PredCisloUctu = pucu, .CisloUctu = ucu, .IBAN = lIBAN, .BankUstav = bu_ust, .Organizacia = DirectCast(novaDDS, tOrganizacia)}
            DirectCast(novaDDS, tOrganizacia).BankoveUcty.Add(lUcetNew)
            ' The first account imported for an organization without a main account becomes the
            ' main one; an existing main account is never replaced.
            If DirectCast(novaDDS, tOrganizacia).HlavnyUcet Is Nothing Then
                DirectCast(novaDDS, tOrganizacia).HlavnyUcet = lUcetNew
            End If
        Else
            ' A found account also fills an empty main account slot.
            If DirectCast(novaDDS, tOrganizacia).HlavnyUcet Is Nothing Then
                DirectCast(novaDDS, tOrganizacia).HlavnyUcet = lUcet
            End If
        End If
    End Sub
#End Region


End Class
