' Settings panel for the Calririo integration. On load it binds its editors to two settings
' objects: the printer choice goes to per-computer settings and all other options go to global
' settings. It then marks the global controls. A button runs an asynchronous courier check using
' the key typed in the editor. The result appears as rows in a progress-list window that is then
' shown modally.
Imports DevExpress.Utils.Extensions
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class parOasisCalririo
    Inherits _parEcoSun

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        'Volanie Designer
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Always returns True, so this panel never rejects its own values.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function


    Private Sub parOasisSDS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Under the designer, bindings and printer enumeration are skipped and only happen at
        ' runtime.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Exit Sub


        ' Only the printer is stored in per-computer settings, so each machine keeps its own
        ' printer.
        BComboBoxEditTlaciaren.DataBindings.Add(New Binding("EditValue", NastaveniaPocitac, "TlaciarenCalririo", True))
        ' With text input disabled, the user can only pick an installed printer name, not type an
        ' arbitrary one.
        CType(BComboBoxEditTlaciaren.Properties, RepositoryItemComboBox).TextEditStyle = TextEditStyles.DisableTextEditor
        ' The list reflects the printers installed when the panel loads.
        BComboBoxEditTlaciaren.Properties.Items.AddRange(Drawing.Printing.PrinterSettings.InstalledPrinters)


        BCheckEditVytlacitStitky.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "CalririoAutomatickyTlacitStitky", True))
        BCheckEditNaJednuStranu.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "CalririoTlacitStitkyNaJednuStranu", True))
        BCheckEditOstreUrl.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "CalririoUseDemoUrl", True))
        BTextEditSenderID.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "CalririoAPIKey", True))

        SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditStitok, GetType(eCalririoLabelFormat), "CalririoLabelFormat", NastaveniaOasisGlobal, False)

        BCheckEditNotifikaciaEmail.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "CalririoNotifikaciaEmail", True))
        BCheckEditNotifikaciaTelefon.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "CalririoNotifikaciaTelefon", True))
        BCheckEditNotifikaciaSMS.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "CalririoNotifikaciaSMS", True))

        BTextEditPrednastavenyObal.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "CalririoPrednastavenyObal", True))


        ' Runs after all bindings exist, so every bound control in the layout can be marked.
        OznacGlobalnePrvky(BLayoutControlMain)

    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        NacitanieKurierov()
    End Sub

    ''' <summary>
    ''' Async Sub cannot be awaited, so the click handler returns at the first Await while the
    ''' progress window stays open.
    ''' </summary>
    Private Async Sub NacitanieKurierov()

        Info.ListInicializacia(My.Resources.Resources.NastaveniaparOasisCalririoNacitanieKurierov, My.Resources.Resources.NastaveniaparOasisCalririoPriebehSpracovania, True, Integer.MinValue, Integer.MaxValue)

        Info.OknoList.StartPosition = FormStartPosition.CenterScreen
        Info.OknoList.ShowInTaskbar = True
        Info.ListShow(True)
        ' Pumps messages so the list window paints before the network call starts.
        Application.DoEvents()

        Dim vSenderId As String

        ' Uses the editor's current value, which may differ from the last saved setting.
        If DataSpolFun.MaHodnotu(BTextEditSenderID.EditValue) Then

            vSenderId = BTextEditSenderID.EditValue.ToString()

            Dim vSDS As New EcoSun.Data.Fenrevel.CalririoService(ADE, vSenderId)

            ' Item1 is the success flag and Item2 holds the couriers.
            Dim vCouriers = Await vSDS.CheckCouriers()

            If vCouriers.Item1 Then

                ' Each courier becomes one information row showing its type, name and profile.
                vCouriers.Item2.Cast(Of Fenrevel.Calririo.API.Models.CalririoCourier).ToList().ForEach(Sub(x) Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Information, $"{x.Typ} {x.Nazov} {x.Profil}", "OK"))

            Else

                Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, My.Resources.Resources.NastaveniaparOasisCalririoVCalririoNieJeNakonfigurovanyZiadenKurierAleboPlatnostVashoKlucaVyprsala, "")

            End If

        Else

            Info.ListRiadokPridat(DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical, My.Resources.Resources.NastaveniaparOasisCalririoZadajteAPIKluc, "")

        End If

        ' Shown modally only after every row has been added.
        Info.ListShowDialog(False)

    End Sub

End Class
