Imports ObneDor.Fw.Data

''' <summary>
''' The code part of the mobile application form: its record, the global settings it starts from,
''' the pages bound when first shown, and the checks and tests of the server addresses and folders.
''' </summary>
Partial Public Class EditMobilnaAplikaciaN
    Inherits _frmEditDetail

    Private ReadOnly Property MobilnaAplikacia As tMobilnaAplikacia
        Get
            Return CType(EditObject, tMobilnaAplikacia)
        End Get
    End Property

    Public Property GlobalneParametre As tNastaveniaGlobal
        Get
            Return _GlobalneParametre
        End Get
        Set(value As tNastaveniaGlobal)
            _GlobalneParametre = value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
    End Sub

    ''' <summary>The modules page is shown only for a modular application.</summary>
    Private Sub BXtraTabControl1_InitVisibility(tabControl As bXtraTabControl) Handles BXtraTabControl1.InitVisibility
        BXtraTabPageModuly.PageVisible = MobilnaAplikacia IsNot Nothing AndAlso MobilnaAplikacia.Modularita
    End Sub

    ''' <summary>Each page binds its editors to the record the first time it is shown.</summary>
    Private Sub BXtraTabControl1_PageInit(page As bXtraTabPage) Handles BXtraTabControl1.PageInit
        Select Case page.Name
            Case BXtraTabPageVseobecne.Name
                bindXpoTextEdit(BTextEditNazov, NameOf(tMobilnaAplikacia.Nazov))
                bindXpoCheckEdit(BCheckEditZakazana, NameOf(tMobilnaAplikacia.Zakazana))
                bindXpoTextEdit(BTextEditPopis, NameOf(tMobilnaAplikacia.Popis))
                bindImageComboBoxEditEnum(BImageComboBoxEditTyp, GetType(EnumMobilneAplikacie), NameOf(tMobilnaAplikacia.MobilnaAplikacia), False)
                bindXpoTextEdit(BTextEditVerzia, NameOf(tMobilnaAplikacia.Verzia))
                bindImageComboBoxEditEnum(BImageComboBoxEditPlatforma, GetType(EnumDruhMobilneAplikacie), NameOf(tMobilnaAplikacia.DruhOs), False)
                bindXpoTextEdit(BTextEditGCM, NameOf(tMobilnaAplikacia.GcmApiKey))
                UPanelGridMobilneZariadenia.NovyDisabled = True
                UPanelGridMobilneZariadenia.InitAsChildEdit(EditObject, NameOf(tMobilnaAplikacia.MobilneZariadenia), GetType(EditMobilneZariadenie), AplikaciaWin, True, Nothing, True)
            Case BXtraTabPageModuly.Name
                bindXpoCheckEdit(BCheckEditMeranieCasu, NameOf(tMobilnaAplikacia.VytvaratVykazPrac))
                bindXpoCheckEdit(BCheckEditUdrzZariad, NameOf(tMobilnaAplikacia.UdrzbaZariadeni))
                bindXpoCheckEdit(BCheckEditSpravaPripadov, NameOf(tMobilnaAplikacia.UdrzbaPripadov))
                bindXpoCheckEdit(BCheckEditVTZ, NameOf(tMobilnaAplikacia.SledovatVtzPrehliadky))
            Case BXtraTabPageCesty.Name
                bindXpoTextEdit(BTextEditServerWeb, NameOf(tMobilnaAplikacia.ServerWebAddress))
                bindXpoTextEdit(BTextEditServerLan, NameOf(tMobilnaAplikacia.ServerLanAddress))
                bindXpoTextEdit(BTextEditWcfDir, NameOf(tMobilnaAplikacia.WcfAddress))
                bindXpoTextEdit(BTextEditApkDir, NameOf(tMobilnaAplikacia.ApkAddress))
                bindXpoTextEdit(BTextEditXmlDir, NameOf(tMobilnaAplikacia.XmlAddress))
                If GlobalneParametre IsNot Nothing Then NastavCestyPodlaGlobalnychNastaveni()
                BLabelControl1.Text = ""
        End Select
    End Sub

    Private Sub BSimpleButtonSetCommon_Click(sender As Object, e As EventArgs) Handles BSimpleButtonSetCommon.Click
        If GlobalneParametre IsNot Nothing Then NastavCestyPodlaGlobalnychNastaveni(True)
    End Sub

    Private Sub BSimpleButtonPrintQrCodes_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrintQrCodes.Click
        MobilnaAplikacia.FillOldFields()
        PrintQRCodes()
    End Sub

    Private Sub BSimpleButtonTestServerWeb_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestServerWeb.Click
        If SkontrolujAdresu(BTextEditServerWeb) Then SpolFun.NavigateWebURL(BTextEditServerWeb.Text, "default")
    End Sub

    Private Sub BSimpleButtonTestServerLan_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestServerLan.Click
        If SkontrolujAdresu(BTextEditServerLan) Then SpolFun.NavigateWebURL(BTextEditServerLan.Text, "default")
    End Sub

    ''' <summary>Opens the service in the WCF folder as the LAN server publishes it.</summary>
    Private Sub BSimpleButtonTestWcfDir_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestWcfDir.Click
        If SkontrolujAdresu(BTextEditServerLan) Then SpolFun.NavigateWebURL($"{BTextEditServerLan.Text}/{New IO.DirectoryInfo(BTextEditWcfDir.Text).Name}/ServiceEcoSun.svc", "default")
    End Sub

    ''' <summary>Opens the APK in the APK folder, taken relative to the WCF folder, on the LAN server.</summary>
    Private Sub BSimpleButtonTestApkDir_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTestApkDir.Click
        If SkontrolujAdresu(BTextEditServerLan) Then SpolFun.NavigateWebURL($"{BTextEditServerLan.Text}/{New IO.DirectoryInfo(BTextEditWcfDir.Text).Name}/{BTextEditApkDir.Text.Replace(BTextEditWcfDir.Text, "")}/mPro.apk", "default")
    End Sub

    Private Sub BSimpleButtonLoadWcfDir_Click(sender As Object, e As EventArgs) Handles BSimpleButtonLoadWcfDir.Click
        MobilnaAplikacia.WcfAddress = SpolFun.FindDirectory(BTextEditWcfDir.Text, My.Resources.Vyberte_adresár_so_službou)
        BTextEditWcfDir.EditValue = MobilnaAplikacia.WcfAddress
    End Sub

    Private Sub AdresaValidated(sender As Object, e As EventArgs) Handles BTextEditServerWeb.Validated, BTextEditServerLan.Validated, BTextEditWcfDir.Validated, BTextEditApkDir.Validated
        SkontrolujAdresu(CType(sender, bTextEdit))
    End Sub

    ''' <summary>
    ''' A changed address loses its trailing slash; a server address gets "http://" when it has no
    ''' scheme. _validating keeps the editor's own write-back from correcting it again.
    ''' </summary>
    Private Sub AdresaEditValueChanged(sender As Object, e As EventArgs) Handles BTextEditServerWeb.EditValueChanged, BTextEditServerLan.EditValueChanged, BTextEditWcfDir.EditValueChanged, BTextEditApkDir.EditValueChanged
        Dim lEdit = CType(sender, bTextEdit)
        If Not _validating AndAlso Not String.IsNullOrEmpty(lEdit.Text) Then
            _validating = True
            Dim lText = lEdit.Text
            If Not System.Text.RegularExpressions.Regex.IsMatch(lText, "^https?://$") Then lText = lText.TrimEnd("/"c).TrimEnd("\"c)
            If (lEdit Is BTextEditServerWeb OrElse lEdit Is BTextEditServerLan) AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(lText, "https?://") Then lText = "http://" & lText.Replace("https", "").Replace("http", "")
            If lText <> lEdit.Text Then lEdit.EditValue = lText
            _validating = False
        End If
        SkontrolujAdresu(lEdit)
    End Sub

    ''' <summary>
    ''' The web address must be a well-formed URI, the LAN address http(s):// and an IPv4 address;
    ''' the warning label tells which is not. Folders have no rule.
    ''' </summary>
    Private Function SkontrolujAdresu(lEdit As bTextEdit) As Boolean
        Dim lSprava = ""
        If lEdit Is BTextEditServerWeb AndAlso Not Uri.IsWellFormedUriString(lEdit.Text, UriKind.RelativeOrAbsolute) Then
            lSprava = My.Resources.WEB_adresa_servera_nie_je_nast
        ElseIf lEdit Is BTextEditServerLan AndAlso Not System.Text.RegularExpressions.Regex.IsMatch(lEdit.Text, "^https?://([0-9]{1,3}.){3}[0-9]{1,3}$") Then
            lSprava = My.Resources.LAN_adresa_servera_nie_je_nast
        End If
        BLabelControl1.Text = lSprava
        BLabelControl1.ForeColor = Color.Red
        Return lSprava = ""
    End Function
End Class
