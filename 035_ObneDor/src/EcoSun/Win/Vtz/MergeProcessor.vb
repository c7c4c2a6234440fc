' Builds a document through nested RichEdit mail merges and collects tReviznaSpravaKapitoly
' objects for several tPrehliadka records. MergeProcessor loads four templates and merges the main
' one with collData into resultRichEdit. It fills DOCVARIABLE fields on the fly: "Prehliadky"
' merges the master template, its "Polozky" fields merge the detail template with one record's
' items, and their "TechnickeParametre" fields merge the innermost template with that record's
' parameters. Each level returns its generated document as the field value, and the last looked-up
' IDs are cached in fields so repeated fields for one record reuse a single query.
' PripravHromadnuReviznuSpravu concatenates the chapters produced for each tPrehliadka.
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports ObneDor.Fw.Data
Imports DevExpress.XtraRichEdit.Export
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Ostatne

Namespace EcoSun.Win.Vtz

    Public Class MergeProcessor
        ''' <summary>
        ''' Unit of work created in the constructor from the application data; every lookup in the
        ''' ID-based loaders runs through it, and the collections they build are created on it.
        ''' </summary>
        Public lUow As UnitOfWorkEcoSun
        Public lAplData As AplikaciaData

        ''' <summary>
        ''' One template server per nesting level; InicializujSablony reloads them each time
        ''' GenerujMailMergeSablonu runs.
        ''' </summary>
        Private mainRichEdit As New RichEditDocumentServer()
        Private suppllierRichEdit As New RichEditDocumentServer()
        Private PolozkaRichEdit As New RichEditDocumentServer()
        Private TechnickyParametersRichEdit As New RichEditDocumentServer()
        ''' <summary>
        ''' Declared WithEvents so the Handles clause wires its CalculateDocumentVariable handler;
        ''' merging the main template into this server's document raises the top-level variable
        ''' requests.
        ''' </summary>
        Private WithEvents resultRichEdit As New RichEditDocumentServer()

        Public sourceDocument As RichEditDocumentServer
        Public templatePath As String
        Public templatePathMaster As String
        Public templatePathDetail As String
        Public templatePathDetailDetail As String
        Public collData As XPCollectionSun
        Public collDataDetail As XPCollectionSun
        Public collDataTechParam As XPCollectionSun
        ''' <summary>
        ''' Cache keys for the last loaded IDs; they start empty so the first non-empty ID always
        ''' loads. They persist across calls, so a later report on the same processor reuses the
        ''' previous collection for a matching ID.
        ''' </summary>
        Private PrehliadkaID As String = String.Empty
        Private PolozkaID As String = String.Empty

        Sub New(ByVal lAplikaciaData As AplikaciaData, lCollData As XPCollectionSun)
            lUow = New UnitOfWorkEcoSun(lAplikaciaData)
            lAplData = lAplikaciaData
            collData = lCollData
        End Sub

        ''' <summary>
        ''' Paths are loaded without checks, so all four template path fields must be set before
        ''' this runs; the detail templates' data sources set here are replaced in the nested merges
        ''' by explicit MailMergeOptions.
        ''' </summary>
        Sub InicializujSablony()
            mainRichEdit.LoadDocument(templatePath)
            suppllierRichEdit.LoadDocument(templatePathMaster)
            suppllierRichEdit.Options.MailMerge.DataSource = collData
            PolozkaRichEdit.LoadDocument(templatePathDetail)
            PolozkaRichEdit.Options.MailMerge.DataSource = collData
            PolozkaRichEdit.Options.MailMerge.DataMember = "Polozky"
            TechnickyParametersRichEdit.LoadDocument(templatePathDetailDetail)
            TechnickyParametersRichEdit.Options.MailMerge.DataSource = collData
            TechnickyParametersRichEdit.Options.MailMerge.DataMember = "Polozky.TechnickeParametere"
        End Sub


        ''' <summary>
        ''' Only format 1 rebuilds sourceDocument and appends its RTF to both documents; for any
        ''' other value the sourceDocument already assigned by the caller is used and nothing is
        ''' appended, yet its headers are still copied.
        ''' </summary>
        Function GenerujMailMergeSablonu(targetDocument As DevExpress.XtraRichEdit.API.Native.Document, mainDocument As DevExpress.XtraRichEdit.API.Native.Document, formatSablony As Integer) As RichEditDocumentServer

            InicializujSablony()

            If formatSablony = 1 Then
                sourceDocument = GenerujHlavnuSablonu()
                targetDocument.AppendRtfText(sourceDocument.RtfText)
                mainDocument.AppendRtfText(sourceDocument.RtfText)
            End If

            ' The font is forced on the whole target range after appending, so text that came from
            ' the templates also ends up in Times New Roman.
            Dim cp As CharacterProperties = targetDocument.BeginUpdateCharacters(targetDocument.Range)
            cp.FontName = "Times New Roman"
            targetDocument.EndUpdateCharacters(cp)

            'hlavicky
            sourceDocument.Document.Paragraphs.Insert(sourceDocument.Document.Range.End)

            ' Source sections are paired with target sections starting at the last existing one: a
            ' target with 3 sections and a 2-section source maps source 0 to target 2 and source 1
            ' to target 3.
            Dim startIndex As Integer = targetDocument.Sections.Count - 1
            For i As Integer = 0 To sourceDocument.Document.Sections.Count - 1
                Dim sourceSection As Section = sourceDocument.Document.Sections(i)
                Dim targetSection As Section = targetDocument.Sections(startIndex + i)
                PripravSablonu.AppendHeader(sourceSection, targetSection, HeaderFooterType.Primary)
                PripravSablonu.AppendFooter(sourceSection, targetSection, HeaderFooterType.Primary)

            Next i

            Return sourceDocument
        End Function

        Function GenerujHlavnuSablonu() As RichEditDocumentServer
            mainRichEdit.Options.MailMerge.DataSource = collData
            ' Merging into resultRichEdit raises resultRichEdit_CalculateDocumentVariable for each
            ' DOCVARIABLE field in the main template; the same server is returned and reused on
            ' later calls.
            mainRichEdit.MailMerge(resultRichEdit.Document)
            Return resultRichEdit
        End Function


        Private Sub resultRichEdit_CalculateDocumentVariable(ByVal sender As Object, ByVal e As CalculateDocumentVariableEventArgs) Handles resultRichEdit.CalculateDocumentVariable
            If e.VariableName = "Prehliadky" Then
                Dim richServerMaster As RichEditDocumentServer = New RichEditDocumentServer()
                ' The handler is attached only around this merge, so each temporary server
                ' resolves its Polozky fields during this one merge; the merged document then
                ' becomes the field's value.
                AddHandler richServerMaster.CalculateDocumentVariable, AddressOf richServerMaster_CalculateDocumentVariable
                Me.suppllierRichEdit.Document.MailMerge(richServerMaster.Document)
                RemoveHandler richServerMaster.CalculateDocumentVariable, AddressOf richServerMaster_CalculateDocumentVariable

                e.Value = richServerMaster.Document
                e.Handled = True
            End If
        End Sub

        Private Sub richServerMaster_CalculateDocumentVariable(ByVal sender As Object, ByVal e As CalculateDocumentVariableEventArgs)
            ' The first field argument is taken as the record Oid; an empty one returns without
            ' setting Handled, so the field gets no value from this handler.
            Dim lPrehliadkaID As String = e.Arguments(0).Value
            If String.IsNullOrEmpty(lPrehliadkaID) Then Return
            ' Consecutive fields with the same ID reuse collDataDetail: two fields for record A
            ' load once, then a field for B reloads and moves the key to B.
            If Me.PrehliadkaID <> lPrehliadkaID Then
                Me.collDataDetail = PolozkyPodlaPrehliadky(lPrehliadkaID)
                Me.PrehliadkaID = lPrehliadkaID
            End If

            ' Any other variable name only refreshes the cache and produces no value.
            If e.VariableName = "Polozky" Then
                Dim richServerDetail As RichEditDocumentServer = New RichEditDocumentServer()
                Dim options As MailMergeOptions = Me.PolozkaRichEdit.Document.CreateMailMergeOptions()
                options.DataSource = Me.collDataDetail
                ' JoinTables joins the tables produced for consecutive records into one table.
                options.MergeMode = MergeMode.JoinTables
                AddHandler richServerDetail.CalculateDocumentVariable, AddressOf richServerDetail_CalculateDocumentVariable
                Me.PolozkaRichEdit.Document.MailMerge(options, richServerDetail.Document)
                RemoveHandler richServerDetail.CalculateDocumentVariable, AddressOf richServerDetail_CalculateDocumentVariable

                e.Value = richServerDetail.Document
                e.Handled = True
            End If
        End Sub

        Private Sub richServerDetail_CalculateDocumentVariable(ByVal sender As Object, ByVal e As CalculateDocumentVariableEventArgs)
            Dim lPolozkaID As String = e.Arguments(0).Value
            If String.IsNullOrEmpty(lPolozkaID) Then Return
            If Me.PolozkaID <> lPolozkaID Then
                Me.collDataTechParam = TechnickeParametrePodlaPolozkyAPrehliadky(lPolozkaID)
                Me.PolozkaID = lPolozkaID
            End If

            If e.VariableName = "TechnickeParametre" Then
                Dim richServerDetail As RichEditDocumentServer = New RichEditDocumentServer()
                Dim options As MailMergeOptions = Me.TechnickyParametersRichEdit.Document.CreateMailMergeOptions()
                options.DataSource = Me.collDataTechParam
                options.MergeMode = MergeMode.JoinTables
                ' No handler is attached at this level, so the technical parameter template is
                ' merged without any custom document variables.
                Me.TechnickyParametersRichEdit.Document.MailMerge(options, richServerDetail.Document)

                e.Value = richServerDetail.Document
                e.Handled = True
            End If
        End Sub

        Protected Friend Overridable Function PolozkyPodlaPrehliadky(ByVal PrehliadkaID As String) As XPCollectionSun
            ' The ID must match an existing tPrehliadka that has a Zariadenie; the items come from
            ' that object's Polozky association, not from a separate query.
            Dim prehliadkaLambda As tPrehliadka = lUow.FindObject(Of tPrehliadka)(CriteriaOperator.Parse("Oid = ?", PrehliadkaID))
            Dim Zariadenie As tZariadenie = prehliadkaLambda.Zariadenie
            ' Also assigns the collDataDetail field directly, besides the caller storing the
            ' return value.
            collDataDetail = New XPCollectionSun(lUow, GetType(tVtzPolozkaZariadenia), False)
            Dim sortProperty As DevExpress.Xpo.SortProperty = New DevExpress.Xpo.SortProperty("CisloPolozky", DevExpress.Xpo.DB.SortingDirection.Ascending)
            ' Sorting is set on the association collection itself before enumeration, so items are
            ' added in ascending CisloPolozky order and that Polozky collection stays sorted
            ' afterwards.
            Zariadenie.Polozky.Sorting = New DevExpress.Xpo.SortingCollection(sortProperty)
            For Each PolozkaZariadenia As tVtzPolozkaZariadenia In Zariadenie.Polozky
                collDataDetail.Add(PolozkaZariadenia)
            Next
            Return collDataDetail
        End Function

        Protected Friend Overridable Function TechnickeParametrePodlaPolozkyAPrehliadky(ByVal PolozkaID As String) As XPCollectionSun
            Dim zarizeniLambda As tZariadenie = lUow.FindObject(Of tZariadenie)(CriteriaOperator.Parse("Oid = ?", PolozkaID))
            collDataTechParam = New XPCollectionSun(lUow, GetType(tTechnickyParameter), False)
            Dim sortProperty As DevExpress.Xpo.SortProperty = New DevExpress.Xpo.SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending)
            zarizeniLambda.TechnickeParametre.Sorting = New DevExpress.Xpo.SortingCollection(sortProperty)

            For Each TechnickyParameter As tTechnickyParameter In zarizeniLambda.TechnickeParametre
                ' Only parameters whose owning Zariadenie's Oid, as text, equals the requested ID
                ' are kept, in ascending PoradieRiadku order.
                If TechnickyParameter.Zariadenie.Oid.ToString = PolozkaID Then
                    collDataTechParam.Add(TechnickyParameter)
                End If
            Next

            Return collDataTechParam
        End Function

    End Class


    Public Class PripravHromadnuReviznuSpravu

        ''' <summary>
        ''' For each tPrehliadka in lAktualnePrehliadky, PripravReviznuSpravu.al is called with True
        ''' and the shared tHromadnaPrehliadka, and each returned chapter is appended in order to
        ''' one collection on lUow; an empty input gives an empty result, and collReviznaSprava just
        ''' holds the result of each pass.
        ''' </summary>
        Public Shared Function PripravKapitoly(ByVal lUow As Fw.Data.UnitOfWorkSun, _
                                      ByVal lAplikaciaData As Fw.Data.AplikaciaData, _
                                      ByVal lAktualnePrehliadky As Fw.Data.XPCollectionSun, _
                                      ByVal lHromadnaPrehliadka As tHromadnaPrehliadka) As XPCollectionSun(Of tReviznaSpravaKapitoly)

            Dim collReviznaSprava As XPCollectionSun(Of tReviznaSpravaKapitoly) = New XPCollectionSun(Of tReviznaSpravaKapitoly)(lUow, False)
            Dim collReviznaSpravaPravidla As XPCollectionSun(Of tReviznaSpravaKapitoly) = New XPCollectionSun(Of tReviznaSpravaKapitoly)(lUow, False)

            For Each lAktualnaPrehliadka As tPrehliadka In lAktualnePrehliadky
                collReviznaSprava = PripravReviznuSpravu.al(lAplikaciaData, lAktualnaPrehliadka, True, lHromadnaPrehliadka)

                For Each rs As tReviznaSpravaKapitoly In collReviznaSprava
                    collReviznaSpravaPravidla.Add(rs)
                Next
            Next

            Return collReviznaSpravaPravidla

        End Function

    End Class

End Namespace
