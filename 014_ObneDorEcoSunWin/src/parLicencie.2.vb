' Licence settings panel of the parameters form. On load it takes the shared licence settings
' object as the edit target and binds checkboxes and combos to its members. Each module section is
' set up through its own Set…Prop routine, and later control changes are written back to that
' object. In standard window mode the owning company is checked first; if the check sets
' NieJeVlFirma, the licence controls become read-only. Validator always returns True after asking
' the parent form about several application types.
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data.Obj
Partial Public Class parLicencie
    Inherits _parEcoSun

    ''' <summary>
    ''' Calls PreverLicencie with False for eight application types in a fixed order, then returns
    ''' True whatever those calls did, so this panel never blocks validation itself.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.Crm)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.CmmsAdvance)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.UctovnyRozvrhZakazky)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.UctovnyRozvrhZakazkyPodpora)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.BusinessIntelligence)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.OrganizaciaArchivSpisovTabulka)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.OrganizaciaKonecneUlozisko)
        parentParamForm.PreverLicencie(False, eAplikaciaTyp.AnalytickaUctovnictvo)
        Return True
    End Function
    Sub New(lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Both flags are filled by parLicKey.kontrolaFirmy during load, and only in standard window
    ''' mode.
    ''' </summary>
    Public ZleIco As Boolean = False
    Public NieJeVlFirma As Boolean = False
    ''' <summary>
    ''' Starts with a resource message and is passed to kontrolaFirmy together with the two flags.
    ''' </summary>
    Private akaChyba As String = My.Resources.NastaveniaparLicencieChybaPriNacitaniLicencie
    ''' <summary>
    ''' Editobject, uow and aplikaciadata must be set before any Set…Prop call, because those
    ''' routines bind to and read from Editobject.
    ''' </summary>
    Private Sub parCrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Return

        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            BSimpleButton2.Text = parentParamForm.lLicencieAktKey
        Else
            BSimpleButton2.Text = My.Resources.NastaveniaparLicencieParametreGenerovanehoKluca
        End If
        BSimpleButton1.Text = parentParamForm.lLicencieVlasOrg

        Editobject = NastaveniaLicencie

        uow = DirectCast(NastaveniaLicencie.Session, UnitOfWorkEcoSun)
        aplikaciadata = DirectCast(uow.AplikaciaData, AplikaciaDataEcosun)

        ' The organization is reloaded before it is stored, so the panel works with its current
        ' persisted state.
        If oParamParEcoSun.lOrganizacia IsNot Nothing Then
            oParamParEcoSun.lOrganizacia.Reload()
            lNastvenaOrganizacia = oParamParEcoSun.lOrganizacia
        End If
        lText_XML = DirectCast(ParentForm, ParametreBase).lText_XML

        parentParamForm.ZmenaModulov = True

        Dim loOrganiz As tOrganizacia = oParamParEcoSun.lOrganizacia

        If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
            parLicKey.kontrolaFirmy(loOrganiz, akaChyba, NieJeVlFirma, ZleIco)
            ' Read-only is decided here, before the module sections are built, because each
            ' section copies LicencieReadOnly into its controls' ReadOnly property.
            If NieJeVlFirma Then
                LicencieReadOnly = True
            End If
        End If

        TextEditIcoVlastnik.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "LicenciaVlastnikICO", True))

        BLayoutControl1.Enabled = Not ReadOnlyMod

        SetCRMProp()

        SetPROProp()

        SetVTZProp()

        SetUTZProp()

        SetCmmsProp()

        SetESCProp()

        SetPAMProp()
        SetSHOPProp()
        SetBIProp()
        SetFENREVELProp()

        SetPUProp()

        SetJUProp()

        SetFinstatProp()

        obnovOrg()

        ' Checking on change starts only for a verified owner company in standard mode;
        ' uzNastartoval is set first.
        If Not NieJeVlFirma Then
            If parentParamForm.RezimOknaParametrov = eTypOknaParametrov.Standardne Then
                uzNastartoval = True
                PreverujPriZmene()
            End If
        End If
        chkGrFinstat.ReadOnly = True
        chkGrFinstat.Enabled = False

        ' Set last, so that events raised while the controls are first bound do not mark the
        ' licence as changed in MenimLicenciuModul.
        Loaded = True

    End Sub
    ''' <summary>
    ''' Flags ZmenaLicencie only for changes the user makes after loading has finished.
    ''' </summary>
    Private Sub MenimLicenciuModul()
        If Loaded Then
            Editobject.ZmenaLicencie = True
        End If
    End Sub
#Region "CRM"
    Private Sub SetCRMProp()
        chkGrCRM.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppCrm", True))
        chkCrmDemo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Editobject, "AppCrmDemo", True))

        chkCrmDemo.Properties.ReadOnly = LicencieReadOnly
        chkGrCRM.Properties.ReadOnly = LicencieReadOnly
        SetParams(ComboBoxCRMLic, Editobject, "AppCrmLicencia", GetType(eTypLicencieCRM))
        SetParams(ComboBoxCRMTyp, Editobject, "AppCrmTyp", GetType(eCrmTypLicApp))
        chkGrCRM_Zmena()
        CRMTyp_Zmena()
    End Sub
    Private Sub chkGrCRM_Zmena()
        Dim lCrmLic As String = "AppCrmLicencia"
        zapnivypni(eAplikaciaTyp.Crm, chkGrCRM, ComboBoxCRMLic, Nothing, BSimpleButtonCRM, "AppCrm", lCrmLic, "AppCrmPocet")
        ' Resyncs the combo with the stored AppCrmLicencia value after zapnivypni has run.
        ComboBoxCRMLic.EditValue = Editobject.GetMemberValue(lCrmLic)
        NastavLimit(eAplikaciaTyp.Crm, ComboBoxCRMLic, Nothing, lCrmLic, "AppCrmLimit")
    End Sub
    Private Sub CRMTyp_Zmena()
        NastavLimit(eAplikaciaTyp.Crm, ComboBoxCRMLic, Nothing, "AppCrmLicencia", "AppCrmLimit")
    End Sub
    ''' <summary>
    ''' AppCrm is written before chkGrCRM_Zmena runs, so the enable and limit logic sees the new
    ''' state. The parent form's tree visibility is refreshed afterwards.
    ''' </summary>
    Private Sub chkGrCRM_CheckStateChanged(sender As Object, e As EventArgs) Handles chkGrCRM.CheckStateChanged
        MenimLicenciuModul()
        Editobject.AppCrm = CBool(chkGrCRM.EditValue)
        chkGrCRM_Zmena()
        parentParamForm.NastavViditelnostStromu()

    End Sub
    ''' <summary>
    ''' Reapplies the CRM limit whenever the licence combo's value changes.
    ''' </summary>
    Private Sub ComboBoxCRMTyp_EditValueChanged(sender As Object, e As EventArgs) Handles ComboBoxCRMLic.EditValueChanged
        CRMTyp_Zmena()
    End Sub
#End Region


End Class
