' Builds an inspection report document by mail-merging RTF templates with records loaded through a
' unit of work, then turning DOCVARIABLE fields into plain content. A caller first sets
' templatePath and collData, and also templatePathDetailToDetail when technical parameters are
' used. It then calls GenerujSablonuHlavickaPata, which picks a body generator, appends the
' resulting RTF to two target documents and copies headers and footers. While the fields of
' sourceDocument are evaluated, its CalculateDocumentVariable handler fills "Prehliadky" or
' "Polozky" from collDataDetail and builds per-item detail documents, whose own handler fills
' "TechnickeParametre" from collDataTechParam. The collections and template paths are shared
' fields, so a body generator must run before the variables are evaluated.
Imports ObneDor.EcoSun.Win.Vtz
Imports DevExpress.XtraRichEdit
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraRichEdit.API.Native
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Vtz
Public Class PripravMasterDetailSablonu

    ''' <summary>
    ''' Unit of work created in the constructor; every lookup by Oid in this class goes through it.
    ''' </summary>
    Public lUow As UnitOfWorkEcoSun
    Public lAplData As AplikaciaData
    ''' <summary>
    ''' Declared WithEvents, so each new RichEditDocumentServer assigned here is wired to
    ''' sourceDocument_CalculateDocumentVariable; the same holds for detailSourceDocument and its
    ''' handler.
    ''' </summary>
    Public WithEvents sourceDocument As RichEditDocumentServer
    Public WithEvents detailSourceDocument As RichEditDocumentServer
    Public templatePath As String
    Public templatePathDetail As String
    Public templatePathDetailToDetail As String
    ''' <summary>
    ''' Its first object must be an inspection record, because both body generators read
    ''' collData.Object(0) and cast it to tHromadnaPrehliadka or tPrehliadka.
    ''' </summary>
    Public collData As XPCollectionSun
    ''' <summary>
    ''' Filled by the body generators and read by the variable handler, so its content depends on
    ''' which generator ran last.
    ''' </summary>
    Public collDataDetail As XPCollectionSun
    Public collDataTechParam As XPCollectionSun
    ''' <summary>
    ''' Position in collDataDetail of the next item that the "Polozky" variable renders; it starts
    ''' at 0 and only grows.
    ''' </summary>
    Public poradoveCisloDetail As Integer = 0
    ''' <summary>
    ''' Accumulates the merged detail output across calls of the "Polozky" variable, so each call
    ''' returns everything rendered so far.
    ''' </summary>
    Public targetDetailDocument As New RichEditDocumentServer


    Public Sub New(ByVal lAplikaciaData As AplikaciaData)
        lUow = New UnitOfWorkEcoSun(lAplikaciaData)
        lAplData = lAplikaciaData
    End Sub

    'pripravi šablonu pre dokument na všetky prehliadky
    Public Function GenerujSablonuHlavickaPata(targetDocument As DevExpress.XtraRichEdit.API.Native.Document, mainDocument As DevExpress.XtraRichEdit.API.Native.Document, ByVal formatSablony As Integer) As RichEditDocumentServer
        ' Format 2 builds the body from a bulk inspection, and formats 3 and 4 from a single
        ' inspection. In each case the DOCVARIABLE fields are replaced by their results before the
        ' RTF is copied, so both targets receive static text instead of fields.
        If formatSablony = 2 Then
            sourceDocument = GenerujTeloSablonyHromadnaRTF()
            DocvariableFieldsToValues(sourceDocument.Document)
            targetDocument.AppendRtfText(sourceDocument.RtfText)
            mainDocument.AppendRtfText(sourceDocument.RtfText)
        ElseIf formatSablony = 3 Then
            sourceDocument = GenerujTeloNovaSablonaRTF()
            DocvariableFieldsToValues(sourceDocument.Document)
            targetDocument.AppendRtfText(sourceDocument.RtfText)
            mainDocument.AppendRtfText(sourceDocument.RtfText)
        ElseIf formatSablony = 4 Then
            sourceDocument = GenerujTeloNovaSablonaRTF()
            DocvariableFieldsToValues(sourceDocument.Document)
            targetDocument.AppendRtfText(sourceDocument.RtfText)
            mainDocument.AppendRtfText(sourceDocument.RtfText)
        End If
        ' Sets Times New Roman over the whole target document, including the content just
        ' appended.
        Dim lBulletedCharacterProperty As CharacterProperties = targetDocument.BeginUpdateCharacters(targetDocument.Range)
        lBulletedCharacterProperty.FontName = "Times New Roman"
        targetDocument.EndUpdateCharacters(lBulletedCharacterProperty)
        ' Adds an empty paragraph at the end of the source body after its RTF was already
        ' appended, so the targets do not receive it.
        sourceDocument.Document.Paragraphs.Insert(sourceDocument.Document.Range.End)
        ' Source section i maps to target section (last index + i); for example, with 4 target
        ' sections after the append, source section 0 goes to target section 3.
        Dim targetSectionCounter As Integer = targetDocument.Sections.Count - 1
        Dim sourceSectionCounter As Integer = sourceDocument.Document.Sections.Count
        For lIndex As Integer = 0 To sourceSectionCounter - 1
            AppendHeader(sourceDocument.Document.Sections(lIndex), targetDocument.Sections(targetSectionCounter + lIndex), HeaderFooterType.Primary)
            AppendFooter(sourceDocument.Document.Sections(lIndex), targetDocument.Sections(targetSectionCounter + lIndex), HeaderFooterType.Primary)
        Next
        Return sourceDocument
    End Function

    'priprav samotný obsah šablony
    Public Function GenerujTeloSablonyHromadnaRTF() As RichEditDocumentServer
        ' Reloads the bulk inspection in lUow by the Oid of the first record in collData, so its
        ' related records come from this unit of work.
        Dim lHromadnaPrehliadka As tHromadnaPrehliadka = lUow.FindObject(Of tHromadnaPrehliadka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(collData.Object(0), tHromadnaPrehliadka).Oid))
        templatePathDetail = PripravSablonu.VratCestuSablony(lAplData, "MasterDetailMailMergeDetail.rtf", "MasterDetailMailMergeDetail.rtf", String.Empty)
        ' The inspections of the bulk record become the detail rows for the "Prehliadky" variable.
        collDataDetail = lHromadnaPrehliadka.Prehliadky
        sourceDocument = New RichEditDocumentServer()
        sourceDocument.LoadDocument(templatePath, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
        Dim collDataSource As XPCollectionSun = Nothing
        ' The mail-merge source holds only the first inspection, so merge fields in the main
        ' template show that one record's values.
        collDataSource = New XPCollectionSun(lHromadnaPrehliadka.Session, GetType(tPrehliadka), False)
        collDataSource.Add(lHromadnaPrehliadka.Prehliadky.Object(0))
        sourceDocument.Options.Export.Html.EmbedImages = True
        sourceDocument.Options.MailMerge.DataSource = collDataSource
        ' ViewMergedData shows field values instead of field codes, and KeepLastParagraph keeps
        ' the template's final paragraph in the merged output.
        sourceDocument.Options.MailMerge.ViewMergedData = True
        sourceDocument.Options.MailMerge.KeepLastParagraph = True
        Return sourceDocument
    End Function

    'priprav jeden detail na štandartnej šablone
    Public Function GenerujDetailNovaSablonaRTF(lAktualneZariadenieOid As String) As RichEditDocumentServer
        ' Loads the device by its Oid string; its technical parameters, sorted by PoradieRiadku,
        ' are copied into collDataTechParam for the "TechnickeParametre" variable of the detail
        ' template.
        Dim lPrehliadka As tZariadenie = lUow.FindObject(Of tZariadenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", lAktualneZariadenieOid))

        collDataTechParam = New XPCollectionSun(lUow, GetType(tTechnickyParameter), False)
        Dim lTechnickyParameterSortProperty As DevExpress.Xpo.SortProperty = New DevExpress.Xpo.SortProperty("PoradieRiadku", DevExpress.Xpo.DB.SortingDirection.Ascending)
        lPrehliadka.TechnickeParametre.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty() {lTechnickyParameterSortProperty})
        For Each lTechnickyParameter As tTechnickyParameter In lPrehliadka.TechnickeParametre
            collDataTechParam.Add(lTechnickyParameter)
        Next

        ' Assigning the field attaches detailSourceDocument_CalculateDocumentVariable to the new
        ' server, which is why collDataTechParam is filled before this point.
        detailSourceDocument = New RichEditDocumentServer()
        detailSourceDocument.LoadDocument(templatePathDetail, DevExpress.XtraRichEdit.DocumentFormat.Rtf)

        Dim collDataSourceDetail As XPCollectionSun = Nothing
        collDataSourceDetail = New XPCollectionSun(lUow, GetType(tZariadenie), False)
        collDataSourceDetail.Add(lPrehliadka)

        detailSourceDocument.Options.Export.Html.EmbedImages = True
        detailSourceDocument.Options.MailMerge.DataSource = collDataSourceDetail
        detailSourceDocument.Options.MailMerge.ViewMergedData = True
        detailSourceDocument.Options.MailMerge.KeepLastParagraph = True

        Return detailSourceDocument
    End Function

    Public Function GenerujTeloNovaSablonaRTF() As RichEditDocumentServer
        ' Reloads the inspection by the Oid of collData's first record and collects its device's
        ' items, sorted by CisloPolozky, into collDataDetail for the "Polozky" variable.
        Dim lPrehliadka As tPrehliadka = lUow.FindObject(Of tPrehliadka)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", CType(collData.Object(0), tPrehliadka).Oid))
        Dim lZariadnie As tZariadenie = lPrehliadka.Zariadenie

        collDataDetail = New XPCollectionSun(lUow, GetType(tVtzPolozkaZariadenia), False)
        Dim lVtzPolozkaZariadeniaSortProperty As DevExpress.Xpo.SortProperty = New DevExpress.Xpo.SortProperty("CisloPolozky", DevExpress.Xpo.DB.SortingDirection.Ascending)
        lZariadnie.Polozky.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty() {lVtzPolozkaZariadeniaSortProperty})
        For Each lPolozkaZariadenia As tVtzPolozkaZariadenia In lZariadnie.Polozky
            collDataDetail.Add(lPolozkaZariadenia)
        Next

        sourceDocument = New RichEditDocumentServer()
        sourceDocument.LoadDocument(templatePath, DevExpress.XtraRichEdit.DocumentFormat.Rtf)

        Dim collDataSource As XPCollectionSun = Nothing
        collDataSource = New XPCollectionSun(lUow, GetType(tPrehliadka), False)
        collDataSource.Add(lPrehliadka)

        sourceDocument.Options.Export.Html.EmbedImages = True
        sourceDocument.Options.MailMerge.DataSource = collDataSource
        sourceDocument.Options.MailMerge.ViewMergedData = True
        sourceDocument.Options.MailMerge.KeepLastParagraph = True

        Return sourceDocument
    End Function

    Private Sub sourceDocument_CalculateDocumentVariable(ByVal sender As Object, ByVal e As CalculateDocumentVariableEventArgs) Handles sourceDocument.CalculateDocumentVariable
        ' A fresh helper document is loaded from templatePathDetail on each call; other variable
        ' names leave e.Handled unset.
        Dim helperDocument As RichEditDocumentServer = New RichEditDocumentServer()
        Dim lAktualneZariadenieOid As String = String.Empty
        Dim option1 As DevExpress.XtraRichEdit.API.Native.MailMergeOptions
        If e.VariableName = "Prehliadky" Then

            helperDocument.LoadDocument(templatePathDetail, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            option1 = helperDocument.Document.CreateMailMergeOptions()
            option1.DataSource = collDataDetail
            ' JoinTables merges all records of collDataDetail into one output, joining the tables
            ' produced for each record.
            option1.MergeMode = MergeMode.JoinTables
            helperDocument.Document.MailMerge(option1, targetDetailDocument.Document)
            e.Value = targetDetailDocument.Document
            e.Handled = True
        ElseIf e.VariableName = "Polozky" Then
            helperDocument.LoadDocument(templatePathDetail, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            ' Only the first "Polozky" call merges the whole detail collection into
            ' targetDetailDocument; later calls only append. In trace, call 1 (counter 0) merges,
            ' appends item 0's detail and sets the counter to 1, and call 2 appends item 1's
            ' detail and sets it to 2.
            If Me.poradoveCisloDetail = 0 Then
                option1 = helperDocument.Document.CreateMailMergeOptions()
                option1.DataSource = collDataDetail
                option1.MergeMode = MergeMode.JoinTables
                helperDocument.Document.MailMerge(option1, Me.targetDetailDocument.Document)
            End If
            ' Takes the Oid of the current item and renders the device detail for it. The detail's
            ' DOCVARIABLE fields are replaced before its RTF is appended, so that text stays fixed
            ' in the accumulated document.
            lAktualneZariadenieOid = CType(collDataDetail.Object(Me.poradoveCisloDetail), tZariadenie).Oid.ToString
            detailSourceDocument = GenerujDetailNovaSablonaRTF(lAktualneZariadenieOid)
            DocvariableFieldsToValues(detailSourceDocument.Document)
            targetDetailDocument.Document.AppendRtfText(detailSourceDocument.RtfText)
            Me.poradoveCisloDetail += 1
            e.Value = targetDetailDocument.Document
            e.Handled = True
        End If
    End Sub

    Private Sub detailSourceDocument_CalculateDocumentVariable(ByVal sender As Object, ByVal e As CalculateDocumentVariableEventArgs) Handles detailSourceDocument.CalculateDocumentVariable
        Dim helperDocument As RichEditDocumentServer = New RichEditDocumentServer()
        ' This local document shadows the targetDetailDocument field, so each "TechnickeParametre"
        ' value is built from scratch and nothing accumulates across calls.
        Dim targetDetailDocument As RichEditDocumentServer = New RichEditDocumentServer()
        Dim option1 As DevExpress.XtraRichEdit.API.Native.MailMergeOptions

        If e.VariableName = "TechnickeParametre" Then

            ' templatePathDetailToDetail is not assigned anywhere in this class, so the caller
            ' must set it before details are rendered.
            helperDocument.LoadDocument(templatePathDetailToDetail, DevExpress.XtraRichEdit.DocumentFormat.Rtf)

            option1 = helperDocument.Document.CreateMailMergeOptions()
            option1.DataSource = collDataTechParam
            option1.MergeMode = MergeMode.JoinTables
            helperDocument.Document.MailMerge(option1, targetDetailDocument.Document)
            e.Value = targetDetailDocument.Document
            e.Handled = True
        End If
    End Sub


    Private Sub AppendHeader(ByVal sourceSection As Section, ByVal targetSection As Section, ByVal headerFooterType As HeaderFooterType)
        Dim sourceSubDocument As SubDocument = sourceSection.BeginUpdateHeader(headerFooterType)
        Dim targetSubDocument As SubDocument = targetSection.BeginUpdateHeader(headerFooterType)
        ' Clears the target header first, so the source header replaces it rather than extending
        ' it.
        targetSubDocument.Delete(targetSubDocument.Range)
        targetSubDocument.InsertDocumentContent(targetSubDocument.Range.Start, sourceSubDocument.Range, InsertOptions.KeepSourceFormatting)
        ' Removes the last two characters of the combined header; for a header whose range ends at
        ' 50, positions 48 and 49 are deleted.
        Dim lRange As DocumentRange = targetSubDocument.CreateRange(targetSubDocument.Range.End.ToInt - 2, 2)
        targetSubDocument.Delete(lRange)
        ' Each BeginUpdateHeader must be matched by EndUpdateHeader on the same section, or the
        ' header edit stays open.
        sourceSection.EndUpdateHeader(sourceSubDocument)
        targetSection.EndUpdateHeader(targetSubDocument)
    End Sub

    Private Sub AppendFooter(ByVal sourceSection As Section, ByVal targetSection As Section, ByVal headerFooterType As HeaderFooterType)
        Dim sourceSubDocument As SubDocument = sourceSection.BeginUpdateFooter(headerFooterType)
        Dim targetSubDocument As SubDocument = targetSection.BeginUpdateFooter(headerFooterType)
        ' Same steps as AppendHeader, applied to the footer of the given type.
        targetSubDocument.Delete(targetSubDocument.Range)
        targetSubDocument.InsertDocumentContent(targetSubDocument.Range.Start, sourceSubDocument.Range, InsertOptions.KeepSourceFormatting)
        Dim lRange As DocumentRange = targetSubDocument.CreateRange(targetSubDocument.Range.End.ToInt - 2, 2)
        targetSubDocument.Delete(lRange)
        sourceSection.EndUpdateFooter(sourceSubDocument)
        targetSection.EndUpdateFooter(targetSubDocument)
    End Sub

    Private Sub DocvariableFieldsToValues(ByVal document As Document)
        document.BeginUpdate()
        Try
            Dim fields As FieldCollection = document.Fields
            Dim fieldsCount As Integer = fields.Count
            ' Walks the fields from last to first, because deleting a field and inserting its
            ' result shifts only the positions after it, which leaves the ranges of earlier fields
            ' valid.
            For i As Integer = fieldsCount - 1 To 0 Step -1
                Dim field As Field = fields(i)
                field.ShowCodes = True
                Dim fieldCode As String = document.GetText(field.CodeRange)
                ' Trim lets codes with leading spaces match, but the comparison is case-sensitive,
                ' so a lowercase code stays a field.
                If fieldCode.Trim().StartsWith("DOCVARIABLE") Then
                    ' The result is copied as RTF to keep its formatting; the field is then
                    ' deleted and the result is inserted at its old start.
                    Dim rtfText As String = document.GetRtfText(field.ResultRange)
                    Dim position As DocumentPosition = field.Range.Start
                    document.Delete(field.Range)
                    document.InsertRtfText(position, rtfText)
                End If
            Next i
        Finally
            ' Runs in Finally so the update block closes even if handling a field throws.
            document.EndUpdate()
        End Try
    End Sub

End Class
End Namespace
