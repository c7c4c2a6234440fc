' Holds a UPS settings panel that binds its editors to the global and per-user Oasis settings
' objects when it loads. The folder editor's ellipsis button opens a folder browser, and the
' chosen path flows back through the same binding to the settings. The bindings are set up only
' outside design mode.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data

Public Class parOasisUPS
    Inherits _parEcoSun

#Region "vseobecne"
    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Accepts any input, so this panel adds no validation checks of its own.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        Return True

    End Function

#End Region

    Private Sub VyberCesta()
        Dim Path As New FolderBrowserDialog()
        Path.RootFolder = Environment.SpecialFolder.MyComputer
        Path.ShowNewFolderButton = True
        Path.Description = My.Resources.NastaveniaparOasisUPSAdresarPreUPS
        ' Opens the dialog at the folder currently in the editor.
        Path.SelectedPath = BButtonEditCesta.EditValue.ToString
        If Path.ShowDialog = DialogResult.OK Then
            ' Sets the path only on OK, so cancelling keeps the old value. The binding then
            ' carries the new path to UPSAdresar.
            BButtonEditCesta.EditValue = Path.SelectedPath
        End If
    End Sub


    Private Sub parOasisUPS_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Systemove.IsDesignMode Then Exit Sub

        BButtonEditCesta.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "UPSAdresar", True))
        BTextEditID1.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "UPSOdosielatelID1", True))
        BTextEditID2.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "UPSOdosielatelID2", True))

        ' Lists the FTP connections from the settings' unit of work, showing the Nazov and Server
        ' columns, and binds the chosen one to UPSPripojenieFTP.
        SpolFun.BindXpoLookupView(BLookUpEditXpcFTP, "Nazov", DataSpolFun.GetView(Of tPripojenieFTP)(NastaveniaOasisGlobal.Uow, Nothing, Nothing), _frmEditDetail.BindProperty(NameOf(tNastaveniaOasisGlobal.UPSPripojenieFTP)), New String() {"Nazov", "Server"}, NastaveniaOasisGlobal, 0, -1, "EditValueObject")

        BCalcEditPoistkaTuzemska.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "UPSpoistkaTuzemska", True))
        ' Shows two decimals, so 1234.5 displays as 1234.50.
        BCalcEditPoistkaTuzemska.SetFormat("###0.00")
        BCalcEditPoistkaZahranicna.DataBindings.Add(New Binding("EditValue", NastaveniaOasisGlobal, "UPSpoistkaZahranicna", True))
        BCalcEditPoistkaZahranicna.SetFormat("###0.00")

        ' Unlike the other editors, this one binds to the per-user settings, not the global ones.
        BCheckEditKoniecAppUpozornenie.DataBindings.Add(New Binding("EditValue", NastaveniaOasisUzivatel, "UPSKoniecApp", True))

        ' Runs after every binding above is in place.
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

    Private Sub BButtonEditCesta_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditCesta.ButtonClick
        Select Case e.Button.Kind
            ' Only the ellipsis button opens the dialog; other button kinds do nothing.
            Case ButtonPredefines.Ellipsis

                VyberCesta()
        End Select
    End Sub
End Class
