<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPripojenieFTP
    Inherits _frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPripojenieFTP))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditSsl = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditPort = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCheckEditPasive = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditAdresar = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditHeslo = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUzivatel = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemServer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemUzivatel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPort = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemHeslo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPasive = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSsl = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditTyp = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditWinScpKey = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItemWinScpKey = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditSsl.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditPasive.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAdresar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUzivatel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUzivatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemHeslo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPasive, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSsl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditWinScpKey.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemWinScpKey, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 202)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(537, 44)
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = 2
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditWinScpKey)
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditTyp)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditSsl)
        Me.BLayoutControlMain.Controls.Add(Me.BCalcEditPort)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditPasive)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditAdresar)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditHeslo)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditUzivatel)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditServer)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(537, 171)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckEditSsl
        '
        Me.BCheckEditSsl.EnterIndex = 0
        Me.BCheckEditSsl.EnterStop = False
        Me.BCheckEditSsl.HodnotaAutomatickyPamatat = False
        Me.BCheckEditSsl.Location = New System.Drawing.Point(399, 84)
        Me.BCheckEditSsl.MenuManager = Me.BarManagerEdit
        Me.BCheckEditSsl.Name = "BCheckEditSsl"
        Me.BCheckEditSsl.Properties.Caption = "Použiť SSL"
        Me.BCheckEditSsl.Size = New System.Drawing.Size(126, 19)
        Me.BCheckEditSsl.StyleController = Me.BLayoutControlMain
        Me.BCheckEditSsl.TabIndex = 11
        '
        'BCalcEditPort
        '
        Me.BCalcEditPort.EnterIndex = 0
        Me.BCalcEditPort.EnterStop = False
        Me.BCalcEditPort.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPort.Location = New System.Drawing.Point(341, 36)
        Me.BCalcEditPort.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPort.Name = "BCalcEditPort"
        Me.BCalcEditPort.NemenitDisabledColor = False
        Me.BCalcEditPort.NezobrazovatKalkulacku = True
        Me.BCalcEditPort.NezobrazovatNulu = False
        Me.BCalcEditPort.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPort.Size = New System.Drawing.Size(184, 20)
        Me.BCalcEditPort.StyleController = Me.BLayoutControlMain
        Me.BCalcEditPort.TabIndex = 10
        Me.BCalcEditPort.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditPasive
        '
        Me.BCheckEditPasive.EnterIndex = 0
        Me.BCheckEditPasive.EnterStop = False
        Me.BCheckEditPasive.HodnotaAutomatickyPamatat = False
        Me.BCheckEditPasive.Location = New System.Drawing.Point(270, 84)
        Me.BCheckEditPasive.MenuManager = Me.BarManagerEdit
        Me.BCheckEditPasive.Name = "BCheckEditPasive"
        Me.BCheckEditPasive.Properties.Caption = "Pasívny režim"
        Me.BCheckEditPasive.Size = New System.Drawing.Size(125, 19)
        Me.BCheckEditPasive.StyleController = Me.BLayoutControlMain
        Me.BCheckEditPasive.TabIndex = 9
        '
        'BTextEditAdresar
        '
        Me.BTextEditAdresar.EnterIndex = 0
        Me.BTextEditAdresar.EnterStop = False
        Me.BTextEditAdresar.HodnotaAutomatickyPamatat = False
        Me.BTextEditAdresar.Location = New System.Drawing.Point(83, 84)
        Me.BTextEditAdresar.MenuManager = Me.BarManagerEdit
        Me.BTextEditAdresar.Name = "BTextEditAdresar"
        Me.BTextEditAdresar.NoUpAndDown = True
        Me.BTextEditAdresar.ReadOnlyKeepNormalColors = True
        Me.BTextEditAdresar.Size = New System.Drawing.Size(183, 20)
        Me.BTextEditAdresar.StyleController = Me.BLayoutControlMain
        Me.BTextEditAdresar.TabIndex = 8
        '
        'BTextEditHeslo
        '
        Me.BTextEditHeslo.EnterIndex = 0
        Me.BTextEditHeslo.EnterStop = False
        Me.BTextEditHeslo.HodnotaAutomatickyPamatat = False
        Me.BTextEditHeslo.Location = New System.Drawing.Point(341, 60)
        Me.BTextEditHeslo.MenuManager = Me.BarManagerEdit
        Me.BTextEditHeslo.Name = "BTextEditHeslo"
        Me.BTextEditHeslo.NoUpAndDown = True
        Me.BTextEditHeslo.Properties.UseSystemPasswordChar = True
        Me.BTextEditHeslo.ReadOnlyKeepNormalColors = True
        Me.BTextEditHeslo.Size = New System.Drawing.Size(184, 20)
        Me.BTextEditHeslo.StyleController = Me.BLayoutControlMain
        Me.BTextEditHeslo.TabIndex = 7
        '
        'BTextEditUzivatel
        '
        Me.BTextEditUzivatel.EnterIndex = 0
        Me.BTextEditUzivatel.EnterStop = False
        Me.BTextEditUzivatel.HodnotaAutomatickyPamatat = False
        Me.BTextEditUzivatel.Location = New System.Drawing.Point(83, 60)
        Me.BTextEditUzivatel.MenuManager = Me.BarManagerEdit
        Me.BTextEditUzivatel.Name = "BTextEditUzivatel"
        Me.BTextEditUzivatel.NoUpAndDown = True
        Me.BTextEditUzivatel.ReadOnlyKeepNormalColors = True
        Me.BTextEditUzivatel.Size = New System.Drawing.Size(183, 20)
        Me.BTextEditUzivatel.StyleController = Me.BLayoutControlMain
        Me.BTextEditUzivatel.TabIndex = 6
        '
        'BTextEditServer
        '
        Me.BTextEditServer.EnterIndex = 0
        Me.BTextEditServer.EnterStop = False
        Me.BTextEditServer.HodnotaAutomatickyPamatat = False
        Me.BTextEditServer.Location = New System.Drawing.Point(83, 36)
        Me.BTextEditServer.MenuManager = Me.BarManagerEdit
        Me.BTextEditServer.Name = "BTextEditServer"
        Me.BTextEditServer.NoUpAndDown = True
        Me.BTextEditServer.ReadOnlyKeepNormalColors = True
        Me.BTextEditServer.Size = New System.Drawing.Size(183, 20)
        Me.BTextEditServer.StyleController = Me.BLayoutControlMain
        Me.BTextEditServer.TabIndex = 5
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(83, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(183, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 4
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemNazov, Me.EmptySpaceItem1, Me.BLayoutControlItemServer, Me.BLayoutControlItemUzivatel, Me.BLayoutControlItemAdresar, Me.BLayoutControlItemPort, Me.BLayoutControlItemHeslo, Me.BLayoutControlItemPasive, Me.BLayoutControlItemSsl, Me.BLayoutControlItemWinScpKey, Me.BLayoutControlItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(537, 171)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItemNazov
        '
        Me.BLayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.BLayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemNazov.Name = "BLayoutControlItemNazov"
        Me.BLayoutControlItemNazov.Size = New System.Drawing.Size(258, 24)
        Me.BLayoutControlItemNazov.Text = "Názov"
        Me.BLayoutControlItemNazov.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(517, 31)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemServer
        '
        Me.BLayoutControlItemServer.Control = Me.BTextEditServer
        Me.BLayoutControlItemServer.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemServer.Name = "BLayoutControlItemServer"
        Me.BLayoutControlItemServer.Size = New System.Drawing.Size(258, 24)
        Me.BLayoutControlItemServer.Text = "Server"
        Me.BLayoutControlItemServer.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemUzivatel
        '
        Me.BLayoutControlItemUzivatel.Control = Me.BTextEditUzivatel
        Me.BLayoutControlItemUzivatel.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemUzivatel.Name = "BLayoutControlItemUzivatel"
        Me.BLayoutControlItemUzivatel.Size = New System.Drawing.Size(258, 24)
        Me.BLayoutControlItemUzivatel.Text = "Užívateľ"
        Me.BLayoutControlItemUzivatel.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemAdresar
        '
        Me.BLayoutControlItemAdresar.Control = Me.BTextEditAdresar
        Me.BLayoutControlItemAdresar.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemAdresar.Name = "BLayoutControlItemAdresar"
        Me.BLayoutControlItemAdresar.Size = New System.Drawing.Size(258, 24)
        Me.BLayoutControlItemAdresar.Text = "FTP adresár"
        Me.BLayoutControlItemAdresar.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemPort
        '
        Me.BLayoutControlItemPort.Control = Me.BCalcEditPort
        Me.BLayoutControlItemPort.Location = New System.Drawing.Point(258, 24)
        Me.BLayoutControlItemPort.Name = "BLayoutControlItemPort"
        Me.BLayoutControlItemPort.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItemPort.Text = "Port"
        Me.BLayoutControlItemPort.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemHeslo
        '
        Me.BLayoutControlItemHeslo.Control = Me.BTextEditHeslo
        Me.BLayoutControlItemHeslo.Location = New System.Drawing.Point(258, 48)
        Me.BLayoutControlItemHeslo.Name = "BLayoutControlItemHeslo"
        Me.BLayoutControlItemHeslo.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItemHeslo.Text = "Heslo"
        Me.BLayoutControlItemHeslo.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLayoutControlItemPasive
        '
        Me.BLayoutControlItemPasive.Control = Me.BCheckEditPasive
        Me.BLayoutControlItemPasive.Location = New System.Drawing.Point(258, 72)
        Me.BLayoutControlItemPasive.Name = "BLayoutControlItemPasive"
        Me.BLayoutControlItemPasive.Size = New System.Drawing.Size(129, 24)
        Me.BLayoutControlItemPasive.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemPasive.TextVisible = False
        '
        'BLayoutControlItemSsl
        '
        Me.BLayoutControlItemSsl.Control = Me.BCheckEditSsl
        Me.BLayoutControlItemSsl.Location = New System.Drawing.Point(387, 72)
        Me.BLayoutControlItemSsl.Name = "BLayoutControlItemSsl"
        Me.BLayoutControlItemSsl.Size = New System.Drawing.Size(130, 24)
        Me.BLayoutControlItemSsl.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemSsl.TextVisible = False
        '
        'BImageComboBoxEditTyp
        '
        Me.BImageComboBoxEditTyp.EnterIndex = 0
        Me.BImageComboBoxEditTyp.EnterStop = False
        Me.BImageComboBoxEditTyp.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTyp.Location = New System.Drawing.Point(341, 12)
        Me.BImageComboBoxEditTyp.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTyp.Name = "BImageComboBoxEditTyp"
        Me.BImageComboBoxEditTyp.NoUpAndDown = True
        Me.BImageComboBoxEditTyp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTyp.Size = New System.Drawing.Size(184, 20)
        Me.BImageComboBoxEditTyp.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditTyp.TabIndex = 12
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditTyp
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(258, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(259, 24)
        Me.BLayoutControlItem1.Text = "Typ pripojenia"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(68, 13)
        '
        'BTextEditWinScpKey
        '
        Me.BTextEditWinScpKey.EnterIndex = 0
        Me.BTextEditWinScpKey.EnterStop = False
        Me.BTextEditWinScpKey.HodnotaAutomatickyPamatat = False
        Me.BTextEditWinScpKey.Location = New System.Drawing.Point(83, 108)
        Me.BTextEditWinScpKey.MenuManager = Me.BarManagerEdit
        Me.BTextEditWinScpKey.Name = "BTextEditWinScpKey"
        Me.BTextEditWinScpKey.NoUpAndDown = True
        Me.BTextEditWinScpKey.ReadOnlyKeepNormalColors = True
        Me.BTextEditWinScpKey.Size = New System.Drawing.Size(442, 20)
        Me.BTextEditWinScpKey.StyleController = Me.BLayoutControlMain
        Me.BTextEditWinScpKey.TabIndex = 13
        '
        'BLayoutControlItemWinScpKey
        '
        Me.BLayoutControlItemWinScpKey.Control = Me.BTextEditWinScpKey
        Me.BLayoutControlItemWinScpKey.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemWinScpKey.Name = "BLayoutControlItemWinScpKey"
        Me.BLayoutControlItemWinScpKey.Size = New System.Drawing.Size(517, 24)
        Me.BLayoutControlItemWinScpKey.Text = "SSH Key"
        Me.BLayoutControlItemWinScpKey.TextSize = New System.Drawing.Size(68, 13)
        '
        'EditPripojenieFTP
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(537, 246)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditPripojenieFTP"
        Me.Text = "Pripojenie FTP"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditSsl.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditPasive.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAdresar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHeslo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUzivatel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUzivatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemHeslo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPasive, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSsl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTyp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditWinScpKey.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemWinScpKey, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControlMain As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents BTextEditHeslo As bTextEdit
    Friend WithEvents BTextEditUzivatel As bTextEdit
    Friend WithEvents BTextEditServer As bTextEdit
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BLayoutControlItemNazov As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemServer As bLayoutControlItem
    Friend WithEvents BLayoutControlItemUzivatel As bLayoutControlItem
    Friend WithEvents BLayoutControlItemHeslo As bLayoutControlItem
    Friend WithEvents BCalcEditPort As bCalcEdit
    Friend WithEvents BCheckEditPasive As bCheckEdit
    Friend WithEvents BTextEditAdresar As bTextEdit
    Friend WithEvents BLayoutControlItemAdresar As bLayoutControlItem
    Friend WithEvents BLayoutControlItemPasive As bLayoutControlItem
    Friend WithEvents BLayoutControlItemPort As bLayoutControlItem
    Friend WithEvents BCheckEditSsl As bCheckEdit
    Friend WithEvents BLayoutControlItemSsl As bLayoutControlItem
    Friend WithEvents BTextEditWinScpKey As bTextEdit
    Friend WithEvents BImageComboBoxEditTyp As bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemWinScpKey As bLayoutControlItem
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
End Class
