<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZiadankaTyp
	Inherits ObneDor.Fw.Win._frmEditDetail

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZiadankaTyp))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditZadavatDatumy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZadavatSumu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.bLookUpDefinicia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.RtFpanelPredloha = New ObneDor.Fw.Win.RTFpanel()
        Me.LayoutControlGroupMain = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemNazov = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BImageComboBoxEditDruhNepritomnosti = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BCheckEditZadavatDatumy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZadavatSumu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bLookUpDefinicia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhNepritomnosti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 362)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(535, 44)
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
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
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
        Me.BLayoutControlMain.Controls.Add(Me.BImageComboBoxEditDruhNepritomnosti)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZadavatDatumy)
        Me.BLayoutControlMain.Controls.Add(Me.BCheckEditZadavatSumu)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControlMain.Controls.Add(Me.bLookUpDefinicia)
        Me.BLayoutControlMain.Controls.Add(Me.RtFpanelPredloha)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(772, 261, 250, 350)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupMain
        Me.BLayoutControlMain.Size = New System.Drawing.Size(535, 338)
        Me.BLayoutControlMain.TabIndex = 9
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BCheckEditZadavatDatumy
        '
        Me.BCheckEditZadavatDatumy.EnterIndex = 0
        Me.BCheckEditZadavatDatumy.EnterStop = False
        Me.BCheckEditZadavatDatumy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZadavatDatumy.Location = New System.Drawing.Point(383, 36)
        Me.BCheckEditZadavatDatumy.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZadavatDatumy.Name = "BCheckEditZadavatDatumy"
        Me.BCheckEditZadavatDatumy.Properties.Caption = resources.GetString("BCheckEditZadavatDatumy.Properties.Caption")
        Me.BCheckEditZadavatDatumy.Size = New System.Drawing.Size(140, 20)
        Me.BCheckEditZadavatDatumy.StyleController = Me.BLayoutControlMain
        Me.BCheckEditZadavatDatumy.TabIndex = 170
        '
        'BCheckEditZadavatSumu
        '
        Me.BCheckEditZadavatSumu.EnterIndex = 0
        Me.BCheckEditZadavatSumu.EnterStop = False
        Me.BCheckEditZadavatSumu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZadavatSumu.Location = New System.Drawing.Point(287, 36)
        Me.BCheckEditZadavatSumu.MenuManager = Me.BarManagerEdit
        Me.BCheckEditZadavatSumu.Name = "BCheckEditZadavatSumu"
        Me.BCheckEditZadavatSumu.Properties.Caption = resources.GetString("BCheckEditZadavatSumu.Properties.Caption")
        Me.BCheckEditZadavatSumu.Size = New System.Drawing.Size(92, 20)
        Me.BCheckEditZadavatSumu.StyleController = Me.BLayoutControlMain
        Me.BCheckEditZadavatSumu.TabIndex = 169
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(120, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(403, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControlMain
        Me.BTextEditNazov.TabIndex = 4
        '
        'bLookUpDefinicia
        '
        Me.bLookUpDefinicia.DajLenPrezeranie = False
        Me.bLookUpDefinicia.DetailMember = Nothing
        Me.bLookUpDefinicia.EditValueObject = Nothing
        Me.bLookUpDefinicia.EnterIndex = 10
        Me.bLookUpDefinicia.EnterMoveNextControl = True
        Me.bLookUpDefinicia.EnterStop = True
        Me.bLookUpDefinicia.Funkcie = Nothing
        Me.bLookUpDefinicia.HodnotaAutomatickyPamatat = False
        Me.bLookUpDefinicia.Location = New System.Drawing.Point(120, 36)
        Me.bLookUpDefinicia.Name = "bLookUpDefinicia"
        Me.bLookUpDefinicia.NoCriteriaAutoHodnota = False
        Me.bLookUpDefinicia.NoUpAndDown = True
        Me.bLookUpDefinicia.ParentObject = Nothing
        Me.bLookUpDefinicia.Properties.AllowMouseWheel = False
        Me.bLookUpDefinicia.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.bLookUpDefinicia.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.bLookUpDefinicia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.bLookUpDefinicia.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.bLookUpDefinicia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.bLookUpDefinicia.Properties.NullText = "-"
        Me.bLookUpDefinicia.Size = New System.Drawing.Size(163, 20)
        Me.bLookUpDefinicia.StyleController = Me.BLayoutControlMain
        Me.bLookUpDefinicia.TabIndex = 168
        Me.bLookUpDefinicia.VypniEditTlacitka = True
        Me.bLookUpDefinicia.VypniGridTlacitko = False
        Me.bLookUpDefinicia.VypniNovy = False
        Me.bLookUpDefinicia.VypniTriBodkyTlacitka = True
        '
        'RtFpanelPredloha
        '
        Me.RtFpanelPredloha.Location = New System.Drawing.Point(12, 111)
        Me.RtFpanelPredloha.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RtFpanelPredloha.Name = "RtFpanelPredloha"
        Me.RtFpanelPredloha.ParentPanel = Nothing
        Me.RtFpanelPredloha.SablonaKluc = Nothing
        Me.RtFpanelPredloha.Size = New System.Drawing.Size(511, 215)
        Me.RtFpanelPredloha.TabIndex = 93
        '
        'LayoutControlGroupMain
        '
        Me.LayoutControlGroupMain.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupMain.GroupBordersVisible = False
        Me.LayoutControlGroupMain.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemNazov, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItem16, Me.SimpleLabelItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3})
        Me.LayoutControlGroupMain.Name = "Root"
        Me.LayoutControlGroupMain.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupMain.Size = New System.Drawing.Size(535, 338)
        Me.LayoutControlGroupMain.TextVisible = False
        '
        'LayoutControlItemNazov
        '
        Me.LayoutControlItemNazov.Control = Me.BTextEditNazov
        Me.LayoutControlItemNazov.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemNazov.Name = "LayoutControlItemNazov"
        Me.LayoutControlItemNazov.Size = New System.Drawing.Size(515, 24)
        Me.LayoutControlItemNazov.Text = resources.GetString("LayoutControlItemNazov.Text")
        Me.LayoutControlItemNazov.TextSize = New System.Drawing.Size(103, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(515, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.bLookUpDefinicia
        Me.LayoutControlItem6.CustomizationFormText = "Definícia"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(275, 24)
        Me.LayoutControlItem6.Text = resources.GetString("LayoutControlItem6.Text")
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(103, 13)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.RtFpanelPredloha
        Me.LayoutControlItem16.CustomizationFormText = "Vrchný text"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(0, 99)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(515, 219)
        Me.LayoutControlItem16.Text = resources.GetString("LayoutControlItem16.Text")
        Me.LayoutControlItem16.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 82)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(515, 17)
        Me.SimpleLabelItem1.Text = resources.GetString("SimpleLabelItem1.Text")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(103, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZadavatSumu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(275, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(96, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditZadavatDatumy
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(371, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(144, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BImageComboBoxEditDruhNepritomnosti
        '
        Me.BImageComboBoxEditDruhNepritomnosti.EnterIndex = 0
        Me.BImageComboBoxEditDruhNepritomnosti.EnterStop = False
        Me.BImageComboBoxEditDruhNepritomnosti.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhNepritomnosti.Location = New System.Drawing.Point(120, 60)
        Me.BImageComboBoxEditDruhNepritomnosti.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhNepritomnosti.Name = "BImageComboBoxEditDruhNepritomnosti"
        Me.BImageComboBoxEditDruhNepritomnosti.NoUpAndDown = True
        Me.BImageComboBoxEditDruhNepritomnosti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhNepritomnosti.Size = New System.Drawing.Size(403, 20)
        Me.BImageComboBoxEditDruhNepritomnosti.StyleController = Me.BLayoutControlMain
        Me.BImageComboBoxEditDruhNepritomnosti.TabIndex = 171
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BImageComboBoxEditDruhNepritomnosti
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(515, 24)
        Me.BLayoutControlItem3.Text = resources.GetString("BLayoutControlItem3.Text")
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(103, 13)
        '
        'EditZiadankaTyp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 406)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "EditZiadankaTyp"
        Me.Text = resources.GetString("$this.Text")
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControlMain, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BCheckEditZadavatDatumy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZadavatSumu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bLookUpDefinicia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemNazov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhNepritomnosti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupMain As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemNazov As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents bLookUpDefinicia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents RtFpanelPredloha As ObneDor.Fw.Win.RTFpanel
    Friend WithEvents LayoutControlItem16 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BCheckEditZadavatSumu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZadavatDatumy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDruhNepritomnosti As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
End Class
