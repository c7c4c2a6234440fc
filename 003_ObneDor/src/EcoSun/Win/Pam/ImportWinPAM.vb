' Imports WinPAM payroll data from a chosen DBF folder by handing the folder path to
' ImportMzdovychUdajov. On load the form makes sure a tPamPracovneParametre record exists, binds
' its stored folder path to the path editor, and prepares the fixed import year and an optional
' month range. Both import buttons follow the same order: commit the form's unit of work, create
' an importer, attach InformujPriImporteZWinPAM to its Informuj event, run the import, and detach
' the handler. After a run they set ImportAktualneObdobie on the parameter record, which enables
' the past-periods group. The past-years button first calls ZistiAktualnyRok to decide whether the
' import may run.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.ImportMzdovychUdajov
Imports DevExpress.XtraEditors.Controls
Imports Microsoft.VisualBasic.FileIO

Namespace EcoSun.Win.Pam
Public Class ImportWinPAM

    Inherits bXtraForm
    ''' <summary>
    ''' Shared by every handler; the bound parameter record lives here, so each button commits it
    ''' first and an edited path is saved before the import reads it.
    ''' </summary>
    Dim uow As New UnitOfWorkEcoSun(AplikaciaData)


    Public Sub New(lAplikaciaWin As AplikaciaWin)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
    End Sub

    Private Sub ImportWinPAM_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim xpccekote As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        ' With no parameter record yet, one is created with an empty path and committed, so the
        ' index 0 reads below find a record.
        If xpccekote.Count = 0 Then
            Dim pam As New tPamPracovneParametre(uow)
            pam.CestaVFPPam = String.Empty
            uow.CommitChanges()
        End If
        Dim xpc As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        Dim xpcGlobalParams = New XPCollectionSun(uow, GetType(tNastaveniaEcoSunGlobal))
        ' Index 0 needs at least one global settings record to exist.
        Dim nastaveniaEcoSunGlobal = DirectCast(xpcGlobalParams(0), tNastaveniaEcoSunGlobal)
        Dim pamParams = DirectCast(xpc(0), tPamPracovneParametre)
        Dim mozeRegistry As Boolean = True
        ' Path defaults apply only when the global VFP folder is set. A non-empty VFPPath from the
        ' current data environment overwrites it, and an empty PAM path then takes it. Nothing is
        ' committed here; the next button commit saves these values.
        If Not String.IsNullOrEmpty(nastaveniaEcoSunGlobal.VfpEcoSunAdresar) Then
            If Not String.IsNullOrEmpty(AplikaciaData.AktualneDatoveProstredie.VFPPath) Then
                nastaveniaEcoSunGlobal.VfpEcoSunAdresar = AplikaciaData.AktualneDatoveProstredie.VFPPath
            End If
            If String.IsNullOrEmpty(pamParams.CestaVFPPam) Then
                pamParams.CestaVFPPam = nastaveniaEcoSunGlobal.VfpEcoSunAdresar
            End If
        End If

        ' Two-way binding, so typing or browsing a folder writes straight into
        ' pamParams.CestaVFPPam.
        BButtonAdresaWinPAM.DataBindings.Add(New Binding("EditValue", pamParams, tPamPracovneParametre.Fields.CestaVFPPam.PropertyName))


        ' The past-periods group becomes usable only after some import has set
        ' ImportAktualneObdobie.
        If pamParams.ImportAktualneObdobie Then
            LCGroupMinule.Enabled = True
        Else
            LCGroupMinule.Enabled = False
        End If

        ' The year list holds only the application year and is read-only, so imports always target
        ' that year.
        RokImportu.Properties.Items.Add(AplikaciaData.ROT.AppRok.Rok)
        RokImportu.EditValue = AplikaciaData.ROT.AppRok.Rok
        RokImportu.Properties.ReadOnly = True

        BCheckEditVybrateObdobie.EditValue = False

        BEnumGridLookUpEditMesiacOd.SetParams(Nothing, Nothing, GetType(enumObdobieMesiac), False)
        BEnumGridLookUpEditMesiacDo.SetParams(Nothing, Nothing, GetType(enumObdobieMesiac), False)
        ' The range defaults to month 1 through the current period. The pickers stay hidden until
        ' the checkbox shows them.
        BEnumGridLookUpEditMesiacOd.EditValue = 1
        BEnumGridLookUpEditMesiacDo.EditValue = AplikaciaData.ROT.Obdobie
        LCMesiacOD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        LCMesiacDO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
    End Sub

    ''' <summary>
    ''' With the range checkbox on, only the chosen months are imported; otherwise the whole current
    ''' import runs through import.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonImportAktualneObdobie.Click
        uow.CommitChanges()

        Dim importMzdUdajov As New ImportMzdovychUdajov(AplikaciaWin.AplikaciaData)
        importMzdUdajov.neimportovatZrazky = BCheckEditNeimportovatZrazky.EditValue

        AddHandler importMzdUdajov.Informuj, AddressOf InformujPriImporteZWinPAM
        If BCheckEditVybrateObdobie.Checked Then
            ' For example, from 5 to 3 fails this check. The handler is detached before leaving,
            ' so the importer keeps no reference to the form.
            If CInt(BEnumGridLookUpEditMesiacDo.EditValue) < CInt(BEnumGridLookUpEditMesiacOd.EditValue) Then
                RemoveHandler importMzdUdajov.Informuj, AddressOf InformujPriImporteZWinPAM
                Info.Vystraha("Výber MESIACDO musí nyť rovný, alebo vyšší ako MESIACOD!")
                Exit Sub
            End If

            importMzdUdajov.VykonajImportMinulychObdobi(BButtonAdresaWinPAM.EditValue.ToString, CInt(RokImportu.EditValue), True, CInt(BEnumGridLookUpEditMesiacOd.EditValue), CInt(BEnumGridLookUpEditMesiacDo.EditValue))
        Else
            importMzdUdajov.import(BButtonAdresaWinPAM.EditValue.ToString)
        End If
        RemoveHandler importMzdUdajov.Informuj, AddressOf InformujPriImporteZWinPAM

        Dim XPCPamParameter As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
        If XPCPamParameter.Count > 0 Then
            Dim parameter_1 = DirectCast(XPCPamParameter(0), tPamPracovneParametre)
            parameter_1.ImportAktualneObdobie = True
            uow.CommitChanges()
            LCGroupMinule.Enabled = True
        End If
        ' Stores a text stamp of the imported year and today's date in the global settings.
        AplikaciaData.NastaveniaFw.Global.ImportWinPAMAktualnyRok = $"rok {AplikaciaData.ROT.AppRok.Rok} (spustené : {Today:dd.MM.yyyy})"
    End Sub


    ''' <summary>
    ''' Routes importer notifications by infoValue. 0 shows a warning and 1 a notice. -1 opens the
    ''' splash with infopocet as its count, and -3 updates it. -2 closes the splash and appends
    ''' info1 to the log memo, while -4 only appends. Any other value is ignored.
    ''' </summary>
    Public Sub InformujPriImporteZWinPAM(info1 As String, info2 As String, info3 As String, infoValue As Integer, infopocet As Integer)
        Select Case infoValue
            Case 0
                Info.Vystraha(info1, info2, info3)
            Case 1
                Info.Oznam(info1, info2, info3)
            Case -1
                AplikaciaWin.SplashInit(infopocet, info1, String.Empty, String.Empty, True, False)
            Case -3
                AplikaciaWin.SplashUpdate(info1, String.Empty, infopocet, False)
            Case -2
                AplikaciaWin.SplashClose(False)
                If Not String.IsNullOrEmpty(info1) Then
                    BMemoEditImport.Text &= info1 & vbNewLine
                End If
            Case -4
                If Not String.IsNullOrEmpty(info1) Then
                    BMemoEditImport.Text &= info1 & vbNewLine
                End If
        End Select
    End Sub

    ''' <summary>
    ''' When the editor is empty, browsing starts at \obnedorw\data if that folder exists; otherwise
    ''' it starts at the current path.
    ''' </summary>
    Private Sub BButtonAdresaWinPAM_EditValueChanged(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonAdresaWinPAM.ButtonClick
        Dim fbd As New FolderBrowserDialog
        fbd.RootFolder = Environment.SpecialFolder.MyComputer
        If String.IsNullOrEmpty(BButtonAdresaWinPAM.Text) Then
            If My.Computer.FileSystem.DirectoryExists("\obnedorw\data") Then
                fbd.SelectedPath = New IO.FileInfo("\obnedorw\data").FullName
            End If
        Else
            fbd.SelectedPath = BButtonAdresaWinPAM.Text
        End If
        Dim dr = fbd.ShowDialog
        If dr = DialogResult.OK Then
            ' The folder is accepted only if it holds the WinPAM file kmen.dbf. For example, D:\x
            ' must contain D:\x\pamw\subor\kmen.dbf. A rejected choice shows a blocking message
            ' and keeps the old path.
            Dim test As String = String.Format("{0}\pamw\subor\kmen.dbf", fbd.SelectedPath)
            If Not My.Computer.FileSystem.FileExists(test) Then
                Info.Zakaz(ml_string(329, "Vybrali ste nesprávny priečinok pre WinPAM DBF!"), ml_string(330, "Neexistuje ") & test)
            Else
                BButtonAdresaWinPAM.Text = fbd.SelectedPath
            End If
        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButtonMinuleObdobia.Click
        uow.CommitChanges()


        Dim jeImportMinuleho As Boolean = False
        Dim data As AplikaciaData = AplikaciaWin.AplikaciaData
        Dim zistiRok As Integer = ZistiAktualnyRok(BButtonAdresaWinPAM.EditValue.ToString)
        ' ZistiAktualnyRok returns -1 when no folder is given, so nothing is imported.
        If zistiRok = -1 Then Exit Sub

        ' A result of 1 only warns and imports nothing. A result of 0 runs the past-period import
        ' with the flag False and months 0 and 0, meaning no month range.
        If zistiRok = 1 Then
            jeImportMinuleho = True
            Info.Vystraha("Táto voľba je určená pre import minulých rokov!")
        Else
            jeImportMinuleho = False
            Dim importMzdUdajov As New ImportMzdovychUdajov(data)
            AddHandler importMzdUdajov.Informuj, AddressOf InformujPriImporteZWinPAM
            importMzdUdajov.VykonajImportMinulychObdobi(BButtonAdresaWinPAM.EditValue.ToString, CInt(RokImportu.EditValue), jeImportMinuleho, 0, 0)
            RemoveHandler importMzdUdajov.Informuj, AddressOf InformujPriImporteZWinPAM
            Info.Oznam("Import minulého roka ukončený.")

            Dim XPCPamParameter As New XPCollectionSun(uow, GetType(tPamPracovneParametre))
            If XPCPamParameter.Count > 0 Then
                Dim parameter_1 = DirectCast(XPCPamParameter(0), tPamPracovneParametre)
                parameter_1.ImportAktualneObdobie = True
                uow.CommitChanges()
                LCGroupMinule.Enabled = True
            End If

            ' The stamp is written only when a year value is present.
            If DataSpolFun.MaHodnotu(RokImportu.EditValue) Then
                AplikaciaData.NastaveniaFw.Global.ImportWinPAMMinulyRok = $"rok {CStr(RokImportu.EditValue)} (spustené : {Today:dd.MM.yyyy})"
            End If
        End If

    End Sub

    ''' <summary>
    ''' Commits pending edits, such as the bound path, before closing.
    ''' </summary>
    Private Sub BSimpleButtonKoniec_Click(sender As Object, e As EventArgs) Handles BSimpleButtonKoniec.Click
        uow.CommitChanges()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns -1 for a missing folder, otherwise 1 or 0. Without NetObdobie.xml, it compares the
    ''' application year with the latest start year among the tUctovnyRok records. For example, with
    ''' years starting in 2022 and 2023, an application year of 2023 gives 1 and 2022 gives 0.
    ''' </summary>
    Private Function ZistiAktualnyRok(lAdresa As String) As Integer
        If lAdresa Is Nothing Then
            Info.Vystraha("Nie je vybratý adresár!", "Skontrolujte zadanie na predošlej záložke.")
            Return -1
        End If
        If Not My.Computer.FileSystem.FileExists(lAdresa & "\pamw\ExportEcosunNet\NetObdobie.xml") Then
            Dim xpc As New XPCollectionSun(uow, GetType(tUctovnyRok))
            Dim maxRok As Integer = 0
            For Each xpcItem As tUctovnyRok In xpc
                If maxRok < xpcItem.Zaciatok.Year Then
                    maxRok = xpcItem.Zaciatok.Year
                End If
            Next

            If CInt(AplikaciaWin.AplikaciaData.ROT.AppRok.Rok) = maxRok Then
                Return 1
            Else
                Return 0
            End If

        Else
            Dim xmlDoc = New Xml.XmlDocument
            xmlDoc.Load(lAdresa & "\pamw\ExportEcosunNet\NetObdobie.xml")
            Dim tempRok As Integer = 0
            Dim tempMesiac As Integer = 0
            ' Each child entry's first and second child nodes are read as year and month, with
            ' implicit conversion from text. Only the last entry's values survive the loop.
            For Each polozka As Xml.XmlNode In xmlDoc.DocumentElement.ChildNodes
                tempRok = polozka.ChildNodes(0).InnerXml
                tempMesiac = polozka.ChildNodes(1).InnerXml
            Next
            If CInt(AplikaciaWin.AplikaciaData.ROT.AppRok.Rok) = tempMesiac Then
                Return 1
            Else
                Return 0
            End If
        End If

    End Function

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        SpolFun.DetectVFPOLEDB(False)
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim layoutControl = DirectCast(sender, bLayoutControl)
        Dim currentVerson As String = layoutControl.LayoutVersion
        ' When the saved layout's version differs from the control's current LayoutVersion, the
        ' default layout is restored instead of applying the stale saved one.
        If e.PreviousVersion <> currentVerson Then BLayoutControl1.RestoreDefaultLayout()
    End Sub

    ''' <summary>
    ''' Beyond showing or hiding the month pickers, the checkbox's Checked state also selects the
    ''' range path in the current-year import.
    ''' </summary>
    Private Sub BCheckEditVybrateObdobie_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckEditVybrateObdobie.EditValueChanged
        If BCheckEditVybrateObdobie.Checked Then
            LCMesiacOD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LCMesiacDO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LCMesiacOD.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LCMesiacDO.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub
End Class
End Namespace
