' Shows text in a memo editor, optionally re-indenting XML, and lets the user save it to a file or
' let the caller read it back through getobsah. Obsah holds the text and is refreshed from the
' editor by dajObsah before both saving and reading.
Imports ObneDor.Fw.Base
Public Class frmDialogText
    Inherits _frmDialog
    Private Obsah As String
    Dim extension As String = "txt"

    ''' <summary>
    ''' The editor's read-only setting is left as designed, OK stays hidden, and only the Save As
    ''' button's visibility is chosen here.
    ''' </summary>
    Public Sub New(Optional Text As String = "", Optional zobrazUlozitBtn As Boolean = True)
        InitializeComponent()
        If AplikaciaWin.MainForm?.Icon IsNot Nothing Then Me.Icon = AplikaciaWin.MainForm.Icon
        Obsah = Text
        MemoEditText.Text = Obsah

        OK.Visible = False
        cmdUlozitAko.Visible = zobrazUlozitBtn
    End Sub
    Public Sub New(Text As String, lextension As String, upravovat As Boolean)
        InitializeComponent()
        extension = lextension
        ' A Nothing extension yields Nothing, which If treats as False. Malformed XML makes
        ' LoadXml throw.
        If lextension?.ToUpper.Equals("XML") Then
            Dim doc As New System.Xml.XmlDocument()
            doc.LoadXml(Text)
            Obsah = Me.FormatXml(doc)
        Else
            Obsah = Text
        End If

        MemoEditText.Text = Obsah

        ' upravovat switches both editability and the OK button together.
        If upravovat Then
            MemoEditText.Properties.ReadOnly = False
            OK.Visible = True
        Else
            MemoEditText.Properties.ReadOnly = True
            OK.Visible = False
        End If

    End Sub
    Private Sub frmDialogText_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.AutoSize = False
    End Sub
    Protected Function FormatXml(ByVal xmlNode As System.Xml.XmlDocument) As String
        Dim mas As New System.Text.StringBuilder
        Using stringWriter As New System.IO.StringWriter(mas)
            Using xmlTextWriter As New System.Xml.XmlTextWriter(stringWriter)
                xmlTextWriter.Formatting = System.Xml.Formatting.Indented
                xmlNode.WriteTo(xmlTextWriter)
            End Using
        End Using
        Return mas.ToString
    End Function

    Private Sub cmdZatvorit_Click(sender As Object, e As EventArgs) Handles cmdZatvorit.Click
        Me.Close()
    End Sub
    Private Sub dajObsah()
        Obsah = MemoEditText.Text
    End Sub

    Private Sub cmdUlozitAko_Click(sender As Object, e As EventArgs) Handles cmdUlozitAko.Click
        Dim DialogUloz As New SaveFileDialog()

        ' The filter follows extension, so "xml" gives "*.xml" and the default gives "*.txt".
        DialogUloz.Filter = $"Súbory (*.{extension})|*.{extension}|Všetky súbory (*.*)|*.*"

        If (DialogUloz.ShowDialog(Me) = DialogResult.OK) Then
            ' Refresh first so that edits made in the editor are written, not the constructor's
            ' text.
            Me.dajObsah()
            Subory.StrToFile(Obsah, DialogUloz.FileName, False, "")
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles OK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the editor's current text, edits included.
    ''' </summary>
    Public Function getobsah() As String
        Me.dajObsah()
        Return Obsah
    End Function

End Class
