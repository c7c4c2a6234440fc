' Chooses the revision-report template file for an inspection and builds DevExpress
' RichEditDocumentServer documents from RTF or DOCX templates by mail merge.
' VratNazovSablonyPodlaNastavenia is the main entry point, and it picks a path in one of three
' ways. For the main part it scores database template records in VratNazovSablony, and if none
' match it opens an editor. For parameter parts it reads the path from the device kind. For any
' other part it seeds and then reads a per-user setting. Every route ends in VratCestuSablony,
' which probes the disk with fallbacks, and GenerujSablonuHlavickaPata then appends the merged
' body plus primary headers and footers to the target and main documents. The shared fields
' sourceDocument, templatePathDetail and collDataPrehliadky are set by
' GenerujTeloSablonyHromadnaRTF and read by the CalculateDocumentVariable handler, so that handler
' only works after that call, and each later call overwrites them for every caller.
Imports DevExpress.XtraRichEdit
Imports System.IO
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraRichEdit.API.Native

Namespace EcoSun.Win.Vtz
    ''' <summary>
    ''' Every member is Shared, so no instance is ever needed, and the three fields below act as
    ''' process-wide state between calls.
    ''' </summary>
    Public Class PripravSablonu

        ''' <summary>
        ''' WithEvents makes the handler below listen to whichever server is currently stored here;
        ''' each assignment detaches it from the previous server and attaches it to the new one.
        ''' </summary>
        Public Shared WithEvents sourceDocument As RichEditDocumentServer
        ''' <summary>
        ''' Full path of the detail RTF used for the nested merge; set by
        ''' GenerujTeloSablonyHromadnaRTF and read only by the CalculateDocumentVariable handler.
        ''' </summary>
        Public Shared templatePathDetail As String
        ''' <summary>
        ''' All inspections of the current batch inspection; the data source for the nested
        ''' JoinTables merge in the handler.
        ''' </summary>
        Public Shared collDataPrehliadky As ObneDor.Fw.Data.XPCollectionSun

        ''' <summary>
        ''' Turns a stored template name into an existing file path in up to three probes: the name
        ''' as given, its bare file name inside templateDirectory, then defaultFileName inside
        ''' templateDirectory. Because Path.Combine returns the second argument when it is rooted, a
        ''' stored "C:\A\x.rtf" with directory "D:\S" probes "C:\A\x.rtf", then "D:\S\x.rtf", then
        ''' "D:\S\&lt;default&gt;". If all three probes fail, it warns the user and returns an empty
        ''' string, so callers must check for empty.
        ''' </summary>
        Public Shared Function VratCestuSablony(ByVal lAplikaciaData As AplikaciaData, _
                                         ByVal fileName As String, ByVal defaultFileName As String, _
                                         ByVal templateDirectory As String) As String

            ' An empty name makes the first probe use the default name, so the second and third
            ' probes then repeat the same file.
            If String.IsNullOrEmpty(fileName) Then
                fileName = defaultFileName
            End If

            ' An empty directory falls back to the application's default folder for document
            ' templates.
            If String.IsNullOrEmpty(templateDirectory) Then
                templateDirectory = lAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.SablonyDoklady, EnumDefDir.Aplikacia)
            End If

            Dim templatePath As String = Path.Combine(templateDirectory, fileName)
            Dim fi As FileInfo = New FileInfo(templatePath)
            If Not fi.Exists Then
                ' The second probe drops any folder from a stored full path and looks for the same
                ' file name inside templateDirectory.
                fileName = VratNazovSablony(fileName)
                templatePath = Path.Combine(templateDirectory, fileName)
                fi = New FileInfo(templatePath)
                If Not fi.Exists Then
                    ' The last probe ignores fileName entirely and uses defaultFileName.
                    templatePath = Path.Combine(templateDirectory, defaultFileName)
                    fi = New FileInfo(templatePath)
                    If Not fi.Exists Then
                        ' The warning shows the last probed path, which is always the default-name
                        ' path.
                        Info.Vystraha("Nebol nájdený súbor so šablónou : '" & templatePath & _
                                      "'. Nastavte šablónu v hlavnom menu 'Systém / Nastavenie aplikácie / VTZ / Šablóny' !")
                        Return String.Empty
                    End If
                End If
            End If
            Return templatePath
        End Function

        ''' <summary>
        ''' Picks the best-matching database template for an inspection and returns its stored
        ''' CestaNazovSuboru. Candidates are filtered first, then scored by how many attributes they
        ''' match, and the highest score wins. It returns an empty string when nothing passes the
        ''' filter.
        ''' </summary>
        Public Shared Function VratNazovSablony(ByVal lAplikaciaData As AplikaciaData, _
                                      ByVal lAktualnaPrehliadka As tPrehliadka) As String

            ' This stays 0 unless the device is electric with a non-zero electrical type; 0 here
            ' is treated as "no type".
            Dim holdEnumTypCiselnika As EnumTypCiselnika = 0
            Dim holdNazovDruhPrehliadky As String = String.Empty
            Dim holdNazovDruhZariadenia As String = String.Empty
            Dim holdKategoriaReviznejSpravy As String = String.Empty

            ' The query runs in its own unit of work, which is disposed on return; only a string
            ' leaves the method, so no persistent object outlives the unit.
            Using unit As New UnitOfWorkEcoSun(lAplikaciaData)

                Dim templatePath As String = String.Empty
                ' No ordering is applied despite the name, so candidates arrive in whatever order
                ' the query yields, and that order decides ties in the scoring dictionary.
                Dim SablonyReviznejSpravyListOrderedByPriorita = New XPQuery(Of tSablonaReviznejSpravy) _
                        (unit)

                ' Maps each score to the first template that reached it; SortedDictionary keeps
                ' the keys ascending so the best score can be taken from the end.
                Dim SortedDictNajdeneSablony = New SortedDictionary(Of Integer, tSablonaReviznejSpravy)()
                Dim sablona As tSablonaReviznejSpravy
                Dim pocetNajdenychDievok As Integer = 0
                Dim VyberFiltraElektrickeSrs As XPQuery(Of tSablonaReviznejSpravy)


                holdNazovDruhZariadenia = ""
                ' Any missing link in this chain yields Nothing, which the IsNullOrEmpty checks
                ' below treat as empty, so the category then simply earns no point.
                holdKategoriaReviznejSpravy = lAktualnaPrehliadka?.Zariadenie?.Skupina?.KategReviznejSpravy?.Nazov
                holdNazovDruhPrehliadky = lAktualnaPrehliadka?.DruhPrehliadky?.Nazov

                ' Finds the device-kind description through the navigation property specific to
                ' each VTZ kind; the electric kind records its type enum instead, and a missing
                ' kind leaves the description as "".
                If lAktualnaPrehliadka.Zariadenie IsNot Nothing Then
                    Select Case lAktualnaPrehliadka.Zariadenie.DruhVtz

                        Case EnumDruhVTZ.Dráha
                            If lAktualnaPrehliadka.ZariadenieDraha.DruhZariadeniaDraha IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.ZariadenieDraha.DruhZariadeniaDraha.Popis
                            End If

                        Case EnumDruhVTZ.Elektrické
                            ' A zero electrical type means "not set" and leaves
                            ' holdEnumTypCiselnika at 0.
                            If lAktualnaPrehliadka.ZariadenieElektricke.TypZariadeniaElektricke <> 0 Then
                                holdEnumTypCiselnika = lAktualnaPrehliadka.ZariadenieElektricke.TypZariadeniaElektricke
                            End If

                        Case EnumDruhVTZ.Hydrant
                            If lAktualnaPrehliadka.ZariadenieHydrant.DruhZariadeniaHydrant IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.ZariadenieHydrant.DruhZariadeniaHydrant.Popis
                            End If

                        Case EnumDruhVTZ.Nezaradené
                            If (lAktualnaPrehliadka.ZariadenieNezaradene.DruhZariadeniaNezaradene IsNot Nothing) Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.ZariadenieNezaradene.DruhZariadeniaNezaradene.Popis
                            End If

                        Case EnumDruhVTZ.PHP
                            If lAktualnaPrehliadka.ZariadeniePHP.DruhZariadeniaPhp IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.ZariadeniePHP.DruhZariadeniaPhp.Popis
                            End If

                        Case EnumDruhVTZ.Plynové
                            If lAktualnaPrehliadka.ZariadeniePlynove.DruhZariadeniaPlynove IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.ZariadeniePlynove.DruhZariadeniaPlynove.Popis
                            End If

                        Case EnumDruhVTZ.Tlakové
                            If lAktualnaPrehliadka.ZariadenieTlakove.DruhZariadeniaTlakove IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.ZariadenieTlakove.DruhZariadeniaTlakove.Popis
                            End If

                        Case EnumDruhVTZ.Uzavery
                            If lAktualnaPrehliadka.PoziarnyUzaver.DruhZariadeniaUzaver IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.PoziarnyUzaver.DruhZariadeniaUzaver.Popis
                            End If

                        Case EnumDruhVTZ.Zdvíhacie
                            If lAktualnaPrehliadka.ZariadenieZdvihacie.DruhZariadeniaZdvihacie IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.ZariadenieZdvihacie.DruhZariadeniaZdvihacie.Popis
                            End If

                        Case EnumDruhVTZ.Kalibrácia
                            If lAktualnaPrehliadka.ZariadenieKalibracia.DruhZariadeniaKalibracia IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.ZariadenieKalibracia.DruhZariadeniaKalibracia.Popis
                            End If

                        ' Kinds without a specific branch use the generic DruhZariadenia of the
                        ' device.
                        Case Else
                            If lAktualnaPrehliadka.Zariadenie.DruhZariadenia IsNot Nothing Then
                                holdNazovDruhZariadenia = lAktualnaPrehliadka.Zariadenie.DruhZariadenia.Popis
                            End If

                    End Select
                End If


                ' Electric devices with a measurement kind are filtered on electrical type and
                ' measurement Oid; every other inspection is filtered on the device-kind
                ' description. In both filters a template value of 0 or Nothing for DruhVtz,
                ' DruhPrehliadky or TypReviznejSpravy acts as a wildcard, and GenerovanieSablony
                ' must be 0.
                If lAktualnaPrehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.Elektrické AndAlso lAktualnaPrehliadka.ZariadenieElektricke.DruhMerania IsNot Nothing Then

                    ' The electrical type must match exactly with no wildcard, so when
                    ' holdEnumTypCiselnika is 0 only templates whose type is also 0 pass.
                    ' DirectCast assumes the LINQ expression over an XPQuery yields an XPQuery
                    ' again; otherwise it throws InvalidCastException.
                    VyberFiltraElektrickeSrs = DirectCast((From srs In SablonyReviznejSpravyListOrderedByPriorita _
                                    Where srs.GenerovanieSablony = 0 _
                                    AndAlso (srs.DruhVtz = 0 Or srs.DruhVtz = lAktualnaPrehliadka.DruhVtz) _
                                    AndAlso srs.TypZariadeniaElektricke = holdEnumTypCiselnika _
                                    AndAlso srs.DruhMerania.Oid = lAktualnaPrehliadka.ZariadenieElektricke.DruhMerania.Oid _
                                    AndAlso (srs.DruhPrehliadky Is Nothing Or srs.DruhPrehliadky.Nazov = holdNazovDruhPrehliadky) _
                                    AndAlso (srs.TypReviznejSpravy = 0 Or srs.TypReviznejSpravy = lAktualnaPrehliadka.TypReviznejSpravy) _
                                    Select srs), XPQuery(Of tSablonaReviznejSpravy))

                Else

                    ' A template with no DruhZariadenia matches any device; when no device kind
                    ' was found the description is "", so only wildcard templates or those with an
                    ' empty Popis pass.
                    VyberFiltraElektrickeSrs = DirectCast((From srs In SablonyReviznejSpravyListOrderedByPriorita _
                                        Where srs.GenerovanieSablony = 0 _
                                        AndAlso (srs.DruhVtz = 0 Or srs.DruhVtz = lAktualnaPrehliadka.DruhVtz) _
                                        AndAlso (srs.DruhZariadenia Is Nothing Or srs.DruhZariadenia.Popis = holdNazovDruhZariadenia) _
                                        AndAlso (srs.DruhPrehliadky Is Nothing Or srs.DruhPrehliadky.Nazov = holdNazovDruhPrehliadky) _
                                        AndAlso (srs.TypReviznejSpravy = 0 Or srs.TypReviznejSpravy = lAktualnaPrehliadka.TypReviznejSpravy) _
                                        Select srs), XPQuery(Of tSablonaReviznejSpravy))

                End If


                ' With no candidates the dictionary stays empty and the method returns an empty
                ' string.
                If VyberFiltraElektrickeSrs IsNot Nothing AndAlso VyberFiltraElektrickeSrs.Count > 0 Then

                    Dim PocetNajdenychSrs As Integer = VyberFiltraElektrickeSrs.Count

                    For Each sablona In VyberFiltraElektrickeSrs

                        ' The score restarts for each template. One point is given for each of
                        ' these: GenerovanieSablony 0, exact DruhVtz, type or device kind,
                        ' category, inspection kind and exact report type, so 6 is the maximum. A
                        ' template matching DruhVtz, device kind and report type but having no
                        ' category and a Nothing DruhPrehliadky scores 1+1+1+0+0+1 = 4. A template
                        ' with all wildcards scores 1, so specific templates beat generic ones.
                        pocetNajdenychDievok = 0

                        ' The filter already required GenerovanieSablony = 0, so this check always
                        ' passes and every candidate scores at least 1.
                        If sablona.GenerovanieSablony = 0 Then
                            pocetNajdenychDievok += 1
                        End If

                        ' A wildcard DruhVtz of 0 passed the filter but earns no point here.
                        If sablona.DruhVtz = lAktualnaPrehliadka.DruhVtz Then
                            pocetNajdenychDievok += 1
                        End If

                        If lAktualnaPrehliadka.Zariadenie.DruhVtz = EnumDruhVTZ.Elektrické Then
                            ' For electric devices with a set type, this adds a point for any
                            ' template whose type is above zero, without comparing it to the
                            ' device's type; in the measurement branch the filter has already made
                            ' the two equal.
                            If holdEnumTypCiselnika <> 0 Then
                                If sablona.TypZariadeniaElektricke > 0 Then
                                    pocetNajdenychDievok += 1
                                End If
                            End If
                        Else
                            If Not String.IsNullOrEmpty(holdNazovDruhZariadenia) Then
                                If sablona.DruhZariadenia IsNot Nothing AndAlso sablona.DruhZariadenia.Popis = holdNazovDruhZariadenia Then
                                    pocetNajdenychDievok += 1
                                End If
                            End If
                        End If

                        ' The category is not part of either filter, so it only affects the
                        ' ranking and never excludes a template.
                        If Not String.IsNullOrEmpty(holdKategoriaReviznejSpravy) Then
                            If sablona.KategReviznejSpravy IsNot Nothing AndAlso sablona.KategReviznejSpravy.Nazov = holdKategoriaReviznejSpravy Then
                                pocetNajdenychDievok += 1
                            End If
                        End If

                        ' A template with DruhPrehliadky Nothing passed the filter as a wildcard
                        ' but earns no point here.
                        If Not String.IsNullOrEmpty(holdNazovDruhPrehliadky) Then
                            If sablona.DruhPrehliadky IsNot Nothing AndAlso sablona.DruhPrehliadky.Nazov = holdNazovDruhPrehliadky Then
                                pocetNajdenychDievok += 1
                            End If
                        End If

                        If sablona.TypReviznejSpravy = lAktualnaPrehliadka.TypReviznejSpravy Then
                            pocetNajdenychDievok += 1
                        End If

                        ' On a tie the earlier template keeps the score key and later ones with
                        ' the same score are discarded.
                        If Not SortedDictNajdeneSablony.ContainsKey(pocetNajdenychDievok) Then
                            SortedDictNajdeneSablony.Add(pocetNajdenychDievok, sablona)
                        End If
                    Next

                End If

                ' Enumerable.Reverse yields the highest score first, and the loop takes only that
                ' one; for scores {1: A, 3: C, 4: B} it returns B's path.
                For Each item As KeyValuePair(Of Integer, tSablonaReviznejSpravy) In SortedDictNajdeneSablony.Reverse
                    templatePath = item.Value.CestaNazovSuboru
                    Exit For
                Next

                ' Returning inside Using still disposes the unit of work before the caller
                ' receives the path.
                Return templatePath

            End Using


        End Function

        ''' <summary>
        ''' Loads a DOCX (OpenXml) template and binds collData as its mail-merge source, with merged
        ''' values shown in place of field codes. Unlike the RTF variant, it does not check for an
        ''' empty path before loading.
        ''' </summary>
        Public Shared Function GenerujTeloSablonyDOCX(lAplikaciaData As AplikaciaData, _
                                        collData As XPCollectionSun, _
                                        templatePath As String) As RichEditDocumentServer

            Dim sourceDocument As New RichEditDocumentServer()
            sourceDocument.LoadDocument(templatePath, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
            ' HTML export embeds images inline instead of writing them out as separate files.
            sourceDocument.Options.Export.Html.EmbedImages = True
            sourceDocument.Options.MailMerge.DataSource = collData
            sourceDocument.Options.MailMerge.ViewMergedData = True
            Return sourceDocument
        End Function

        ''' <summary>
        ''' An empty path returns a blank server, so callers such as GenerujSablonu get an empty
        ''' document's RtfText instead of a load error.
        ''' </summary>
        Public Shared Function GenerujTeloSablonyRTF(lAplikaciaData As AplikaciaData, _
                                        collData As XPCollectionSun, _
                                        templatePath As String) As RichEditDocumentServer

            Dim sourceDocument As RichEditDocumentServer = New RichEditDocumentServer()
            If Not String.IsNullOrEmpty(templatePath) Then
                sourceDocument.LoadDocument(templatePath, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                sourceDocument.Options.Export.Html.EmbedImages = True
                sourceDocument.Options.MailMerge.DataSource = collData
                sourceDocument.Options.MailMerge.ViewMergedData = True
                ' KeepLastParagraph is set only in the RTF variants; the DOCX variant leaves it at
                ' its default.
                sourceDocument.Options.MailMerge.KeepLastParagraph = True
            End If
            Return sourceDocument
        End Function

        ''' <summary>
        ''' Prepares the batch-report document. The first item of collData must be a
        ''' tHromadnaPrehliadka with at least one inspection, or the cast or index throws. The
        ''' top-level merge sees only the first inspection, so master fields resolve to one record.
        ''' The full inspection list is stored in collDataPrehliadky for the handler's nested merge.
        ''' The shared fields are set before loading, so that DOCVARIABLE fields evaluated on this
        ''' server can reach them.
        ''' </summary>
        Public Shared Function GenerujTeloSablonyHromadnaRTF(lAplikaciaData As AplikaciaData,
                                        collData As XPCollectionSun,
                                        templatePath As String) As RichEditDocumentServer

            Dim holdHromadnaPrehliadka As tHromadnaPrehliadka = CType(collData(0), tHromadnaPrehliadka)
            ' The detail template name is both the name and the default, and the directory is
            ' empty, so it is looked up only in the application template folder; if it is missing,
            ' the user is warned and the path is empty.
            templatePathDetail = VratCestuSablony(lAplikaciaData, "MasterDetailMailMergeDetail.rtf", "MasterDetailMailMergeDetail.rtf", String.Empty)
            collDataPrehliadky = holdHromadnaPrehliadka.Prehliadky
            ' Assigning the WithEvents field attaches richEditControl1_CalculateDocumentVariable
            ' to this new server.
            sourceDocument = New DevExpress.XtraRichEdit.RichEditDocumentServer()

            Dim holdCollDataPrehliadky As ObneDor.Fw.Data.XPCollectionSun = Nothing
            holdCollDataPrehliadky = New ObneDor.Fw.Data.XPCollectionSun(holdHromadnaPrehliadka.Session, GetType(tPrehliadka), False)
            ' A one-record collection makes the master-level merge fields come from the first
            ' inspection only.
            holdCollDataPrehliadky.Add(holdHromadnaPrehliadka.Prehliadky(0))

            If Not String.IsNullOrEmpty(templatePath) Then
                sourceDocument.LoadDocument(templatePath, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                sourceDocument.Options.Export.Html.EmbedImages = True
                sourceDocument.Options.MailMerge.DataSource = holdCollDataPrehliadky
                sourceDocument.Options.MailMerge.ViewMergedData = True
                sourceDocument.Options.MailMerge.KeepLastParagraph = True
            End If
            Return sourceDocument

        End Function

        ''' <summary>
        ''' Supplies the value of the DOCVARIABLE fields "Prehliadky" and "Polozky". It merges the
        ''' detail template against every inspection in JoinTables mode into a fresh document and
        ''' returns that document as the field value. Any other variable name is left unhandled, so
        ''' its default value applies. Both names currently produce the same content from the same
        ''' template and collection.
        ''' </summary>
        Private Shared Sub richEditControl1_CalculateDocumentVariable(ByVal sender As Object, ByVal e As DevExpress.XtraRichEdit.CalculateDocumentVariableEventArgs) Handles sourceDocument.CalculateDocumentVariable

            ' This local variable shadows the WithEvents field and is not itself WithEvents, so
            ' loading and merging the detail template here raises no events into this handler.
            Dim sourceDocument As New RichEditDocumentServer()
            Dim holdDocument As New RichEditDocumentServer()

            If e.VariableName = "Prehliadky" Then

                Dim templatePath As String = templatePathDetail
                sourceDocument.LoadDocument(templatePath, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                Dim options As MailMergeOptions = sourceDocument.Document.CreateMailMergeOptions()
                options.DataSource = collDataPrehliadky
                ' JoinTables merges the per-record copies of the detail template's table into one
                ' continuous table instead of separate tables.
                options.MergeMode = MergeMode.JoinTables
                sourceDocument.Document.MailMerge(options, holdDocument.Document)
                ' Setting Handled tells the server to use e.Value rather than its own variable
                ' lookup.
                e.Value = holdDocument.Document
                e.Handled = True

            ElseIf e.VariableName = "Polozky" Then

                Dim templatePath As String = templatePathDetail
                sourceDocument.LoadDocument(templatePath, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                Dim options As MailMergeOptions = sourceDocument.Document.CreateMailMergeOptions()
                options.DataSource = collDataPrehliadky
                options.MergeMode = MergeMode.JoinTables
                sourceDocument.Document.MailMerge(options, holdDocument.Document)
                e.Value = holdDocument.Document
                e.Handled = True


            End If


        End Sub

        ''' <summary>
        ''' Strips the folder part and keeps the text after the last backslash, so "C:\Sab\a.rtf"
        ''' becomes "a.rtf". Because the check is pozzi &gt; 0, a string whose only backslash is at
        ''' index 0, such as "\a.rtf", comes back unchanged. Forward slashes are not treated as
        ''' separators. Since VB compares Nothing equal to "", Nothing is returned as Nothing.
        ''' </summary>
        Public Shared Function VratNazovSablony(ByVal akaSablona As String) As String

            Dim holdNazovSablony As String = akaSablona
            Dim pozzi As Integer = 0

            If akaSablona <> String.Empty Then
                pozzi = akaSablona.LastIndexOf("\")
                If pozzi > 0 Then
                    holdNazovSablony = akaSablona.Substring(pozzi + 1)
                End If
            End If

            Return holdNazovSablony

        End Function

        ''' <summary>
        ''' Replaces the target section's header of the given type with the source section's header,
        ''' keeping the source formatting. The 2-position range cut from the end assumes the header
        ''' holds at least that much content after the insertion.
        ''' </summary>
        Public Shared Sub AppendHeader(sourceSection As Section, targetSection As Section, headerFooterType As HeaderFooterType)
            'Set the source and target headers hf1 and hf2.
            Dim hf1 As SubDocument = sourceSection.BeginUpdateHeader(headerFooterType)
            Dim hf2 As SubDocument = targetSection.BeginUpdateHeader(headerFooterType)

            ' Delete the target header content.
            hf2.Delete(hf2.Range)

            ' Append the source header content.
            hf2.InsertDocumentContent(hf2.Range.Start, hf1.Range, InsertOptions.KeepSourceFormatting)

            'Last paragraph mark inserted by default, must remove it. 
            Dim rng As DocumentRange = hf2.CreateRange((hf2.Range.End.ToInt() - 2), 2)
            hf2.Delete(rng)

            sourceSection.EndUpdateHeader(hf1)
            targetSection.EndUpdateFooter(hf2)

        End Sub
        ''' <summary>
        ''' Same steps as AppendHeader, applied to the footers of the given type.
        ''' </summary>
        Public Shared Sub AppendFooter(sourceSection As Section, targetSection As Section, headerFooterType As HeaderFooterType)
            'Set the source and target footers hf1 and hf2.
            Dim hf1 As SubDocument = sourceSection.BeginUpdateFooter(headerFooterType)
            Dim hf2 As SubDocument = targetSection.BeginUpdateFooter(headerFooterType)

            ' Delete the target footer content
            hf2.Delete(hf2.Range)
            ' Append the source footer content.
            hf2.InsertDocumentContent(hf2.Range.Start, hf1.Range, InsertOptions.KeepSourceFormatting)

            'Last paragraph mark inserted by default, must remove it.
            Dim rng As DocumentRange = hf2.CreateRange((hf2.Range.End.ToInt() - 2), 2)
            hf2.Delete(rng)

            sourceSection.EndUpdateFooter(hf1)
            targetSection.EndUpdateFooter(hf2)
        End Sub


        ''' <summary>
        ''' Freezes every DOCVARIABLE field into static content: each field's result is copied as
        ''' RTF, the field is deleted, and the RTF is inserted at its old start. Going from the last
        ''' field to the first means deleting a field never shifts the positions of fields still to
        ''' be visited. Try/Finally ensures EndUpdate runs even if a step throws. In the batch
        ''' format this keeps the handler's merged tables in the text, because the documents the RTF
        ''' is appended to are not the server the handler listens to.
        ''' </summary>
        Public Shared Sub DocvariableFieldsToValues(document As Document)

            document.BeginUpdate()
            Try
                Dim fields As FieldCollection = document.Fields
                Dim fieldCount As Integer = fields.Count
                Dim fieldIndex As Integer = fieldCount - 1
                Do While (fieldIndex >= 0)
                    Dim field As Field = fields(fieldIndex)
                    field.ShowCodes = True
                    Dim fieldCode As String = document.GetText(field.CodeRange)
                    ' Trim allows leading spaces in the field code; the StartsWith match is
                    ' case-sensitive, so a lowercase code is left as a field.
                    If fieldCode.Trim().StartsWith("DOCVARIABLE") Then
                        ' The result is taken as RTF rather than plain text so tables and
                        ' formatting from the nested merge survive.
                        Dim result As String = document.GetRtfText(field.ResultRange)
                        Dim startPosition As DocumentPosition = field.Range.Start
                        document.Delete(field.Range)
                        document.InsertRtfText(startPosition, result)
                    End If
                    fieldIndex = fieldIndex - 1
                Loop
            Finally
                document.EndUpdate()
            End Try

        End Sub

        ''' <summary>
        ''' Returns the merged RTF of a template; an empty path yields the RTF of an empty document,
        ''' via the check in GenerujTeloSablonyRTF.
        ''' </summary>
        Public Shared Function GenerujSablonu(lAplikaciaData As AplikaciaData, _
                                        collData As XPCollectionSun, _
                                        fileName As String) As String

            Dim sourceDocument As RichEditDocumentServer = New RichEditDocumentServer()
            sourceDocument = GenerujTeloSablonyRTF(lAplikaciaData, collData, fileName)

            Return sourceDocument.RtfText

        End Function

        ''' <summary>
        ''' Merges the template into a new server in one of three formats and appends its body to
        ''' both targetDocument and mainDocument. It then copies the primary header and footer of
        ''' each source section onto the matching trailing sections of the target. The server is
        ''' stored in the shared WithEvents field and also returned.
        ''' </summary>
        Public Shared Function GenerujSablonuHlavickaPata(lAplikaciaData As AplikaciaData,
                                         collData As XPCollectionSun,
                                         fileName As String,
                                         targetDocument As DevExpress.XtraRichEdit.API.Native.Document,
                                         mainDocument As DevExpress.XtraRichEdit.API.Native.Document,
                                         formatSablony As Integer) As RichEditDocumentServer


            '0 rtf, 1 docx, 2 hromadna rtf
            If formatSablony = 0 Then
                sourceDocument = GenerujTeloSablonyRTF(lAplikaciaData, collData, fileName)
                ' RTF output is moved as text, while DOCX output below is moved as a document
                ' range, which carries its content directly.
                targetDocument.AppendRtfText(sourceDocument.RtfText)

                'Pre hladanie udajov v mainDocumente - pri generovani lahkšie hľadanie k udajov z KH 141EN z tabuliek subdokumentu
                'appendneme do mainDocumentu ten isty sourceDocument
                mainDocument.AppendRtfText(sourceDocument.RtfText)
            ElseIf formatSablony = 1 Then

                sourceDocument = GenerujTeloSablonyDOCX(lAplikaciaData, collData, fileName)

                targetDocument.AppendDocumentContent(sourceDocument.Document.Range)
                mainDocument.AppendDocumentContent(sourceDocument.Document.Range)
            ElseIf formatSablony = 2 Then
                sourceDocument = GenerujTeloSablonyHromadnaRTF(lAplikaciaData, collData, fileName)
                ' In the batch format the DOCVARIABLE results must be made static before RtfText
                ' is read; otherwise the appended copies would still hold fields that no handler
                ' fills.
                DocvariableFieldsToValues(sourceDocument.Document)

                targetDocument.AppendRtfText(sourceDocument.RtfText)
                mainDocument.AppendRtfText(sourceDocument.RtfText)


            End If

            Dim properties As CharacterProperties = targetDocument.BeginUpdateCharacters(targetDocument.Range)
            properties.FontName = "Times New Roman"
            sourceDocument.Document.EndUpdateCharacters(properties)

            sourceDocument.Document.Paragraphs.Insert(sourceDocument.Document.Range.End)

            ' Source section i is paired with target section startIndex + i, starting at the
            ' target's last section. With 3 target sections after the append and 1 source section,
            ' source section 0 maps to target section 2.
            Dim startIndex As Integer = targetDocument.Sections.Count - 1
            Dim numSections As Integer = sourceDocument.Document.Sections.Count
            For i As Integer = 0 To numSections - 1
                Dim sourceSection As Section = sourceDocument.Document.Sections(i)
                Dim targetSection As Section = targetDocument.Sections(startIndex + i)
                'Append header and footer.
                AppendHeader(sourceSection, targetSection, HeaderFooterType.Primary)
                AppendFooter(sourceSection, targetSection, HeaderFooterType.Primary)
            Next i

            Return sourceDocument

        End Function

        ''' <summary>
        ''' Gives the per-user setting for this template slot a default path the first time it is
        ''' needed. The setting name is built as "VtzSablony" + optional "Vych" + part + kind, or
        ''' with "HromadnaRS" for batch reports. The value is the application template folder plus a
        ''' conventional file name. For a non-batch electric inspection with report type 0 and part
        ''' Hlavna_cast, the setting "VtzSablonyVychHlavna_castElektricke" gets
        ''' "...\VTZ_ReviznaSpravaVychodiskova_ElektrickeZariadenie_Hlavna_cast.rtf". An existing
        ''' value, even an empty string, is never overwritten.
        ''' </summary>
        Public Shared Sub InicializujSablony(ByVal lAplikaciaData As AplikaciaData,
                                        lAktualnaPrehliadka As tPrehliadka,
                                        ByVal jeHromadnaRS As Boolean,
                                        ByVal typsablony As enumCastReviznejSpravy)


            Dim templatePathNastavenia As String
            Dim templateFileName As String
            Dim defaultTemplateName As String = String.Empty
            Dim vych As String = String.Empty
            If JeVychodiskova(lAktualnaPrehliadka) = "Vychodiskova" Then
                vych = "Vych"
            End If

            If jeHromadnaRS Then
                ' For kinds outside the four mapped ones, AkyDruhZariadenia returns "", so the
                ' kind segment simply drops out of both the setting name and the file name.
                defaultTemplateName = "VtzSablony" & vych & AkyDruhZariadenia(lAktualnaPrehliadka) & "HromadnaRS"
            Else
                defaultTemplateName = "VtzSablony" & vych & typsablony.ToString & AkyDruhZariadenia(lAktualnaPrehliadka)
            End If

            Dim nastaveniaUser As tNastaveniaEcoSunUzivatel = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel

            If DirectCast(nastaveniaUser, XPBaseObject).GetMemberValue(defaultTemplateName) Is Nothing Then

                templatePathNastavenia = lAplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.SablonyDoklady, EnumDefDir.Aplikacia)
                If jeHromadnaRS Then
                    templateFileName = "VTZ_ReviznaSprava" & JeVychodiskova(lAktualnaPrehliadka) & "_" & AkyDruhZariadenia(lAktualnaPrehliadka) & "Zariadenie_HromadnaRS.rtf"
                Else
                    templateFileName = "VTZ_ReviznaSprava" & JeVychodiskova(lAktualnaPrehliadka) & "_" & AkyDruhZariadenia(lAktualnaPrehliadka) & "Zariadenie_" & typsablony.ToString & ".rtf"
                End If

                Dim templatePath As String = IO.Path.Combine(templatePathNastavenia, templateFileName)

                DirectCast(nastaveniaUser, XPBaseObject).SetMemberValue(defaultTemplateName, templatePath)
                ' The default is committed immediately, so it persists even if the caller later
                ' discards its own changes.
                nastaveniaUser.SaveAndCommit()

            End If

        End Sub

        ''' <summary>
        ''' Returns the full path of the template for one part of a revision report, or an empty
        ''' string once the user has been warned. For Hlavna_cast it uses database scoring, then an
        ''' editor dialog if needed. If that route still yields no existing file, control falls
        ''' through to the settings route. For Parametre it uses the device kind's SablonaTechParam.
        ''' Every other part uses the per-user setting.
        ''' </summary>
        Public Shared Function VratNazovSablonyPodlaNastavenia(ByVal lAplikaciaData As AplikaciaData,
                                        lAktualneZariadenie As tZariadenie,
                                        lAktualnaPrehliadka As tPrehliadka,
                                        ByVal jeHromadnaRS As Boolean,
                                        ByVal typsablony As enumCastReviznejSpravy) As String

            'udelame tolko ze vezmeme najskor sablonu podla nazvu prehliadky
            'ak neexistuje sablona podla nazvu prehliadky tak vezmem podla revznej spravy z nastavenia

            Dim templatePath As String = String.Empty
            ' Used as the default file name in the final VratCestuSablony call; it stays empty on
            ' the main-part route and for parameter kinds without a fixed name.
            Dim templateFileName As String = String.Empty 'jedinecny nazov segmentu RS

            ' Fixed default file names for parameter templates, one for each VTZ kind that has
            ' one.
            Dim elektrickeNazov As String = "VTZ_ReviznaSprava_ElektrickeZariadenie_TechParametre.rtf"
            Dim plynoveNazov As String = "VTZ_ReviznaSprava_PlynoveZariadenie_TechParametre_SkupAhBh.rtf"
            Dim tlakoveNazov As String = "VTZ_ReviznaSprava_TlakoveZariadenie_TechParametre.rtf"
            Dim zdvihacieNazov As String = "VTZ_ReviznaSprava_ZdvihacieZariadenie_TechParametre.rtf"


            Dim nastaveniaUser As tNastaveniaEcoSunUzivatel

            Dim defaultTemplateName As String = String.Empty

            Dim holdKategoriaReviznejSpravy As String = String.Empty
            Dim templatePathZavisla As String = String.Empty
            Dim holdNazovDruhZariadenia As String = String.Empty


            If typsablony = enumCastReviznejSpravy.Hlavna_cast Then

                ' The scoring returns the stored CestaNazovSuboru, which may be a full path or a
                ' bare name; VratCestuSablony below handles both.
                templatePath = VratNazovSablony(lAplikaciaData, lAktualnaPrehliadka)

                If String.IsNullOrEmpty(templatePath) Then
                    ' When no template record matches, a record is created from the inspection and
                    ' looked up by its returned Oid in the inspection's own session before the
                    ' editor opens.
                    Dim objectOidSablonyReviznejSpravy As Guid = tSablonaReviznejSpravy.VytvorSablonuReviznejSpravyZPrehliadky(lAktualnaPrehliadka)
                    'potiahnem zo session tento template
                    Dim editObjectSablonaReviznejSpravy As tSablonaReviznejSpravy = lAktualnaPrehliadka.Session.FindObject(Of tSablonaReviznejSpravy)(CriteriaOperator.Parse(String.Format("{0}=?", "Oid"), objectOidSablonyReviznejSpravy))
                    If editObjectSablonaReviznejSpravy IsNot Nothing Then
                        Dim param As New EditDetailParametre()
                        param.EditMod = EditMod.Edit
                        param.EditObjectType = GetType(tSablonaReviznejSpravy)
                        param.EditObject = editObjectSablonaReviznejSpravy
                        param.Commit = True
                        ' The editor works in the inspection's unit of work with Commit set, so
                        ' the edited record is committed through that session.
                        param.AplikaciaWin = New AplikaciaWinEcoSun(CType(lAktualnaPrehliadka.oAplikaciaData, AplikaciaDataEcosun), New SpolocneAppWin, Nothing)
                        param.PomocnyObjekt = Nothing
                        param.Uow = CType(lAktualnaPrehliadka.Session, UnitOfWorkEcoSun)
                        Dim poz As New EditSablonaReviznejSpravy(param)
                        poz.ShowDialog()
                        ' The scoring is run again after the dialog; it reads through a fresh unit
                        ' of work, so only what the dialog committed is seen.
                        templatePath = VratNazovSablony(lAplikaciaData, lAktualnaPrehliadka)
                    End If
                End If

                ' Picks a category-specific default file name, used both in the warning and as the
                ' fallback default for VratCestuSablony.
                If lAktualneZariadenie.Skupina IsNot Nothing AndAlso lAktualneZariadenie.Skupina.KategReviznejSpravy IsNot Nothing Then
                    holdKategoriaReviznejSpravy = lAktualneZariadenie.Skupina.KategReviznejSpravy.Nazov
                    If Not String.IsNullOrEmpty(holdKategoriaReviznejSpravy) Then
                        Select Case holdKategoriaReviznejSpravy
                            ' Gas-distribution devices default to MergeFields_RozvodPlynu.rtf; a
                            ' known device description switches to a more specific file, and any
                            ' unlisted description keeps the default.
                            Case "Kat.:Rozvod plynu"
                                ' podla druhu zariadenia zistime aka ma byt šablona pre rozvod plynu
                                templatePathZavisla = "MergeFields_RozvodPlynu.rtf"
                                If lAktualneZariadenie.DruhZariadenia IsNot Nothing Then
                                    holdNazovDruhZariadenia = lAktualneZariadenie.DruhZariadenia.Popis
                                    Select Case holdNazovDruhZariadenia
                                        Case "Plynová kotolňa"
                                            templatePathZavisla = "MergeFields_RozvodPlynu.rtf"
                                        Case "Regulačná stanica zemného plynu"
                                            templatePathZavisla = "MergeFields_RozvodPlynu_RegulacnaStanica.rtf"
                                        Case "Regulačná súprava zemného plynu"
                                            templatePathZavisla = "MergeFields_RozvodPlynu_RegulacnaSuprava.rtf"
                                        Case "Skriňová regulačná stanica zemného plynu"
                                            templatePathZavisla = "MergeFields_RozvodPlynu_SkrinovaRegulacnaStanica.rtf"
                                    End Select
                                End If
                            Case "Kat.:Spotreba plynu"
                                templatePathZavisla = "MergeFields_SpotrebaPlynu.rtf"
                        End Select
                    End If
                End If

                ' When templatePathZavisla is empty, the warning shows only the users' template
                ' folder.
                If String.IsNullOrEmpty(templatePath) Then
                    Info.Vystraha("Nebol nájdený súbor so šablónou : '" & IO.Path.Combine(Retazce.AddBs(lAplikaciaData.Cesty.UsersDir("Šablóny", True, "", "", False)), templatePathZavisla) & _
                                  "'. Nastavte šablónu v pohľade 'Revízne správy / Šablóny revíznych správ' !")
                    Return String.Empty
                End If

                ' vrati sa celý path ku šablóne
                templatePath = VratCestuSablony(lAplikaciaData, templatePath, templatePathZavisla, Retazce.AddBs(lAplikaciaData.Cesty.UsersDir("Šablóny", True, "", "", False)))
                If Not String.IsNullOrEmpty(templatePath) Then
                    Return templatePath
                End If

            End If

            ' Parameter templates come from the specific device kind's SablonaTechParam, with a
            ' fixed default file name per VTZ kind. For other kinds both values stay empty, so the
            ' final probe checks only the default folder itself, which is not a file; the user is
            ' warned and the result is empty.
            If typsablony = enumCastReviznejSpravy.Parametre Then

                ' Parametre elektrických zariadení, tlakových zariadení, rozvodu plynu, zdvihacích zariadení
                If lAktualnaPrehliadka.DruhVtz = EnumDruhVTZ.Elektrické Then

                    If lAktualneZariadenie.DruhZariadenia IsNot Nothing AndAlso lAktualneZariadenie.DruhZariadenia.SablonaTechParam IsNot Nothing Then
                        templatePath = lAktualneZariadenie.DruhZariadenia.SablonaTechParam
                    End If
                    templateFileName = elektrickeNazov

                ElseIf lAktualnaPrehliadka.DruhVtz = EnumDruhVTZ.Plynové Then

                    ' DirectCast throws InvalidCastException unless the device object really is of
                    ' the kind-specific class matching the inspection's DruhVtz.
                    Dim lAktualnePlynoveZariadenie As tVtzZariadeniePlynove = DirectCast(lAktualneZariadenie, tVtzZariadeniePlynove)
                    If lAktualnePlynoveZariadenie.DruhZariadeniaPlynove IsNot Nothing AndAlso lAktualnePlynoveZariadenie.DruhZariadeniaPlynove.SablonaTechParam IsNot Nothing Then
                        templatePath = lAktualnePlynoveZariadenie.DruhZariadeniaPlynove.SablonaTechParam
                    End If
                    templateFileName = plynoveNazov

                ElseIf lAktualnaPrehliadka.DruhVtz = EnumDruhVTZ.Tlakové Then

                    Dim lAktualneTlakoveZariadenie As tVtzZariadenieTlakove = DirectCast(lAktualneZariadenie, tVtzZariadenieTlakove)
                    If lAktualneTlakoveZariadenie.DruhZariadeniaTlakove IsNot Nothing AndAlso lAktualneTlakoveZariadenie.DruhZariadeniaTlakove.SablonaTechParam IsNot Nothing Then
                        templatePath = lAktualneTlakoveZariadenie.DruhZariadeniaTlakove.SablonaTechParam
                    End If
                    templateFileName = tlakoveNazov

                ElseIf lAktualnaPrehliadka.DruhVtz = EnumDruhVTZ.Zdvíhacie Then

                    Dim lAktualneZdvihacieZariadenie As tVtzZariadenieZdvihacie = DirectCast(lAktualneZariadenie, tVtzZariadenieZdvihacie)
                    If lAktualneZdvihacieZariadenie.DruhZariadeniaZdvihacie IsNot Nothing AndAlso lAktualneZdvihacieZariadenie.DruhZariadeniaZdvihacie.SablonaTechParam IsNot Nothing Then
                        templatePath = lAktualneZdvihacieZariadenie.DruhZariadeniaZdvihacie.SablonaTechParam
                    End If
                    templateFileName = zdvihacieNazov

                End If

            Else
                ' Všetky ostatné šablóny 

                InicializujSablony(lAplikaciaData, lAktualnaPrehliadka, jeHromadnaRS, typsablony)

                Dim vych As String = String.Empty
                If JeVychodiskova(lAktualnaPrehliadka) = "Vychodiskova" Then
                    vych = "Vych"
                End If

                If jeHromadnaRS Then

                    ' This naming must stay identical to InicializujSablony, or the value read
                    ' here would not be the one just seeded.
                    defaultTemplateName = "VtzSablony" & vych & AkyDruhZariadenia(lAktualnaPrehliadka) & "HromadnaRS"

                Else
                    defaultTemplateName = "VtzSablony" & vych & typsablony.ToString & AkyDruhZariadenia(lAktualnaPrehliadka)

                End If

                nastaveniaUser = CType(lAplikaciaData, AplikaciaDataEcosun).Nastavenia.Uzivatel
                templatePath = (nastaveniaUser.GetMemberValue(defaultTemplateName)).ToString

                If jeHromadnaRS Then
                    templateFileName = "VTZ_ReviznaSprava" & JeVychodiskova(lAktualnaPrehliadka) & "_" & AkyDruhZariadenia(lAktualnaPrehliadka) & "Zariadenie_HromadnaRS.rtf"
                Else
                    templateFileName = "VTZ_ReviznaSprava" & JeVychodiskova(lAktualnaPrehliadka) & "_" & AkyDruhZariadenia(lAktualnaPrehliadka) & "Zariadenie_" & typsablony.ToString & ".rtf"
                End If

            End If

            ' Every route except a successful main-part lookup ends here and resolves the path
            ' against the application template folder.
            templatePath = VratCestuSablony(lAplikaciaData, templatePath, templateFileName, String.Empty)

            Return templatePath

        End Function

        ''' <summary>
        ''' Returns "Vychodiskova" when the report type is 0 and an empty string otherwise; a
        ''' Nothing inspection makes the comparison Nothing, which If treats as false, so the result
        ''' is empty.
        ''' </summary>
        Private Shared Function JeVychodiskova(ByVal lAktualnaPrehliadka As tPrehliadka) As String

            Dim holdVychodiskovaKontrola As String = String.Empty

            If lAktualnaPrehliadka?.TypReviznejSpravy = 0 Then
                holdVychodiskovaKontrola = "Vychodiskova"
            End If

            Return holdVychodiskovaKontrola

        End Function

        ''' <summary>
        ''' Maps the four VTZ kinds that have their own template names to their ASCII file-name
        ''' segment; every other kind gives an empty string. The inspection must not be Nothing.
        ''' </summary>
        Private Shared Function AkyDruhZariadenia(ByVal lAktualnaPrehliadka As tPrehliadka) As String

            Dim holdAkyDruhVTZ As String = String.Empty

            Select Case lAktualnaPrehliadka.DruhVtz

                Case EnumDruhVTZ.Elektrické
                    holdAkyDruhVTZ = "Elektricke"

                Case EnumDruhVTZ.Plynové
                    holdAkyDruhVTZ = "Plynove"

                Case EnumDruhVTZ.Tlakové
                    holdAkyDruhVTZ = "Tlakove"

                Case EnumDruhVTZ.Zdvíhacie
                    holdAkyDruhVTZ = "Zdvihacie"

            End Select

            Return holdAkyDruhVTZ

        End Function

    End Class
End Namespace
