' Provides a settings panel for connecting to a fiscal cash register: on load it binds the type,
' folder, COM port, port speed, LAN server and LAN port editors to properties of
' NastaveniaShopPocitac. Choosing a connection type enables only the layout items that type uses.
' The folder browser hands its result back through a queued delegate that also commits the
' binding. The test button starts fiscal communication and shows the outcome as an icon. Validator
' limits the stored path length.
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System.Drawing
Imports DevExpress.XtraLayout

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.FiscalEcoSun
Imports ObneDor.Fw.Win

Public Class parShopEfoxEKasa
    Inherits _parEcoSun

    'Poznamka k preklepom
    '  EKasa je bez medzier
    '  EFox je s pomlckou

    'General START---------------------------

    Public Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' The check is strict, so a path of exactly 100 characters already triggers the warning and is
    ''' replaced by the default folder. Both branches end in True, so an overlong path is corrected
    ''' rather than rejected.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        If NastaveniaShopPocitac.EFoxEKasaCesta.Length < 100 Then

        Else
            Info.Vystraha(My.Resources.NastaveniaparShopEfoxHDDCestaMozeBytMaximalneNa100Znakov)
            NastaveniaShopPocitac.EFoxEKasaCesta = "C:\Fiscal\EFoxEK"
        End If

        Return True
    End Function

    ''' <summary>
    ''' EndCurrentEdit pushes the new text into NastaveniaShopPocitac immediately, so the chosen
    ''' folder is stored without waiting for the editor to lose focus.
    ''' </summary>
    Private Sub AktualizujFormularCesta(ByVal Cesta As String)
        bButtonEditCesta.Text = Cesta
        Me.BindingContext(NastaveniaShopPocitac).EndCurrentEdit() 'ulozim zmenu
    End Sub

    Private Sub parShopTaxIS_Load(sender As Object, e As EventArgs) Handles Me.Load
        Call Fw.Win.SpolFun.BindImageComboBoxEditEnum(BImageComboBoxEditTyp, GetType(ObneDor.EcoSun.Data.FiscalEcoSun.eTypEFoxEKasa), "EFoxEKasaTyp", NastaveniaShopPocitac, False)
        ' The final True enables formatting, so the bound values are converted between the editors
        ' and the settings properties.
        bButtonEditCesta.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaShopPocitac, "EFoxEKasaCesta", True))
        BSpinEditPortCOM.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaShopPocitac, "EFoxEKasaPortCOM", True))
        BSpinEditPortRychlost.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaShopPocitac, "EFoxEKasaPortRychlost", True))
        BTextEditLanServer.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaShopPocitac, "EFoxEKasaLanServer", True))
        BSpinEditLanPort.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", NastaveniaShopPocitac, "EFoxEKasaLanPort", True))

        Call Me.OznacGlobalnePrvky(BLayoutControlMain)
    End Sub

    ''' <summary>
    ''' The dialog opens at the current editor text. After OK, the update is queued with
    ''' BeginInvoke, so it runs only after this click handler has returned.
    ''' </summary>
    Private Sub bButtonEditCesta_ButtonClick(sender As Object, e As Controls.ButtonPressedEventArgs) Handles bButtonEditCesta.ButtonClick
        Dim nBrowser As New FolderBrowserDialog
        nBrowser.RootFolder = System.Environment.SpecialFolder.MyComputer
        nBrowser.ShowNewFolderButton = True

        nBrowser.Description = My.Resources.NastaveniaparShopEfoxEKasaCestaPreEFoxEKasaAdresar

        nBrowser.SelectedPath = bButtonEditCesta.Text
        If nBrowser.ShowDialog = DialogResult.OK Then
            Me.BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), nBrowser.SelectedPath)
        End If
    End Sub

    ''' <summary>
    ''' Its signature matches AktualizujFormularCesta, which lets that method be queued through
    ''' BeginInvoke with the selected path.
    ''' </summary>
    Public Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)

    ''' <summary>
    ''' The wait indicator is started and stopped only when the fiscal setting asks for it. Start
    ''' fills lChybaPopis with the error text that is shown on failure.
    ''' </summary>
    Private Sub BSimpleButtonTest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonTest.Click
        Dim lResponse As Boolean
        Dim lChybaPopis As String = String.Empty

        'nastavenie checked pre vypnutie kontroly WaitWindow
        If (ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) = True) Then
            Call Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(ZobrazovaneWaitATextNadpisStart, ZobrazovaneWaitATextTextStart, Me.FindForm)
        End If

        lResponse = ADE.SpolocneAppDataEcoSun.Fiscal.Start(ADE, True, lChybaPopis)


        'nastavenie checked pre vypnutie kontroly WaitWindow
        If (ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) = True) Then
            Call Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        If lResponse Then
            BSimpleButtonTest.Image = My.Resources.Action_Grant
        Else
            BSimpleButtonTest.Image = My.Resources.Action_Deny
            Info.Vystraha(lChybaPopis)
        End If
    End Sub

    ''' <summary>
    ''' All four items are disabled first, and then only the chosen type's items are enabled again.
    ''' USB enables just the COM port, COM adds the speed, and LAN enables server and port. Any
    ''' other value leaves all four disabled. The type is read from the bound settings property, not
    ''' from the editor.
    ''' </summary>
    Private Sub BImageComboBoxEditTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditTyp.SelectedIndexChanged
        ' BeginUpdate and EndUpdate group the enable changes into a single layout refresh.
        BLayoutControlMain.BeginUpdate()

        BLayoutControlItemPortCOM.Enabled = False
        BLayoutControlItemPortRychlost.Enabled = False
        BLayoutControlItemLanServer.Enabled = False
        BLayoutControlItemLanPort.Enabled = False

        Select Case NastaveniaShopPocitac.EFoxEKasaTyp
            Case FiscalEcoSun.eTypEFoxEKasa.USB
                SimpleLabelItemPripojenieUSBCOM.Text = My.Resources.NastaveniaparShopEfoxEKasaPripojeneCezUSB
                BLayoutControlItemPortCOM.Enabled = True

            Case FiscalEcoSun.eTypEFoxEKasa.LAN
                BLayoutControlItemLanServer.Enabled = True
                BLayoutControlItemLanPort.Enabled = True

            Case FiscalEcoSun.eTypEFoxEKasa.COM
                SimpleLabelItemPripojenieUSBCOM.Text = My.Resources.NastaveniaparShopEfoxEKasaPripojeneCezCOM
                BLayoutControlItemPortCOM.Enabled = True
                BLayoutControlItemPortRychlost.Enabled = True

        End Select

        BLayoutControlMain.EndUpdate()
    End Sub

    'poznamka k vygemerovaniu default objektov:
    'bud ocekavat jeden objekt do ktoreho sa uklada nastavenie z ShopPocitac
    'alebo otestovat viac objektov, ale podla jednotlivych prvkov (polozky) - pomerne komplikovane, pretoze nastavenie oddelil od seba

End Class
