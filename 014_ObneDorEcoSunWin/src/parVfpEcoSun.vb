Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo

Public Class parVfpEcoSun
    Inherits _parEcoSun
    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie je vyžadované Windows Form Designerom
        InitializeComponent()

        ' Pridajte akýkoľvek iný inicializačný kód pre InitializeComponent
    End Sub
    ''' <summary>
    ''' Always passes; the folders are checked when they are picked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function
    Private Sub parVfpEcoSun_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Falls back to the data environment's VFP path only when no folder is stored yet; this
        ' must run before the bindings so the editor shows it.
        If String.IsNullOrEmpty(NastaveniaGlobal.VfpEcoSunAdresar) Then
            If Not String.IsNullOrEmpty((ParentFormEcoSun.AplikaciaDataEcoSun.AktualneDatoveProstredie.VFPPath)) Then
                NastaveniaGlobal.VfpEcoSunAdresar = (ParentFormEcoSun.AplikaciaDataEcoSun.AktualneDatoveProstredie.VFPPath)
            End If
        End If

        ' Setting an editor's Text after a folder is picked reaches the global settings through
        ' these bindings.
        BButtonEditAdresarEcoSunVFP.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaGlobal, "VfpEcoSunAdresar", True))
        BButtonEditZenrilio.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaGlobal, "ZenrilioAdresar", True))
        BCheckEditAktualizovatDodod.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VfpEcoSunAktualizovatDodod.PropertyName, True))
        BSpinEditPocetRokov.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaGlobal, tNastaveniaEcoSunGlobal.Fields.VfpEcoSunPocetRokovPrehladu.PropertyName, True))

        OznacGlobalnePrvky(BLayoutControl1)

    End Sub
    Private Sub BButtonEditZenrilio_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditZenrilio.ButtonClick
        Dim fd As New Windows.Forms.FolderBrowserDialog()
        fd.RootFolder = System.Environment.SpecialFolder.MyComputer

        fd.SelectedPath = BButtonEditZenrilio.Text
        Dim sysdateAdresaro As System.Windows.Forms.DialogResult = fd.ShowDialog

        'Ak zvolí priečinok a stlačí tlačidlo Ok
        If (sysdateAdresaro = System.Windows.Forms.DialogResult.OK) Then

            ' A folder is accepted only if it holds cis_dochdata.DBF; otherwise the previous value
            ' stays.
            Dim cis_dochdata_DBF As String = $"{fd.SelectedPath}\cis_dochdata.DBF"
            If Not My.Computer.FileSystem.FileExists(cis_dochdata_DBF) Then
                Info.Zakaz(My.Resources.NastaveniaparVfpEcoSunVybraliSteNespravnyPriecinokPreORDATADBF, MLString.ml_string(2412, "Neexistuje ") + cis_dochdata_DBF)
                Exit Sub
            End If

            BButtonEditZenrilio.Text = fd.SelectedPath
        End If

    End Sub

    Private Sub BButtonEditAdresarEcoSunVFP_ButtonClick(sender As System.Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditAdresarEcoSunVFP.ButtonClick
        Dim fd As New Windows.Forms.FolderBrowserDialog()
        fd.RootFolder = System.Environment.SpecialFolder.MyComputer
        If String.IsNullOrEmpty(BButtonEditAdresarEcoSunVFP.Text) Then
            ' A path without a drive resolves against the current drive; FullName turns it into an
            ' absolute path for the dialog.
            If My.Computer.FileSystem.DirectoryExists("\obnedorw\data") Then
                fd.SelectedPath = New System.IO.FileInfo("\obnedorw\data").FullName
            End If
        Else
            fd.SelectedPath = BButtonEditAdresarEcoSunVFP.Text
        End If
        Dim sysdateAdresaro As System.Windows.Forms.DialogResult = fd.ShowDialog

        'Ak zvolí priečinok a stlačí tlačidlo Ok
        If (sysdateAdresaro = System.Windows.Forms.DialogResult.OK) Then

            ' The EcoSun folder must hold obnedor\instal.dbf; otherwise the previous value stays.
            Dim instalDBF As String = $"{fd.SelectedPath}\obnedor\instal.dbf"
            If Not My.Computer.FileSystem.FileExists(instalDBF) Then
                Info.Zakaz(MLString.ml_string(2411, "Vybrali ste nesprávny priečinok pre EcoSun DBF!"), MLString.ml_string(2412, "Neexistuje ") + instalDBF)
                Exit Sub
            End If

            BButtonEditAdresarEcoSunVFP.Text = fd.SelectedPath
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles BSimpleButton1.Click
        If String.IsNullOrEmpty(NastaveniaGlobal.VfpEcoSunAdresar) Then
            Info.Vystraha(My.Resources.NastaveniaparVfpEcoSunNieJeZadanaCesta, My.Resources.NastaveniaparVfpEcoSunNaprCObnedorwDataFirma001)
            BButtonEditAdresarEcoSunVFP.Select()
            Exit Sub
        End If

        Dim lSpytatVlastnuFirmu As Boolean = True
        If Not NastaveniaGlobal.VlastnaOrganizacia Is Nothing Then
            If Not Info.Yn(My.Resources.NastaveniaparVfpEcoSunVlastnaFirmaUzExistujeChceteJuAktualizovatZVFPInstalDbf) Then
                lSpytatVlastnuFirmu = False
            End If
        End If

        Dim param1 As New ObneDor.EcoSun.Data.ImportVfp.ImportVfpEcosunParametre()
        param1.Cesta = NastaveniaGlobal.VfpEcoSunAdresar

        Dim ImportVfpEcosun1 As New ImportVfpEcosun(ParentFormEcoSun.AplikaciaDataEcoSun, param1)

        ImportVfpEcosun1.Inicializuj()

        Dim ImpNetRozne1 As New ObneDor.EcoSun.Data.ImportVfp.ImpNetRozne
        If Not NastaveniaGlobal.VlastnaOrganizacia Is Nothing Then
            ' NavratOid carries the current own company's Oid into ImportInstal, and the lookup
            ' below uses whatever Oid it holds afterwards.
            ImpNetRozne1.NavratOid = NastaveniaGlobal.VlastnaOrganizacia.Oid
        Else
            ImpNetRozne1.NavratOid = New System.Guid()
        End If
        ImportVfpEcosun1.ImportInstal(ImpNetRozne1)

        ImportVfpEcosun1.KoniecImportu()

        ImportVfpEcosun1.Dispose()
        ImportVfpEcosun1 = Nothing

        ' InTransaction lets the lookup also see objects not yet committed in this session.
        Dim lNovaVlastnaFirma As tOrganizacia = NastaveniaGlobal.Session.FindObject(Of tOrganizacia)(PersistentCriteriaEvaluationBehavior.InTransaction, New DevExpress.Data.Filtering.BinaryOperator("Oid", ImpNetRozne1.NavratOid))

        If Not lNovaVlastnaFirma Is Nothing Then
            NastaveniaGlobal.VlastnaOrganizacia = lNovaVlastnaFirma
            ' The parent form's parameters are refreshed only when this panel was given its own
            ' parameters.
            If Not oParamParEcoSun Is Nothing Then
                oParamParEcoSun.lOrganizacia = lNovaVlastnaFirma
                parentParamForm.pParamParEcoSun.lOrganizacia = NastaveniaGlobal.VlastnaOrganizacia
                parentParamForm.lText_XML.lNastavenaOrganizacia = NastaveniaGlobal.VlastnaOrganizacia
                parentParamForm.lText_XML.PrepareParam()
            End If

            ' Commits through the organization's own session, so the new reference to it is
            ' stored.
            NastaveniaGlobal.VlastnaOrganizacia.Uow.CommitChanges()
        End If

        Info.Oznam(My.Resources.NastaveniaparVfpEcoSunNacitanieVlastnejOrganizaciePrebehloVPoriadku, param1.Cesta, ImpNetRozne1.NavratText)

    End Sub

    ''' <summary>
    ''' Creates a bank account for lOrganizacia unless one with the same number exists; an existing
    ''' account is left unchanged and nothing is committed. Example: "19-123456789" gives prefix
    ''' "19" and number "0123456789"; "12345" gives prefix "000000" and number "0000012345".
    ''' </summary>
    Public Shared Sub dajUcte(pucet As String, pnumkod As String, pIban As String, impuow As UnitOfWorkEcoSun, lOrganizacia As tOrganizacia)

        Dim lPredcislo As String = "000000"
        Dim lCislo As String = String.Empty
        Dim lucet As tBankovyUcet = Nothing
        Dim lUcetNaBankovyPrevod As tBankovyUcet = Nothing

        ' Only values longer than 10 characters are split on "-", so a short value is always taken
        ' as the number without a prefix.
        If pucet.Length > 10 Then
            Dim pucetsplit() As String = pucet.Split(New Char() {"-"c})
            If pucetsplit.Count > 1 Then
                lPredcislo = pucetsplit(0)
                lCislo = pucetsplit(1)
            ElseIf pucetsplit.Count = 1 Then
                lPredcislo = "000000"
                lCislo = pucetsplit(0)
            Else
                lPredcislo = "000000"
                lCislo = "0000000000"
                Exit Sub
            End If
        Else
            lPredcislo = "000000"
            lCislo = pucet.Trim()
            lCislo = lCislo.PadLeft(10, "0"c)
        End If

        ' Pads the split number to 10 digits as well; a longer number is cut to its first 10
        ' characters below.
        lCislo = lCislo.PadLeft(10, "0"c)

        ' The lookup uses the same 10-character form that is stored in CisloUctu, so a repeated
        ' import finds the account it created.
        lucet = impuow.FindObject(Of tBankovyUcet)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Organizacia=? AND CisloUctu=?", lOrganizacia.Oid, lCislo.Substring(0, 10)))

        If lucet Is Nothing Then
            lucet = New tBankovyUcet(impuow)
            lucet.Organizacia = lOrganizacia
            lOrganizacia.BankoveUcty.Add(lucet)


            Dim lbankUstav_Kod As String = pnumkod

            Dim lBankaUstav As tBankovyUstav = Nothing
            ' A missing bank code gets a new bank record whose name is only "Banka " plus the
            ' code.
            lBankaUstav = impuow.FindObject(Of tBankovyUstav)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Kod=?", lbankUstav_Kod))
            If lBankaUstav Is Nothing Then
                lBankaUstav = New tBankovyUstav(impuow)
                lBankaUstav.Kod = lbankUstav_Kod
                lBankaUstav.Nazov = "Banka " + lbankUstav_Kod
            End If

            lucet.IBAN = pIban

            lucet.BankUstav = lBankaUstav
            lucet.PredCisloUctu = lPredcislo
            lucet.CisloUctu = lCislo.Substring(0, 10)

            If Not lucet.BankUstav Is Nothing Then
                lucet.KodBanky = lucet.BankUstav.Kod
                lucet.Swift = lucet.BankUstav.SWIFT
                ' An IBAN passed in is kept; only an empty one is computed from the prefix, the
                ' number and the bank code.
                If String.IsNullOrEmpty(lucet.IBAN) Then
                    lucet.IBAN = ObneDor.Fw.Base.IbanUctu.VratIbanUctuSK(lucet.PredCisloUctu, lucet.CisloUctu, lucet.KodBanky, False, String.Empty)
                End If
            End If
            impuow.CommitChanges()
        End If
    End Sub

    ''' <summary>
    ''' Both links share this handler, and the link text is the address that is opened.
    ''' </summary>
    Private Sub BLinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles BLinkLabel1.LinkClicked, BLinkLabel2.LinkClicked
        SpolFun.NavigateWebURL(CType(sender, System.Windows.Forms.LinkLabel).Text, "default")
    End Sub

    Private Sub btnSprievodca_Click(sender As System.Object, e As System.EventArgs) Handles btnSprievodca.Click
        Dim frmSprievodcaImportVfp As New SprievodcaImportVFP(ParentFormEcoSun.AplikaciaWinEcoSun)
        frmSprievodcaImportVfp.ShowDialogSun(Me)
    End Sub


End Class
