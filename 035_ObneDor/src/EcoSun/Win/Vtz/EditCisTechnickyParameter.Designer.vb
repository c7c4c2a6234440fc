Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditCisTechnickyParameter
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditCisTechnickyParameter))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoMernaJednotka = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditHodnota = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhTechnickehoParametra = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BImageComboBoxEditTypElektrickehoZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditDruhZariadenia = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTEZ = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoMernaJednotka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhTechnickehoParametra.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTEZ, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 148)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(534, 44)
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
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMernaJednotka)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhTechnickehoParametra)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTypElektrickehoZariadenia)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDruhZariadenia)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(534, 117)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoMernaJednotka
        '
        Me.BLookUpEditXnoMernaJednotka.DajLenPrezeranie = False
        Me.BLookUpEditXnoMernaJednotka.DetailMember = Nothing
        Me.BLookUpEditXnoMernaJednotka.EditValueObject = Nothing
        Me.BLookUpEditXnoMernaJednotka.EnterIndex = 0
        Me.BLookUpEditXnoMernaJednotka.EnterStop = False
        Me.BLookUpEditXnoMernaJednotka.Funkcie = Nothing
        Me.BLookUpEditXnoMernaJednotka.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoMernaJednotka.Location = New System.Drawing.Point(388, 84)
        Me.BLookUpEditXnoMernaJednotka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMernaJednotka.Name = "BLookUpEditXnoMernaJednotka"
        Me.BLookUpEditXnoMernaJednotka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMernaJednotka.NoUpAndDown = True
        Me.BLookUpEditXnoMernaJednotka.ParentObject = Nothing
        Me.BLookUpEditXnoMernaJednotka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoMernaJednotka.Size = New System.Drawing.Size(134, 20)
        Me.BLookUpEditXnoMernaJednotka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMernaJednotka.TabIndex = 9
        Me.BLookUpEditXnoMernaJednotka.VypniEditTlacitka = False
        Me.BLookUpEditXnoMernaJednotka.VypniGridTlacitko = False
        Me.BLookUpEditXnoMernaJednotka.VypniNovy = False
        Me.BLookUpEditXnoMernaJednotka.VypniTriBodkyTlacitka = False
        '
        'BTextEditHodnota
        '
        Me.BTextEditHodnota.EnterIndex = 0
        Me.BTextEditHodnota.EnterStop = False
        Me.BTextEditHodnota.HodnotaAutomatickyPamatat = False
        Me.BTextEditHodnota.Location = New System.Drawing.Point(121, 84)
        Me.BTextEditHodnota.MenuManager = Me.BarManagerEdit
        Me.BTextEditHodnota.Name = "BTextEditHodnota"
        Me.BTextEditHodnota.NoUpAndDown = True
        Me.BTextEditHodnota.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnota.Size = New System.Drawing.Size(144, 20)
        Me.BTextEditHodnota.StyleController = Me.BLayoutControl1
        Me.BTextEditHodnota.TabIndex = 8
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(121, 60)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(401, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 7
        '
        'BLookUpEditXnoDruhTechnickehoParametra
        '
        Me.BLookUpEditXnoDruhTechnickehoParametra.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhTechnickehoParametra.DetailMember = Nothing
        Me.BLookUpEditXnoDruhTechnickehoParametra.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhTechnickehoParametra.EnterIndex = 0
        Me.BLookUpEditXnoDruhTechnickehoParametra.EnterStop = False
        Me.BLookUpEditXnoDruhTechnickehoParametra.Funkcie = Nothing
        Me.BLookUpEditXnoDruhTechnickehoParametra.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhTechnickehoParametra.Location = New System.Drawing.Point(121, 36)
        Me.BLookUpEditXnoDruhTechnickehoParametra.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhTechnickehoParametra.Name = "BLookUpEditXnoDruhTechnickehoParametra"
        Me.BLookUpEditXnoDruhTechnickehoParametra.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhTechnickehoParametra.NoUpAndDown = True
        Me.BLookUpEditXnoDruhTechnickehoParametra.ParentObject = Nothing
        Me.BLookUpEditXnoDruhTechnickehoParametra.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhTechnickehoParametra.Size = New System.Drawing.Size(401, 20)
        Me.BLookUpEditXnoDruhTechnickehoParametra.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhTechnickehoParametra.TabIndex = 6
        Me.BLookUpEditXnoDruhTechnickehoParametra.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhTechnickehoParametra.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhTechnickehoParametra.VypniNovy = False
        Me.BLookUpEditXnoDruhTechnickehoParametra.VypniTriBodkyTlacitka = False
        '
        'BImageComboBoxEditTypElektrickehoZariadenia
        '
        Me.BImageComboBoxEditTypElektrickehoZariadenia.EnterIndex = 0
        Me.BImageComboBoxEditTypElektrickehoZariadenia.EnterStop = False
        Me.BImageComboBoxEditTypElektrickehoZariadenia.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTypElektrickehoZariadenia.Location = New System.Drawing.Point(387, 12)
        Me.BImageComboBoxEditTypElektrickehoZariadenia.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditTypElektrickehoZariadenia.Name = "BImageComboBoxEditTypElektrickehoZariadenia"
        Me.BImageComboBoxEditTypElektrickehoZariadenia.NoUpAndDown = True
        Me.BImageComboBoxEditTypElektrickehoZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTypElektrickehoZariadenia.Size = New System.Drawing.Size(135, 20)
        Me.BImageComboBoxEditTypElektrickehoZariadenia.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTypElektrickehoZariadenia.TabIndex = 5
        '
        'BImageComboBoxEditDruhZariadenia
        '
        Me.BImageComboBoxEditDruhZariadenia.EnterIndex = 0
        Me.BImageComboBoxEditDruhZariadenia.EnterStop = False
        Me.BImageComboBoxEditDruhZariadenia.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDruhZariadenia.Location = New System.Drawing.Point(121, 12)
        Me.BImageComboBoxEditDruhZariadenia.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditDruhZariadenia.Name = "BImageComboBoxEditDruhZariadenia"
        Me.BImageComboBoxEditDruhZariadenia.NoUpAndDown = True
        Me.BImageComboBoxEditDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDruhZariadenia.Size = New System.Drawing.Size(143, 20)
        Me.BImageComboBoxEditDruhZariadenia.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDruhZariadenia.TabIndex = 4
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItemTEZ, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.EmptySpaceItem1, Me.BEmptySpaceItem1})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(534, 117)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BImageComboBoxEditDruhZariadenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(256, 24)
        Me.BLayoutControlItem1.Text = "Druh zariadenia"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItemTEZ
        '
        Me.BLayoutControlItemTEZ.Control = Me.BImageComboBoxEditTypElektrickehoZariadenia
        Me.BLayoutControlItemTEZ.ImageOptions.Image = My.Resources.Resources.options
        Me.BLayoutControlItemTEZ.Location = New System.Drawing.Point(266, 0)
        Me.BLayoutControlItemTEZ.Name = "BLayoutControlItemTEZ"
        Me.BLayoutControlItemTEZ.Size = New System.Drawing.Size(248, 24)
        Me.BLayoutControlItemTEZ.Text = "Typ el. zariadenia"
        Me.BLayoutControlItemTEZ.TextSize = New System.Drawing.Size(106, 16)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BLookUpEditXnoDruhTechnickehoParametra
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(514, 24)
        Me.BLayoutControlItem3.Text = "Druh TP"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTextEditNazov
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(514, 24)
        Me.BLayoutControlItem4.Text = "Názov TP"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTextEditHodnota
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(257, 25)
        Me.BLayoutControlItem5.Text = "Hodnota"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(106, 13)
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BLookUpEditXnoMernaJednotka
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(267, 72)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(247, 25)
        Me.BLayoutControlItem6.Text = "Merná jenotka"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(106, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(257, 72)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(10, 25)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(256, 0)
        Me.BEmptySpaceItem1.MaxSize = New System.Drawing.Size(10, 0)
        Me.BEmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(10, 24)
        Me.BEmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditCisTechnickyParameter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(534, 192)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditCisTechnickyParameter"
        Me.Text = "Definícia technického parametra"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoMernaJednotka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhTechnickehoParametra.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTypElektrickehoZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTEZ, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditDruhZariadenia As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditTypElektrickehoZariadenia As Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemTEZ As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhTechnickehoParametra As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHodnota As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMernaJednotka As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
