' Fills the VTZ code lists from XML files and picks the revision-report template that best fits a
' set of criteria. Each Napln routine loads an XML document and skips child elements that have no
' children of their own. For every other element it looks up an existing persistent object by its
' key fields, or creates one, in an XPO unit of work opened for that call. The template import
' passes each element's criteria to VratSablonuReviznejSpravy. It builds a new template, and
' copies its RTF file into the user's template folder, only when no stored template scores high
' enough. The training routine works from stored tSkupinaVtz records rather than from a file.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.CiselnikKniha
Imports System.Data.Linq.SqlClient
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Base
Imports System.IO
Imports System.Runtime.Caching

Partial Public Class DatoveFunkcieVtz

    ''' <summary>
    ''' Rozhodnutie o vrátení prostredníctvom selectu
    ''' </summary>
    Public Shared Function VratSablonuReviznejSpravy(lAplikaciaData As AplikaciaData, lGenerovanieSablony As EnumGenerovanieSablony,
             lGenerovatZPoloziek As Boolean,
            lDruhVTZ As EnumDruhVTZ, lKategReviznejSpravy As String, lDruhZariadenia As String, lDruhPrehliadky As String, lTypReviznejSpravy As EnumTypReviznejSpravy) As tSablonaReviznejSpravy
        ' A unit of work is opened on every call, so the returned template is loaded in this unit
        ' of work and not in any unit of work the caller holds.
        Dim lUOW As New UnitOfWorkEcoSun(lAplikaciaData)

        Dim lSablonaRS As tSablonaReviznejSpravy = Nothing

        Dim lQuery = New DevExpress.Xpo.XPQuery(Of tSablonaReviznejSpravy)(lUOW)
        ' sorted dictionary s hodnotami s najvyshim poctom zhodnych 
        Dim lMapa = New SortedDictionary(Of Integer, tSablonaReviznejSpravy)
        Dim lPocetZhod As Integer = 0     ' pocet zhod dosiahnutych v cykle. Posledny stary pocet zhod sa ukladal do mapy

        ' Database filter: GenerovanieSablony and GenerovatZPoloziek must match exactly. Each
        ' other field must be unset (0 or Nothing) or equal to the request, so an unset field acts
        ' as a wildcard.
        Dim ltSablonaReviznejSpravy = From srs In lQuery
                   Where srs.GenerovanieSablony = lGenerovanieSablony AndAlso
                          srs.GenerovatZPoloziek = lGenerovatZPoloziek AndAlso
                          (srs.DruhVtz = 0 OrElse srs.DruhVtz = lDruhVTZ) AndAlso
                          (srs.KategReviznejSpravy Is Nothing OrElse
                              srs.KategReviznejSpravy.Nazov = lKategReviznejSpravy) AndAlso
                          (srs.DruhZariadenia Is Nothing OrElse
                              srs.DruhZariadenia.Popis = lDruhZariadenia) AndAlso
                          (srs.DruhPrehliadky Is Nothing OrElse
                              srs.DruhPrehliadky.Nazov = lDruhPrehliadky) AndAlso
                          (srs.TypReviznejSpravy = 0 OrElse
                              srs.TypReviznejSpravy = lTypReviznejSpravy)
                   Select srs


        For Each lSablona As tSablonaReviznejSpravy In ltSablonaReviznejSpravy
            ' Scores each candidate by counting fields that match exactly; wildcard fields add
            ' nothing. The query already fixed GenerovanieSablony and GenerovatZPoloziek, so these
            ' two checks add 2 when the request is z_prehliadky and 1 otherwise, and the highest
            ' possible score is 7.
            lPocetZhod = 0
            If lSablona.GenerovanieSablony = EnumGenerovanieSablony.z_prehliadky Then lPocetZhod += 1
            If lSablona.GenerovatZPoloziek = lGenerovatZPoloziek Then lPocetZhod += 1
            If lSablona.DruhVtz = lDruhVTZ Then lPocetZhod += 1
            ' When the requested category, device kind or inspection kind is null or empty, that
            ' field adds no point.
            If Not String.IsNullOrEmpty(lKategReviznejSpravy) Then
                If lSablona.KategReviznejSpravy IsNot Nothing Then
                    If lSablona.KategReviznejSpravy.Nazov = lKategReviznejSpravy Then lPocetZhod += 1
                End If
            End If
            If Not String.IsNullOrEmpty(lDruhZariadenia) Then
                If lSablona.DruhZariadenia IsNot Nothing Then
                    If lSablona.DruhZariadenia.Popis = lDruhZariadenia Then lPocetZhod += 1
                End If
            End If
            If Not String.IsNullOrEmpty(lDruhPrehliadky) Then
                If lSablona.DruhPrehliadky IsNot Nothing Then
                    If lSablona.DruhPrehliadky.Nazov = lDruhPrehliadky Then lPocetZhod += 1
                End If
            End If
            If lSablona.TypReviznejSpravy = lTypReviznejSpravy Then lPocetZhod += 1
            ' Only scores of 6 or more are kept, and when two templates tie, the first one
            ' enumerated stays. Example: a z_prehliadky request with every field set, against a
            ' template that matches everything but has DruhZariadenia unset, scores 1+1+1+1+0+1+1
            ' = 6 and is kept; a full match scores 7 and outranks it. For any other
            ' GenerovanieSablony, a full match scores 6, and one wildcard drops it to 5, so it is
            ' discarded.
            If Not lMapa.ContainsKey(lPocetZhod) AndAlso Not lPocetZhod < 6 Then
                lMapa.Add(lPocetZhod, lSablona)
            End If
        Next
        ' posledna hodnota mapy je aj prvou z foreach cyklu
        For Each lItem In lMapa.Reverse
            ' Reverse walks the sorted keys from the highest down, so the first item holds the top
            ' score. When the map is empty the loop never runs and Nothing is returned.
            lSablonaRS = lItem.Value
            Exit For
        Next

        Return lSablonaRS
    End Function

    ''' <summary>
    ''' Imports revision-report templates from the XML file FileNameX. New templates are committed
    ''' together, once, after every element has been processed.
    ''' </summary>
    Public Shared Sub NaplnCiselnikSablonyReviznychSprav(lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim UOW As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim lXmlDoc As New Xml.XmlDocument
        Dim lNode As Xml.XmlNode
        Dim GenerovanieSablony As EnumGenerovanieSablony
        Dim GenerovatZPoloziek As Boolean
        Dim DruhVTZ As EnumDruhVTZ
        Dim KategReviznejSpravy As tCisKategoriaReviznejSpravy
        Dim DruhZariadenia As tDruhZariadenia
        Dim DruhPrehliadky As tDruhPrehliadky
        Dim TypReviznejSpravy As EnumTypReviznejSpravy
        Dim sablonaReviznejSpravy As tSablonaReviznejSpravy
        Dim CestaNazovSuboru As String = String.Empty
        ' This is declared outside the loop. A node whose category matches no case below therefore
        ' reuses the file name chosen for an earlier node, and on the first node it keeps its
        ' initial value.
        Dim NazovSablony As String = String.Empty
        Dim targetFile As String
        Dim sourceFile As String
        Dim NazovKategorie As String = String.Empty
        ' Applied to the copied file so the copy does not keep attributes such as read-only from
        ' the source.
        Dim fileAttribute As FileAttributes = FileAttributes.Normal 'set normal file attribute
        Dim NazvZariadenia As String = String.Empty

        lXmlDoc.Load(FileNameX)
        For Each lNode In lXmlDoc.DocumentElement.ChildNodes
            ' Elements without children are skipped. Each remaining element must contain every
            ' field element read below; otherwise the indexer returns Nothing and the InnerXml
            ' access throws.
            If lNode.ChildNodes.Count = 0 Then
            Else
                ' CType from a string to an enum goes through a numeric conversion, so these
                ' elements must hold the enum's numeric value and not its name.
                GenerovanieSablony = CType(lNode("GenerovanieSablony").InnerXml, EnumGenerovanieSablony)
                ' An empty GenerovatZPoloziek element means False; any other text must convert to
                ' Boolean.
                If lNode("GenerovatZPoloziek").InnerXml <> String.Empty Then
                    GenerovatZPoloziek = CType(lNode("GenerovatZPoloziek").InnerXml, Boolean)
                Else
                    GenerovatZPoloziek = False
                End If
                DruhVTZ = CType(lNode("DruhVTZ").InnerXml, EnumDruhVTZ)
                ' The category is looked up by name within the same VTZ kind. If none is found it
                ' stays Nothing, and a new template then stores it as a wildcard.
                KategReviznejSpravy = UOW.FindObject(Of tCisKategoriaReviznejSpravy)(CriteriaOperator.Parse("Nazov = ? AND DruhVtz = ?", lNode("KategReviznejSpravy").InnerXml, DruhVTZ))

                ' The device kind is looked up in the class that belongs to the VTZ kind.
                ' Electrical and any unlisted kind use tDruhZariadenia.
                Select Case DruhVTZ
                    Case EnumDruhVTZ.Elektrické
                        DruhZariadenia = UOW.FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse("Popis = ?", lNode("DruhZariadenia").InnerXml))
                    Case EnumDruhVTZ.Plynové
                        DruhZariadenia = UOW.FindObject(Of tDruhZariadeniaPlynove)(CriteriaOperator.Parse("Popis = ?", lNode("DruhZariadenia").InnerXml))
                    Case EnumDruhVTZ.Tlakové
                        DruhZariadenia = UOW.FindObject(Of tDruhZariadeniaTlakove)(CriteriaOperator.Parse("Popis = ?", lNode("DruhZariadenia").InnerXml))
                    Case EnumDruhVTZ.Zdvíhacie
                        DruhZariadenia = UOW.FindObject(Of tDruhZariadeniaZdvihacie)(CriteriaOperator.Parse("Popis = ?", lNode("DruhZariadenia").InnerXml))
                    Case Else
                        DruhZariadenia = UOW.FindObject(Of tDruhZariadenia)(CriteriaOperator.Parse("Popis = ?", lNode("DruhZariadenia").InnerXml))
                End Select
                DruhPrehliadky = UOW.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse("DruhVtz = ? AND Nazov = ?", DruhVTZ, lNode("DruhPrehliadky").InnerXml))
                TypReviznejSpravy = CType(lNode("TypReviznejSpravy").InnerXml, EnumTypReviznejSpravy)
                ' Reuses a stored template that scores at least 6 against this node. The raw
                ' element texts are passed here, not the objects looked up above.
                sablonaReviznejSpravy = VratSablonuReviznejSpravy(lAplikaciaData, GenerovanieSablony,
                  GenerovatZPoloziek,
                 DruhVTZ, lNode("KategReviznejSpravy").InnerXml, lNode("DruhZariadenia").InnerXml,
                          lNode("DruhPrehliadky").InnerXml, TypReviznejSpravy)

                If sablonaReviznejSpravy Is Nothing Then
                    sablonaReviznejSpravy = New tSablonaReviznejSpravy(UOW)
                    With sablonaReviznejSpravy
                        .GenerovanieSablony = GenerovanieSablony
                        .GenerovatZPoloziek = GenerovatZPoloziek
                        .DruhVtz = DruhVTZ
                        ' TypElektricke is read only in this branch, so it is needed only for
                        ' nodes that create a new template.
                        .TypZariadeniaElektricke = CType(lNode("TypElektricke").InnerXml, EnumTypCiselnika)
                        .KategReviznejSpravy = KategReviznejSpravy
                        .DruhZariadenia = DruhZariadenia
                        .DruhPrehliadky = DruhPrehliadky
                        .TypReviznejSpravy = TypReviznejSpravy
                    End With

                    CestaNazovSuboru = lNode("CestaNazovSuboru").InnerXml

                    If KategReviznejSpravy IsNot Nothing Then
                        NazovKategorie = KategReviznejSpravy.Nazov
                        If Not String.IsNullOrEmpty(NazovKategorie) Then
                            ' The template file name comes from the category name and, for gas
                            ' distribution, from the device description. For example, "Kat.:Rozvod
                            ' plynu" with "Regulačná súprava zemného plynu" gives
                            ' MergeFields_RozvodPlynu_RegulacnaSuprava.rtf.
                            Select Case NazovKategorie
                                Case "Kat.:Rozvod plynu"
                                    NazovSablony = "MergeFields_RozvodPlynu.rtf"
                                    If DruhZariadenia IsNot Nothing Then
                                        NazvZariadenia = DruhZariadenia.Popis
                                        Select Case NazvZariadenia
                                            Case "Plynová kotolňa"
                                                NazovSablony = "MergeFields_RozvodPlynu.rtf"
                                            Case "Regulačná stanica zemného plynu"
                                                NazovSablony = "MergeFields_RozvodPlynu_RegulacnaStanica.rtf"
                                            Case "Regulačná súprava zemného plynu"
                                                NazovSablony = "MergeFields_RozvodPlynu_RegulacnaSuprava.rtf"
                                            Case "Skriňová regulačná stanica zemného plynu"
                                                NazovSablony = "MergeFields_RozvodPlynu_SkrinovaRegulacnaStanica.rtf"
                                        End Select
                                    End If
                                Case "Kat.:Spotreba plynu"
                                    NazovSablony = "MergeFields_SpotrebaPlynu.rtf"
                            End Select
                        End If
                    End If
                    ' The source is the Revízne správy subfolder of the special default directory.
                    ' The target sits in the user's Šablóny folder and is named CestaNazovSuboru,
                    ' an underscore, then the template name; for example, prefix ABC gives
                    ' ABC_MergeFields_SpotrebaPlynu.rtf.
                    sourceFile = Path.Combine(lAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Danove_Krytie, EnumDefDir.caSpecDir), "Revízne správy", NazovSablony)
                    targetFile = Path.Combine(Retazce.AddBs(lAplikaciaData.Cesty.UsersDir("Šablóny", True, "", "", False)), CestaNazovSuboru & "_" & NazovSablony)
                    Dim newFileInfo = New FileInfo(sourceFile)
                    Dim oldFileInfo = New FileInfo(targetFile)

                    'generovanie šablón revíznych správ kopírovaním definovaných šablón do používateľského adresára
                    If Not oldFileInfo.Exists And newFileInfo.Exists Then
                        ' The copy is made only when the target is absent and the source exists,
                        ' so an existing user copy is not overwritten. The record still gets the
                        ' file name when no copy is made.
                        My.Computer.FileSystem.CopyFile(newFileInfo.FullName, oldFileInfo.FullName)
                        File.SetAttributes(oldFileInfo.FullName, fileAttribute)
                    End If

                    sablonaReviznejSpravy.CestaNazovSuboru = CestaNazovSuboru & "_" & NazovSablony

                End If
                sablonaReviznejSpravy.Save()

            End If
        Next
        UOW.CommitChanges()
    End Sub

    ''' <summary>
    ''' Adds the performers listed in the XML file, matched by name. Each node is committed on its
    ''' own, so nodes processed before a failure stay stored.
    ''' </summary>
    Public Shared Sub NaplnVykonavatel(lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim UOW As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim lXmlDoc As New Xml.XmlDocument
        Dim lNode As Xml.XmlNode
        Dim vykonavatel As tVykonavatelPrehliadky

        lXmlDoc.Load(FileNameX)
        For Each lNode In lXmlDoc.DocumentElement.ChildNodes
            If lNode.ChildNodes.Count = 0 Then
            Else
                vykonavatel = UOW.FindObject(Of tVykonavatelPrehliadky)(CriteriaOperator.Parse("Vykonavatel = ?", lNode("vykonavatel").InnerXml))
                If vykonavatel Is Nothing Then
                    vykonavatel = New tVykonavatelPrehliadky(UOW)
                    vykonavatel.Vykonavatel = lNode("vykonavatel").InnerXml
                End If
                vykonavatel.Save()
                UOW.CommitChanges()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Inspection kinds are keyed by name together with VTZ kind, so the same name may exist once
    ''' for each kind. DruhVTZ must hold the enum's numeric value.
    ''' </summary>
    Public Shared Sub NaplnDruhPrehliadky(lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim UOW As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim lXmlDoc As New Xml.XmlDocument
        Dim lNode As Xml.XmlNode
        Dim prehliadka As tDruhPrehliadky

        lXmlDoc.Load(FileNameX)
        For Each lNode In lXmlDoc.DocumentElement.ChildNodes
            If lNode.ChildNodes.Count = 0 Then
            Else
                prehliadka = UOW.FindObject(Of tDruhPrehliadky)(CriteriaOperator.Parse("Nazov = ? AND DruhVtz = ?",
                                                                                       lNode("DruhPrehliadky").InnerXml, CType(lNode("DruhVTZ").InnerXml, EnumDruhVTZ)))
                If prehliadka Is Nothing Then
                    prehliadka = New tDruhPrehliadky(UOW)
                    prehliadka.Nazov = lNode("DruhPrehliadky").InnerXml
                    prehliadka.DruhVtz = CType(lNode("DruhVTZ").InnerXml, EnumDruhVTZ)
                End If
                prehliadka.Save()
                UOW.CommitChanges()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Binding-means kinds are keyed by name together with type. A node that matches an existing
    ''' record is saved again unchanged.
    ''' </summary>
    Public Shared Sub NaplnDruhyViazacichProstriedkov(lAplikaciaData As AplikaciaData, FileNameX As String)
        Dim UOW As New UnitOfWorkEcoSun(lAplikaciaData)
        Dim lXmlDoc As New Xml.XmlDocument
        Dim lNode As Xml.XmlNode
        Dim druhVP As tDruhViazaciehoProstriedku

        lXmlDoc.Load(FileNameX)
        For Each lNode In lXmlDoc.DocumentElement.ChildNodes
            If lNode.ChildNodes.Count = 0 Then
            Else
                druhVP = UOW.FindObject(Of tDruhViazaciehoProstriedku)(CriteriaOperator.Parse("Nazov = ? AND TypViazaciehoProstriedku = ?",
                                                                                       lNode("DruhViazaciehoProstriedku").InnerXml, CType(lNode("TypViazaciehoProstriedku").InnerXml, EnumTypViazaciehoProstriedku)))
                If druhVP Is Nothing Then
                    druhVP = New tDruhViazaciehoProstriedku(UOW)
                    druhVP.Nazov = lNode("DruhViazaciehoProstriedku").InnerXml
                    druhVP.TypViazaciehoProstriedku = CType(lNode("TypViazaciehoProstriedku").InnerXml, EnumTypViazaciehoProstriedku)
                End If
                druhVP.Save()
                UOW.CommitChanges()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Makes sure a training definition exists for the given VTZ kind, and that it has one training
    ''' group for each tSkupinaVtz of that kind.
    ''' </summary>
    Public Shared Sub NaplnCiselnikSkolenia(lAplikaciaData As AplikaciaData, lDruhVtz As EnumDruhVTZ)
        Dim UOW As New UnitOfWorkEcoSun(lAplikaciaData)

        Dim lSkupinyVtzXPC As XPCollectionSun = New XPCollectionSun(UOW, GetType(tSkupinaVtz), CriteriaOperator.Parse("DruhVtz=?", lDruhVtz))
        Dim lCisDefiniciaSkolenia As tCisDefiniciaSkolenia
        Dim lCisDefSkoleniaSkupina As tCisDefSkoleniaSkupina
        Dim lCisKod As String
        Dim lDefSkupinaExist As Object


        ' Any definition with this DruhVtz is reused as it is; its name and abbreviation are not
        ' refreshed.
        Dim lDefiniciaVtz = UOW.FindObject(GetType(tCisDefiniciaSkolenia), CriteriaOperator.Parse("DruhVtz = ?", lDruhVtz))
        If lDefiniciaVtz Is Nothing Then
            lCisDefiniciaSkolenia = New tCisDefiniciaSkolenia(UOW)
            lCisDefiniciaSkolenia.SkolenieVtz = True
            ' For example, Tlakové gives the name ending "pre tlakové zariadenia" and the
            ' abbreviation VTZ-TZ. Nezaradené and every unlisted kind share the code NZ.
            lCisDefiniciaSkolenia.Nazov = "Školenie revíznych technikov VTZ pre " & lDruhVtz.ToString.ToLower & " zariadenia"
            lCisDefiniciaSkolenia.DruhVtz = lDruhVtz
            Select Case lDruhVtz
                Case EnumDruhVTZ.Dráha
                    lCisKod = "ZD"
                Case EnumDruhVTZ.Elektrické
                    lCisKod = "EZ"
                Case EnumDruhVTZ.Hydrant
                    lCisKod = "ZH"
                Case EnumDruhVTZ.Nezaradené
                    lCisKod = "NZ"
                Case EnumDruhVTZ.PHP
                    lCisKod = "PHP"
                Case EnumDruhVTZ.Plynové
                    lCisKod = "PZ"
                Case EnumDruhVTZ.Tlakové
                    lCisKod = "TZ"
                Case EnumDruhVTZ.Uzavery
                    lCisKod = "UZ"
                Case EnumDruhVTZ.Nadrz
                    lCisKod = "PN"
                Case EnumDruhVTZ.Zdvíhacie
                    lCisKod = "ZZ"
                Case Else
                    lCisKod = "NZ"
            End Select
            lCisDefiniciaSkolenia.Skratka = "VTZ-" & lCisKod
            lCisDefiniciaSkolenia.Save()
            UOW.CommitChanges()
        Else
            lCisDefiniciaSkolenia = lDefiniciaVtz
        End If

        ' Runs for both new and existing definitions, before any groups are added.
        VytvorNajdiZakladneDruhySkoleni(UOW, lCisDefiniciaSkolenia)
        For Each lSkupinaVtz As tSkupinaVtz In lSkupinyVtzXPC
            ' Groups are matched by the definition's Oid and the group code. A rerun therefore
            ' adds only the missing groups and leaves the names of existing groups untouched.
            lDefSkupinaExist = UOW.FindObject(GetType(tCisDefSkoleniaSkupina), CriteriaOperator.Parse("DefiniciaSkolenia = ? AND Kod = ?", lCisDefiniciaSkolenia.Oid, lSkupinaVtz.SkupinaKod))
            If lDefSkupinaExist Is Nothing Then
                lCisDefSkoleniaSkupina = New tCisDefSkoleniaSkupina(UOW)
                lCisDefSkoleniaSkupina.Kod = lSkupinaVtz.SkupinaKod
                ' Cut to 250 characters; shorter names pass through unchanged.
                lCisDefSkoleniaSkupina.Nazov = Left(lSkupinaVtz.SkupinaNazov, 250)
                lCisDefSkoleniaSkupina.DefiniciaSkolenia = lCisDefiniciaSkolenia
                lCisDefSkoleniaSkupina.Save()
                UOW.CommitChanges()
            End If
        Next

    End Sub

End Class
