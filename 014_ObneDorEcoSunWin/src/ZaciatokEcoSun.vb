' Startup form that sets up the application's own organization in one of two ways, chosen by a
' radio group: a new organization edited in a dialog, or an import from VFP data found on a local
' drive. For the import, choosing the mode scans the drives into the disk combo, and choosing a
' disk reads that disk's firma.dbf into the company combo. The Create button runs the chosen path
' and closes the form with Yes for a new organization or OK for an import, but only when an own
' organization then exists. Closing with Cancel asks for confirmation. Option Compare Text makes
' every string "=" in this file case-insensitive.
Option Compare Text

Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.ImportVfp
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Imports System.IO
Imports System.Data.OleDb

''' <summary>
''' Inicializačná obrazovka aplikácie
''' </summary>
Public Class ZaciatokEcoSun

#Region " DRIEDENE TRIEDY"

    ''' <summary>
    ''' Drieda na inicializáciu Comboboxov pre načítanie firiem z VFP dát
    ''' </summary>
    Private Class clsComboFirmaItem
        ''' <summary>
        ''' Disk is a two-character drive such as "C:", and Kod and Nazov are the trimmed kod_firmy
        ''' and naz_firmy values of one firma.dbf row.
        ''' </summary>
        Public Property Disk As String
        Public Property Kod As String
        Public Property Nazov As String

        Public ReadOnly Property Cesta As String
            Get
                ' Either part missing gives an empty path rather than a half-built one. Example:
                ' Disk "C:" and Kod "01" give "C:\ObneDorW\Data\Firma01\", with a trailing
                ' backslash.
                If Disk.IsEmpty Or Kod.IsEmpty Then Return String.Empty
                Return $"{Disk}\ObneDorW\Data\Firma{Kod}\"
            End Get
        End Property

        ''' <summary>
        ''' This text is what the company combo shows; Kod "01" and Nazov "Alfa" display as "01 -
        ''' Alfa".
        ''' </summary>
        Public Overrides Function ToString() As String
            Return $"{Kod} - {Nazov}"
        End Function
    End Class


#End Region

#Region " VRÁTENIE DATABÁZOVÝCH OBJETOV"

    ''' <summary>
    ''' Vráti aplikačné dáta, pretypované na Eco.Sun dáta
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            ' DirectCast throws InvalidCastException if the application data is not the EcoSun
            ' type.
            Return DirectCast(Me.AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Private ReadOnly Property AWE() As AplikaciaWinEcoSun
        Get
            Return DirectCast(Me.AplikaciaWin, AplikaciaWinEcoSun)
        End Get
    End Property

#End Region

    ''' <summary>
    ''' Set only by the constructor that takes the main window; the parameterless constructor leaves
    ''' it Nothing.
    ''' </summary>
    Private MDI As frmMDIEcoSunMain

#Region " KONŠTRUKTOR"

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal pMDI As frmMDIEcoSunMain)
        ' The base form is built from the main window's EcoSun application object before the
        ' designer components exist.
        MyBase.New(pMDI.AplikaciaWinEcoSun)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        MDI = pMDI
        Me.Icon = pMDI.Icon
    End Sub

#End Region

