<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormZalohovanie
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormZalohovanie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEdit3 = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEdit5 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelCas = New ObneDor.Fw.Win.bLabel()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BCheckEdit3 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit2 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEdit1 = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEdit2 = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEdit1 = New ObneDor.Fw.Win.bTextEdit()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BLabelInfo = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.btnZalohovat = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BButtonEditAdresarEcoSunVFP = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEdit4 = New ObneDor.Fw.Win.bCheckEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SplitterItem1 = New ObneDor.Fw.Win.bSplitterItem()
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BTimer1 = New ObneDor.Fw.Win.bTimer()
        Me.BTimer2 = New ObneDor.Fw.Win.bTimer()
        Me.oTaskbarAssistant = New DevExpress.Utils.Taskbar.TaskbarAssistant()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem18 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem23 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditAdresarEcoSunVFP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit5)
        Me.BLayoutControl1.Controls.Add(Me.BLabelCas)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.ProgressBarControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit3)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit2)
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BLabelInfo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.btnZalohovat)
        Me.BLayoutControl1.Controls.Add(Me.btnKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditAdresarEcoSunVFP)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit4)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1385, 427, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEdit3
        '
        Me.BTextEdit3.EnterIndex = 0
        Me.BTextEdit3.EnterMoveNextControl = True
        Me.BTextEdit3.EnterStop = False
        Me.BTextEdit3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit3, "BTextEdit3")
        Me.BTextEdit3.Name = "BTextEdit3"
        Me.BTextEdit3.NoUpAndDown = True
        Me.BTextEdit3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit3.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.BTextEdit3.ReadOnlyKeepNormalColors = True
        Me.BTextEdit3.StyleController = Me.BLayoutControl1
        Me.BTextEdit3.TabStop = False
        '
        'BCheckEdit5
        '
        Me.BCheckEdit5.EnterIndex = 0
        Me.BCheckEdit5.EnterMoveNextControl = True
        Me.BCheckEdit5.EnterStop = False
        Me.BCheckEdit5.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit5, "BCheckEdit5")
        Me.BCheckEdit5.Name = "BCheckEdit5"
        Me.BCheckEdit5.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEdit5.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEdit5.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit5.Properties.Caption = resources.GetString("BCheckEdit5.Properties.Caption")
        Me.BCheckEdit5.StyleController = Me.BLayoutControl1
        '
        'BLabelCas
        '
        resources.ApplyResources(Me.BLabelCas, "BLabelCas")
        Me.BLabelCas.Name = "BLabelCas"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Save
        resources.ApplyResources(Me.SimpleButton3, "SimpleButton3")
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.StyleController = Me.BLayoutControl1
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Save
        resources.ApplyResources(Me.SimpleButton2, "SimpleButton2")
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.StyleController = Me.BLayoutControl1
        '
        'SimpleButton1
        '
        Me.SimpleButton1.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Save
        resources.ApplyResources(Me.SimpleButton1, "SimpleButton1")
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.StyleController = Me.BLayoutControl1
        '
        'ProgressBarControl1
        '
        resources.ApplyResources(Me.ProgressBarControl1, "ProgressBarControl1")
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BMemoEdit1
        '
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.Properties.ReadOnly = True
        Me.BMemoEdit1.Properties.WordWrap = False
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        Me.BMemoEdit1.TabStop = False
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BCheckEdit3
        '
        Me.BCheckEdit3.EnterIndex = 0
        Me.BCheckEdit3.EnterMoveNextControl = True
        Me.BCheckEdit3.EnterStop = False
        Me.BCheckEdit3.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit3, "BCheckEdit3")
        Me.BCheckEdit3.Name = "BCheckEdit3"
        Me.BCheckEdit3.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEdit3.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEdit3.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit3.Properties.Caption = resources.GetString("BCheckEdit3.Properties.Caption")
        Me.BCheckEdit3.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit2
        '
        Me.BCheckEdit2.EnterIndex = 0
        Me.BCheckEdit2.EnterMoveNextControl = True
        Me.BCheckEdit2.EnterStop = False
        Me.BCheckEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit2, "BCheckEdit2")
        Me.BCheckEdit2.Name = "BCheckEdit2"
        Me.BCheckEdit2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEdit2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEdit2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit2.Properties.Caption = resources.GetString("BCheckEdit2.Properties.Caption")
        Me.BCheckEdit2.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit1
        '
        Me.BCheckEdit1.EnterIndex = 0
        Me.BCheckEdit1.EnterMoveNextControl = True
        Me.BCheckEdit1.EnterStop = False
        Me.BCheckEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit1, "BCheckEdit1")
        Me.BCheckEdit1.Name = "BCheckEdit1"
        Me.BCheckEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit1.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEdit1.StyleController = Me.BLayoutControl1
        '
        'BTextEdit2
        '
        Me.BTextEdit2.EnterIndex = 0
        Me.BTextEdit2.EnterMoveNextControl = True
        Me.BTextEdit2.EnterStop = False
        Me.BTextEdit2.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit2, "BTextEdit2")
        Me.BTextEdit2.Name = "BTextEdit2"
        Me.BTextEdit2.NoUpAndDown = True
        Me.BTextEdit2.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit2.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit2.Properties.ReadOnly = True
        Me.BTextEdit2.ReadOnlyKeepNormalColors = True
        Me.BTextEdit2.StyleController = Me.BLayoutControl1
        Me.BTextEdit2.TabStop = False
        '
        'BTextEdit1
        '
        Me.BTextEdit1.EnterIndex = 0
        Me.BTextEdit1.EnterMoveNextControl = True
        Me.BTextEdit1.EnterStop = False
        Me.BTextEdit1.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1, "BTextEdit1")
        Me.BTextEdit1.Name = "BTextEdit1"
        Me.BTextEdit1.NoUpAndDown = True
        Me.BTextEdit1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1.Properties.ReadOnly = True
        Me.BTextEdit1.ReadOnlyKeepNormalColors = True
        Me.BTextEdit1.StyleController = Me.BLayoutControl1
        Me.BTextEdit1.TabStop = False
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BLabelInfo
        '
        Me.BLabelInfo.ForeColor = System.Drawing.Color.Red
        resources.ApplyResources(Me.BLabelInfo, "BLabelInfo")
        Me.BLabelInfo.Name = "BLabelInfo"
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditNazov, "BTextEditNazov")
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.Properties.ReadOnly = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabStop = False
        '
        'btnZalohovat
        '
        Me.btnZalohovat.EnterIndex = 0
        Me.btnZalohovat.EnterMoveNextControl = False
        Me.btnZalohovat.EnterStop = False
        Me.btnZalohovat.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Database_Save
        Me.btnZalohovat.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftTop
        Me.btnZalohovat.ImageOptions.ImageToTextIndent = 5
        resources.ApplyResources(Me.btnZalohovat, "btnZalohovat")
        Me.btnZalohovat.Name = "btnZalohovat"
        Me.btnZalohovat.PaintDisabledAsEnabled = False
        Me.btnZalohovat.StyleController = Me.BLayoutControl1
        '
        'btnKoniec
        '
        Me.btnKoniec.EnterIndex = 0
        Me.btnKoniec.EnterMoveNextControl = False
        Me.btnKoniec.EnterStop = False
        Me.btnKoniec.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.btnKoniec, "btnKoniec")
        Me.btnKoniec.Name = "btnKoniec"
        Me.btnKoniec.PaintDisabledAsEnabled = False
        Me.btnKoniec.StyleController = Me.BLayoutControl1
        '
        'BButtonEditAdresarEcoSunVFP
        '
        Me.BButtonEditAdresarEcoSunVFP.EnterIndex = 0
        Me.BButtonEditAdresarEcoSunVFP.EnterStop = False
        Me.BButtonEditAdresarEcoSunVFP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BButtonEditAdresarEcoSunVFP, "BButtonEditAdresarEcoSunVFP")
        Me.BButtonEditAdresarEcoSunVFP.Name = "BButtonEditAdresarEcoSunVFP"
        Me.BButtonEditAdresarEcoSunVFP.NoUpAndDown = True
        Me.BButtonEditAdresarEcoSunVFP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BButtonEditAdresarEcoSunVFP.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.MenuBar_Open
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit4
        '
        Me.BCheckEdit4.EnterIndex = 0
        Me.BCheckEdit4.EnterMoveNextControl = True
        Me.BCheckEdit4.EnterStop = False
        Me.BCheckEdit4.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit4, "BCheckEdit4")
        Me.BCheckEdit4.Name = "BCheckEdit4"
        Me.BCheckEdit4.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEdit4.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEdit4.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit4.Properties.Caption = resources.GetString("BCheckEdit4.Properties.Caption")
        Me.BCheckEdit4.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem5, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem3, Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem11, Me.LayoutControlGroup2, Me.LayoutControlItem16, Me.SplitterItem1, Me.LayoutControlItem17, Me.LayoutControlItem21, Me.EmptySpaceItem8, Me.SimpleLabelItem1, Me.LayoutControlItem13, Me.LayoutControlItem12, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem14, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.EmptySpaceItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1015, 450)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.btnKoniec
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(509, 391)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(71, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(201, 33)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEdit1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 255)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(525, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(97, 16)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEdit2
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(561, 255)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(149, 32)
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(22, 16)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabel2
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(123, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(710, 30)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(97, 16)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BButtonEditAdresarEcoSunVFP
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(710, 28)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(97, 16)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 58)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(710, 28)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(97, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLabelInfo
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 287)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(710, 63)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(97, 16)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.btnZalohovat
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(307, 391)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(92, 32)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(202, 33)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(525, 255)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(36, 32)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem15})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(716, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(273, 424)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BMemoEdit1
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(243, 371)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButton1
        Me.LayoutControlItem16.Location = New System.Drawing.Point(258, 391)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(49, 33)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.Location = New System.Drawing.Point(710, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(6, 424)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.ProgressBarControl1
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 350)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(652, 30)
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextVisible = False
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BLabelCas
        Me.LayoutControlItem21.Location = New System.Drawing.Point(652, 350)
        Me.LayoutControlItem21.MaxSize = New System.Drawing.Size(58, 0)
        Me.LayoutControlItem21.MinSize = New System.Drawing.Size(58, 30)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(58, 30)
        Me.LayoutControlItem21.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem8, "EmptySpaceItem8")
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 391)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(258, 33)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'BTimer1
        '
        Me.BTimer1.Interval = 1000
        '
        'BTimer2
        '
        Me.BTimer2.Interval = 5000
        '
        'oTaskbarAssistant
        '
        Me.oTaskbarAssistant.ParentControl = Me
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 96)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(710, 22)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(115, 16)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEdit4
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 184)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(311, 33)
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEdit3
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 151)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(668, 33)
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEdit1
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 118)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(222, 33)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BCheckEdit2
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(232, 118)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(438, 33)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BLabel1
        Me.LayoutControlItem14.Location = New System.Drawing.Point(311, 184)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(357, 33)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.Control = Me.SimpleButton1
        Me.LayoutControlItem18.Location = New System.Drawing.Point(670, 118)
        Me.LayoutControlItem18.Name = "LayoutControlItem18"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(40, 33)
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem18.TextVisible = False
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.SimpleButton2
        Me.LayoutControlItem19.Location = New System.Drawing.Point(668, 151)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(42, 33)
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem19.TextVisible = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.SimpleButton3
        Me.LayoutControlItem20.Location = New System.Drawing.Point(668, 184)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(42, 33)
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem20.TextVisible = False
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckEdit5
        Me.LayoutControlItem22.Location = New System.Drawing.Point(0, 217)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Size = New System.Drawing.Size(311, 28)
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem22.TextVisible = False
        '
        'LayoutControlItem23
        '
        Me.LayoutControlItem23.Control = Me.BTextEdit3
        resources.ApplyResources(Me.LayoutControlItem23, "LayoutControlItem23")
        Me.LayoutControlItem23.Location = New System.Drawing.Point(311, 217)
        Me.LayoutControlItem23.Name = "LayoutControlItem23"
        Me.LayoutControlItem23.Size = New System.Drawing.Size(216, 28)
        Me.LayoutControlItem23.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem23.TextSize = New System.Drawing.Size(31, 16)
        Me.LayoutControlItem23.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(527, 217)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(183, 28)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 245)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(710, 10)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(222, 118)
        Me.EmptySpaceItem3.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem3.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(10, 33)
        Me.EmptySpaceItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 86)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(710, 10)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 380)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(710, 11)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormZalohovanie
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormZalohovanie"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditAdresarEcoSunVFP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BButtonEditAdresarEcoSunVFP As bButtonEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents btnZalohovat As bSimpleButton
    Friend WithEvents btnKoniec As bSimpleButton
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BTextEditNazov As bTextEdit
    Friend WithEvents BLabelInfo As bLabel
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BLabel2 As bLabel
    Friend WithEvents BTextEdit2 As bTextEdit
    Friend WithEvents BTextEdit1 As bTextEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BCheckEdit2 As bCheckEdit
    Friend WithEvents BCheckEdit1 As bCheckEdit
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem8 As bEmptySpaceItem
    Friend WithEvents BCheckEdit3 As bCheckEdit
    Friend WithEvents BLabel1 As bLabel
    Friend WithEvents BCheckEdit4 As bCheckEdit
    Friend WithEvents BMemoEdit1 As bMemoEdit
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents BTimer1 As bTimer
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents SplitterItem1 As bSplitterItem
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LayoutControlItem17 As bLayoutControlItem
    Friend WithEvents BTimer2 As bTimer
    Friend WithEvents BLabelCas As bLabel
    Friend WithEvents LayoutControlItem21 As bLayoutControlItem
    Friend WithEvents BTextEdit3 As bTextEdit
    Friend WithEvents BCheckEdit5 As bCheckEdit
    Friend WithEvents oTaskbarAssistant As DevExpress.Utils.Taskbar.TaskbarAssistant
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents LayoutControlItem9 As bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents LayoutControlItem18 As bLayoutControlItem
    Friend WithEvents LayoutControlItem19 As bLayoutControlItem
    Friend WithEvents LayoutControlItem20 As bLayoutControlItem
    Friend WithEvents LayoutControlItem22 As bLayoutControlItem
    Friend WithEvents LayoutControlItem23 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
End Class
