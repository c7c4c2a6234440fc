' Settings panel that binds its controls to properties of the global settings object for automatic
' document import: source folders, scan interval, importing user and several import flags. The
' Load handler wires every binding and then syncs the enabled state of the automation controls to
' the automation checkbox, which its CheckedChanged handler keeps doing afterwards. Validator
' reads the same checkbox and the bound FD folder path. DajDialog builds a folder picker with a
' prepared starting path.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parProImportDocuX
    Inherits _parEcoSun
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        ' The parameter object goes to the base class before the designer controls are created.
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub
    Public Overrides Function Validator() As Boolean
        If chkAutomatika.Checked Then
            ' Runs only with automation on; Convert.ToString turns a null EditValue into an empty
            ' string, which DirectoryExists treats as missing, so the message is shown.
            If My.Computer.FileSystem.DirectoryExists(Convert.ToString(txtAdresarDocuxFD.EditValue)) = False Then
                Fw.Win.Info.Zakaz({My.Resources.Pro_parProImportDocuX_NeexistujePriecinokPreAutomatickeNacitanieFDZDocuX})
                Return True
            End If
        End If
        Return True
    End Function
    Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The third argument of each Binding enables formatting, so values are converted between
        ' the editor and the settings property types.
        BSpinEditIntervalAutoScan.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxIntervalAutomat", True))
        chkAutomatika.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxAutomatika", True))
        SpolFun.BindXpoLookup(BLookUpEditUzivatel, "LoginMeno", New XPCollectionSun(ParentFormEcoSun.AplikaciaDataEcoSun.Nastavenia.Uow, GetType(tUzivatel), True), "DocuxImportUzivatel!", New String() {"LoginMeno"}, NastaveniaGlobal, 0)
        chkDocuxVytvaratDosleFA.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxDosleFA", True))
        chkDocuxVytvaratPrijateDL.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxDosleDL", True))
        txtAdresarDocuxFD.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxAdresarFD", True))
        chkDocuxNazvyKarietNaPolozky.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxDosleFaNazvyZKariet", True))
        chkDocuxPripojitPDF.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxPDF", True))
        txtAdresarDocuxPDF.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxAdresarPDF", True))
        BButtonEditPriecinokPDL.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxAdresarDosleDL", True))
        BCheckEditNeimportDuplicitne.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxNeimportDuplicitneFD", True))
        chkDocuxDosleDlVybavitObj.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "DocuxDosleDlVybavitObj", True))


        ' Called after the bindings, so the enabled state follows the stored automation setting.
        chkAutomatikaSet()

        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Function DajDialog() As System.Windows.Forms.FolderBrowserDialog
        Dim dialog As System.Windows.Forms.FolderBrowserDialog
        dialog = New System.Windows.Forms.FolderBrowserDialog()

        Dim resultCestadocument As String = String.Empty
        dialog.RootFolder = Environment.SpecialFolder.MyComputer

        ' Starts in the configured template attachments folder, or on the desktop when that
        ' setting is empty.
        If String.IsNullOrEmpty(NastaveniaFwGlobal.PrilohySablonyAdresar) Then
            dialog.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
        Else
            dialog.SelectedPath = NastaveniaFwGlobal.PrilohySablonyAdresar
        End If

        dialog.Description = My.Resources.Pro_parCrmSchvalovanie_PriecinokScanov
        ' The starting folder is created if it is missing; if that fails, a message is shown and
        ' the dialog is still returned.
        If My.Computer.FileSystem.DirectoryExists(dialog.SelectedPath) = False Then
            Try
                My.Computer.FileSystem.CreateDirectory(dialog.SelectedPath)
            Catch ex As Exception
                Info.Zakaz({[String].Format(My.Resources.Pro_PrikazHB_NieJeMozneVytvoritPriecinok0, dialog.SelectedPath)})
            End Try
        End If

        Return dialog
    End Function

   
    Private Sub chkAutomatika_CheckedChanged(sender As Object, e As EventArgs) Handles chkAutomatika.CheckedChanged
        chkAutomatikaSet()
    End Sub

    Private Sub chkAutomatikaSet()
        ' Only these four controls depend on the automation checkbox; the other settings stay
        ' editable.
        txtAdresarDocuxFD.Enabled = chkAutomatika.Checked
        BSpinEditIntervalAutoScan.Enabled = chkAutomatika.Checked
        BLookUpEditUzivatel.Enabled = chkAutomatika.Checked
        chkDocuxVytvaratDosleFA.Enabled = chkAutomatika.Checked
        If chkAutomatika.Checked = False Then
        End If
    End Sub

End Class
