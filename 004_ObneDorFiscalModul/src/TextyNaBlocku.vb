' Form for editing one text file: on load it fills the text box from the file, if it exists. Save
' writes the box back to the same file and closes only when the write reports success. Cancel
' closes without writing.
Imports System.IO

Public Class TextyNaBlocku
    Private ReadOnly Subor As FileInfo

    Public Sub New()
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Load and save both read Subor, and only this constructor sets it.
    ''' </summary>
    Public Sub New(ByVal pSubor As FileInfo, ByVal pNadpis As String)
        ' Toto volanie je potrebné pre Windows Form Designer.
        InitializeComponent()

        ' Inicializácia komponentu
        Subor = pSubor
        Me.Text = pNadpis
    End Sub

    Private Function Ulozit() As Boolean
        Return StrToFile(Me.txtText.Text, Subor.FullName, False)
    End Function

    Private Sub TextyNaBlocku_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A missing file leaves the box empty, so the user starts from blank text.
        If Not Subor.Exists Then Exit Sub

        Me.txtText.Text = FileToStr(Subor.FullName)
        ' Puts the caret at the start with nothing selected.
        Me.txtText.SelectionStart = 0
        Me.txtText.SelectionLength = 0
    End Sub

    Private Sub cmdUlozit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUlozit.Click
        ' The form stays open when StrToFile reports failure, so the edits are kept.
        If Not Ulozit() Then Exit Sub
        Me.Close()
    End Sub

    Private Sub cmdZrusit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZrusit.Click
        Me.Close()
    End Sub
End Class