#Region " ROZHRANIA"

    ''' <summary>
    ''' Vytvorenie novej vlastnej organizácie pre potreby použitia aplikácie EcoSun
    ''' </summary>
    Private Function VytvorNovuVlastnuOrganizaciu() As Boolean
        ' The new organization lives in its own unit of work, so a cancel can discard it without
        ' touching other data.
        Dim Param As New EditDetailParametre
        Dim Uow As New Data.UnitOfWorkEcoSun(Me.ADE)

        Dim Org As New tOrganizacia(Uow)
        ' Marked as modified so the unit of work treats the still-empty object as a change.
        Org.SetModified()
        Param.EditMod = EditMod.Novy
        Param.EditObjectType = GetType(tOrganizacia)
        Param.EditObject = Org
        Param.UseMyUow = True
        Param.AplikaciaWin = Me.AWE
        ' The dialog gets the same unit of work that owns Org, so its edits land where the commit
        ' or rollback below applies.
        Param.Uow = Uow

        Dim Dlg As New EditOrganizaciaN(Param)
        Dim Rslt = Dlg.ShowDialog

        ' Ok stays False unless the dialog returns OK and the full validation passes.
        Dim Ok As Boolean
        If Rslt = Windows.Forms.DialogResult.OK Then
            Org.EditMod = True
            Ok = Uow.Validacia(eUowValidacia.Všetko)
        End If

        If Ok Then
            Uow.CommitChanges()
            ' The organization is looked up again by Oid in the global settings' unit of work, so
            ' the stored reference belongs to that unit of work rather than to Uow.
            Me.ADE.Nastavenia.Global.VlastnaOrganizacia = Me.ADE.Nastavenia.Global.Uow.FindObjectByOid(Of tOrganizacia)(Org.Oid)
            Me.ADE.Nastavenia.Global.SaveAndCommit()
        Else
            ' On cancel or failed validation nothing from this dialog is saved.
            Uow.RollbackTransaction()
        End If

        ' This reports whether any own organization is set, so one set earlier also counts as
        ' success after a cancelled dialog.
        Return Not Me.ADE.Nastavenia.Global.VlastnaOrganizacia Is Nothing

    End Function

    ''' <summary>
    ''' Vyplní objekty nastavenie, pripadne databázu licenciami
    ''' </summary>
    Private Function ImportujVlastnuOrganizaciu() As Boolean
        Dim FirmaItem As clsComboFirmaItem = TryCast(Me.BComboBoxEditFirma.SelectedItem, clsComboFirmaItem)
        ' No selected company means no import and no change to settings.
        If FirmaItem Is Nothing Then Return False

        Dim ImportParam = New ImportVfpEcosunParametre With {.Cesta = FirmaItem.Cesta}
        Dim ImpNet = New ImpNetRozne With {.NavratOid = Guid.NewGuid}
        ' The importer steps run in this order, and Using disposes the importer even if a step
        ' throws.
        Using Importer As New ImportVfpEcosun(Me.ADE, ImportParam)
            Importer.Inicializuj()
            Importer.ImportInstal(ImpNet)
            Importer.ImportLicencii()
            Importer.KoniecImportu()
        End Using

        ' The VFP folder is stored only after every import step has finished without an exception.
        Me.ADE.Nastavenia.Global.VfpEcoSunAdresar = FirmaItem.Cesta
        Me.ADE.Nastavenia.Global.SaveAndCommit()

        ' Licences are derived from the company folder's subfolders after the import has run.
        NastavLicenciePodlaAplikacii(FirmaItem.Disk, FirmaItem.Kod)

        ' Success depends on the import having set the own organization.
        Return Not Me.ADE.Nastavenia.Global.VlastnaOrganizacia Is Nothing
    End Function

    ''' <summary>
    ''' Vyplní ComboBox dostupnými diskami, na ktoré sa dá napojiť pre hľadanie VFP dát
    ''' </summary>
    Private Sub NacitajDisky()
        Me.BComboBoxEditDisk.Properties.Items.Clear()

        Dim Info As DirectoryInfo
        Dim FileInfo As FileInfo
        For Each Disk As System.IO.DriveInfo In My.Computer.FileSystem.Drives
            ' DriveInfo.Name has a trailing backslash, so drive "C:\" gives "C:\ObneDorW\Data".
            Info = New IO.DirectoryInfo($"{Disk.Name}ObneDorW\Data")
            If Info.Exists Then
                FileInfo = New IO.FileInfo(IO.Path.Combine(Info.FullName, "firma.dbf"))

                If FileInfo.Exists Then
                    ' Keeping only "C:" matches how NacitajFirmy and Cesta add their own
                    ' backslash.
                    Me.BComboBoxEditDisk.Properties.Items.Add(Disk.Name.Substring(0, 2))
                End If
            End If
        Next

        If Me.BComboBoxEditDisk.Properties.Items.Count > 0 Then
            ' Selecting the first drive changes the edit value, which loads its companies through
            ' BComboBoxEditDisk_EditValueChanged.
            Me.BComboBoxEditDisk.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Načíta firmy z daného adresára/disku a vyplní ComboBox pre ich výber
    ''' </summary>
    Private Sub NacitajFirmy(pDisk As String)
        Dim Chyba As String = String.Empty
        Me.BComboBoxEditFirma.Properties.Items.Clear()

        Dim FirmaInfo = New IO.FileInfo($"{pDisk}\ObneDorW\Data\firma.dbf")
        If Not FirmaInfo.Exists Then Return

        ' The VFP OLE DB provider uses the data folder as its source, and the query names the
        ' table by its full path.
        Dim ConnString = $"Provider=VFPOLEDB.1;Data Source={FirmaInfo.DirectoryName}"
        Dim QueryString = $"SELECT naz_firmy, kod_firmy FROM {FirmaInfo.FullName} ORDER BY kod_firmy"
        Dim Conn As New OleDbConnection(ConnString)
        Dim Adapter As New OleDbDataAdapter(QueryString, Conn)
        Dim Data As New DataSet
        ' A read failure is shown to the user and leaves the company combo empty.
        Try
            Adapter.Fill(Data, "firma")
        Catch ex As Exception
            Chyba = ex.Message
        End Try
        If Not Chyba.IsEmpty Then
            Info.Zakaz("Nie je možné načítať zoznam VFP firiem!", Chyba)
            Return
        End If

        Dim Tabulka As DataTable = Data.Tables("firma")
        For Each RiadokFirmy As DataRow In Tabulka.Rows
            ' Values are trimmed because VFP character fields come back padded to their width.
            Dim FirmaItem As New clsComboFirmaItem With {.Disk = pDisk,
                                                         .Kod = RiadokFirmy("kod_firmy").ToString().Trim(),
                                                         .Nazov = RiadokFirmy("naz_firmy").ToString().Trim()}
            Me.BComboBoxEditFirma.Properties.Items.Add(FirmaItem)
        Next

        If Me.BComboBoxEditFirma.Properties.Items.Count > 0 Then
            Me.BComboBoxEditFirma.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Each recognised subfolder of the company folder switches on one application licence with
    ''' count 1, limit 2000 and the LightHosted type, and other folders are ignored. If the company
    ''' folder is missing, nothing is saved; otherwise the licences are saved once at the end, even
    ''' when no folder matched.
    ''' </summary>
    Private Sub NastavLicenciePodlaAplikacii(pDisk As String, pKod As String)
        Dim FirmaAdresar = New IO.DirectoryInfo($"{pDisk}\ObneDorW\Data\Firma{pKod}")
        If Not FirmaAdresar.Exists Then Return

        For Each FirmaSubAdresar In FirmaAdresar.GetDirectories
            ' The comparison ignores case both through ToLower and through Option Compare Text.
            If FirmaSubAdresar.Name.ToLower = "oasisw" Then
                Me.ADE.Licencie.AppFENREVEL = True
                Me.ADE.Licencie.AppFENREVELPocet = 1
                Me.ADE.Licencie.AppFENREVELLimit = 2000
                Me.ADE.Licencie.AppFENREVELLicencia = eTypLicencieFENREVEL.LightHosted
                ' Finding the FENREVEL folder also enables the invoice module.
                Me.ADE.Licencie.ModFENREVELFaktury = True
            End If
            If FirmaSubAdresar.Name.ToLower = "shopw" Then
                Me.ADE.Licencie.AppSHOP = True
                Me.ADE.Licencie.AppSHOPPocet = 1
                Me.ADE.Licencie.AppSHOPLimit = 2000
                Me.ADE.Licencie.AppSHOPLicencia = eTypLicencieSHOP.LightHosted
            End If
            If FirmaSubAdresar.Name.ToLower = "puw" Then
                Me.ADE.Licencie.AppPU = True
                Me.ADE.Licencie.AppPUPocet = 1
                Me.ADE.Licencie.AppPULimit = 2000
                Me.ADE.Licencie.AppPULicencia = eTypLicenciePU.LightHosted
            End If
            If FirmaSubAdresar.Name.ToLower = "juw" Then
                Me.ADE.Licencie.AppJU = True
                Me.ADE.Licencie.AppJUPocet = 1
                Me.ADE.Licencie.AppJULimit = 2000
                Me.ADE.Licencie.AppJULicencia = eTypLicencieJU.LightHosted
            End If
            If FirmaSubAdresar.Name.ToLower = "pamw" Then
                Me.ADE.Licencie.AppPam = True
                Me.ADE.Licencie.AppPamPocet = 1
                Me.ADE.Licencie.AppPamLimit = 2000
                Me.ADE.Licencie.AppPamLicencia = eTypLicenciePam.LightHosted
            End If
        Next

        Me.ADE.Licencie.SaveAndCommit()

    End Sub
