' A settings panel binds a prefix and a folder path from a global settings object to its editors
' on load, makes that object the hosting form's edit object, and lets the user pick the folder
' through a folder browser.
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class parMELVAVEL

    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Always reports valid, so this panel never blocks saving.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parShop_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim NastaveniaMelvavelGlobal = Me.NastaveniaMelvavelGlobal
        ' The cast requires the containing form to be a ParametreBase; any other form throws here.
        DirectCast(Me.Parent.FindForm, ParametreBase).EditObject = NastaveniaMelvavelGlobal
        Me.BTextEditPrefixEvidCisla.DataBindings.Add(New Binding("EditValue", NastaveniaMelvavelGlobal, "PrefixEvidCisla", True))
        Me.BButtonEditMelvavelAdresarXls.DataBindings.Add(New Binding("EditValue", NastaveniaMelvavelGlobal, "MelvavelAdresarXls", True))
        OznacGlobalnePrvky(Me.BLayoutControl1)
    End Sub

    Private Sub BButtonEditMelvavelAdresarXls_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditMelvavelAdresarXls.ButtonClick
        Dim fbd As New FolderBrowserDialog()
        fbd.RootFolder = Environment.SpecialFolder.MyComputer

        ' With empty text the dialog starts at its root folder; otherwise it opens at the current
        ' path.
        If String.IsNullOrEmpty(Me.BButtonEditMelvavelAdresarXls.Text) Then
        Else
            fbd.SelectedPath = Me.BButtonEditMelvavelAdresarXls.Text
        End If
        Dim Result = fbd.ShowDialog()

        ' Cancelling the dialog leaves the editor's existing path unchanged.
        If Result = System.Windows.Forms.DialogResult.OK Then
            Me.BButtonEditMelvavelAdresarXls.Text = fbd.SelectedPath
        End If
    End Sub
End Class
