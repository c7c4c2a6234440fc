' Runs a DBF import from a chosen folder and shows its progress. On load, the form may overwrite
' the saved source folder in the shared unit of work. The import button commits that unit of work,
' runs the importer and reacts to its Informuj callbacks. It then flags the working parameters and
' records when the import ran. Option Compare Text makes string comparisons in this file
' case-insensitive.
Option Compare Text

Imports ObneDor.EcoSun.Win
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports ObneDor.SelneRix.Data.Fenrevel
Imports ObneDor.Fw.Win

Namespace Global.ObneDor.SelneRix.Win
''' <summary>
''' Import Dbf do oddelovacov2, cis
''' </summary>
''' <remarks></remarks>
Public Class ImportDbf
    Inherits bXtraForm

    ''' <summary>
    ''' One unit of work is shared by load, import and close, so edits made on load are saved only
    ''' when one of those commits.
    ''' </summary>
    Private uow As New UnitOfWorkSelneRix(Me.AplikaciaData)

    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reads the first global settings record and replaces its saved folder with the current
    ''' environment's VFPPath. This happens only if both values are non-empty.
    ''' </summary>
    Private Sub ImportDbf_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim xpc As New XPCollectionSun(uow, GetType(tNastaveniaSelneRixGlobal))
        Dim hodnota = DirectCast(xpc(0), tNastaveniaSelneRixGlobal)

        If Not String.IsNullOrEmpty(hodnota.VfpEcoSunAdresar) Then
            If Not String.IsNullOrEmpty(Me.AplikaciaData.AktualneDatoveProstredie.VFPPath) Then
                hodnota.VfpEcoSunAdresar = Me.AplikaciaData.AktualneDatoveProstredie.VFPPath
            End If
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportAktualneObdobie.Click
        ' Commits first so any folder path changed on load is stored before the importer runs.
        uow.CommitChanges()

        Dim imp As New ObneDor.EcoSun.Data.Fenrevel.ImportDBF(AplikaciaWin.AplikaciaData)
        imp.RozlisenieCennika = Me.BTextEditRozlisenie.EditValue.ToString
        ' The handler is attached only for the Import call so the form stops receiving callbacks
        ' once the import returns.
        AddHandler imp.Informuj, AddressOf InformujPriImporteZWinFENREVEL
        imp.Import(Me.BButtonAdresaDbf.EditValue.ToString)
        RemoveHandler imp.Informuj, AddressOf InformujPriImporteZWinFENREVEL

        Dim xpc As New XPCollectionSun(uow, GetType(tPamPracovneParametre))

        ' The import-done flag is set and saved only when a working-parameters record exists.
        If xpc.Count > 0 Then
            Dim hodnota = DirectCast(xpc(0), tPamPracovneParametre)
            hodnota.ImportAktualneObdobie = True

            uow.CommitChanges()
        End If

        ' Stores the application year and today's date, formatted dd.MM.yyyy, as text.
        AplikaciaData.NastaveniaFw.Global.ImportWinPAMAktualnyRok = $"rok {AplikaciaData.ROT.AppRok.Rok} (spustené : {Today:dd.MM.yyyy})"


    End Sub

    ''' <summary>
    ''' Maps importer status codes to UI actions: 0 gives a warning, 1 gives a notice, -1 opens the
    ''' splash for infopocet steps, -3 advances it, -2 closes it and logs, and -4 only logs.
    ''' </summary>
    Sub InformujPriImporteZWinFENREVEL(info1 As String, info2 As String, info3 As String, infoValue As Integer, infopocet As Integer)


        Select Case infoValue
            Case 0
                ObneDor.Fw.Win.Info.Vystraha(info1, info2, info3)

            Case 1
                ObneDor.Fw.Win.Info.Oznam(info1, info2, info3)

            Case -1
                AplikaciaWin.SplashInit(infopocet, info1, String.Empty, String.Empty, True, False)

            Case -3
                AplikaciaWin.SplashUpdate(info1, String.Empty, infopocet, False)

            Case -2
                AplikaciaWin.SplashClose(False)
                ' Empty messages are skipped so the log gets no blank lines.
                If Not String.IsNullOrEmpty(info1) Then
                    Me.BMemoEditImport.Text += info1 & vbCrLf
                End If

            Case -4
                If Not String.IsNullOrEmpty(info1) Then
                    Me.BMemoEditImport.Text += info1 & vbCrLf
                End If

        End Select

    End Sub

    Private Sub BButtonAdresaDbf_EditValueChanged(sender As Object, e As ButtonPressedEventArgs) Handles BButtonAdresaDbf.ButtonClick
        Dim folderBrowser As New System.Windows.Forms.FolderBrowserDialog
        ' Make the root folder My Computer. 
        folderBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        ' The dialog starts at the current path, and the field changes only on OK.
        folderBrowser.SelectedPath = Me.BButtonAdresaDbf.Text

        ' Show the dialog 
        Dim dr As System.Windows.Forms.DialogResult = folderBrowser.ShowDialog

        ' If the OK button was clicked, then 
        ' display the path selected 
        If (dr = System.Windows.Forms.DialogResult.OK) Then
            Me.BButtonAdresaDbf.Text = folderBrowser.SelectedPath
        End If
    End Sub

    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        ' Saves pending settings changes before closing.
        uow.CommitChanges()
        Me.Close()
    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        SpolFun.DetectVFPOLEDB(False)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim v As String = DirectCast(sender, DevExpress.XtraLayout.LayoutControl).LayoutVersion
        ' When the control's layout version differs from the one stored with the saved layout, the
        ' default layout is restored instead of the old one.
        If e.PreviousVersion <> v Then
            BLayoutControl1.RestoreDefaultLayout()
        End If
    End Sub
End Class
End Namespace
