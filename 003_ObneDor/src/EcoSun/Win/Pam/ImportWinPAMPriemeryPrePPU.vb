' Imports WinPAM averages for compensation for the application's current year. On load the form
' makes sure a tPamPracovneParametre record exists and binds its CestaVFPPam path to the folder
' button, so the chosen WinPAM folder is kept in that record. The folder button sets a new path
' only if the folder contains pamw\subor\kmen.dbf. The run button saves the record, passes the
' path to ImportMzdovychUdajov and forwards its Informuj events to message boxes and the splash
' screen.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class ImportWinPAMPriemeryPrePPU
    Inherits Fw.Win.bXtraForm


    ''' <summary>
    ''' One unit of work shared by the load, folder and run handlers, so the path bound on load is
    ''' committed by the run button.
    ''' </summary>
    Dim uow As UnitOfWorkEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)

        MyBase.New(lAplikaciaWin)

        uow = New UnitOfWorkEcoSun(AplikaciaData)

        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte všetky inicializácie potrebné po volaní InitializeComponent().

    End Sub

    Private Sub ImportWinPAMPriemeryPrePPU_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        BTextEditRok.Text = CInt(AplikaciaData.ROT.AppRok.Rok).ToString
        BTextEditRok.Enabled = False
        Dim xpc As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        ' With no parameter record yet, an empty one is created and committed so the binding below
        ' has a record to attach to.
        If xpc.Count = 0 Then
            Dim Param As New tPamPracovneParametre(uow)
            Param.CestaVFPPam = ""
            uow.CommitChanges()
        End If
        Dim xpcParam As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        ' When several records exist, only the first one is used.
        Dim Parameter As tPamPracovneParametre = xpcParam.Object(0)

        BButtonAdresaWinPAM.DataBindings.Add(New Binding("EditValue", Parameter, tPamPracovneParametre.Fields.CestaVFPPam.PropertyName))



    End Sub


    Private Sub BButtonAdresaWinPAM_EditValueChanged(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonAdresaWinPAM.ButtonClick
        Dim lDialog = New FolderBrowserDialog
        lDialog.RootFolder = System.Environment.SpecialFolder.MyComputer

        If String.IsNullOrEmpty(lDialog.SelectedPath) Then
            If My.Computer.FileSystem.DirectoryExists("\obnedorw\data") Then lDialog.SelectedPath = (New System.IO.FileInfo("\obnedorw\data")).FullName
        Else
            lDialog.SelectedPath = BButtonAdresaWinPAM.Text
        End If
        Dim LDialogResult = lDialog.ShowDialog

        If LDialogResult = DialogResult.OK Then
            ' For example, choosing D:\data checks for D:\data\pamw\subor\kmen.dbf.
            Dim laloha = String.Format("{0}\pamw\subor\kmen.dbf", lDialog.SelectedPath)
            If Not My.Computer.FileSystem.FileExists(laloha) Then
                ObneDor.Fw.Win.Info.Zakaz(ml_string(329, "Vybrali ste nesprávny priečinok pre WinPAM DBF!"), ml_string(330, "Neexistuje ") & laloha)
            Else
                BButtonAdresaWinPAM.Text = lDialog.SelectedPath
            End If
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Saves the bound parameter record, so the chosen folder is shown again the next time the
        ' form opens.
        uow.CommitChanges()
        Dim importer = New ImportMzdovychUdajov(Me.AplikaciaWin.AplikaciaData)
        AddHandler importer.Informuj, AddressOf InformujPriImportePriemerovNaNahradu
        If CBool(BCheckEditQodmeny.EditValue) Then
            importer.importPriemerovNaNahradu(BButtonAdresaWinPAM.EditValue.ToString, True)
        Else
            importer.importPriemerovNaNahradu(BButtonAdresaWinPAM.EditValue.ToString, False)
        End If
        RemoveHandler importer.Informuj, AddressOf InformujPriImportePriemerovNaNahradu
        AplikaciaData.NastaveniaFw.Global.ImportWinPAMPriemeryNaNahradu = "celý rok " & AplikaciaData.ROT.AppRok.Rok
        Me.Close()
    End Sub

    Public Sub InformujPriImportePriemerovNaNahradu(ByVal info1 As String, ByVal info2 As String, info3 As String, ByVal infoValue As Integer, infopocet As Integer)

        ' Codes 0 and 1 show a warning or a notice, -1 opens the splash with infopocet as its
        ' count, -3 updates it and -2 closes it; other codes are ignored.
        Select Case infoValue
            Case 0
                ObneDor.Fw.Win.Info.Vystraha(info1, info2, info3)
            Case 1
                ObneDor.Fw.Win.Info.Oznam(info1, info2, info3)
            Case -1
                ObneDor.Fw.Win.AplikaciaWin.SplashInit(infopocet, info1, "", "", True, False)
            Case -3
                ObneDor.Fw.Win.AplikaciaWin.SplashUpdate(info1, "", infopocet, False)
            Case -2
                ObneDor.Fw.Win.AplikaciaWin.SplashClose(False)
        End Select
    End Sub
End Class
End Namespace
