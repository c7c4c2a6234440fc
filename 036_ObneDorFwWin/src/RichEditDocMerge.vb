' Builds a Word-style document with a three-level numbered heading list in a RichEditControl and
' appends text paragraphs to it. CreateDocument starts a fresh document, and InsertMultilevelText
' extends an existing one. Both paths register one abstract multilevel list, take a numbering list
' from it, and add the three "Nadpis" paragraph styles. Each appended paragraph is then attached
' to the list level and style that match its level. The instance fields carry the numbering list,
' list index, paragraph index and last indent between these calls, so one instance keeps state
' across inserts.
Imports DevExpress.XtraRichEdit

Public Class RichEditDocMerge

    ''' <summary>
    ''' Holds the control created by CreateDocument; the returned Document belongs to it, so the
    ''' control must stay alive while that document is used.
    ''' </summary>
    Public mergedRichEditControl As RichEditControl
    Public richEditDocument As DevExpress.XtraRichEdit.API.Native.Document = Nothing

    ''' <summary>
    ''' Index of the last paragraph found when InsertMultilevelText starts, clamped to 0;
    ''' AppendListParagraph uses it only as a fallback.
    ''' </summary>
    Public paragraphIndexMerge As Integer = 0

    Public numberingListMerge As DevExpress.XtraRichEdit.API.Native.NumberingList = Nothing
    ''' <summary>
    ''' List index written into new styles and paragraphs. It must be set before AppendListStyles
    ''' runs, and InsertMultilevelText overwrites it for each item.
    ''' </summary>
    Public listIndexMerge As Integer = 0


    ''' <summary>
    ''' Left indents for list levels 0, 1 and 2, in document units. The defaults are 100/150/200,
    ''' and the three-argument constructor replaces them.
    ''' </summary>
    Private LevelTabelator0 As Integer = 100
    Private LevelTabelator1 As Integer = 150
    Private LevelTabelator2 As Integer = 200

    ''' <summary>
    ''' Indent of the most recent heading paragraph, so that following plain paragraphs line up
    ''' under it. It starts at 0 before any heading.
    ''' </summary>
    Private LastLevelTabelator As Integer = 0

    Public Sub New()
    End Sub

    Public Sub New(inLevelTabelator0 As Integer, inLevelTabelator1 As Integer, inLevelTabelator2 As Integer)
        LevelTabelator0 = inLevelTabelator0
        LevelTabelator1 = inLevelTabelator1
        LevelTabelator2 = inLevelTabelator2
    End Sub

    Public Function CreateDocument() As DevExpress.XtraRichEdit.API.Native.Document

        ' A new control is created on every call, so any earlier document held in these fields is
        ' replaced.
        mergedRichEditControl = New RichEditControl()
        mergedRichEditControl.CreateNewDocument(False)
        richEditDocument = mergedRichEditControl.Document
        richEditDocument.DefaultCharacterProperties.FontName = "Times New Roman"
        richEditDocument.DefaultCharacterProperties.FontSize = 11
        richEditDocument.ParagraphStyles(0).FontName = "Times New Roman"
        richEditDocument.ParagraphStyles(0).FontSize = 11

        ' The abstract list must exist before NumberingLists.Add(0) can build a concrete list from
        ' it, and the styles added afterwards take that list's index.
        DefineAbstractList(richEditDocument)
        numberingListMerge = richEditDocument.NumberingLists.Add(0)
        listIndexMerge = numberingListMerge.Index
        AppendListStyles(richEditDocument)

        Return richEditDocument

    End Function


    Public Sub InsertMultilevelText(ByRef mergedDocument As DevExpress.XtraRichEdit.API.Native.Document,
                                    in_listparagraph As List(Of RichEditDocHelper.ListOfParagraphs))

        ' Batches all style and paragraph changes into one update instead of redrawing after each
        ' append.
        mergedDocument.BeginUpdate()

        InicializeDocument(mergedDocument)

        For Each item In in_listparagraph

            ' Level -1 marks body text with no numbering, so its list index is -1. Every other
            ' level uses list index 0.
            If (item.paragraphlevel = -1) Then
                listIndexMerge = -1
            Else
                listIndexMerge = 0
            End If
            AppendListParagraph(mergedDocument, item.paragraphtext, item.paragraphlevel)

        Next

        mergedDocument.EndUpdate()

    End Sub


    Private Sub InicializeDocument(ByRef mergedDocument As DevExpress.XtraRichEdit.API.Native.Document)

        ' Remembers the current last paragraph. For an empty paragraph collection, Count-1 is -1,
        ' which is clamped to 0.
        paragraphIndexMerge = mergedDocument.Paragraphs.Count - 1
        If paragraphIndexMerge < 0 Then
            paragraphIndexMerge = 0
        End If

        ' Reuses the document's first numbering list if one exists, so repeated inserts continue
        ' the same numbering instead of defining a new abstract list.
        If mergedDocument.NumberingLists.Count > 0 Then
            numberingListMerge = mergedDocument.NumberingLists(0)
        Else
            DefineAbstractList(mergedDocument)
            numberingListMerge = mergedDocument.NumberingLists.Add(0)

        End If

        listIndexMerge = numberingListMerge.Index

        AppendListStyles(mergedDocument)
    End Sub


    Private Sub DefineAbstractList(ByRef mergedDocument As DevExpress.XtraRichEdit.API.Native.Document)
        mergedDocument.BeginUpdate()


        ' Only levels 0–2 are configured. Each level gets its indent from a LevelTabelator field,
        ' a hanging first line of 75, and a style and decimal format.
        Dim abstractList As DevExpress.XtraRichEdit.API.Native.AbstractNumberingList = mergedDocument.AbstractNumberingLists.Add()

        ' Define list properties.
        abstractList.NumberingType = DevExpress.XtraRichEdit.API.Native.NumberingType.MultiLevel

        Dim level As DevExpress.XtraRichEdit.API.Native.ListLevel
        ' Define the 1st level list properties.
        level = abstractList.Levels(0)

        level.ParagraphProperties.LeftIndent = LevelTabelator0
        level.ParagraphProperties.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging
        level.ParagraphProperties.FirstLineIndent = 75
        level.ParagraphStyle = mergedDocument.ParagraphStyles("Nadpis 1")
        level.Start = 1
        level.NumberingFormat = DevExpress.XtraRichEdit.API.Native.NumberingFormat.Decimal
        ' DisplayFormatString placeholders take the counter of each level up to this one. For
        ' example, the third item under the second heading shows "2.3" at level 1 with "{0}.{1}".
        level.DisplayFormatString = "{0}."


        ' Define the 2nd level list properties.
        level = abstractList.Levels(1)

        level.ParagraphProperties.LeftIndent = LevelTabelator1
        level.ParagraphProperties.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging
        level.ParagraphProperties.FirstLineIndent = 75
        level.ParagraphStyle = mergedDocument.ParagraphStyles("Nadpis 1.1")
        level.Start = 1
        level.NumberingFormat = DevExpress.XtraRichEdit.API.Native.NumberingFormat.Decimal
        level.DisplayFormatString = "{0}.{1}"

        ' Define the 3rd level list properties.
        level = abstractList.Levels(2)

        level.ParagraphProperties.LeftIndent = LevelTabelator2
        level.ParagraphProperties.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging
        level.ParagraphProperties.FirstLineIndent = 75
        level.ParagraphStyle = mergedDocument.ParagraphStyles("Nadpis 1.1.1")
        level.Start = 1
        level.NumberingFormat = DevExpress.XtraRichEdit.API.Native.NumberingFormat.Decimal
        level.DisplayFormatString = "{0}.{1}.{2}"


        mergedDocument.EndUpdate()

    End Sub

    Private Sub AppendListStyles(ByRef mergedDocument As DevExpress.XtraRichEdit.API.Native.Document)


        ' Each style is created only when no style with that name exists yet. An existing "Nadpis"
        ' style keeps its old font, indent and list index unchanged.
        If mergedDocument.ParagraphStyles("Nadpis 1") Is Nothing Then

            Dim level_0 As DevExpress.XtraRichEdit.API.Native.ParagraphStyle = mergedDocument.ParagraphStyles.CreateNew()

            level_0.Name = "Nadpis 1"
            level_0.ForeColor = System.Drawing.Color.Black
            level_0.FontName = "Times New Roman"
            level_0.Bold = True
            level_0.FontSize = 12
            ' Binds the heading style to the current list index so paragraphs with this style are
            ' numbered. This is why listIndexMerge is assigned before this method is called.
            level_0.NumberingListIndex = listIndexMerge
            level_0.OutlineLevel = 0
            level_0.LeftIndent = LevelTabelator0
            level_0.FirstLineIndent = 75
            level_0.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging

            mergedDocument.ParagraphStyles.Add(level_0)

        End If

        If mergedDocument.ParagraphStyles("Nadpis 1.1") Is Nothing Then

            Dim level_1 As DevExpress.XtraRichEdit.API.Native.ParagraphStyle = mergedDocument.ParagraphStyles.CreateNew()

            level_1.Name = "Nadpis 1.1"
            level_1.ForeColor = System.Drawing.Color.Black
            level_1.FontName = "Times New Roman"
            level_1.Bold = False

            level_1.FontSize = 12
            level_1.NumberingListIndex = listIndexMerge
            level_1.OutlineLevel = 1

            level_1.LeftIndent = LevelTabelator1
            level_1.FirstLineIndent = 75
            level_1.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging

            mergedDocument.ParagraphStyles.Add(level_1)

        End If

        If mergedDocument.ParagraphStyles("Nadpis 1.1.1") Is Nothing Then

            Dim level_2 As DevExpress.XtraRichEdit.API.Native.ParagraphStyle = mergedDocument.ParagraphStyles.CreateNew()

            level_2.Name = "Nadpis 1.1.1"
            level_2.ForeColor = System.Drawing.Color.Black
            level_2.FontName = "Times New Roman"
            level_2.Bold = True

            level_2.FontSize = 11
            level_2.OutlineLevel = 2

            level_2.NumberingListIndex = listIndexMerge

            level_2.LeftIndent = LevelTabelator2
            level_2.FirstLineIndent = 75
            level_2.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging

            mergedDocument.ParagraphStyles.Add(level_2)

        End If


    End Sub

    Private Sub AppendListParagraph(ByRef mergedDocument As DevExpress.XtraRichEdit.API.Native.Document,
                                    text As String,
                                    numberingLevel As Integer)

        Dim paragraph As DevExpress.XtraRichEdit.API.Native.Paragraph = Nothing
        ' A bare line break is always treated as unnumbered body text, whatever level the caller
        ' passed.
        If (text = vbNewLine) Then
            numberingLevel = -1
        End If

        mergedDocument.AppendText(text)

        ' Append adds a new empty paragraph after the text. The paragraph that holds the text is
        ' therefore the second-to-last one, which is the one Count-2 selects.
        mergedDocument.Paragraphs.Append()

        If mergedDocument.Paragraphs.Count > 0 Then
            paragraph = mergedDocument.Paragraphs(mergedDocument.Paragraphs.Count - 2)
        Else
            paragraph = mergedDocument.Paragraphs(paragraphIndexMerge)
        End If

        ' Levels other than -1, 0, 1 and 2 match no case, so the paragraph keeps its default
        ' formatting and LastLevelTabelator is not changed.
        Select Case numberingLevel

            Case -1
                ' Indents body text to match the preceding heading. After a level-1 heading with
                ' default settings, this is 150.
                paragraph.LeftIndent = LastLevelTabelator
                paragraph.ListIndex = -1
                paragraph.ListLevel = -1

            Case 0
                paragraph.LeftIndent = LevelTabelator0
                LastLevelTabelator = LevelTabelator0
                paragraph.Style = mergedDocument.ParagraphStyles("Nadpis 1")
                paragraph.ListIndex = listIndexMerge
                paragraph.ListLevel = 0

            Case 1
                paragraph.LeftIndent = LevelTabelator1
                LastLevelTabelator = LevelTabelator1
                paragraph.Style = mergedDocument.ParagraphStyles("Nadpis 1.1")
                paragraph.ListIndex = listIndexMerge
                paragraph.ListLevel = 1

            Case 2
                paragraph.LeftIndent = LevelTabelator2
                LastLevelTabelator = LevelTabelator2
                paragraph.Style = mergedDocument.ParagraphStyles("Nadpis 1.1.1")
                paragraph.ListIndex = listIndexMerge
                paragraph.ListLevel = 2

        End Select

    End Sub

End Class
