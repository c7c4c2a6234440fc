' Builds a settings panel that edits three properties of NastaveniaOasisGlobal through data
' binding: the GLSConnectExe path, the GLSStatySMS state selection and the GLSPriamoMDB flag. The
' Load handler creates the bindings and fills the state list from a tStat collection on the
' settings object's Uow. The ellipsis button writes a chosen file path into the bound editor.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Public Class parOasisGLS
#Region "--- constructors ---"
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub
#End Region
#Region "--- interface ---"
    ''' <summary>
    ''' Always returns True, so this panel never reports a validation failure.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
#End Region
#Region "--- private ---"
    Private Sub VyberCestaExe()
        Dim fileDlg As New OpenFileDialog
        fileDlg.Filter = My.Resources.NastaveniaparOasisGLSProgramyExeExeVsetkySubory
        ' Only OK copies the path; cancelling keeps the current value.
        If fileDlg.ShowDialog() = DialogResult.OK Then
            BButtonEditCestaExe.EditValue = fileDlg.FileName
        End If
    End Sub

    Private Sub parOasisPrijem_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Returns early at design time so the designer neither binds to the settings object nor
        ' runs the query.
        If Systemove.IsDesignMode Then Exit Sub
        BButtonEditCestaExe.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GLSConnectExe", True))
        ' Keeps only states with a non-empty Skratka2, because that field is the combo's value
        ' member.
        Dim lCollectionStaty = New ObneDor.Fw.Data.XPCollectionSun(Of ObneDor.EcoSun.Data.tStat)(NastaveniaOasisGlobal.Uow, CriteriaOperator.Parse(String.Format("Not IsNullOrEmpty({0})", "Skratka2")))
        lCollectionStaty.Sorting = New SortingCollection(New SortProperty("PlnyNazov", DevExpress.Xpo.DB.SortingDirection.Ascending))
        'Stat
        BCheckedComboBoxEditStaty.Properties.DataSource = lCollectionStaty
        BCheckedComboBoxEditStaty.Properties.ValueMember = "Skratka2"
        BCheckedComboBoxEditStaty.Properties.DisplayMember = "PlnyNazov"
        ' Checks the stored states before the two-way binding is added.
        BCheckedComboBoxEditStaty.SetEditValue(NastaveniaOasisGlobal.GLSStatySMS)
        BCheckedComboBoxEditStaty.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GLSStatySMS", True))
        'OasisGLS
        BCheckEditPriamoMDB.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GLSPriamoMDB", True))
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

    Private Sub BButtonEditCestaExe_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCestaExe.ButtonClick
        ' Only the ellipsis button opens the file dialog; other buttons do nothing here.
        Select Case e.Button.Kind
            Case DevExpress.XtraEditors.Controls.ButtonPredefines.Ellipsis
                VyberCestaExe()
        End Select
    End Sub
#End Region
End Class
