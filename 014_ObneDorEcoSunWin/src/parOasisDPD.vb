' A settings panel for DPD shipping that binds its editors to properties of the global Oasis
' settings object when the form loads, so edits go straight into those settings. Text fields, enum
' combo boxes, FTP-connection and user lookups, a printer list and checkboxes are wired in the
' Load handler. The bank-account ID field screens each edit before it is accepted, while Validator
' itself never blocks saving.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Public Class parOasisDPD
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' Toto volanie je vyžadované programom Windows Form Designer.
        InitializeComponent()

        ' Pridať všetky inicializácie po InitializeComponent().
    End Sub

    ''' <summary>
    ''' Always returns True, so this panel never stops a save; the bank-account ID field is checked
    ''' while typing instead.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        Return True
    End Function


    Private Sub parOasisUPS_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' No bindings are created while the panel is open in the designer.
        If Fw.Base.Systemove.IsDesignMode Then Exit Sub

        BTextEditClientKey.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "DPDClientKey", True))
        BTextEditEmail.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "DPDClientEmail", True))

        BTextEditAdrSenderID.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "DPDAddressSenderId", True))
        BTextEditDelisID.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "DPDDelisId", True))
        BTextEditIdBankUctov.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "DpdBankAccountsIds", True))

        ' bind pre combobox typu služby pre oasis DPD
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTypSluzby, GetType(ObneDor.EcoSun.Data.eDpdSluzba), "DpdSluzba", NastaveniaOasisGlobal, False)
        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditProdukt, GetType(ObneDor.EcoSun.Data.eDpdProduct), "DpdProdukt", NastaveniaOasisGlobal, False)
        ' DPD_Classic is removed from the product list after the enum is bound, so users cannot
        ' choose it.
        BImageComboBoxEditProdukt.OdstranItem(CType(ObneDor.EcoSun.Data.eDpdProduct.DPD_Classic, [Enum]))

        BCheckEditOstreUrl.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "DPDUseProductionUrl", True))
        ' The printer is stored in the per-computer settings object under TlaciarenGLS, unlike the
        ' other fields. Text editing is disabled, so only names of installed printers can be
        ' chosen.
        BComboBoxEditTlaciaren.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "TlaciarenGLS", True))
        BComboBoxEditTlaciaren.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        BComboBoxEditTlaciaren.Properties.Items.AddRange(Drawing.Printing.PrinterSettings.InstalledPrinters)
        BCheckEditVytlacitStitky.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "GLSAutomatickyTlacitStitky", True))
        SpolFun.BindXpoLookupView(BLookUpEditXpcFTP, "Nazov", DataSpolFun.GetView(Of tPripojenieFTP)(NastaveniaOasisGlobal.Uow, Nothing, Nothing), _frmEditDetail.BindProperty("DPDPripojenieFTP"), {"Nazov", "Server"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")
        ' Uzivatelia zoznam s kriteriom
        Dim viewUsers As XpViewSun = DataSpolFun.GetView(Of tUzivatel)(NastaveniaGlobal.Uow, DevExpress.Data.Filtering.CriteriaOperator.Parse("Neplatny = ?", False), Nothing)
        SpolFun.BindXpoLookupView(BLookUpEditUzivatelPreSynchronizaciu, "LoginMeno", viewUsers, "SpustiSynchronizaciuPreUzivatela!", {"LoginMeno"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")


        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

    Private Sub BTextEditIdBankUctov_EditValueChanging(sender As Object, e As DevExpress.XtraEditors.Controls.ChangingEventArgs) Handles BTextEditIdBankUctov.EditValueChanging
        ' A cleared value gives Nothing and skips the check. For example, "12; 34" passes, but
        ' "12,34" is refused because a comma is not an allowed character, and the edit is
        ' cancelled.
        Dim vstup As String = e.NewValue?.ToString()
        If vstup.IsNotEmpty Then
            Dim povoleneZnaky As String() = "1234567890; ".ToStringArray()
            If Not vstup.ContainsOnlySpecifiedChars(povoleneZnaky, False) Then
                Info.Zakaz(My.Resources.Resources.NastaveniaparOasisDPDBankoveIDMozuObsahovatLenCislaBodkociarkyPreViacIDSuOkMedzerySaPriPouzitiOdstrania)
                e.Cancel = True
            End If
        End If
    End Sub

End Class
