''' <summary>
''' Shows a form with a caption, a prompt label and a multiline editor prefilled with default text.
''' OK or Cancel sets DialogResult and closes the form, and the caller then reads the edited text
''' through Navrat.
''' </summary>
Public Class frmDialogZadajTextMultiline

  ''' <summary>
  ''' Returns the editor's text even after Cancel, so check DialogResult to tell accepted text from
  ''' discarded.
  ''' </summary>
  ReadOnly Property Navrat As String
    Get
      Return Me.BMemoEditPopis.Text
    End Get
  End Property


  Public Sub New(ByVal NadpisOkna As String, ByVal Popis As String, ByVal DefaultText As String)

    ' This call is required by the designer.
    InitializeComponent()
    Me.Text = NadpisOkna
    Me.layPopis.Text = Popis
    Me.BMemoEditPopis.Text = DefaultText
    ' Add any initialization after the InitializeComponent() call.

  End Sub

  Private Sub cmdZrusit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdZrusit.Click
    Me.DialogResult = Windows.Forms.DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
    Me.DialogResult = Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

End Class
