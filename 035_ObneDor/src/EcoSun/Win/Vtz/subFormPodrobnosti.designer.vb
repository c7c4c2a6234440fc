Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class subFormPodrobnosti
    Inherits ObneDor.Fw.Win.bPanelData

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.BLayoutControlPodrobnosti = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditPrivod = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXnoTechnickeParametre = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditOsvedcenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BLookUpEditXnoDruhZariadenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLookUpEditXnoDruhMerania = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BTextEditPopisZariadenia = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditTypoveOznacenie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVyrobca = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditRokVyroby = New ObneDor.Fw.Win.bTextEdit()
        Me.lciPrivod = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemRokVyroby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyrobca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemDruhMerania = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDruhZariadenia = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemOsvedcenie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemTechnickeParametre = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlPodrobnosti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlPodrobnosti.SuspendLayout()
        CType(Me.BImageComboBoxEditPrivod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoTechnickeParametre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopisZariadenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciPrivod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemRokVyroby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhMerania, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemOsvedcenie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTechnickeParametre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlPodrobnosti
        '
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BImageComboBoxEditPrivod)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BLookUpEditXnoTechnickeParametre)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BTextEditOsvedcenie)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BLookUpEditXnoDruhZariadenia)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BLookUpEditXnoDruhMerania)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BTextEditPopisZariadenia)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BTextEditTypoveOznacenie)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BTextEditVyrobca)
        Me.BLayoutControlPodrobnosti.Controls.Add(Me.BTextEditRokVyroby)
        Me.BLayoutControlPodrobnosti.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlPodrobnosti.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lciPrivod})
        Me.BLayoutControlPodrobnosti.Location = New System.Drawing.Point(10, 10)
        Me.BLayoutControlPodrobnosti.Name = "BLayoutControlPodrobnosti"
        Me.BLayoutControlPodrobnosti.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(605, 175, 650, 400)
        Me.BLayoutControlPodrobnosti.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlPodrobnosti.OptionsView.UseSkinIndents = False
        Me.BLayoutControlPodrobnosti.Root = Me.LayoutControlGroup1
        Me.BLayoutControlPodrobnosti.Size = New System.Drawing.Size(823, 100)
        Me.BLayoutControlPodrobnosti.TabIndex = 0
        Me.BLayoutControlPodrobnosti.Text = "BLayoutControl1"
        Me.BLayoutControlPodrobnosti.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BImageComboBoxEditPrivod
        '
        Me.BImageComboBoxEditPrivod.EnterIndex = 0
        Me.BImageComboBoxEditPrivod.EnterStop = False
        Me.BImageComboBoxEditPrivod.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPrivod.Location = New System.Drawing.Point(94, 74)
        Me.BImageComboBoxEditPrivod.Name = "BImageComboBoxEditPrivod"
        Me.BImageComboBoxEditPrivod.NoUpAndDown = True
        Me.BImageComboBoxEditPrivod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPrivod.Size = New System.Drawing.Size(103, 20)
        Me.BImageComboBoxEditPrivod.StyleController = Me.BLayoutControlPodrobnosti
        Me.BImageComboBoxEditPrivod.TabIndex = 12
        '
        'BLookUpEditXnoTechnickeParametre
        '
        Me.BLookUpEditXnoTechnickeParametre.DajLenPrezeranie = False
        Me.BLookUpEditXnoTechnickeParametre.DetailMember = Nothing
        Me.BLookUpEditXnoTechnickeParametre.EditValueObject = Nothing
        Me.BLookUpEditXnoTechnickeParametre.EnterIndex = 0
        Me.BLookUpEditXnoTechnickeParametre.EnterStop = False
        Me.BLookUpEditXnoTechnickeParametre.Funkcie = Nothing
        Me.BLookUpEditXnoTechnickeParametre.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoTechnickeParametre.Location = New System.Drawing.Point(503, 26)
        Me.BLookUpEditXnoTechnickeParametre.Name = "BLookUpEditXnoTechnickeParametre"
        Me.BLookUpEditXnoTechnickeParametre.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoTechnickeParametre.NoUpAndDown = True
        Me.BLookUpEditXnoTechnickeParametre.ParentObject = Nothing
        Me.BLookUpEditXnoTechnickeParametre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoTechnickeParametre.Size = New System.Drawing.Size(318, 20)
        Me.BLookUpEditXnoTechnickeParametre.StyleController = Me.BLayoutControlPodrobnosti
        Me.BLookUpEditXnoTechnickeParametre.TabIndex = 11
        Me.BLookUpEditXnoTechnickeParametre.VypniEditTlacitka = False
        Me.BLookUpEditXnoTechnickeParametre.VypniGridTlacitko = False
        Me.BLookUpEditXnoTechnickeParametre.VypniNovy = False
        Me.BLookUpEditXnoTechnickeParametre.VypniTriBodkyTlacitka = False
        '
        'BTextEditOsvedcenie
        '
        Me.BTextEditOsvedcenie.EnterIndex = 0
        Me.BTextEditOsvedcenie.EnterStop = False
        Me.BTextEditOsvedcenie.HodnotaAutomatickyPamatat = False
        Me.BTextEditOsvedcenie.Location = New System.Drawing.Point(503, 74)
        Me.BTextEditOsvedcenie.Name = "BTextEditOsvedcenie"
        Me.BTextEditOsvedcenie.NoUpAndDown = True
        Me.BTextEditOsvedcenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditOsvedcenie.Size = New System.Drawing.Size(318, 20)
        Me.BTextEditOsvedcenie.StyleController = Me.BLayoutControlPodrobnosti
        Me.BTextEditOsvedcenie.TabIndex = 10
        '
        'BLookUpEditXnoDruhZariadenia
        '
        Me.BLookUpEditXnoDruhZariadenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhZariadenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhZariadenia.EnterStop = False
        Me.BLookUpEditXnoDruhZariadenia.Funkcie = Nothing
        Me.BLookUpEditXnoDruhZariadenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhZariadenia.Location = New System.Drawing.Point(503, 50)
        Me.BLookUpEditXnoDruhZariadenia.Name = "BLookUpEditXnoDruhZariadenia"
        Me.BLookUpEditXnoDruhZariadenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhZariadenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhZariadenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhZariadenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhZariadenia.Size = New System.Drawing.Size(318, 20)
        Me.BLookUpEditXnoDruhZariadenia.StyleController = Me.BLayoutControlPodrobnosti
        Me.BLookUpEditXnoDruhZariadenia.TabIndex = 9
        Me.BLookUpEditXnoDruhZariadenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhZariadenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhZariadenia.VypniNovy = False
        Me.BLookUpEditXnoDruhZariadenia.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditXnoDruhMerania
        '
        Me.BLookUpEditXnoDruhMerania.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhMerania.DetailMember = Nothing
        Me.BLookUpEditXnoDruhMerania.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhMerania.EnterIndex = 0
        Me.BLookUpEditXnoDruhMerania.EnterStop = False
        Me.BLookUpEditXnoDruhMerania.Funkcie = Nothing
        Me.BLookUpEditXnoDruhMerania.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhMerania.Location = New System.Drawing.Point(503, 2)
        Me.BLookUpEditXnoDruhMerania.Name = "BLookUpEditXnoDruhMerania"
        Me.BLookUpEditXnoDruhMerania.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhMerania.NoUpAndDown = True
        Me.BLookUpEditXnoDruhMerania.ParentObject = Nothing
        Me.BLookUpEditXnoDruhMerania.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhMerania.Size = New System.Drawing.Size(318, 20)
        Me.BLookUpEditXnoDruhMerania.StyleController = Me.BLayoutControlPodrobnosti
        Me.BLookUpEditXnoDruhMerania.TabIndex = 8
        Me.BLookUpEditXnoDruhMerania.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhMerania.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhMerania.VypniNovy = False
        Me.BLookUpEditXnoDruhMerania.VypniTriBodkyTlacitka = False
        '
        'BTextEditPopisZariadenia
        '
        Me.BTextEditPopisZariadenia.EnterIndex = 0
        Me.BTextEditPopisZariadenia.EnterStop = False
        Me.BTextEditPopisZariadenia.HodnotaAutomatickyPamatat = False
        Me.BTextEditPopisZariadenia.Location = New System.Drawing.Point(94, 74)
        Me.BTextEditPopisZariadenia.Name = "BTextEditPopisZariadenia"
        Me.BTextEditPopisZariadenia.NoUpAndDown = True
        Me.BTextEditPopisZariadenia.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopisZariadenia.Size = New System.Drawing.Size(303, 20)
        Me.BTextEditPopisZariadenia.StyleController = Me.BLayoutControlPodrobnosti
        Me.BTextEditPopisZariadenia.TabIndex = 7
        '
        'BTextEditTypoveOznacenie
        '
        Me.BTextEditTypoveOznacenie.EnterIndex = 0
        Me.BTextEditTypoveOznacenie.EnterStop = False
        Me.BTextEditTypoveOznacenie.HodnotaAutomatickyPamatat = False
        Me.BTextEditTypoveOznacenie.Location = New System.Drawing.Point(94, 50)
        Me.BTextEditTypoveOznacenie.Name = "BTextEditTypoveOznacenie"
        Me.BTextEditTypoveOznacenie.NoUpAndDown = True
        Me.BTextEditTypoveOznacenie.ReadOnlyKeepNormalColors = True
        Me.BTextEditTypoveOznacenie.Size = New System.Drawing.Size(303, 20)
        Me.BTextEditTypoveOznacenie.StyleController = Me.BLayoutControlPodrobnosti
        Me.BTextEditTypoveOznacenie.TabIndex = 6
        '
        'BTextEditVyrobca
        '
        Me.BTextEditVyrobca.EnterIndex = 0
        Me.BTextEditVyrobca.EnterStop = False
        Me.BTextEditVyrobca.HodnotaAutomatickyPamatat = False
        Me.BTextEditVyrobca.Location = New System.Drawing.Point(94, 26)
        Me.BTextEditVyrobca.Name = "BTextEditVyrobca"
        Me.BTextEditVyrobca.NoUpAndDown = True
        Me.BTextEditVyrobca.ReadOnlyKeepNormalColors = True
        Me.BTextEditVyrobca.Size = New System.Drawing.Size(303, 20)
        Me.BTextEditVyrobca.StyleController = Me.BLayoutControlPodrobnosti
        Me.BTextEditVyrobca.TabIndex = 5
        '
        'BTextEditRokVyroby
        '
        Me.BTextEditRokVyroby.EnterIndex = 0
        Me.BTextEditRokVyroby.EnterStop = False
        Me.BTextEditRokVyroby.HodnotaAutomatickyPamatat = False
        Me.BTextEditRokVyroby.Location = New System.Drawing.Point(94, 2)
        Me.BTextEditRokVyroby.Name = "BTextEditRokVyroby"
        Me.BTextEditRokVyroby.NoUpAndDown = True
        Me.BTextEditRokVyroby.ReadOnlyKeepNormalColors = True
        Me.BTextEditRokVyroby.Size = New System.Drawing.Size(303, 20)
        Me.BTextEditRokVyroby.StyleController = Me.BLayoutControlPodrobnosti
        Me.BTextEditRokVyroby.TabIndex = 4
        '
        'lciPrivod
        '
        Me.lciPrivod.Control = Me.BImageComboBoxEditPrivod
        Me.lciPrivod.Location = New System.Drawing.Point(0, 72)
        Me.lciPrivod.Name = "lciPrivod"
        Me.lciPrivod.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.lciPrivod.Size = New System.Drawing.Size(199, 28)
        Me.lciPrivod.Text = "Prívod"
        Me.lciPrivod.TextSize = New System.Drawing.Size(50, 20)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemRokVyroby, Me.LayoutControlItemVyrobca, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItemDruhMerania, Me.LayoutControlItemDruhZariadenia, Me.LayoutControlItemOsvedcenie, Me.BLayoutControlItemTechnickeParametre})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(823, 100)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemRokVyroby
        '
        Me.LayoutControlItemRokVyroby.Control = Me.BTextEditRokVyroby
        Me.LayoutControlItemRokVyroby.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemRokVyroby.Name = "LayoutControlItemRokVyroby"
        Me.LayoutControlItemRokVyroby.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemRokVyroby.Size = New System.Drawing.Size(399, 24)
        Me.LayoutControlItemRokVyroby.Text = "Rok výroby"
        Me.LayoutControlItemRokVyroby.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItemVyrobca
        '
        Me.LayoutControlItemVyrobca.Control = Me.BTextEditVyrobca
        Me.LayoutControlItemVyrobca.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemVyrobca.Name = "LayoutControlItemVyrobca"
        Me.LayoutControlItemVyrobca.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemVyrobca.Size = New System.Drawing.Size(399, 24)
        Me.LayoutControlItemVyrobca.Text = "Výrobca"
        Me.LayoutControlItemVyrobca.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditTypoveOznacenie
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(399, 24)
        Me.LayoutControlItem3.Text = "Typové označenie"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditPopisZariadenia
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItem4.Size = New System.Drawing.Size(399, 28)
        Me.LayoutControlItem4.Text = "Popis zariadenia"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(87, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(399, 0)
        Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(10, 0)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(10, 100)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemDruhMerania
        '
        Me.LayoutControlItemDruhMerania.Control = Me.BLookUpEditXnoDruhMerania
        Me.LayoutControlItemDruhMerania.Location = New System.Drawing.Point(409, 0)
        Me.LayoutControlItemDruhMerania.Name = "LayoutControlItemDruhMerania"
        Me.LayoutControlItemDruhMerania.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemDruhMerania.Size = New System.Drawing.Size(414, 24)
        Me.LayoutControlItemDruhMerania.Text = "Druh merania"
        Me.LayoutControlItemDruhMerania.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItemDruhZariadenia
        '
        Me.LayoutControlItemDruhZariadenia.Control = Me.BLookUpEditXnoDruhZariadenia
        Me.LayoutControlItemDruhZariadenia.Location = New System.Drawing.Point(409, 48)
        Me.LayoutControlItemDruhZariadenia.Name = "LayoutControlItemDruhZariadenia"
        Me.LayoutControlItemDruhZariadenia.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemDruhZariadenia.Size = New System.Drawing.Size(414, 24)
        Me.LayoutControlItemDruhZariadenia.Text = "Druh pre RS"
        Me.LayoutControlItemDruhZariadenia.TextSize = New System.Drawing.Size(87, 13)
        '
        'LayoutControlItemOsvedcenie
        '
        Me.LayoutControlItemOsvedcenie.Control = Me.BTextEditOsvedcenie
        Me.LayoutControlItemOsvedcenie.Location = New System.Drawing.Point(409, 72)
        Me.LayoutControlItemOsvedcenie.Name = "LayoutControlItemOsvedcenie"
        Me.LayoutControlItemOsvedcenie.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlItemOsvedcenie.Size = New System.Drawing.Size(414, 28)
        Me.LayoutControlItemOsvedcenie.Text = "Osvedčenie"
        Me.LayoutControlItemOsvedcenie.TextSize = New System.Drawing.Size(87, 13)
        '
        'BLayoutControlItemTechnickeParametre
        '
        Me.BLayoutControlItemTechnickeParametre.Control = Me.BLookUpEditXnoTechnickeParametre
        Me.BLayoutControlItemTechnickeParametre.Location = New System.Drawing.Point(409, 24)
        Me.BLayoutControlItemTechnickeParametre.Name = "BLayoutControlItemTechnickeParametre"
        Me.BLayoutControlItemTechnickeParametre.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.BLayoutControlItemTechnickeParametre.Size = New System.Drawing.Size(414, 24)
        Me.BLayoutControlItemTechnickeParametre.Text = "Tech. parametre"
        Me.BLayoutControlItemTechnickeParametre.TextSize = New System.Drawing.Size(87, 13)
        '
        'subFormPodrobnosti
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControlPodrobnosti)
        Me.Name = "subFormPodrobnosti"
        Me.Padding = New System.Windows.Forms.Padding(10)
        Me.Size = New System.Drawing.Size(843, 120)
        CType(Me.BLayoutControlPodrobnosti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlPodrobnosti.ResumeLayout(False)
        CType(Me.BImageComboBoxEditPrivod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoTechnickeParametre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditOsvedcenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhMerania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopisZariadenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditTypoveOznacenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditRokVyroby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciPrivod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemRokVyroby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyrobca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhMerania, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDruhZariadenia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemOsvedcenie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTechnickeParametre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlPodrobnosti As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditRokVyroby As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemRokVyroby As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVyrobca As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemVyrobca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditTypoveOznacenie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPopisZariadenia As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDruhMerania As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemDruhMerania As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhZariadenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemDruhZariadenia As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditOsvedcenie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemOsvedcenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoTechnickeParametre As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItemTechnickeParametre As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditPrivod As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents lciPrivod As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
