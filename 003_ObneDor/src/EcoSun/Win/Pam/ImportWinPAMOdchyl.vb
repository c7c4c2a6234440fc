' Lets the user choose a WinPAM data folder and import payroll deviations from it for one month or
' the whole year. On load, the year and month are filled from the application's current period. If
' no tPamPracovneParametre record exists, one is created, and the folder editor is bound to the
' first record. The folder button accepts only folders that contain the WinPAM DBF file. The run
' button saves the path, runs ImportMzdovychUdajov with its progress callbacks routed to splash
' and message windows, records what was imported in the global settings, and closes the form.
Imports System.Security.Permissions
Imports System.Security
Imports DevExpress.XtraEditors.Controls

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.EcoSun.Data
Imports ObneDor.Data

Namespace EcoSun.Win.Pam

Public Class ImportWinPAMOdchyl

    ''' <summary>
    ''' One unit of work holds the bound parameters record, so committing it saves any path the user
    ''' edited.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        uow = New UnitOfWorkEcoSun(AplikaciaData)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub ImportWinPAMOdchyl_Load(sender As Object, e As EventArgs) Handles Me.Load
        BTextEditRok.Text = CInt(AplikaciaData.ROT.AppRok.Rok).ToString
        BEnumGridLookUpEditMesiac.SetParams(Nothing, Nothing, GetType(enumObdobieMesiac), False)
        BEnumGridLookUpEditMesiac.EditValue = AplikaciaData.ROT.Obdobie

        Dim tPamPracovneParametreKol As XPCollectionSun
        tPamPracovneParametreKol = New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        ' The empty record is created and committed only when none exists, so the second
        ' collection always has an item at index 0.
        If tPamPracovneParametreKol.Count = 0 Then
            Dim tPamPracovneParametreX As New tPamPracovneParametre(uow)
            tPamPracovneParametreX.CestaVFPPam = String.Empty
            uow.CommitChanges()
        End If
        Dim tPamPracovneParametreKol2 As XPCollectionSun
        tPamPracovneParametreKol2 = New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        Dim tPamPracovneParametreStatic = DirectCast(tPamPracovneParametreKol2(0), tPamPracovneParametre)
        ' The binding writes editor changes into CestaVFPPam, but they are stored only when the
        ' unit of work is committed.
        BButtonAdresaWinPAM.DataBindings.Add(New Binding("EditValue", tPamPracovneParametreStatic, tPamPracovneParametre.Fields.CestaVFPPam.PropertyName))
    End Sub

    Private Sub BButtonAdresaWinPAM_EditValueChanged(ByVal sender As System.Object, ByVal e As ButtonPressedEventArgs) Handles BButtonAdresaWinPAM.ButtonClick
        Dim fbd As New FolderBrowserDialog()
        fbd.RootFolder = Environment.SpecialFolder.MyComputer


        ' With no path yet, the dialog starts in \obnedorw\data on the current drive if that
        ' folder exists.
        If String.IsNullOrEmpty(BButtonAdresaWinPAM.Text) Then
            If My.Computer.FileSystem.DirectoryExists("\obnedorw\data") Then fbd.SelectedPath = New IO.FileInfo("\obnedorw\data").FullName
        Else
            fbd.SelectedPath = BButtonAdresaWinPAM.Text
        End If

        Dim Vysledok = fbd.ShowDialog()
        If Vysledok = Windows.Forms.DialogResult.OK Then
            ' Selecting C:\WinPam checks for C:\WinPam\pamw\subor\kmen.dbf; if it is missing, a
            ' blocking message names that path and the editor text stays unchanged.
            Dim PAMDbf As String = $"{fbd.SelectedPath}\pamw\subor\kmen.dbf"
            If Not My.Computer.FileSystem.FileExists(PAMDbf) Then
                Info.Zakaz(MLString.ml_string(329, "Vybrali ste nesprávny priečinok pre WinPAM DBF!"), MLString.ml_string(330, "Neexistuje ") & PAMDbf)
            Else
                BButtonAdresaWinPAM.Text = fbd.SelectedPath
            End If
        End If

    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As Object, e As EventArgs) Handles BSimpleButton1.Click

        ' The commit comes first, so the chosen path is saved before the import reads it.
        uow.CommitChanges()
        Dim importUdajov As New ImportMzdovychUdajov(AplikaciaWin.AplikaciaData)


        ' The handler is attached only for the duration of this import call.
        AddHandler importUdajov.Informuj, AddressOf InformujPriImporteOdchylok
        importUdajov.import(BButtonAdresaWinPAM.EditValue.ToString, CInt(BEnumGridLookUpEditMesiac.EditValue), CBool(BCheckEditAktualneObdobie.EditValue))
        RemoveHandler importUdajov.Informuj, AddressOf InformujPriImporteOdchylok

        ' A chosen month is stored as the month value, a slash and the year; with no month, "celý
        ' rok" and the year are stored.
        If DataSpolFun.MaHodnotu(BEnumGridLookUpEditMesiac.EditValue) Then
            AplikaciaData.NastaveniaFw.Global.ImportWinPAMOdchylky = CStr(BEnumGridLookUpEditMesiac.EditValue) & "/" & AplikaciaData.ROT.AppRok.Rok
        Else
            AplikaciaData.NastaveniaFw.Global.ImportWinPAMOdchylky = "celý rok " & AplikaciaData.ROT.AppRok.Rok
        End If

        Me.Close()
    End Sub

    Public Sub InformujPriImporteOdchylok(ByVal info1 As String,
                        ByVal info2 As String, info3 As String,
                        ByVal infoValue As Integer, ByVal infopocet As Integer)

        ' -1 opens the splash with infopocet steps, -3 updates it, -2 closes it, 0 shows a warning
        ' and 1 shows a notice; -4 and any other code are ignored.
        Select Case infoValue
            Case -1
                AplikaciaWin.SplashInit(infopocet, info1, String.Empty, String.Empty, True, False)
            Case -3
                AplikaciaWin.SplashUpdate(info1, String.Empty, infopocet, False)
            Case -2
                AplikaciaWin.SplashClose(False)

            Case 0
                Info.Vystraha(info1, info2, info3)
            Case 1
                Info.Oznam(info1, info2, info3)
            Case -4
        End Select

    End Sub


End Class

End Namespace
