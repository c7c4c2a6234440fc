' Manages the licence-key settings panel. On load it binds the owner ICO field to the licence
' settings object and, in standard mode, checks the own organization with kontrolaFirmy. It also
' looks for deferred licence records, which are the ones with DruhZaznamu = 1. A key entered
' through lText_XML is verified, and time or full keys are also stored as deferred records in a
' separate unit of work by OdlozLic. A deferred record can later be copied back into EditObject.
' PreverujPriZmene refreshes the status text, days, buttons and icon, but only once Load has set
' uzNastartoval. Load must run before any handler, because it assigns uow, aplikaciadata and
' lText_XML.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parLicKey
    Inherits _parEcoSun

    ''' <summary>
    ''' Organization taken from the panel parameters; obnovOrg shows it in the link label, and it is
    ''' reloaded after that organization is edited.
    ''' </summary>
    Private lNastvenaOrganizacia As tOrganizacia
    ''' <summary>
    ''' Session of the licence settings object, used to count and query deferred records; OdlozLic
    ''' deliberately uses its own unit of work instead.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private _xpcLicencie As XPCollectionSun(Of tLicencie)
    Private aplikaciadata As AplikaciaDataEcosun
    ''' <summary>
    ''' Helper from the parent ParametreBase form that enters, verifies and sends keys and holds the
    ''' computed status text, key and day count.
    ''' </summary>
    Private lText_XML As WinLicencie
    ''' <summary>
    ''' Set only by kontrolaFirmy in standard mode; when True the key buttons are disabled and
    ''' PreverujPriZmene is never armed.
    ''' </summary>
    Private NieJeVlFirma As Boolean = False
    Private ZleIco As Boolean = False
    ''' <summary>
    ''' Default message, replaced by the specific reason when kontrolaFirmy finds a problem, and
    ''' shown by Showujem.
    ''' </summary>
    Private akaChyba As String = My.Resources.NastaveniaparLicKeyChybaPriNacitaniLicencie

    ''' <summary>
    ''' True when at least one deferred record existed at load, or after OdlozLic has stored one.
    ''' </summary>
    Private mamOdlozene As Boolean = False
    ''' <summary>
    ''' Gate for PreverujPriZmene; set only in Load, in standard mode, for a valid own organization,
    ''' so in other modes the status is never refreshed.
    ''' </summary>
    Private uzNastartoval As Boolean = False

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Always returns True, so this panel never blocks saving the parameters.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function

    Private Sub parCrm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If IsDesignMode = True Then Exit Sub

        'Panel, hodnoty z parDesktop
        BSimpleButton2.Text = parentParamForm.lLicencieRootNadpis
        BSimpleButton1.Text = parentParamForm.lLicencieVlasOrg

        '*****Licencia


        EditObject = NastaveniaLicencie

        ' Binds the ICO edit to the LicenciaVlastnikICO property of the settings object, with
        ' formatting enabled.
        TextEditIcoVlastnik.DataBindings.Add(New Binding("EditValue", EditObject, "LicenciaVlastnikICO", True))

        ' The cast requires the settings object's session to be a UnitOfWorkEcoSun; any other
        ' session type throws here.
        uow = CType(NastaveniaLicencie.Session, UnitOfWorkEcoSun)
        aplikaciadata = uow.AplikaciaData

        If oParamParEcoSun.lOrganizacia IsNot Nothing Then
            lNastvenaOrganizacia = oParamParEcoSun.lOrganizacia
        End If

        ' ParentForm must be a ParametreBase, otherwise the cast fails and every handler using
        ' lText_XML breaks.
        lText_XML = CType(ParentForm, ParametreBase).lText_XML

        With BSpinEditPocDni.Properties
            .ReadOnly = True
        End With

        parentParamForm.ZmenaModulov = True

        'Ak mam odlozene neposlane Licencie
        Dim pOdlozene As Integer = 0
        ' Counts deferred records; for example, two stored records give 2, so mamOdlozene becomes
        ' True.
        pOdlozene = uow.Evaluate(Of tLicencie)(CriteriaOperator.Parse("Count()"), CriteriaOperator.Parse("DruhZaznamu = 1 "))
        If pOdlozene > 0 Then
            mamOdlozene = True
        End If

        Dim lOrganizacia As tOrganizacia = Nothing

        ' In standard mode the check below overwrites this with Not NieJeVlFirma, so the button
        ' can be enabled with nothing deferred; the click handler then warns.
        BSimpleButtonNacitajLic.Enabled = mamOdlozene

        ''''''''''''''''''''''''''''''
        '**** Organizácia ********


        If Not oParamParEcoSun.lOrganizacia Is Nothing Then
            lOrganizacia = oParamParEcoSun.lOrganizacia
        End If

        If (parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne) Then
            ' Receives the organization check results through its ByRef arguments.
            kontrolaFirmy(lOrganizacia, akaChyba, NieJeVlFirma, ZleIco)
            'Zablokujem AkMail, zadajAK ak nie je VF            
            BSimpleButtonZadajAK.Enabled = Not NieJeVlFirma
            BSimpleButtonAKMail.Enabled = Not NieJeVlFirma
            BSimpleButtonNacitajLic.Enabled = Not NieJeVlFirma
            If NieJeVlFirma Then LicencieReadOnly = True
        End If

        ' Runs in every mode, so the organization label is filled even when no check is done.
        obnovOrg()
        If NieJeVlFirma = False Then
            If (parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne) Then
                uzNastartoval = True
                ' First status refresh; later calls come from key entry and from loading a
                ' deferred key.
                PreverujPriZmene()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Checks the own organization. Nothing gives NieJeVlFirma True and ZleIco False. An empty ICO,
    ''' or one with any non-digit character, gives both True. An all-digit ICO such as "12345678"
    ''' only clears ZleIco and leaves NieJeVlFirma and akaChyba as the caller passed them, while
    ''' "1234567A" fails.
    ''' </summary>
    Public Shared Sub kontrolaFirmy(ByVal VlastnaOrg As tOrganizacia, ByRef akaChyba As String, ByRef NieJeVlFirma As Boolean, ByRef ZleIco As Boolean)

        'Poctu firiem ne krontorlujem, lebo to robím automaticky vždy (nastavím na 1, keď vkladám vlastnú organizáciu)
        'citane z db cez entity data.

        ZleIco = False

        If (VlastnaOrg Is Nothing) Then
            akaChyba = My.Resources.NastaveniaparLicencieNPreSpravneNastavenieMusiBytZadanaVlastnaOrganizacia & vbCrLf & My.Resources.NastaveniaparLicencieNEcoSunVlastnaOrganizacia
            NieJeVlFirma = True
            ZleIco = False
        Else
            If String.IsNullOrEmpty(VlastnaOrg.ICO) Then
                akaChyba = My.Resources.NastaveniaparLicencieNPreSpravneNastavenieMusiBytZadanaICOVlastnejOrganizacie & vbCrLf & My.Resources.NastaveniaparLicencieNEcoSunVlastnaOrganizacia
                NieJeVlFirma = True
                ZleIco = True
            Else
                'Ico nieje prazdne, ale nesmie obsahovat pismeno...
                Dim obsahujePismeno As Boolean = False
                ' The loop keeps scanning after a non-digit; the outcome is the same either way.
                For Each c In VlastnaOrg.ICO
                    If Not Char.IsDigit(c) Then
                        obsahujePismeno = True
                    End If
                Next
                If obsahujePismeno Then
                    akaChyba = My.Resources.NastaveniaparLicencieNICOVlastnejOrganizacieObsahujeNepovoleneZnaky
                    NieJeVlFirma = True
                    ZleIco = True
                End If
            End If
        End If

    End Sub

    Private Sub BSimpleButtonNacitajLic_Click(sender As Object, e As EventArgs) Handles BSimpleButtonNacitajLic.Click

        ' Guards against the case where the button was enabled by the own-organization check
        ' alone.
        If Not mamOdlozene Then
            Info.Vystraha(My.Resources.NastaveniaparLicencieNNemateOdlozenyZiadnyKluc)
            Exit Sub
        End If


        Dim TypKluca As eakyTypKlucaVyber = eakyTypKlucaVyber.Ziaden
        Dim oLic_C As tLicencie = Nothing
        Dim oLic_P As tLicencie = Nothing
        Dim pocCLic As Boolean = False
        Dim pocPlic As Boolean = False


        ' An empty SortProperty array sets no order, so when several deferred time keys exist,
        ' xpc(0) is whichever one the store returns first.
        Dim xpc = New XPCollectionSun(Of tLicencie)(uow, CriteriaOperator.Parse("DruhZaznamu = 1 And AkyJekluc = ? ", eAkyJeKluc.CasovyKluc), New SortProperty(-1) {})
        If xpc.Count > 0 Then
            oLic_C = xpc(0)
        End If
        If Not oLic_C Is Nothing Then pocCLic = True


        Dim xpp = New XPCollectionSun(Of tLicencie)(uow, CriteriaOperator.Parse("DruhZaznamu = 1 And AkyJekluc = ? ", eAkyJeKluc.PlnyKluc), New SortProperty(-1) {})
        If xpp.Count > 0 Then
            oLic_P = xpp(0)
        End If
        If Not oLic_P Is Nothing Then pocPlic = True

        ' Combines the two lookups; for example, a time key alone gives Casovy, and both give Oba,
        ' which lets the dialog offer a choice.
        If pocCLic = True And pocPlic = True Then
            TypKluca = eakyTypKlucaVyber.Oba
        ElseIf pocCLic = True And pocPlic = False Then
            TypKluca = eakyTypKlucaVyber.Casovy
        ElseIf pocCLic = False And pocPlic = True Then
            TypKluca = eakyTypKlucaVyber.Plny
        ElseIf pocCLic = False And pocPlic = False Then
            TypKluca = eakyTypKlucaVyber.Ziaden
        End If


        If Not TypKluca = eakyTypKlucaVyber.Ziaden Then

            Dim vyberLic As eakyTypKlucaVyber = eakyTypKlucaVyber.Ziaden
            Dim vyberOK As Boolean = False

            ' The dialog reports the user's choice through vyberLic, which is checked below; only
            ' an OK result continues.
            vyberOK = lText_XML.NacitajOdlozenuLicenciu(vyberLic, TypKluca, oLic_P, oLic_C) = Windows.Forms.DialogResult.OK

            If vyberOK Then

                Dim OdlozenaLic As tLicencie = Nothing

                If vyberLic = eakyTypKlucaVyber.Casovy Then
                    If Not oLic_C Is Nothing Then
                        OdlozenaLic = oLic_C
                        ' Copies the deferred record into EditObject and marks it active again
                        ' (0); verification runs with False, so nothing extra is written.
                        DataLicencie.PrelozZObjektuDo(EditObject, OdlozenaLic, False)
                        EditObject.DruhZaznamu = 0
                        If lText_XML.OverSpravnostKluca(False) Then
                            Info.Oznam(My.Resources.NastaveniaparLicencieNOdlozenyPlatnyCasovyKlucJeNacitany)
                        Else
                            Info.Vystraha(My.Resources.NastaveniaparLicencieNOdlozenyCasovyKlucUzNieJePlatny)
                        End If
                    Else
                        Info.Vystraha(My.Resources.NastaveniaparLicencieNNebolNajdenyOdlozenyCasovyKluc)
                    End If
                ElseIf vyberLic = eakyTypKlucaVyber.Plny Then
                    If Not oLic_P Is Nothing Then
                        OdlozenaLic = oLic_P
                        DataLicencie.PrelozZObjektuDo(EditObject, OdlozenaLic, False)
                        EditObject.DruhZaznamu = 0
                        If lText_XML.OverSpravnostKluca(False) Then
                            Info.Oznam(My.Resources.NastaveniaparLicencieNOdlozenyPlatnyPlnyKlucJeNacitany)
                        Else
                            Info.Vystraha(My.Resources.NastaveniaparLicencieNOdlozenyPlnyKlucNieJePlatny)
                        End If
                    Else
                        Info.Vystraha(My.Resources.NastaveniaparLicencieNNebolNajdenyOdlozenyPlnyKluc)
                    End If
                End If
                ' Refreshes the status here, but nothing is committed, so the loaded key stays
                ' unsaved until the session is committed elsewhere.
                PreverujPriZmene()
            End If

        Else
            Info.Vystraha(My.Resources.NastaveniaparLicencieNNemateOdlozenyZiadnyKluc)
        End If

        oLic_C = Nothing
        oLic_P = Nothing


    End Sub

    ''' <summary>
    ''' Upserts one deferred record per key type, matched on DruhZaznamu = 1 and the entered key
    ''' type. It uses a new unit of work, so the commit below saves only that record and not
    ''' EditObject's pending changes.
    ''' </summary>
    Private Sub OdlozLic()

        Dim uow As New UnitOfWorkEcoSun(aplikaciadata)

        Dim tl As tLicencie

        Dim xpc As New XPCollectionSun(uow, GetType(tLicencie),
                                       CriteriaOperator.Parse("[DruhZaznamu] = ? And [AkyJekluc] = ? ", 1, lText_XML.ZadanyTypKluca),
                                       New SortProperty(-1) {})

        If xpc.Count = 0 Then
            tl = New tLicencie(uow)
            xpc.Add(tl)
        Else
            tl = CType(xpc(0), tLicencie)
        End If

        ' Keeps EditObject as the active record (0); the copy made from it is then flagged as
        ' deferred (1) below.
        EditObject.DruhZaznamu = 0

        DataLicencie.PrelozZObjektuDo(tl, EditObject, False)

        tl.DruhZaznamu = 1
        ' Stores the raw licence string next to the copied fields and the key type that the record
        ' is matched on.
        tl.TextLic = lText_XML.getLicString
        tl.AkyJekluc = lText_XML.ZadanyTypKluca

        uow.CommitChanges()

        mamOdlozene = True
        BSimpleButtonNacitajLic.Enabled = mamOdlozene

    End Sub

    Private Sub obnovOrg()

        If Not lNastvenaOrganizacia Is Nothing Then

            ' Shows the name followed by the ICO in brackets, for example "Firma (12345678)".
            BLinkLabelOrga.Text = lNastvenaOrganizacia.Nazov & " (" & lNastvenaOrganizacia.ICO & ")"

        Else

            BLinkLabelOrga.Text = String.Empty

        End If


    End Sub

    Private Sub BSimpleButtonAKMail_Click(sender As Object, e As EventArgs) Handles BSimpleButtonAKMail.Click

        lText_XML.PrepareParam()

        lText_XML.PosliLicenciu()

        ' Persists whatever sending the licence changed on EditObject's session.
        CType(EditObject.Session, UnitOfWorkEcoSun).CommitChanges()

    End Sub

    Private Sub BSimpleButtonZadajAK_Click(sender As Object, e As EventArgs) Handles BSimpleButtonZadajAK.Click

        ' Cleared first so a failed entry leaves the day count at 0.
        BSpinEditPocDni.EditValue = 0

        lText_XML.PrepareParam()

        If lText_XML.ZadajKluc() Then

            BSpinEditPocDni.EditValue = lText_XML.RecodePocDni

            ' Only time and full keys are deferred; any other accepted key type is not stored as a
            ' deferred record.
            If (lText_XML.ZadanyTypKluca = eAkyJeKluc.CasovyKluc) Or (lText_XML.ZadanyTypKluca = eAkyJeKluc.PlnyKluc) Then
                OdlozLic()
                EditObject.DruhZaznamu = 0
                CType(EditObject.Session, UnitOfWorkEcoSun).CommitChanges()
            End If

        Else

            ' The value -1 marks an invalid key; only then is a warning shown and the key text
            ' cleared.
            If lText_XML.ZadanyTypKluca = -1 Then
                Info.Vystraha(My.Resources.NastaveniaparLicencieNVasZadanyKlucJeNespravny)
                BTextEditAK.Text = String.Empty
            End If

        End If

        ' Runs on both success and failure, so EditObject always ends as the active record before
        ' the refresh and commit.
        EditObject.DruhZaznamu = 0

        PreverujPriZmene()

        CType(EditObject.Session, UnitOfWorkEcoSun).CommitChanges()

    End Sub

    ''' <summary>
    ''' Verifies the key, then copies the computed text, activation key and day count from lText_XML
    ''' into the editors.
    ''' </summary>
    Private Sub OverSpravnost(ByVal zapisZaznam As Boolean)

        lText_XML.OverSpravnostKluca(zapisZaznam)

        BMemoEdit1.Text = lText_XML.TextInfo 'Citam uz hotovy napocitany text.
        BTextEditAK.Text = lText_XML.AktivacnyKluc
        BSpinEditPocDni.EditValue = lText_XML.RecodePocDni
        ' Disables the key buttons when the key is valid, but PreverujPriZmene then calls
        ' mazapnutenieco, which sets both buttons again.
        BSimpleButtonAKMail.Enabled = Not lText_XML.KeyIsOK
        BSimpleButtonZadajAK.Enabled = Not lText_XML.KeyIsOK

    End Sub

    Private Sub BLinkLabelOrga_LinkClicked_1(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles BLinkLabelOrga.LinkClicked

        lText_XML.PrepareParam()

        If lText_XML.oNacitaneDataLic IsNot Nothing Then

            If lText_XML.oNacitaneDataLic.Organizacia IsNot Nothing Then

                Dim editObj As XPObjectObneDor = Nothing
                AplikaciaWin.MainForm.SpustEditOknoEditObj(lText_XML.oNacitaneDataLic.Organizacia, Nothing,
                                                           CType(ParentForm, ParametreBase).AplikaciaWin, Nothing, EditMod.Populated,
                                                           GetType(tOrganizacia), editObj, "", Nothing, Nothing, Nothing, True)

                ' Reloads both objects from the database so the label shows the edits made in the
                ' edit window.
                lText_XML.oNacitaneDataLic.Organizacia.Reload()
                lNastvenaOrganizacia.Reload()

                obnovOrg()
            End If
        End If

    End Sub

    Private Sub PreverujPriZmene()

        ' Does nothing until Load has armed it, which also covers calls made by handlers before
        ' that.
        If Not uzNastartoval Then Exit Sub

        If (parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne) Then

            OverSpravnost(False)

            mazapnutenieco()

            ' Picks the demo icon or the valid-key icon from the shared application data after
            ' verification.
            If aplikaciadata.SpolocneAppData.JeDemoKluc Then
                BSimpleButtonInfo.Image = My.Resources.demo_mod
            Else
                BSimpleButtonInfo.Image = My.Resources.LicKeyOk
            End If

        End If

    End Sub

    Public Overrides Sub Showujem()

        ' Shows the stored reason; the extra layout item is revealed only when the organization
        ' itself is missing, not when only its ICO is bad.
        If NieJeVlFirma Then
            Info.Oznam(akaChyba)
            If Not ZleIco Then
                LayoutControlItem6.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If
        End If

    End Sub

    Private Sub BSimpleButton1_Click_1(sender As Object, e As EventArgs)

        parentParamForm.PrepniNod(125)

    End Sub

    Private Sub mazapnutenieco()

        ' Both key buttons follow a single result from lText_XML.mamNiecoZapnute, called with
        ' False.
        Dim znemneukazat As Boolean = lText_XML.mamNiecoZapnute(False)

        BSimpleButtonZadajAK.Enabled = znemneukazat
        BSimpleButtonAKMail.Enabled = znemneukazat

    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        parentParamForm.PrepniNod(10)

    End Sub

    Private Sub BTextEditAK_Click(sender As Object, e As EventArgs) Handles BTextEditAK.Click

        parentParamForm.ZobrazToolTip(BTextEditAK)

    End Sub

    Private Sub BSimpleButtonInfo_Click(sender As Object, e As EventArgs) Handles BSimpleButtonInfo.Click

        ' Starts the web licence check, then closes the parameters form.
        AplikaciaWin.MainForm.WebKontrolaLicencie(True)
        parentParamForm.Close()

    End Sub

End Class