#End Region

#Region "UDALOSTI"

    Private Sub ZaciatokEcoSun_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
    End Sub

    Private Sub ZaciatokEcoSun_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a Cancel result asks; the Yes or OK set by the Create button closes without a
        ' question.
        If Me.DialogResult <> Windows.Forms.DialogResult.Cancel Then Return

        If Not Info.Yn("Nastavenie nie je dokončené, skutočne zatvoriť úvodnú inicializáciu?") Then
            ' Cancelling the close keeps the setup form open.
            e.Cancel = True
        End If
    End Sub

    Private Sub BSimpleButtonZrusit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZrusit.Click
        ' For a modal form, Close leaves DialogResult as Cancel, so FormClosing asks for
        ' confirmation.
        Me.Close()
    End Sub

    Private Sub BSimpleButtonVytvorit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonVytvorit.Click
        Dim Ok As Boolean
        Dim Rslt As DialogResult
        ' Value 0 creates a new organization and 1 imports one; any other value leaves Ok False,
        ' so the form stays open.
        Select Case Convert.ToInt32(Me.BRadioGroupAko.EditValue)
            Case 0
                Ok = Me.VytvorNovuVlastnuOrganizaciu
                ' Yes and OK let the caller tell which path produced the organization.
                Rslt = DialogResult.Yes
            Case 1
                Ok = Me.ImportujVlastnuOrganizaciu
                Rslt = DialogResult.OK
        End Select

        ' On failure the form stays open so the user can retry or switch mode.
        If Not Ok Then Return

        Me.DialogResult = Rslt
        Me.Close()
    End Sub

    Private Sub BRadioGroupAko_EditValueChanged(sender As Object, e As EventArgs) Handles BRadioGroupAko.EditValueChanged
        Select Case Convert.ToInt32(Me.BRadioGroupAko.EditValue)
            Case 0
                Me.BSimpleButtonVytvorit.Text = "Vytvoriť novú vlastnú organizáciu"
                Me.BLayoutControlItemDisk.ContentVisible = False
                Me.BLayoutControlItemFirma.ContentVisible = False
            Case 1
                Me.BSimpleButtonVytvorit.Text = "Načítať z VFP dát"
                Me.BLayoutControlItemDisk.ContentVisible = True
                Me.BLayoutControlItemFirma.ContentVisible = True
                ' The drives are scanned again each time import mode is chosen, which also clears
                ' the previous list.
                Me.NacitajDisky()
        End Select
    End Sub

    Private Sub BComboBoxEditDisk_EditValueChanged(sender As Object, e As EventArgs) Handles BComboBoxEditDisk.EditValueChanged
        ' The selected drive, such as "C:", reloads the company list.
        Me.NacitajFirmy(Me.BComboBoxEditDisk.EditValue.ToString)
    End Sub


#End Region

End Class
