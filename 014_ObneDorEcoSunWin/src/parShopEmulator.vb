' Settings panel for the emulator fiscal module, bound to the NastaveniaShopPocitac settings
' object. On load it fills the printer list and binds each editor to an Emulator property, so
' edits flow straight into that object. The folder picker writes the chosen path back through the
' binding, and Validator caps the path length before saving. The test button starts the fiscal
' module with the current settings and prints a sample receipt.
Imports ObneDor.EcoSun.Data

Public Class parShopEmulator
    Inherits _parEcoSun

    Private ReadOnly Tlac As BlockovaTlacText ' Trieda pre manipuláciu s tlačiarňami.
    Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)

    ''' <summary>
    ''' Konštruktor triedy.
    ''' </summary>
    ''' <param name="lParamParEcoSun">Parameter pre vstup do okna.</param>
    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Tlac = New BlockovaTlacText
    End Sub
    ''' <summary>
    ''' A path of 100 or more characters triggers a warning and is replaced by the default folder,
    ''' but the method still returns True, so saving continues with that default.
    ''' </summary>
    Public Overrides Function Validator() As Boolean
        If NastaveniaShopPocitac.EmulatorCesta.Length >= 100 Then
            Fw.Win.Info.Vystraha(My.Resources.NastaveniaparShopEfoxHDDCestaMozeBytMaximalneNa100Znakov)
            NastaveniaShopPocitac.EmulatorCesta = "C:\Fiscal\Emulator"
        End If
        Return True
    End Function
    ''' <summary>
    ''' Metóda pre nahratie zoznamu nainštalovaných tlačiarní.
    ''' </summary>
    Private Sub NacitajTlaciarne()
        ' Items are only appended, never cleared, so the list is filled once, from the Load
        ' handler.
        For Each Tlaciaren As String In Tlac.NainstalovaneTlaciarne
            BComboBoxEditTlaciaren.Properties.Items.Add(Tlaciaren)
        Next Tlaciaren
    End Sub

    ''' <summary>
    ''' Cez Invoke aktualizujeme formuláre data.
    ''' </summary>
    ''' <param name="Cesta">Nová cesta výberu.</param>
    Private Sub AktualizujFormularCesta(ByVal Cesta As String)
        ' Setting Text alone does not update the bound object. EndCurrentEdit pushes the value
        ' into EmulatorCesta at once.
        BButtonEditCesta.Text = Cesta
        BindingContext(NastaveniaShopPocitac).EndCurrentEdit()
    End Sub

    Private Sub parShopEmulator_Load(sender As Object, e As EventArgs) Handles Me.Load
        NacitajTlaciarne()
        ' Each binding uses formatting and writes the edited value to the named
        ' NastaveniaShopPocitac property.
        BButtonEditCesta.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "EmulatorCesta", True))
        BTextEditKodPokl.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "EmulatorKodPokladne", True))
        BComboBoxEditTlaciaren.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "EmulatorTlaciaren", True))
        Fw.Win.SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditRezim, GetType(FiscalEcoSun.eEmulatorRezim), "EmulatorRezim", NastaveniaShopPocitac, False) 'nastaví bindovaciu property do obj pre ulozenie hodnoty
        BTextEditPrevadzkaNazov.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "EmulatorPrevadzkaNazov", True))
        BTextEditPrevadzkaAdresaRiadok1.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "EmulatorPrevadzkaAdresaRiadok1", True))
        BTextEditPrevadzkaAdresaRiadok2.DataBindings.Add(New Binding("EditValue", NastaveniaShopPocitac, "EmulatorPrevadzkaAdresaRiadok2", True))
        OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

    Private Sub bButtonEditCesta_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles BButtonEditCesta.ButtonClick
        Dim CestaFolder As New System.Windows.Forms.FolderBrowserDialog
        CestaFolder.RootFolder = Environment.SpecialFolder.MyComputer
        CestaFolder.ShowNewFolderButton = True
        CestaFolder.Description = My.Resources.NastaveniaparShopEmulatorCestaPreEmulatorAdresar
        CestaFolder.SelectedPath = BButtonEditCesta.Text
        If CestaFolder.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' BeginInvoke queues the update on the form's message loop, so it runs after this
            ' click handler has returned.
            BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), CestaFolder.SelectedPath)
        End If
    End Sub

    Private Sub BSimpleButtonTest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTest.Click
        Dim Fiscal As FiscalEcoSun = ADE.SpolocneAppDataEcoSun.Fiscal
        ' The fiscal module decides whether a wait indicator is shown while it talks to the cash
        ' register.
        Dim Zobraz As Boolean = Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE)
        If Zobraz Then
            Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        End If

        Dim ChybovaSprava As String = String.Empty
        ' ChybovaSprava is passed to Start, and its content is shown to the user if Start returns
        ' False.
        Dim Vysledok As Boolean = Fiscal.Start(ADE, True, ChybovaSprava)

        ' The indicator is closed before the result is handled, whether Start succeeded or not.
        If Zobraz Then
            Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If
        If Vysledok Then
            ' The test print includes the current time, for example 05.03.2024 14:07:09, so each
            ' test receipt can be told apart.
            Fiscal.PriamaTlac($"Emulátor fiškálneho modulu.{vbNewLine}{vbNewLine}Test tlačiarne.{vbNewLine}Dátum a čas: {Date.Now:dd.MM.yyyy HH:mm:ss}")
            ' The button image shows the outcome of the last test.
            BSimpleButtonTest.Image = My.Resources.Action_Grant
        Else
            BSimpleButtonTest.Image = My.Resources.Action_Deny
            Fw.Win.Info.Vystraha(ChybovaSprava)
        End If
    End Sub

End Class
