' Shows, edits and saves a plain-text file in a rich edit control, through one shared dialog. The
' UkazOkno overloads store the file, extension or flags in fields, and the Load handler then reads
' them to fill the name box and editor from disk, or blanks them when no file is given. Closing
' normally only hides the form, so the shared instance and its fields are kept between uses.
' Saving asks for confirmation, then writes either beside the original file or in the entry
' assembly's directory.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Public Class DialogEditSubor
    Private _subor As IO.FileInfo
    Private _pripona As String
    Private _naozajZavriet As Boolean
    Private _ukazUkladaciDialog As Boolean
    Private _readonly As Boolean

    ''' <summary>
    ''' The shared instance is cleared only when the form really closes, so the next Instance access
    ''' builds a new form.
    ''' </summary>
    Private Shared _instance As DialogEditSubor

    Public Shared ReadOnly Property Instance() As DialogEditSubor
        Get
            If _instance Is Nothing Then
                _instance = New DialogEditSubor()
            End If
            Return _instance
        End Get
    End Property

    Public Sub UkazOkno(pripona As String)
        ' The extension is stored with a leading dot, so "txt" becomes ".txt". On save a typed
        ' name such as "poznamky" that lacks it becomes "poznamky.txt".
        _pripona = "." & pripona
        ' Passing no file makes Load open an empty editor with a blank name.
        Me.UkazOkno(Nothing, False)
    End Sub

    Public Sub UkazOkno(ukazatUkladaciDialog As Boolean)
    End Sub

    ''' <summary>
    ''' This overload only stores the file and sets read-only mode, and it does not show the form
    ''' itself.
    ''' </summary>
    Public Sub UkazOkno(subor As IO.FileInfo, ina As Integer)
        Me._subor = subor
        _readonly = True
    End Sub

    Public Sub UkazOkno(subor As IO.FileInfo, ukazatUkladaciDialog As Boolean)
        Me._subor = subor
        Me._ukazUkladaciDialog = ukazatUkladaciDialog
        Me.ShowDialog()
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonCancel.Click
        Me.Close()
    End Sub

    Private Sub DialogEditSubor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The flag is reset on every load, so a reopened form goes back to hiding when closed.
        _naozajZavriet = False
        If Me._subor Is Nothing Then
            Me.BLabelControlOldFilename.Text = "-"
            Me.BTextEditNazovSuboru.Text = String.Empty
            Me.BRichEditControl1.Text = String.Empty
        Else
            If IO.File.Exists(_subor.FullName) = False Then
                Info.Vystraha(My.Resources.Vybraný_súbor_neexistuje)
                ' The flag is set before Close so FormClosing really closes the form and drops the
                ' instance instead of hiding it.
                _naozajZavriet = True
                Me.Close()
            Else
                Me.BLabelControlOldFilename.Text = Me._subor.FullName
                Me.BTextEditNazovSuboru.Text = Me._subor.Name
                Me.BRichEditControl1.Text = IO.File.ReadAllText(_subor.FullName)
            End If
        End If
        Me.BTextEditNazovSuboru.Select()

        ' Read-only mode disables saving and the name box, hides two layout items and switches the
        ' editor to the simple view.
        If _readonly = True Then
            BSimpleButtonSave.Enabled = False
            LayoutControlItem4.ContentVisible = False
            BRichEditControl1.ActiveViewType = RichEditViewType.Simple
            BRichEditControl1.ReadOnly = True
            BTextEditNazovSuboru.Enabled = False
            LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Sub DialogEditSubor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If _naozajZavriet = False Then
            Me.Hide()
            ' Cancelling the close and hiding the form keeps this instance alive for the next
            ' UkazOkno call.
            e.Cancel = True
        Else
            DialogEditSubor._instance = Nothing
        End If
    End Sub

    Private Sub BSimpleButtonSave_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSave.Click
        Try
            Dim txt As String
            Dim dirName As String
            ' A new or renamed file is saved into the entry assembly's directory. An unchanged
            ' name overwrites the file in its own directory.
            If _subor Is Nothing OrElse (_subor.Name <> BTextEditNazovSuboru.Text) Then
                txt = String.Format(My.Resources.Uložiť_súbor_0, BTextEditNazovSuboru.Text)
                dirName = (New IO.FileInfo(Reflection.Assembly.GetEntryAssembly().Location)).DirectoryName
            Else
                txt = String.Format(My.Resources.Prepísať_súbor_0, BTextEditNazovSuboru.Text)
                dirName = _subor.DirectoryName
            End If
            If Info.Yn(txt) Then
                If _ukazUkladaciDialog = True Then
                    ' The control's own Save As dialog chooses the location, so the computed
                    ' directory and extension are not used here.
                    BRichEditControl1.SaveDocumentAs()
                Else
                    If String.IsNullOrEmpty(_pripona) = False AndAlso BTextEditNazovSuboru.Text.IndexOf(_pripona) = -1 Then
                        BTextEditNazovSuboru.Text &= _pripona
                    End If
                    BRichEditControl1.SaveDocument(dirName & "\\" & BTextEditNazovSuboru.Text, DevExpress.XtraRichEdit.DocumentFormat.PlainText)
                End If
            End If
        Catch ex As Exception
            Info.Vystraha(ex.Message)
        Finally
            ' The form closes whether the user confirmed, declined or the save failed.
            Me.Close()
        End Try
    End Sub

    Private Sub CreateFile(directoryName As String)
        BRichEditControl1.SaveDocument(directoryName & "\\" & BTextEditNazovSuboru.Text, DevExpress.XtraRichEdit.DocumentFormat.PlainText)
    End Sub

    Private Sub DialogEditSubor_KeyUp(sender As Object, e As KeyEventArgs) Handles MyBase.KeyUp
        If _readonly = True Then
            ' Escape closes the dialog only in read-only mode.
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        End If
    End Sub

End Class
