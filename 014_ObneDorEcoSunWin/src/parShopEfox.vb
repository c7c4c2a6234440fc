' Provides a settings panel for a fiscal device. On load it binds its editors to properties of
' NastaveniaShopPocitac, and the type combo then enables only the layout items that belong to the
' chosen connection type. Three buttons each start the device through
' ADE.SpolocneAppDataEcoSun.Fiscal, optionally wrapped in a wait indicator, and then either test
' it, set its clock, or export and clear its journal. Each of these buttons reports its outcome
' with a grant or deny image. A folder dialog writes the chosen path back through the binding, and
' Validator limits the path length when the record is saved.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class parShopEfox
    Inherits ObneDor.EcoSun.Win._parEcoSun

    ''' <summary>
    ''' Konstruktor parametrov
    ''' </summary>
    ''' <param name="lParamParEcoSun"></param>
    ''' <remarks></remarks>
    Sub New(ByVal lParamParEcoSun As ParamParEcoSun)
        MyBase.New(lParamParEcoSun)
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
    End Sub

    ''' <summary>
    ''' Pri ulozeni zaznamu
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Validator() As Boolean

        ' A path of 100 or more characters is rejected, so the longest path kept is 99 characters.
        If NastaveniaShopPocitac.EFoxCesta.Length >= 100 Then
            ObneDor.Fw.Win.Info.Vystraha(My.Resources.NastaveniaparShopEfoxHDDCestaMozeBytMaximalneNa100Znakov)
            ' The user is warned, and the value is replaced by a fixed default rather than
            ' truncated, so the saved setting always holds a usable path.
            NastaveniaShopPocitac.EFoxCesta = "C:\Fiscal\EFox"
        End If

        ' This method never returns False, so validation always passes, even after a reset.
        Return True

    End Function

    ''' <summary>
    ''' Delegat nastavenie cesty
    ''' </summary>
    Public Delegate Sub InvokeDelegateCesta(ByVal Cesta As String)

    ''' <summary>
    ''' Aktualizuje udaj cesta
    ''' </summary>
    ''' <param name="Cesta"></param>
    ''' <remarks></remarks>
    Private Sub AktualizujFormularCesta(ByVal Cesta As String)

        ' The folder text is set on the editor first and then committed to the data source, so
        ' EFoxCesta holds the new path and not just the editor text.
        bButtonEditEFoxCesta.Text = Cesta
        ' EndCurrentEdit pushes the pending editor value through the binding into
        ' NastaveniaShopPocitac.
        Me.BindingContext(NastaveniaShopPocitac).EndCurrentEdit()

    End Sub

    ''' <summary>
    ''' Po Load formulara parShopEfox
    ''' </summary>
    ''' <param name="sender">Sender objekt</param>
    ''' <param name="e">Parametre udalosti</param>
    ''' <remarks></remarks>
    Private Sub parShopEFox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'EFox
        Me.bButtonEditEFoxCesta.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxCesta", True))
        ' Both enum combos are bound to their settings properties, EFoxTyp and EFoxPrinterType,
        ' through the shared helper instead of a plain Binding.
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(bImageComboBoxEditEFoxTyp, GetType(FiscalEcoSun.eTypEFox), "EFoxTyp", NastaveniaShopPocitac, False)
        ObneDor.Fw.Win.SpolFun.BindImageComboBoxEditEnum(bImageComboBoxEditEFoxTypTlaciarne, GetType(FiscalEcoSun.eTypEFoxTlaciaren), "EFoxPrinterType", NastaveniaShopPocitac, False)

        'TCP
        Me.bSpinEditEFoxTcpPortCOM.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxTcpPortCOM", True))
        Me.bTextEditEFoxTcpServer.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxTcpServer", True))
        Me.bSpinEditEFoxTcpPort.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxTcpPort", True))
        Me.bCheckEditEFoxZdielanie.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxZdielanie", True))
        'USB
        Me.bSpinEditEFoxUsbPortCOM.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxUsbPortCOM", True))
        'COM
        Me.bSpinEditEFoxComPortCOM.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxComPortCOM", True))
        Me.bComboBoxEditEFoxComRychlost.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxComPortRychlost", True))
        'LAN
        Me.bTextEditEFoxLanServer.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxLanServer", True))
        Me.bSpinEditEFoxLanPort.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.NastaveniaShopPocitac, "EFoxLanPort", True))

        Me.OznacGlobalnePrvky(BLayoutControl1)

    End Sub

    ''' <summary>
    ''' Opens a folder picker that starts at the current path, so confirming without a change keeps
    ''' the same folder.
    ''' </summary>
    Private Sub BButtonEditHDD_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles bButtonEditEFoxCesta.ButtonClick

        Dim n As New FolderBrowserDialog
        n.RootFolder = Environment.SpecialFolder.MyComputer
        n.ShowNewFolderButton = True
        n.Description = My.Resources.NastaveniaparShopEfoxCestaPreEFoxAdresar
        n.SelectedPath = bButtonEditEFoxCesta.Text
        If n.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' BeginInvoke queues the update on the UI message loop, so AktualizujFormularCesta
            ' runs only after this ButtonClick handler has returned.
            Me.BeginInvoke(New InvokeDelegateCesta(AddressOf AktualizujFormularCesta), New Object() {n.SelectedPath})
        End If

    End Sub

    Private Sub BSimpleButtonEFoxTest_Click(sender As Object, e As EventArgs) Handles BSimpleButtonEFoxTest.Click
        Dim lOK As Boolean
        Dim ErrorTextStart As String = String.Empty

        ' The same setting is checked before and after Start, so the wait indicator is ended only
        ' when it was started.
        If ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        End If

        ' Start fills ErrorTextStart by reference, and that text is what the warning shows on
        ' failure.
        lOK = ADE.SpolocneAppDataEcoSun.Fiscal.Start(ADE, True, ErrorTextStart)

        If ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        ' Only the device start is tested here, and its result alone chooses the button image.
        If lOK Then
            BSimpleButtonEFoxTest.Image = My.Resources.Action_Grant
        Else
            BSimpleButtonEFoxTest.Image = My.Resources.Action_Deny
            ObneDor.Fw.Win.Info.Vystraha(ErrorTextStart)
        End If

    End Sub

    Private Sub BSimpleButtonEFoxDatumCas_Click(sender As Object, e As EventArgs) Handles BSimpleButtonEFoxDatumCas.Click
        Dim lOK As Boolean
        Dim ErrorTextStart As String = String.Empty

        If ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        End If

        ' The device is started the same way as in the test button before the clock is set.
        lOK = ADE.SpolocneAppDataEcoSun.Fiscal.Start(ADE, True, ErrorTextStart)

        If ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        ' lOKDatumCas stays False when Start fails, so the deny image is shown together with the
        ' start warning.
        Dim lOKDatumCas As Boolean

        If lOK Then
            ' The time is sent as one digit string: the year as is, then month, day, hour, minute
            ' and second padded to two digits, so month 3 becomes "03" and a four-digit year gives
            ' 14 characters.
            lOKDatumCas = ADE.SpolocneAppDataEcoSun.Fiscal.DatumCasNastav(String.Format("{0}{1:00}{2:00}{3:00}{4:00}{5:00}", Now.Year, Now.Month, Now.Day, Now.Hour, Now.Minute, Now.Second))
            ' DisplayDatumCas is called whatever DatumCasNastav returned.
            ADE.SpolocneAppDataEcoSun.Fiscal.DisplayDatumCas()
        Else
            ObneDor.Fw.Win.Info.Vystraha(ErrorTextStart)
        End If

        If lOKDatumCas Then
            BSimpleButtonEFoxDatumCas.Image = My.Resources.Action_Grant
        Else
            BSimpleButtonEFoxDatumCas.Image = My.Resources.Action_Deny
        End If

    End Sub

    Private Sub BSimpleButtonEFoxJournal_Click(sender As Object, e As EventArgs) Handles BSimpleButtonEFoxJournal.Click
        Dim lOK As Boolean
        Dim ErrorTextStart As String = String.Empty

        If ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, Me.FindForm)
        End If

        lOK = ADE.SpolocneAppDataEcoSun.Fiscal.Start(ADE, True, ErrorTextStart)

        If ADE.SpolocneAppDataEcoSun.Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd()
        End If

        Dim lOKJournal As Boolean

        If lOK Then
            ' The animated image shows on the button while JournalExportClear runs, and the grant
            ' or deny image below then replaces it.
            BSimpleButtonEFoxJournal.ImageOptions.Image = My.Resources.AnimovanyWait
            lOKJournal = ADE.SpolocneAppDataEcoSun.Fiscal.JournalExportClear()
        Else
            ObneDor.Fw.Win.Info.Vystraha(ErrorTextStart)
        End If

        ' lOKJournal stays False when Start fails, so a failed start also ends with the deny
        ' image.
        If lOKJournal Then
            BSimpleButtonEFoxJournal.Image = My.Resources.Action_Grant
        Else
            BSimpleButtonEFoxJournal.Image = My.Resources.Action_Deny
        End If

    End Sub

    Private Sub bImageComboBoxEditEFoxTyp_SelectedIndexChanged(sender As Object, e As EventArgs) Handles bImageComboBoxEditEFoxTyp.SelectedIndexChanged

        ' BeginUpdate and EndUpdate batch the enable changes, so the layout is redrawn once and
        ' not after each item.
        BLayoutControl1.BeginUpdate()

        ' Every connection-specific item is disabled first, so items from a previously chosen type
        ' never stay enabled.
        LayoutControlItemFi1.Enabled = False
        LayoutControlItemFi2.Enabled = False
        LayoutControlItemFi3.Enabled = False
        LayoutControlItemFi4.Enabled = False
        LayoutControlItemUSB1.Enabled = False
        LayoutControlItemCom1.Enabled = False
        LayoutControlItemCom2.Enabled = False
        LayoutControlItemLan1.Enabled = False
        LayoutControlItemLan2.Enabled = False

        ' The branch is chosen from the bound settings property, not from the combo's own value,
        ' so it relies on the binding having already stored the selection.
        Select Case NastaveniaShopPocitac.EFoxTyp
            Case FiscalEcoSun.eTypEFox.LAN
                ' For LAN, the four Fi items are enabled.
                LayoutControlItemFi1.Enabled = True
                LayoutControlItemFi2.Enabled = True
                LayoutControlItemFi3.Enabled = True
                LayoutControlItemFi4.Enabled = True
            Case FiscalEcoSun.eTypEFox.USB
                LayoutControlItemUSB1.Enabled = True
            Case FiscalEcoSun.eTypEFox.COM
                LayoutControlItemCom1.Enabled = True
                LayoutControlItemCom2.Enabled = True
            Case FiscalEcoSun.eTypEFox.LAN
                LayoutControlItemLan1.Enabled = True
                LayoutControlItemLan2.Enabled = True
        End Select

        BLayoutControl1.EndUpdate()

    End Sub

End Class
