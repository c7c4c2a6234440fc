' Settings panel for CRM cases that binds its editors to global and per-user setting objects on
' load and lets the user pick a root folder through a folder dialog. The constructor hands its
' parameters to the base panel before building the controls, and Validator accepts every state. A
' chosen folder reaches the global setting only through the text box binding made on load.
Imports System.ComponentModel.DataAnnotations
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraRichEdit
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls
Imports System.IO
Imports DevExpress.Utils

Public Class parCrmPripad
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        ' Toto volanie je vyžadované dizajnérom
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
        ' Doplňte všetky inicializácie po volaní InitializeComponent().
    End Sub

    ' Vykonáva validáciu údajov objektu
    Public Overrides Function Validator() As Boolean

        Return True

    End Function

#Region "Private"

    Private Sub parCrmXapi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Call SetParams(BImageComboBoxEditUctovat, NastaveniaGlobal, "SledovatAkoZakazku", GetType(eSledovatAkoZakazku))

        ' The two mail check boxes bind to the user settings, while the other editors bind to the
        ' global ones.
        chkUlohaNova.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "CrmPripadyInfoMailNovy", True))
        chkUlohaDokoncena.DataBindings.Add(New Binding("EditValue", NastaveniaUzivatel, "CrmPripadyInfoMailDokonceny", True))

        ' The root folder row is hidden by the designer. It is shown and bound only when Zaldera
        ' is set, so otherwise the text box holds no setting.
        If ParentFormEcoSun.AplikaciaDataEcoSun.SpolocneAppData.Zaldera = True Then
            layKorenovyAdresar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            BTextEditKorenovyAdresarCP.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "KorenovyAdresarCP", True))
        End If

        BCheckNeulozitAkNedokoncUlohy.DataBindings.Add(New Binding("EditValue", NastaveniaGlobal, "PripadDokonceneUlohy", True))

        Call OznacGlobalnePrvky(BLayoutControl1)

    End Sub

    Private Sub cmdVyberAdresarScanov_Click(sender As Object, e As EventArgs) Handles cmdVyberAdresarScanov.Click

        Dim folderDialog As New FolderBrowserDialog
        Dim lNovyAdresar As String = String.Empty

        folderDialog.RootFolder = System.Environment.SpecialFolder.MyComputer

        ' When the setting is empty or unset, the dialog starts on the desktop; otherwise it opens
        ' at the stored folder.
        If String.IsNullOrEmpty(NastaveniaGlobal.KorenovyAdresarCP) Then
            folderDialog.SelectedPath = My.Computer.FileSystem.SpecialDirectories.Desktop
        Else
            folderDialog.SelectedPath = NastaveniaGlobal.KorenovyAdresarCP
        End If

        folderDialog.Description = My.Resources.Resources.Pro_parCrmPripad_PriecinokCenovychPonuk

        ' A missing start folder is created first. If that fails, the user is told and the dialog
        ' still opens.
        If My.Computer.FileSystem.DirectoryExists(folderDialog.SelectedPath) = False Then

            Try
                My.Computer.FileSystem.CreateDirectory(folderDialog.SelectedPath)
            Catch ex As Exception
                Info.Zakaz(String.Format(My.Resources.Resources.Pro_PrikazHB_NieJeMozneVytvoritPriecinok0, folderDialog.SelectedPath))
            End Try

        End If
        If folderDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' The path is written to EditValue rather than to the setting, so the binding from
            ' load carries it. Without Zaldera, no binding exists and the path stays only in the
            ' box.
            BTextEditKorenovyAdresarCP.EditValue = folderDialog.SelectedPath
            BTextEditKorenovyAdresarCP.Focus()
        End If

    End Sub

#End Region

End Class
