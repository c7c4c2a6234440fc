' Settings panel that links its editors to shared settings objects through Windows Forms data
' binding, so edits go straight into those objects. On load, sender IDs, usernames and passwords
' for two account sets (one suffixed CZ), an IBAN flag and an automatic label-printing flag bind
' to the global settings. The printer choice binds to per-computer settings. Validation always
' passes.
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data.Esw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Public Class parOasis123kurier
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        Return True
    End Function

    Private Sub parOasisUPS_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' Returning early keeps the designer from creating bindings to runtime settings.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' The final True turns on formatting, so EditValue is converted to and from each
        ' property's type.
        BTextEditAdrSenderID.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kurier123AddressSenderId), True))
        BTextEditUsername.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kurier123Username), True))
        BTextEditPassword.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kurier123Password), True))
        BTextEditAdrSenderIDCZ.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kurier123AddressSenderIdCZ), True))
        BTextEditUsernameCZ.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kurier123UsernameCZ), True))
        BTextEditPasswordCZ.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kurier123PasswordCZ), True))
        BCheckEditPosielatIban.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kurier123PosielatIban), True))

        BComboBoxEditTlaciaren.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, NameOf(NastaveniaPocitac.Tlaciaren123), True))
        ' With text entry disabled, the printer can only be picked from the installed printers
        ' added next.
        BComboBoxEditTlaciaren.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        BComboBoxEditTlaciaren.Properties.Items.AddRange(System.Drawing.Printing.PrinterSettings.InstalledPrinters)

        BCheckEditVytlacitStitky.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, NameOf(NastaveniaOasisGlobal.Kurier123AutomatickyTlacitStitky), True))


        OznacGlobalnePrvky(BLayoutControlMain)

    End Sub


End Class
