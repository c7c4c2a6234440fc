Imports DevExpress.Office
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Commands
Imports System.Drawing

Public Class RichEditDocHelper

    Private richEditControl1 As DevExpress.XtraRichEdit.RichEditControl

    Private doc As DevExpress.XtraRichEdit.API.Native.Document = Nothing
    ''' <summary>
    ''' Index of the paragraph that the next appended text goes into.
    ''' </summary>
    Private paragraphIndex As Integer = 0   'ukazatel odstavce
    Private listIndex As Integer = 0
    Private LevelTabelator0 As Integer = 100
    Private LevelTabelator1 As Integer = 150
    Private LevelTabelator2 As Integer = 200
    ''' <summary>
    ''' Left indent of the latest heading, reused for plain text. Starts at 0.
    ''' </summary>
    Private LastLevelTabelator As Integer = 0

    ''' <summary>
    ''' paragraphlevel -1 is plain text and 0 to 2 are heading levels. Text equal to CrLf inserts a
    ''' break only.
    ''' </summary>
    Structure ListOfParagraphs
       Dim paragraphtext As String
       Dim paragraphlevel As Integer
    End Structure


    Public Function CreateDocument() As DevExpress.XtraRichEdit.API.Native.Document 

        richEditControl1 = New DevExpress.XtraRichEdit.RichEditControl
        richEditControl1.CreateNewDocument(False)
    doc = richEditControl1.Document

        ' appends styles for the list example
        AppendListStyles(doc)

    doc.DefaultCharacterProperties.FontName = "Times New Roman"	
    doc.DefaultCharacterProperties.FontSize = 11 
    doc.ParagraphStyles.Item(0).FontName = "Times New Roman"	
    doc.ParagraphStyles.Item(0).FontSize  = 11

    ' Must run after AppendListStyles, because each list level looks up its "Nadpis" style by
    ' name.
    DefineAbstractList()

        ' creates a new numbering list based on the previously created
        ' abstract list
    doc.NumberingLists.Add(0)

        ' appends numbering list to existing LIST styles
        AppendNumberingListToStyles()

        Return doc

    End Function

    ''' <summary>
    ''' Re-reads the last paragraph first, so the helper can append to a document that already has
    ''' content.
    ''' </summary>
    Public Sub InsertMultilevelText(ByRef in_doc As DevExpress.XtraRichEdit.API.Native.Document, in_listparagraph As List(Of ListOfParagraphs) )
        InicializeDocument(in_doc)
        For Each paragraph In in_listparagraph
            ' appends text paragraphs
            AppendListParagraph(in_doc, paragraph.paragraphtext, paragraph.paragraphlevel)
        Next paragraph

    End Sub

    Private Sub InicializeDocument(byref in_doc As DevExpress.XtraRichEdit.API.Native.Document)
        'Znovu nastavim ukazatel na posledni radek v dokumentu
            paragraphIndex = CType(in_doc.Paragraphs, System.Collections.ICollection).Count - 1

        ' Guards against an empty collection, where Count - 1 would be -1.
        If paragraphIndex < 0 Then paragraphIndex = 0

    End Sub

    Public Sub New()

    End Sub

    ''' <summary>
    ''' Replaces the default indents of 100, 150 and 200 for the three heading levels. Both the
    ''' styles and the list levels read these values.
    ''' </summary>
    Public Sub New(inLevelTabelator0 As Integer, inLevelTabelator1 As Integer, inLevelTabelator2 As Integer)
        LevelTabelator0 = inLevelTabelator0
        LevelTabelator1 = inLevelTabelator1
        LevelTabelator2 = inLevelTabelator2

    End Sub

    Private Sub DefineAbstractList()
        ' Batches the list changes into one update, closed by EndUpdate at the end.
        doc.BeginUpdate()
        Dim newList As DevExpress.XtraRichEdit.API.Native.AbstractNumberingList = richEditControl1.Document.AbstractNumberingLists.Add()
        newList.NumberingType = DevExpress.XtraRichEdit.API.Native.NumberingType.Multilevel

        ' sets the AbstractNumberingList.Index to a value in the
        ' NumberingListBoxItem.Index property to enable list display in the
        ' list gallery
        listIndex = newList.Index

        'settings for first level
        Dim firstLevel As DevExpress.XtraRichEdit.API.Native.ListLevel = newList.Levels(0)

        ' modifies paragraph properties for the first level
        firstLevel.ParagraphProperties.LeftIndent = CType(LevelTabelator0, Single)

        ' modifies the first line indentation format for the first level
        firstLevel.ParagraphProperties.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging

        ' modifies the first line indentation value for the first level
        firstLevel.ParagraphProperties.FirstLineIndent = 75

        ' modifies the paragraph style for the first abstract list level
        firstLevel.ParagraphStyle = doc.ParagraphStyles.Item("Nadpis 1")

        ' sets the start number for the first level
        firstLevel.Start = 1

        ' specifies number format for the first level
        firstLevel.NumberingFormat = DevExpress.XtraRichEdit.API.Native.NumberingFormat.Decimal

        ' modifies the formatting of the first level
        firstLevel.DisplayFormatString = "{0}."

        ' specifies the number and delimiter text separator
        firstLevel.Separator = " "c

        'settings for second level
        Dim secondLevel As DevExpress.XtraRichEdit.API.Native.ListLevel = newList.Levels(1)

        ' modifies paragraph properties for the second level
        secondLevel.ParagraphProperties.LeftIndent = CType(LevelTabelator1, Single)

        ' modifies the first line indentation format for the second level
        secondLevel.ParagraphProperties.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging

        ' modifies the first line indentation value for the second level
        secondLevel.ParagraphProperties.FirstLineIndent = 75

        ' modifies the paragraph style for the second level
        secondLevel.ParagraphStyle = doc.ParagraphStyles.Item("Nadpis 1.1")

        ' sets the start number for the second level
        secondLevel.Start = 1

        ' specifies number format for the second level
        secondLevel.NumberingFormat = DevExpress.XtraRichEdit.API.Native.NumberingFormat.Decimal

        ' sets new formatting for the listing
        secondLevel.DisplayFormatString = "{0}.{1}"

        ' specifies the number and delimiter text separator
        secondLevel.Separator = " "c

        'settings for thred level
        Dim thredLevel As DevExpress.XtraRichEdit.API.Native.ListLevel = newList.Levels(2)

        ' modifies paragraph properties for the thred level
        thredLevel.ParagraphProperties.LeftIndent = CType(LevelTabelator2, Single)

        ' modifies the first line indentation format for the thred level
        thredLevel.ParagraphProperties.FirstLineIndentType = DevExpress.XtraRichEdit.API.Native.ParagraphFirstLineIndent.Hanging

        ' modifies the first line indentation value for the thred level
        thredLevel.ParagraphProperties.FirstLineIndent = 75

        ' modifies the paragraph style for the thred level
        thredLevel.ParagraphStyle = doc.ParagraphStyles.Item("Nadpis 1.1.1")

        ' sets the start number for the thred level
        thredLevel.Start = 1

        ' specifies number format for the thred level
        thredLevel.NumberingFormat = DevExpress.XtraRichEdit.API.Native.NumberingFormat.Decimal

        ' modifies the formatting of the thred level
        thredLevel.DisplayFormatString = "{0}.{1}.{2}"

        ' specifies the number and delimiter text separator
        thredLevel.Separator = " "c

        doc.EndUpdate()
    End Sub

    ''' <summary>
    ''' A style is added only when its name is missing, so existing definitions in the document are
    ''' kept.
    ''' </summary>
    Private Sub AppendListStyles(ByVal doc As Document)

        'Append "LIST levels" if needed
        If doc.ParagraphStyles.Item("Nadpis 1") Is Nothing Then
            Dim style As ParagraphStyle = doc.ParagraphStyles.CreateNew()
            style.Name = "Nadpis 1"
            style.ForeColor = Color.Black
            style.FontName = "Times New Roman"
            style.Bold = True
            style.FontSize = 12
            style.LeftIndent = LevelTabelator0
            style.FirstLineIndent = 75
            style.FirstLineIndentType = ParagraphFirstLineIndent.Hanging
            doc.ParagraphStyles.Add(style)
        End If

        If doc.ParagraphStyles.Item("Nadpis 1.1") Is Nothing Then
            Dim style As ParagraphStyle = doc.ParagraphStyles.CreateNew()
            style.Name = "Nadpis 1.1"
            style.ForeColor = Color.Black
            style.FontName = "Times New Roman"
            style.Bold = False
            style.FontSize = 12
            style.LeftIndent = LevelTabelator1
            style.FirstLineIndent = 75
            style.FirstLineIndentType = ParagraphFirstLineIndent.Hanging
            doc.ParagraphStyles.Add(style)
        End If

        If doc.ParagraphStyles.Item("Nadpis 1.1.1") Is Nothing Then
            Dim style As ParagraphStyle = doc.ParagraphStyles.CreateNew()
            style.Name = "Nadpis 1.1.1"
            style.ForeColor = Color.Black
            style.FontName = "Times New Roman"
            style.Bold = True
            style.FontSize = 11
            style.LeftIndent = LevelTabelator2
            style.FirstLineIndent = 75
            style.FirstLineIndentType = ParagraphFirstLineIndent.Hanging
            doc.ParagraphStyles.Add(style)
        End If

    End Sub

    'assigns the "Nadpis" styles to the defined numbering list
    Private Sub AppendNumberingListToStyles()
        ' Styles other than the three "Nadpis" styles are explicitly detached from numbering and
        ' outline levels.
        For Each style As ParagraphStyle In doc.ParagraphStyles
            Dim outlineLevel As Integer = -1
            Select Case style.Name
                Case "Normal"
                    outlineLevel = -1
                Case "Nadpis 1"
                    outlineLevel = 0
                    Exit Select
                Case "Nadpis 1.1"
                    outlineLevel = 1
                    Exit Select
                Case "Nadpis 1.1.1"
                    outlineLevel = 2
                    Exit Select
                Case Else
                    outlineLevel = -1
                    Exit Select
            End Select
            If outlineLevel = -1 Then
                style.NumberingListIndex = -1
                style.OutlineLevel = -1
            Else
                ' Relies on the numbering list added in CreateDocument sitting at index 0.
                style.NumberingListIndex = 0
                style.OutlineLevel = outlineLevel
            End If
        Next style
    End Sub

    ''' <summary>
    ''' Example of the numbering: the third level-2 heading under the second level-1 heading shows
    ''' "2.3" followed by a space separator.
    ''' </summary>
    Private Sub AppendListParagraph(ByVal doc As Document, ByVal text As String, ByVal numberingLevel As Integer)
        ' appends text to an RTF document
        If String.Equals(text, ControlChars.CrLf) Then
            doc.AppendText(text)
            InicializeDocument(doc)
            Exit Sub
        End If
        doc.AppendText(text)
        doc.Paragraphs.Append()
        ' paragraphIndex still points at the paragraph that just received the text.
        ' Paragraphs.Append adds the empty paragraph that the next call writes into, so formatting
        ' lands on the text and not on the new paragraph.
        Dim p As Paragraph = doc.Paragraphs(paragraphIndex)

        Select Case numberingLevel
            Case -1   'normal text
                ' Plain text keeps the indent of the most recent heading, so body text lines up
                ' under it. Before any heading this is 0.
                p.LeftIndent = LastLevelTabelator
                p.ListIndex = -1
            Case 0   'lvl 1
                p.LeftIndent = LevelTabelator0
                LastLevelTabelator = LevelTabelator0

                p.Style = doc.ParagraphStyles.Item("Nadpis 1")
                p.ListIndex = listIndex
                p.ListLevel = 0
            Case 1   'lvl 2
                p.LeftIndent = LevelTabelator1
                LastLevelTabelator = LevelTabelator1
                p.Style = doc.ParagraphStyles.Item("Nadpis 1.1")
                p.ListIndex = listIndex
                p.ListLevel = 1
            Case 2   'lvl 3
                p.LeftIndent = LevelTabelator2
                LastLevelTabelator = LevelTabelator2
                p.Style = doc.ParagraphStyles.Item("Nadpis 1.1.1")
                p.ListIndex = listIndex
                p.ListLevel = 2
        End Select

        ' For levels 0 to 2 this repeats the value set in the Select.
        p.ListLevel = numberingLevel

        ' Each non-CrLf call adds exactly one paragraph, so stepping by one keeps the index on the
        ' paragraph that receives the next text.
        paragraphIndex += 1

    End Sub


End Class
