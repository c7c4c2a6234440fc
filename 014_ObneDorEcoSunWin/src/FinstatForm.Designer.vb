Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Win

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FinstatForm
  Inherits bXtraForm

  Friend WithEvents BLayoutControl1 As bLayoutControl

Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FinstatForm))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.linkDlznik = New ObneDor.Fw.Win.bLinkLabel()
    Me.lblKonkurz = New ObneDor.Fw.Win.bLabelControl()
    Me.lblDlznik = New ObneDor.Fw.Win.bLabelControl()
    Me.linkWeb = New ObneDor.Fw.Win.bLinkLabel()
    Me.txtPSC = New ObneDor.Fw.Win.bTextEdit()
    Me.btnZrus = New ObneDor.Fw.Win.bSimpleButton()
    Me.btnZapis = New ObneDor.Fw.Win.bSimpleButton()
    Me.txtDIC = New ObneDor.Fw.Win.bTextEdit()
    Me.txtICDPH = New ObneDor.Fw.Win.bTextEdit()
    Me.txtICO = New ObneDor.Fw.Win.bTextEdit()
    Me.txtMesto = New ObneDor.Fw.Win.bTextEdit()
    Me.txtUlica = New ObneDor.Fw.Win.bTextEdit()
    Me.txtNazov = New ObneDor.Fw.Win.bTextEdit()
    Me.linkKonkurz = New ObneDor.Fw.Win.bLinkLabel()
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layDlznikWeb = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.layKonkurzWeb = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.BDateEditVznik = New ObneDor.Fw.Win.bDateEdit()
    Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem9 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.BDateEditZrusenie = New ObneDor.Fw.Win.bDateEdit()
    Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem10 = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.BCalcEditTrzby = New ObneDor.Fw.Win.bCalcEdit()
    Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.BCalcEditZisk = New ObneDor.Fw.Win.bCalcEdit()
    Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.txtPSC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtDIC.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtICDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtICO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtMesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtUlica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layDlznikWeb, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.layKonkurzWeb, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditVznik.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditVznik.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditZrusenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BDateEditZrusenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditTrzby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BCalcEditZisk.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditZisk)
    Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrzby)
    Me.BLayoutControl1.Controls.Add(Me.BDateEditZrusenie)
    Me.BLayoutControl1.Controls.Add(Me.BDateEditVznik)
    Me.BLayoutControl1.Controls.Add(Me.linkDlznik)
    Me.BLayoutControl1.Controls.Add(Me.lblKonkurz)
    Me.BLayoutControl1.Controls.Add(Me.lblDlznik)
    Me.BLayoutControl1.Controls.Add(Me.linkWeb)
    Me.BLayoutControl1.Controls.Add(Me.txtPSC)
    Me.BLayoutControl1.Controls.Add(Me.btnZrus)
    Me.BLayoutControl1.Controls.Add(Me.btnZapis)
    Me.BLayoutControl1.Controls.Add(Me.txtDIC)
    Me.BLayoutControl1.Controls.Add(Me.txtICDPH)
    Me.BLayoutControl1.Controls.Add(Me.txtICO)
    Me.BLayoutControl1.Controls.Add(Me.txtMesto)
    Me.BLayoutControl1.Controls.Add(Me.txtUlica)
    Me.BLayoutControl1.Controls.Add(Me.txtNazov)
    Me.BLayoutControl1.Controls.Add(Me.linkKonkurz)
    Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
    Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(916, 264, 450, 400)
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    Me.BLayoutControl1.Size = New System.Drawing.Size(424, 369)
    Me.BLayoutControl1.TabIndex = 0
    Me.BLayoutControl1.Text = "BLayoutControl1"
    '
    'linkDlznik
    '
    Me.linkDlznik.BackColor = System.Drawing.Color.Transparent
    Me.linkDlznik.Location = New System.Drawing.Point(364, 210)
    Me.linkDlznik.Name = "linkDlznik"
    Me.linkDlznik.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
    Me.linkDlznik.Size = New System.Drawing.Size(48, 26)
    Me.linkDlznik.TabIndex = 17
    Me.linkDlznik.Text = resources.GetString("linkDlznik.Text")
    Me.linkDlznik.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblKonkurz
    '
    Me.lblKonkurz.Appearance.Image = My.Resources.Resources.zmeskane
    Me.lblKonkurz.Appearance.Options.UseImage = True
    Me.lblKonkurz.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblKonkurz.FontAutoSize = False
    Me.lblKonkurz.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.lblKonkurz.Location = New System.Drawing.Point(15, 243)
    Me.lblKonkurz.Name = "lblKonkurz"
    Me.lblKonkurz.Size = New System.Drawing.Size(342, 20)
    Me.lblKonkurz.StyleController = Me.BLayoutControl1
    Me.lblKonkurz.TabIndex = 16
    '
    'lblDlznik
    '
    Me.lblDlznik.Appearance.Image = My.Resources.Resources.warning
    Me.lblDlznik.Appearance.Options.UseImage = True
    Me.lblDlznik.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
    Me.lblDlznik.FontAutoSize = False
    Me.lblDlznik.ImageAlignToText = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
    Me.lblDlznik.Location = New System.Drawing.Point(15, 213)
    Me.lblDlznik.Name = "lblDlznik"
    Me.lblDlznik.Size = New System.Drawing.Size(342, 20)
    Me.lblDlznik.StyleController = Me.BLayoutControl1
    Me.lblDlznik.TabIndex = 15
    '
    'linkWeb
    '
    Me.linkWeb.BackColor = System.Drawing.Color.Transparent
    Me.linkWeb.Location = New System.Drawing.Point(12, 186)
    Me.linkWeb.Name = "linkWeb"
    Me.linkWeb.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
    Me.linkWeb.Size = New System.Drawing.Size(400, 20)
    Me.linkWeb.TabIndex = 14
    Me.linkWeb.Text = resources.GetString("linkWeb.Text")
    Me.linkWeb.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtPSC
    '
    Me.txtPSC.EnterIndex = 0
    Me.txtPSC.EnterStop = False
    Me.txtPSC.HodnotaAutomatickyPamatat = False
    Me.txtPSC.Location = New System.Drawing.Point(335, 104)
    Me.txtPSC.Name = "txtPSC"
    Me.txtPSC.NoUpAndDown = True
    Me.txtPSC.Properties.ReadOnly = True
    Me.txtPSC.ReadOnlyKeepNormalColors = True
    Me.txtPSC.Size = New System.Drawing.Size(77, 20)
    Me.txtPSC.StyleController = Me.BLayoutControl1
    Me.txtPSC.TabIndex = 13
    '
    'btnZrus
    '
    Me.btnZrus.EnterIndex = 0
    Me.btnZrus.EnterMoveNextControl = False
    Me.btnZrus.EnterStop = False
    Me.btnZrus.ImageOptions.Image = CType(resources.GetObject("btnZrus.ImageOptions.Image"), System.Drawing.Image)
    Me.btnZrus.Location = New System.Drawing.Point(304, 335)
    Me.btnZrus.Name = "btnZrus"
    Me.btnZrus.PaintDisabledAsEnabled = False
    Me.btnZrus.Size = New System.Drawing.Size(108, 22)
    Me.btnZrus.StyleController = Me.BLayoutControl1
    Me.btnZrus.TabIndex = 12
    Me.btnZrus.Text = resources.GetString("btnZrus.Text")
    '
    'btnZapis
    '
    Me.btnZapis.EnterIndex = 0
    Me.btnZapis.EnterMoveNextControl = False
    Me.btnZapis.EnterStop = False
    Me.btnZapis.ImageOptions.Image = CType(resources.GetObject("btnZapis.ImageOptions.Image"), System.Drawing.Image)
    Me.btnZapis.Location = New System.Drawing.Point(130, 335)
    Me.btnZapis.Name = "btnZapis"
    Me.btnZapis.PaintDisabledAsEnabled = False
    Me.btnZapis.Size = New System.Drawing.Size(170, 22)
    Me.btnZapis.StyleController = Me.BLayoutControl1
    Me.btnZapis.TabIndex = 11
    Me.btnZapis.Text = resources.GetString("btnZapis.Text")
    '
    'txtDIC
    '
    Me.txtDIC.EnterIndex = 0
    Me.txtDIC.EnterStop = False
    Me.txtDIC.HodnotaAutomatickyPamatat = False
    Me.txtDIC.Location = New System.Drawing.Point(335, 56)
    Me.txtDIC.Name = "txtDIC"
    Me.txtDIC.NoUpAndDown = True
    Me.txtDIC.Properties.ReadOnly = True
    Me.txtDIC.ReadOnlyKeepNormalColors = True
    Me.txtDIC.Size = New System.Drawing.Size(77, 20)
    Me.txtDIC.StyleController = Me.BLayoutControl1
    Me.txtDIC.TabIndex = 10
    '
    'txtICDPH
    '
    Me.txtICDPH.EnterIndex = 0
    Me.txtICDPH.EnterStop = False
    Me.txtICDPH.HodnotaAutomatickyPamatat = False
    Me.txtICDPH.Location = New System.Drawing.Point(197, 56)
    Me.txtICDPH.Name = "txtICDPH"
    Me.txtICDPH.NoUpAndDown = True
    Me.txtICDPH.Properties.ReadOnly = True
    Me.txtICDPH.ReadOnlyKeepNormalColors = True
    Me.txtICDPH.Size = New System.Drawing.Size(78, 20)
    Me.txtICDPH.StyleController = Me.BLayoutControl1
    Me.txtICDPH.TabIndex = 9
    '
    'txtICO
    '
    Me.txtICO.EnterIndex = 0
    Me.txtICO.EnterStop = False
    Me.txtICO.HodnotaAutomatickyPamatat = False
    Me.txtICO.Location = New System.Drawing.Point(58, 56)
    Me.txtICO.Name = "txtICO"
    Me.txtICO.NoUpAndDown = True
    Me.txtICO.Properties.ReadOnly = True
    Me.txtICO.ReadOnlyKeepNormalColors = True
    Me.txtICO.Size = New System.Drawing.Size(79, 20)
    Me.txtICO.StyleController = Me.BLayoutControl1
    Me.txtICO.TabIndex = 8
    '
    'txtMesto
    '
    Me.txtMesto.EnterIndex = 0
    Me.txtMesto.EnterStop = False
    Me.txtMesto.HodnotaAutomatickyPamatat = False
    Me.txtMesto.Location = New System.Drawing.Point(58, 104)
    Me.txtMesto.Name = "txtMesto"
    Me.txtMesto.NoUpAndDown = True
    Me.txtMesto.Properties.ReadOnly = True
    Me.txtMesto.ReadOnlyKeepNormalColors = True
    Me.txtMesto.Size = New System.Drawing.Size(217, 20)
    Me.txtMesto.StyleController = Me.BLayoutControl1
    Me.txtMesto.TabIndex = 7
    '
    'txtUlica
    '
    Me.txtUlica.EnterIndex = 0
    Me.txtUlica.EnterStop = False
    Me.txtUlica.HodnotaAutomatickyPamatat = False
    Me.txtUlica.Location = New System.Drawing.Point(58, 80)
    Me.txtUlica.Name = "txtUlica"
    Me.txtUlica.NoUpAndDown = True
    Me.txtUlica.Properties.ReadOnly = True
    Me.txtUlica.ReadOnlyKeepNormalColors = True
    Me.txtUlica.Size = New System.Drawing.Size(217, 20)
    Me.txtUlica.StyleController = Me.BLayoutControl1
    Me.txtUlica.TabIndex = 5
    '
    'txtNazov
    '
    Me.txtNazov.EnterIndex = 0
    Me.txtNazov.EnterStop = False
    Me.txtNazov.HodnotaAutomatickyPamatat = False
    Me.txtNazov.Location = New System.Drawing.Point(58, 22)
    Me.txtNazov.Name = "txtNazov"
    Me.txtNazov.NoUpAndDown = True
    Me.txtNazov.Properties.ReadOnly = True
    Me.txtNazov.ReadOnlyKeepNormalColors = True
    Me.txtNazov.Size = New System.Drawing.Size(354, 20)
    Me.txtNazov.StyleController = Me.BLayoutControl1
    Me.txtNazov.TabIndex = 4
    '
    'linkKonkurz
    '
    Me.linkKonkurz.BackColor = System.Drawing.Color.Transparent
    Me.linkKonkurz.Location = New System.Drawing.Point(364, 240)
    Me.linkKonkurz.Name = "linkKonkurz"
    Me.linkKonkurz.Padding = New System.Windows.Forms.Padding(0, 0, 0, 2)
    Me.linkKonkurz.Size = New System.Drawing.Size(48, 26)
    Me.linkKonkurz.TabIndex = 17
    Me.linkKonkurz.Text = resources.GetString("linkKonkurz.Text")
    Me.linkKonkurz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem10, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.EmptySpaceItem2, Me.LayoutControlItem11, Me.layDlznikWeb, Me.layKonkurzWeb, Me.LayoutControlItem9, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem7, Me.EmptySpaceItem8, Me.BLayoutControlItem1, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem2})
    Me.LayoutControlGroup1.Name = "Root"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(424, 369)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'EmptySpaceItem1
    '
    Me.EmptySpaceItem1.AllowHotTrack = False
    Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 258)
    Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
    Me.EmptySpaceItem1.Size = New System.Drawing.Size(404, 65)
    Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.txtNazov
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 10)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(404, 24)
    Me.LayoutControlItem1.Text = resources.GetString("LayoutControlItem1.Text")
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(41, 13)
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.txtUlica
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 68)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(267, 24)
    Me.LayoutControlItem2.Text = resources.GetString("LayoutControlItem2.Text")
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(41, 13)
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.txtMesto
    Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 92)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(267, 24)
    Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(41, 13)
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.txtICO
    Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 44)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(129, 24)
    Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(41, 13)
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.txtICDPH
    Me.LayoutControlItem6.Location = New System.Drawing.Point(139, 44)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(128, 24)
    Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(41, 13)
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.txtDIC
    Me.LayoutControlItem7.Location = New System.Drawing.Point(277, 44)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(127, 24)
    Me.LayoutControlItem7.Text = resources.GetString("LayoutControlItem7.Text")
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(41, 13)
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.btnZapis
    Me.LayoutControlItem8.Location = New System.Drawing.Point(118, 323)
    Me.LayoutControlItem8.Name = "LayoutControlItem8"
    Me.LayoutControlItem8.Size = New System.Drawing.Size(174, 26)
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem8.TextVisible = False
    '
    'LayoutControlItem10
    '
    Me.LayoutControlItem10.Control = Me.txtPSC
    Me.LayoutControlItem10.Location = New System.Drawing.Point(277, 92)
    Me.LayoutControlItem10.Name = "LayoutControlItem10"
    Me.LayoutControlItem10.Size = New System.Drawing.Size(127, 24)
    Me.LayoutControlItem10.Text = resources.GetString("LayoutControlItem10.Text")
    Me.LayoutControlItem10.TextSize = New System.Drawing.Size(41, 13)
    '
    'LayoutControlItem12
    '
    Me.LayoutControlItem12.Control = Me.lblDlznik
    Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 198)
    Me.LayoutControlItem12.Name = "LayoutControlItem12"
    Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 0)
    Me.LayoutControlItem12.Size = New System.Drawing.Size(352, 30)
    Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem12.TextVisible = False
    '
    'LayoutControlItem13
    '
    Me.LayoutControlItem13.Control = Me.lblKonkurz
    Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 228)
    Me.LayoutControlItem13.Name = "LayoutControlItem13"
    Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 0)
    Me.LayoutControlItem13.Size = New System.Drawing.Size(352, 30)
    Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem13.TextVisible = False
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(277, 68)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(127, 24)
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem11
    '
    Me.LayoutControlItem11.Control = Me.linkWeb
    Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 174)
    Me.LayoutControlItem11.Name = "LayoutControlItem11"
    Me.LayoutControlItem11.Size = New System.Drawing.Size(404, 24)
    Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem11.TextVisible = False
    '
    'layDlznikWeb
    '
    Me.layDlznikWeb.Control = Me.linkDlznik
    Me.layDlznikWeb.Location = New System.Drawing.Point(352, 198)
    Me.layDlznikWeb.MaxSize = New System.Drawing.Size(52, 30)
    Me.layDlznikWeb.MinSize = New System.Drawing.Size(52, 30)
    Me.layDlznikWeb.Name = "layDlhyWeb"
    Me.layDlznikWeb.Size = New System.Drawing.Size(52, 30)
    Me.layDlznikWeb.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.layDlznikWeb.Text = resources.GetString("layDlznikWeb.Text")
    Me.layDlznikWeb.TextSize = New System.Drawing.Size(0, 0)
    Me.layDlznikWeb.TextVisible = False
    '
    'layKonkurzWeb
    '
    Me.layKonkurzWeb.Control = Me.linkKonkurz
    Me.layKonkurzWeb.CustomizationFormText = "Viac"
    Me.layKonkurzWeb.Location = New System.Drawing.Point(352, 228)
    Me.layKonkurzWeb.MaxSize = New System.Drawing.Size(52, 30)
    Me.layKonkurzWeb.MinSize = New System.Drawing.Size(52, 30)
    Me.layKonkurzWeb.Name = "layKonkurzWeb"
    Me.layKonkurzWeb.Size = New System.Drawing.Size(52, 30)
    Me.layKonkurzWeb.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.layKonkurzWeb.Text = resources.GetString("layKonkurzWeb.Text")
    Me.layKonkurzWeb.TextSize = New System.Drawing.Size(0, 0)
    Me.layKonkurzWeb.TextVisible = False
    '
    'LayoutControlItem9
    '
    Me.LayoutControlItem9.Control = Me.btnZrus
    Me.LayoutControlItem9.Location = New System.Drawing.Point(292, 323)
    Me.LayoutControlItem9.Name = "LayoutControlItem9"
    Me.LayoutControlItem9.Size = New System.Drawing.Size(112, 26)
    Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem9.TextVisible = False
    '
    'EmptySpaceItem3
    '
    Me.EmptySpaceItem3.AllowHotTrack = False
    Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 323)
    Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
    Me.EmptySpaceItem3.Size = New System.Drawing.Size(118, 26)
    Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(129, 44)
    Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(10, 24)
    Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem5
    '
    Me.EmptySpaceItem5.AllowHotTrack = False
    Me.EmptySpaceItem5.Location = New System.Drawing.Point(267, 44)
    Me.EmptySpaceItem5.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem5.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
    Me.EmptySpaceItem5.Size = New System.Drawing.Size(10, 72)
    Me.EmptySpaceItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem6
    '
    Me.EmptySpaceItem6.AllowHotTrack = False
    Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 0)
    Me.EmptySpaceItem6.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem6.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
    Me.EmptySpaceItem6.Size = New System.Drawing.Size(404, 10)
    Me.EmptySpaceItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem7
    '
    Me.EmptySpaceItem7.AllowHotTrack = False
    Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 34)
    Me.EmptySpaceItem7.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem7.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
    Me.EmptySpaceItem7.Size = New System.Drawing.Size(404, 10)
    Me.EmptySpaceItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
    '
    'EmptySpaceItem8
    '
    Me.EmptySpaceItem8.AllowHotTrack = False
    Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 116)
    Me.EmptySpaceItem8.MaxSize = New System.Drawing.Size(0, 10)
    Me.EmptySpaceItem8.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
    Me.EmptySpaceItem8.Size = New System.Drawing.Size(404, 10)
    Me.EmptySpaceItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
    '
    'BDateEditVznik
    '
    Me.BDateEditVznik.EditValue = Nothing
    Me.BDateEditVznik.EnterIndex = 0
    Me.BDateEditVznik.EnterStop = False
    Me.BDateEditVznik.HodnotaAutomatickyPamatat = False
    Me.BDateEditVznik.Location = New System.Drawing.Point(58, 138)
    Me.BDateEditVznik.Name = "BDateEditVznik"
    Me.BDateEditVznik.NoUpAndDown = True
    Me.BDateEditVznik.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditVznik.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditVznik.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.BDateEditVznik.Properties.ReadOnly = True
    Me.BDateEditVznik.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.BDateEditVznik.Size = New System.Drawing.Size(107, 20)
    Me.BDateEditVznik.StyleController = Me.BLayoutControl1
    Me.BDateEditVznik.TabIndex = 18
    '
    'BLayoutControlItem1
    '
    Me.BLayoutControlItem1.Control = Me.BDateEditVznik
    Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 126)
    Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
    Me.BLayoutControlItem1.Size = New System.Drawing.Size(157, 24)
    Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
    Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(41, 13)
    '
    'EmptySpaceItem9
    '
    Me.EmptySpaceItem9.AllowHotTrack = False
    Me.EmptySpaceItem9.Location = New System.Drawing.Point(315, 126)
    Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
    Me.EmptySpaceItem9.Size = New System.Drawing.Size(89, 48)
    Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
    '
    'BDateEditZrusenie
    '
    Me.BDateEditZrusenie.EditValue = Nothing
    Me.BDateEditZrusenie.EnterIndex = 0
    Me.BDateEditZrusenie.EnterStop = False
    Me.BDateEditZrusenie.HodnotaAutomatickyPamatat = False
    Me.BDateEditZrusenie.Location = New System.Drawing.Point(225, 138)
    Me.BDateEditZrusenie.Name = "BDateEditZrusenie"
    Me.BDateEditZrusenie.NoUpAndDown = True
    Me.BDateEditZrusenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditZrusenie.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BDateEditZrusenie.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
    Me.BDateEditZrusenie.Properties.ReadOnly = True
    Me.BDateEditZrusenie.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
    Me.BDateEditZrusenie.Size = New System.Drawing.Size(98, 20)
    Me.BDateEditZrusenie.StyleController = Me.BLayoutControl1
    Me.BDateEditZrusenie.TabIndex = 19
    '
    'BLayoutControlItem2
    '
    Me.BLayoutControlItem2.Control = Me.BDateEditZrusenie
    Me.BLayoutControlItem2.Location = New System.Drawing.Point(167, 126)
    Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
    Me.BLayoutControlItem2.Size = New System.Drawing.Size(148, 24)
    Me.BLayoutControlItem2.Text = resources.GetString("BLayoutControlItem2.Text")
    Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(41, 13)
    '
    'EmptySpaceItem10
    '
    Me.EmptySpaceItem10.AllowHotTrack = False
    Me.EmptySpaceItem10.Location = New System.Drawing.Point(157, 126)
    Me.EmptySpaceItem10.MaxSize = New System.Drawing.Size(10, 0)
    Me.EmptySpaceItem10.MinSize = New System.Drawing.Size(10, 10)
    Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
    Me.EmptySpaceItem10.Size = New System.Drawing.Size(10, 48)
    Me.EmptySpaceItem10.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem10.TextSize = New System.Drawing.Size(0, 0)
    '
    'BCalcEditTrzby
    '
    Me.BCalcEditTrzby.EnterIndex = 0
    Me.BCalcEditTrzby.EnterStop = False
    Me.BCalcEditTrzby.HodnotaAutomatickyPamatat = False
    Me.BCalcEditTrzby.Location = New System.Drawing.Point(58, 162)
    Me.BCalcEditTrzby.Name = "BCalcEditTrzby"
    Me.BCalcEditTrzby.NemenitDisabledColor = False
    Me.BCalcEditTrzby.NezobrazovatKalkulacku = True
    Me.BCalcEditTrzby.NezobrazovatNulu = False
    Me.BCalcEditTrzby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BCalcEditTrzby.Properties.ReadOnly = True
    Me.BCalcEditTrzby.Size = New System.Drawing.Size(107, 20)
    Me.BCalcEditTrzby.StyleController = Me.BLayoutControl1
    Me.BCalcEditTrzby.TabIndex = 20
    Me.BCalcEditTrzby.ZobrazovatNulyZaDesCiarkou = False
    '
    'BLayoutControlItem3
    '
    Me.BLayoutControlItem3.Control = Me.BCalcEditTrzby
    Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 150)
    Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
    Me.BLayoutControlItem3.Size = New System.Drawing.Size(157, 24)
    Me.BLayoutControlItem3.Text = resources.GetString("BLayoutControlItem3.Text")
    Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(41, 13)
    '
    'BCalcEditZisk
    '
    Me.BCalcEditZisk.EnterIndex = 0
    Me.BCalcEditZisk.EnterStop = False
    Me.BCalcEditZisk.HodnotaAutomatickyPamatat = False
    Me.BCalcEditZisk.Location = New System.Drawing.Point(225, 162)
    Me.BCalcEditZisk.Name = "BCalcEditZisk"
    Me.BCalcEditZisk.NemenitDisabledColor = False
    Me.BCalcEditZisk.NezobrazovatKalkulacku = True
    Me.BCalcEditZisk.NezobrazovatNulu = False
    Me.BCalcEditZisk.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
    Me.BCalcEditZisk.Properties.ReadOnly = True
    Me.BCalcEditZisk.Size = New System.Drawing.Size(98, 20)
    Me.BCalcEditZisk.StyleController = Me.BLayoutControl1
    Me.BCalcEditZisk.TabIndex = 21
    Me.BCalcEditZisk.ZobrazovatNulyZaDesCiarkou = False
    '
    'BLayoutControlItem4
    '
    Me.BLayoutControlItem4.Control = Me.BCalcEditZisk
    Me.BLayoutControlItem4.Location = New System.Drawing.Point(167, 150)
    Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
    Me.BLayoutControlItem4.Size = New System.Drawing.Size(148, 24)
    Me.BLayoutControlItem4.Text = resources.GetString("BLayoutControlItem4.Text")
    Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(41, 13)
    '
    'FinstatForm
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.ClientSize = New System.Drawing.Size(424, 369)
    Me.Controls.Add(Me.BLayoutControl1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
    Me.LayNewPouzit = False
    Me.Name = "FinstatForm"
    Me.Text = resources.GetString("$this.Text")
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(False)
    CType(Me.txtPSC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtDIC.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtICDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtICO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtMesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtUlica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layDlznikWeb, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.layKonkurzWeb, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditVznik.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditVznik.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditZrusenie.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BDateEditZrusenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditTrzby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BCalcEditZisk.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub


  Friend WithEvents linkWeb As bLinkLabel


  Friend WithEvents LayoutControlItem11 As bLayoutControlItem
  Friend WithEvents lblDlznik As bLabelControl

  Friend WithEvents LayoutControlItem12 As bLayoutControlItem


  Friend WithEvents lblKonkurz As bLabelControl

  Friend WithEvents LayoutControlItem13 As bLayoutControlItem

  Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem


  Friend WithEvents linkDlznik As bLinkLabel


  Friend WithEvents layDlznikWeb As bLayoutControlItem


  Friend WithEvents linkKonkurz As bLinkLabel


  Friend WithEvents layKonkurzWeb As bLayoutControlItem

  Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem

  Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem

  Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem

  Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem

  Friend WithEvents EmptySpaceItem7 As bEmptySpaceItem

  Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
  Friend WithEvents BCalcEditZisk As bCalcEdit
  Friend WithEvents BCalcEditTrzby As bCalcEdit
  Friend WithEvents BDateEditZrusenie As bDateEdit
  Friend WithEvents BDateEditVznik As bDateEdit
  Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
  Friend WithEvents EmptySpaceItem9 As EmptySpaceItem
  Friend WithEvents EmptySpaceItem10 As EmptySpaceItem
  Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
  Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
  Friend WithEvents BLayoutControlItem2 As bLayoutControlItem

  Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup

  Friend WithEvents txtNazov As bTextEdit

  Friend WithEvents LayoutControlItem1 As bLayoutControlItem

  Friend WithEvents txtDIC As bTextEdit

  Friend WithEvents txtICDPH As bTextEdit

  Friend WithEvents txtICO As bTextEdit

  Friend WithEvents txtMesto As bTextEdit

  Friend WithEvents txtUlica As bTextEdit

  Friend WithEvents LayoutControlItem2 As bLayoutControlItem

  Friend WithEvents LayoutControlItem4 As bLayoutControlItem

  Friend WithEvents LayoutControlItem5 As bLayoutControlItem

  Friend WithEvents LayoutControlItem6 As bLayoutControlItem

  Friend WithEvents LayoutControlItem7 As bLayoutControlItem

  Friend WithEvents btnZrus As bSimpleButton

  Friend WithEvents btnZapis As bSimpleButton

  Friend WithEvents LayoutControlItem8 As bLayoutControlItem

  Friend WithEvents LayoutControlItem9 As bLayoutControlItem

  Friend WithEvents txtPSC As bTextEdit

  Friend WithEvents LayoutControlItem10 As bLayoutControlItem

  Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem

End Class
