' Settings panel for the Pegas fiscal printer. On load it binds the folder path, COM port, speed
' and sharing flag of NastaveniaShopPocitac to their editors. The folder button opens a dialog,
' and the chosen path is written back through the same binding. The test button first checks the
' configured printer type, then starts communication through the shared Fiscal object and shows
' the outcome on the button.
Imports System.ComponentModel
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Win.Extension
Imports ObneDor.EcoSun.Data
Partial Public Class parShopPegas
    Inherits _parEcoSun

    Public Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        InitializeComponent()
    End Sub

    Public Overrides Function Validator() As Boolean
        ' A path of 100 characters or more is replaced by the default, with a warning. Validation
        ' still returns True, so saving goes on with the default path.
        If NastaveniaShopPocitac.PegasCesta.Length >= 100 Then
            Info.Vystraha(My.Resources.NastaveniaparShopEfoxHDDCestaMozeBytMaximalneNa100Znakov)
            NastaveniaShopPocitac.PegasCesta = "C:\Fiscal\Pegas"
        End If
        Return True

    End Function

    Private Sub AktualizujFormularCesta(ByVal Cesta As String)
        Me.BButtonEditPegasCesta.Text = Cesta
        ' Committing the current edit pushes the new text into PegasCesta right away, rather than
        ' waiting for the editor to lose focus.
        BindingContext(NastaveniaShopPocitac).EndCurrentEdit()
    End Sub


    Private Sub parShopPegas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With BButtonEditPegasCesta
            .DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "PegasCesta", True))
        End With

        With BSpinEditPegasPortCom
            .DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "PegasPortCOM", True))
        End With

        With BComboBoxEditPegasComRychlost
            .DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "PegasRychlost", True))
        End With


        With BCheckEditPegasZdielanie
            .DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "PegasZdielanie", True))
        End With

        OznacGlobalnePrvky(BLayoutControl1)
    End Sub

    Private Sub BButtonEditHDD_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles BButtonEditPegasCesta.ButtonClick


        Dim bfd As FolderBrowserDialog = New FolderBrowserDialog()

        bfd.RootFolder = Environment.SpecialFolder.MyComputer
        bfd.ShowNewFolderButton = True
        bfd.Description = My.Resources.NastaveniaparShopPegasCestaPrePegasFMAdresar
        bfd.SelectedPath = BButtonEditPegasCesta.Text


        If bfd.ShowDialog() = DialogResult.OK Then
            ' The update is posted with BeginInvoke, so it runs after the dialog has closed and
            ' this click handler has returned.
            BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), bfd.SelectedPath)
        End If

    End Sub

    Private Sub BSimpleButtonPegasTest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPegasTest.Click
        Dim Ok As Boolean
        Dim txt As String = String.Empty

        ' Other printer types cannot be tested from this panel, so the handler warns and exits.
        If (NastaveniaShopPocitac.FiscalTyp <> FiscalEcoSun.eTypFiscal.BowaPegasFM) Then
            Info.Vystraha(My.Resources.NastaveniaparShopPegasVParametrochSHOPNieJeZvolenySpravnyTypFiskalnejTlaciarne)
            Exit Sub
        End If

        If Me.ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Me.ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        End If

        Ok = Me.ADE.SpolocneAppDataEcoSun.Fiscal.Start(Me.ADE, True, txt)

        ' The same condition is checked again, so the wait indicator is closed only if it was
        ' opened.
        If Me.ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(Me.ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        ' Start fills txt with its message, which is shown only on failure. The button image
        ' records the last result.
        If Ok Then
            Me.BSimpleButtonPegasTest.Image = My.Resources.Action_Grant
        Else
            Me.BSimpleButtonPegasTest.Image = My.Resources.Action_Deny
            Info.Vystraha(txt)

        End If
    End Sub

End Class
