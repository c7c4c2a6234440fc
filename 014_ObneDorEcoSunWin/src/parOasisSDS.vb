' Settings panel for the SDS options. On load it binds each editor to properties of two settings
' objects: NastaveniaOasisGlobal for shared values and NastaveniaPocitac for the printer choice.
' The folder editor's ellipsis button opens a folder dialog and writes the chosen path back into
' the bound editor. In design mode the load step is skipped, so the editors stay unbound there.
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class parOasisSDS

    ''' <summary>
    ''' The parameter object goes to the base constructor before InitializeComponent builds the
    ''' controls.
    ''' </summary>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)

        MyBase.New(lParamParEcoSun)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Accepts any input; no field on this panel is checked.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function

    Private Sub VyberCesta()

        Dim tBrowser As New FolderBrowserDialog()
        tBrowser.RootFolder = Environment.SpecialFolder.MyComputer
        tBrowser.ShowNewFolderButton = True
        tBrowser.Description = My.Resources.NastaveniaparOasisSDSAdresarPreSDS

        ' Convert.ToString turns an empty EditValue into an empty string, so the dialog opens
        ' without a preselected folder. The editor changes only on OK; Cancel keeps the bound
        ' value.
        tBrowser.SelectedPath = Convert.ToString(BButtonEditCesta.EditValue)
        If tBrowser.ShowDialog = DialogResult.OK Then
            BButtonEditCesta.EditValue = tBrowser.SelectedPath
        End If
    End Sub


    Private Sub parOasisSDS_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Stops the designer from binding to runtime settings objects.
        If Systemove.IsDesignMode = True Then Return

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditVyberRezimu, GetType(EcoSun.Data.eSdsSluzba), "SdsSluzba", NastaveniaOasisGlobal, False)
        BButtonEditCesta.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "SDSAdresar", True))

        BComboBoxEditTlaciaren.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "TlaciarenSDS", True))
        ' Typing is disabled, so the printer can only be picked from the installed-printer list
        ' added below.
        BComboBoxEditTlaciaren.Properties.TextEditStyle = TextEditStyles.DisableTextEditor

        ' InstalledPrinters is a collection of strings; the cast lets AddRange accept it.
        BComboBoxEditTlaciaren.Properties.Items.AddRange(DirectCast(System.Drawing.Printing.PrinterSettings.InstalledPrinters, System.Collections.ICollection))
        BCheckEditVytlacitStitky.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "SDSAutomatickyTlacitStitky", True))

        BTextEditUserName.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "SdsApiUzivatel", True))
        BTextEditPassword.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "SdsApiHeslo", True))
        BTextEditSenderID.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "SdsApiSenderID", True))

        ' Columns for the pickup-address lookup. Dotted entries reach into related objects, for
        ' example Prevadzka.IdPrevadzky.
        Dim tatFakturacnaAdresaZvozu() As String =
        {
            "$" & NameOf(tAdresa.OsobaAleboAdresa),
            NameOf(tAdresa.CelaAdresa),
            String.Format("{0}.{1}", NameOf(tAdresa.Prevadzka), NameOf(tPrevadzka.IdPrevadzky)),
            String.Format("{0}.{1}", NameOf(tAdresa.Prevadzka), NameOf(tPrevadzka.Nazov)),
            String.Format("{0}.{1}", NameOf(tAdresa.Osoba), NameOf(tOsoba.CeleMenoBezFunkcie)),
            String.Format("{0}.{1}", NameOf(tAdresa.Stat), NameOf(tStat.Stat))
        }

        ' The selected address object is bound to the SdsApiZvozovaAdresa property through
        ' _frmEditDetail.
        SpolFun.BindXpoLookupView(BLookUpEditXpcZvozovaAdresa, NameOf(tAdresa.OsobaAleboAdresa), NastaveniaOasisGlobal.VlastnaOrganizacia.AdresyAll, _frmEditDetail.BindProperty("SdsApiZvozovaAdresa"), tatFakturacnaAdresaZvozu, NastaveniaOasisGlobal, 0, -1, NameOf(bLookUpEditXpc.EditValueObject))
        BLookUpEditXpcZvozovaAdresa.Properties.Columns(1).Caption = My.Resources.NastaveniaparOasisSDSIDPrevadzky
        BLookUpEditXpcZvozovaAdresa.Properties.NullText = My.Resources.NastaveniaparOasisSDSFakturacnaAdresa
        BLookUpEditXpcZvozovaAdresa.EllipsisButton.Visible = False
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

    ''' <summary>
    ''' Only the ellipsis button opens the folder dialog; other button kinds are ignored.
    ''' </summary>
    Private Sub BButtonEditCesta_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCesta.ButtonClick

        Select Case e.Button.Kind

            Case ButtonPredefines.Ellipsis
                VyberCesta()

        End Select

    End Sub

End Class
