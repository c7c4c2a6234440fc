' A settings panel for mobile applications. On load it creates its own unit of work, fills a
' lookup with every tMobilnaAplikacia record and binds three address text boxes to
' NastaveniaFwGlobal, so edits go straight into those global settings. The lookup's position is
' saved to NastaveniaFwGlobal.LastSelectedApp and restored from it on the next load. Address edits
' pass through MakeAddressCorection and ValidateUrl, which share the _validating flag and one info
' label. The test buttons open the entered addresses in a browser.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Text.RegularExpressions
Imports System.IO

Public Class parMobilneAplikacie
    Inherits _parEcoSun
    ''' <summary>
    ''' Created in the Load handler from the unit-of-work type given by the application data, so it
    ''' is Nothing until the panel has loaded. NastavLookUp queries through it.
    ''' </summary>
    Private lUow As UnitOfWorkSun
    Public Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Reports the panel as valid unconditionally, so the address messages never block acceptance.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    ''' <summary>
    ''' _loaded stops the lookup's change handler from overwriting LastSelectedApp while
    ''' NastavLookUp sets the initial value. _validating stops InputValueChanged from re-entering
    ''' MakeAddressCorection when that method assigns to the edit.
    ''' </summary>
    Private _loaded As Boolean, _validating As Boolean
    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If Not DesignMode Then
            ' Order matters here: the unit of work must exist before NastavLookUp queries. _loaded
            ' is set only after the initial selection, so that selection is not written back as a
            ' user choice.
            lUow = CType(Activator.CreateInstance(ParentFormEcoSun.AplikaciaData.SpolocneAppData.TypUow, ParentFormEcoSun.AplikaciaData), UnitOfWorkSun)
            NastavLookUp()
            SetInfoLabelVisibility()
            _loaded = True
            OznacGlobalnePrvky(BLayoutControl1)
        End If
    End Sub

    Private Sub NastavLookUp()
        Dim lMobAplikacie = (From AS1 In New XPQuery(Of tMobilnaAplikacia)(lUow)).ToList
        BLookUpEditMobAplikacia.Properties.DataSource = lMobAplikacie
        BLookUpEditMobAplikacia.Properties.Columns.Clear()
        BLookUpEditMobAplikacia.Properties.Columns.Add(New LookUpColumnInfo("Nazov"))
        BLookUpEditMobAplikacia.Properties.Columns.Add(New LookUpColumnInfo("Popis"))
        BLookUpEditMobAplikacia.Properties.Columns.Add(New LookUpColumnInfo("Verzia"))
        BLookUpEditMobAplikacia.Properties.Columns.Add(New LookUpColumnInfo("DruhOs"))
        BLookUpEditMobAplikacia.Properties.DisplayMember = "Nazov"

        BTextEditServerWeb.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "ServerWebAddress", True))
        BTextEditServerLan.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "ServerLanAddress", True))
        BTextEditWcfDir.DataBindings.Add(New Binding("EditValue", NastaveniaFwGlobal, "WcfAddress", True))

        ' The remembered index is used only if it lies inside the list. For example, with 3 apps
        ' and LastSelectedApp = 5, the second branch picks the first app. An empty list leaves the
        ' lookup empty.
        If lMobAplikacie IsNot Nothing AndAlso lMobAplikacie.Count > 0 AndAlso NastaveniaFwGlobal.LastSelectedApp > -1 AndAlso NastaveniaFwGlobal.LastSelectedApp < lMobAplikacie.Count Then
            BLookUpEditMobAplikacia.EditValue = lMobAplikacie(NastaveniaFwGlobal.LastSelectedApp)
        ElseIf lMobAplikacie IsNot Nothing AndAlso lMobAplikacie.Count > 0 Then
            BLookUpEditMobAplikacia.EditValue = lMobAplikacie(0)
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim lGridMobilneAlikacie As New GridMobilneAlikacie(ParentFormEcoSun.AplikaciaWinEcoSun)
        lGridMobilneAlikacie.ShowDialog()
    End Sub

    Private Sub BSimpleButtonEdit_Click(sender As Object, e As EventArgs) Handles BSimpleButtonEdit.Click
        Dim lEditDetailParametre As New EditDetailParametre
        lEditDetailParametre.AplikaciaWin = ParentFormEcoSun.AplikaciaWinEcoSun
        lEditDetailParametre.Commit = True
        lEditDetailParametre.EditMod = EditMod.EM_Read
        ' Opens the selected record read-only. EditValue holds a list element, because
        ' NastavLookUp assigns objects from the queried list.
        lEditDetailParametre.EditObject = CType(BLookUpEditMobAplikacia.EditValue, tMobilnaAplikacia)
        Dim lEditMobilnaAplikaciaN As New EditMobilnaAplikaciaN(lEditDetailParametre)
        lEditMobilnaAplikaciaN.GlobalneParametre = NastaveniaFwGlobal
        lEditMobilnaAplikaciaN.ShowDialog()
    End Sub

    Private Sub BLookUpEditMobZariad_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditMobAplikacia.EditValueChanged
        ' ItemIndex is the position in the list loaded by NastavLookUp, which is the same index
        ' NastavLookUp reads back on the next load.
        BSimpleButton1.Enabled = BLookUpEditMobAplikacia.EditValue IsNot Nothing AndAlso BLookUpEditMobAplikacia.EditValue IsNot DBNull.Value
        If _loaded Then NastaveniaFwGlobal.LastSelectedApp = BLookUpEditMobAplikacia.ItemIndex
    End Sub

    Private Sub BSimpleButtonGenDefValues_Click(sender As Object, e As EventArgs) Handles BSimpleButtonGenDefValues.Click
        ' The three bound address settings are overwritten only after the user confirms.
        If ObneDor.Fw.Win.Info.Yn(My.Resources.NastaveniaparMobilneAplikacieNastaveneBuduPredvoleneHodnotyPrajeteSiPokracovat) Then
            NastaveniaFwGlobal.ServerWebAddress = "http://mobile.example"
            NastaveniaFwGlobal.ServerLanAddress = "http://192.168.1.205"
            NastaveniaFwGlobal.WcfAddress = "C:\inetpub\wwwroot\EcoSunWcf"
        End If
    End Sub

    Private Sub BSimpleButtonTestServerWeb_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestServerWeb.Click
        If ValidateUrl(BTextEditServerWeb) Then ObneDor.Fw.Win.SpolFun.NavigateWebURL(BTextEditServerWeb.EditValue.ToString, "default")
    End Sub

    Private Sub BSimpleButtonTestServerLan_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestServerLan.Click
        If ValidateUrl(BTextEditServerLan) Then ObneDor.Fw.Win.SpolFun.NavigateWebURL(BTextEditServerLan.EditValue.ToString, "default")
    End Sub

    Private Sub BSimpleButtonTestSvcDir_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestWcfDir.Click
        If ValidateUrl(BTextEditServerLan) AndAlso ValidateUrl(BTextEditWcfDir) Then
            ' Builds the service URL from the LAN address plus the last folder name of the WCF
            ' path. For example, LAN value X and a path ending in folder Svc give
            ' X/Svc/ServiceEcoSun.svc.
            Dim lFullUrl = BTextEditServerLan.Text & "/" & New DirectoryInfo(BTextEditWcfDir.Text).Name & "/ServiceEcoSun.svc"
            ObneDor.Fw.Win.SpolFun.NavigateWebURL(lFullUrl, "default")
        End If
    End Sub

    ''' <summary>
    ''' Clears the info label first. It then shows a red message for a web address that is not a
    ''' well-formed URI, or for a LAN address that does not match http(s):// followed by four
    ''' dot-separated groups of up to three digits and an optional short port. The WCF path edit
    ''' gets no message here.
    ''' </summary>
    Private Function ValidateUrl(lTextEdit As bTextEdit) As Boolean
        Dim lPasuje As Boolean = True
        SetInfoLabelVisibility()
        If lTextEdit Is BTextEditServerWeb AndAlso Not Uri.IsWellFormedUriString(lTextEdit.Text, UriKind.RelativeOrAbsolute) Then
            SetInfoLabelVisibility(My.Resources.NastaveniaparMobilneAplikacieWEBAdresaServeraNieJeNastavenaSpravne)
        ElseIf lTextEdit Is BTextEditServerLan AndAlso Not Regex.Match(lTextEdit.Text, "^https?://([0-9]{1,3}.){3}[0-9]{1,3}(:[0-9]{1,2})?$").Success Then
            SetInfoLabelVisibility(My.Resources.NastaveniaparMobilneAplikacieLANAdresaServeraNieJeNastavenaSpravne)
        End If

        Return lPasuje
    End Function

    Private Sub InputValueValidated(sender As Object, e As EventArgs) Handles BTextEditServerWeb.Validated, BTextEditServerLan.Validated, BTextEditWcfDir.Validated
        ValidateUrl(CType(sender, bTextEdit))
    End Sub

    Private Sub InputValueChanged(sender As Object, e As EventArgs) Handles BTextEditServerWeb.EditValueChanged, BTextEditServerLan.EditValueChanged, BTextEditWcfDir.EditValueChanged
        ' Correction runs only for user edits. The assignments inside MakeAddressCorection raise
        ' this event again, and the flag makes that nested call validate only.
        If Not _validating Then MakeAddressCorection(CType(sender, bTextEdit))
        ValidateUrl(CType(sender, bTextEdit))
    End Sub

    Private Sub MakeAddressCorection(lTextEdit As bTextEdit)
        _validating = True

        If Not String.IsNullOrEmpty(lTextEdit.Text) AndAlso Not Regex.Match(lTextEdit.Text, "^https?://$").Success Then
            lTextEdit.EditValue = CStr(lTextEdit.EditValue).TrimEnd("/"c)
            lTextEdit.EditValue = CStr(lTextEdit.EditValue).TrimEnd("\"c)
        End If

        If (lTextEdit Is BTextEditServerWeb Or lTextEdit Is BTextEditServerLan) AndAlso Not Regex.Match(lTextEdit.Text, "https?://").Success Then
            lTextEdit.Text = lTextEdit.Text.Replace("https", "")
            lTextEdit.Text = lTextEdit.Text.Replace("http", "")
            lTextEdit.Text = "http://" & lTextEdit.Text
        End If
        _validating = False
    End Sub

    ''' <summary>
    ''' An empty message blanks the label, which is how errors are cleared. Red is the default
    ''' colour for every message.
    ''' </summary>
    Private Sub SetInfoLabelVisibility()
        SetInfoLabelVisibility(String.Empty)
    End Sub
    Private Sub SetInfoLabelVisibility(lMessage As String)
        SetInfoLabelVisibility(lMessage, Color.Red)
    End Sub
    Private Sub SetInfoLabelVisibility(lMessage As String, lColor As Color)
        BLabelControl1.Text = lMessage
        BLabelControl1.ForeColor = lColor
    End Sub
End Class
