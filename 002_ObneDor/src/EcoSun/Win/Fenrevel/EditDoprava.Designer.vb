Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDoprava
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDoprava))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcSablona = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BImageComboBoxEditPrepravca = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditXpcDopravaIntrastat = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemIntrastat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPrepravca = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemSablona = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcSablona.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPrepravca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcDopravaIntrastat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemIntrastat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPrepravca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemSablona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 178)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(419, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSablona)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPrepravca)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcDopravaIntrastat)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(268, 318, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(419, 154)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXpcSablona
        '
        Me.BLookUpEditXpcSablona.DajLenPrezeranie = False
        Me.BLookUpEditXpcSablona.EditValueObject = Nothing
        Me.BLookUpEditXpcSablona.EnterIndex = 0
        Me.BLookUpEditXpcSablona.EnterStop = False
        Me.BLookUpEditXpcSablona.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcSablona.Location = New System.Drawing.Point(66, 84)
        Me.BLookUpEditXpcSablona.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcSablona.Name = "BLookUpEditXpcSablona"
        Me.BLookUpEditXpcSablona.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSablona.NoUpAndDown = True
        Me.BLookUpEditXpcSablona.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcSablona.Size = New System.Drawing.Size(277, 20)
        Me.BLookUpEditXpcSablona.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSablona.TabIndex = 10
        Me.BLookUpEditXpcSablona.VypniTriBodkyTlacitka = True
        '
        'BImageComboBoxEditPrepravca
        '
        Me.BImageComboBoxEditPrepravca.EnterIndex = 0
        Me.BImageComboBoxEditPrepravca.EnterStop = False
        Me.BImageComboBoxEditPrepravca.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditPrepravca.Location = New System.Drawing.Point(66, 36)
        Me.BImageComboBoxEditPrepravca.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditPrepravca.Name = "BImageComboBoxEditPrepravca"
        Me.BImageComboBoxEditPrepravca.NoUpAndDown = True
        Me.BImageComboBoxEditPrepravca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditPrepravca.Size = New System.Drawing.Size(277, 20)
        Me.BImageComboBoxEditPrepravca.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditPrepravca.TabIndex = 9
        '
        'BLookUpEditXpcDopravaIntrastat
        '
        Me.BLookUpEditXpcDopravaIntrastat.DajLenPrezeranie = False
        Me.BLookUpEditXpcDopravaIntrastat.EditValueObject = Nothing
        Me.BLookUpEditXpcDopravaIntrastat.EnterIndex = 0
        Me.BLookUpEditXpcDopravaIntrastat.EnterStop = False
        Me.BLookUpEditXpcDopravaIntrastat.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcDopravaIntrastat.Location = New System.Drawing.Point(66, 60)
        Me.BLookUpEditXpcDopravaIntrastat.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXpcDopravaIntrastat.Name = "BLookUpEditXpcDopravaIntrastat"
        Me.BLookUpEditXpcDopravaIntrastat.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcDopravaIntrastat.NoUpAndDown = True
        Me.BLookUpEditXpcDopravaIntrastat.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcDopravaIntrastat.Size = New System.Drawing.Size(277, 20)
        Me.BLookUpEditXpcDopravaIntrastat.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcDopravaIntrastat.TabIndex = 8
        Me.BLookUpEditXpcDopravaIntrastat.VypniTriBodkyTlacitka = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterMoveNextControl = True
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(66, 12)
        Me.BTextEditNazov.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(277, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.BLayoutControlItemIntrastat, Me.BLayoutControlItemPrepravca, Me.BLayoutControlItemSablona, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(419, 154)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditNazov
        Me.LayoutControlItem4.CustomizationFormText = "Názov"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(335, 24)
        Me.LayoutControlItem4.Text = "Názov"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(49, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(335, 38)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemIntrastat
        '
        Me.BLayoutControlItemIntrastat.Control = Me.BLookUpEditXpcDopravaIntrastat
        Me.BLayoutControlItemIntrastat.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemIntrastat.Name = "BLayoutControlItemIntrastat"
        Me.BLayoutControlItemIntrastat.Size = New System.Drawing.Size(335, 24)
        Me.BLayoutControlItemIntrastat.Text = "Intrastat"
        Me.BLayoutControlItemIntrastat.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemPrepravca
        '
        Me.BLayoutControlItemPrepravca.Control = Me.BImageComboBoxEditPrepravca
        Me.BLayoutControlItemPrepravca.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemPrepravca.Name = "BLayoutControlItemPrepravca"
        Me.BLayoutControlItemPrepravca.Size = New System.Drawing.Size(335, 24)
        Me.BLayoutControlItemPrepravca.Text = "Prepravca"
        Me.BLayoutControlItemPrepravca.TextSize = New System.Drawing.Size(49, 13)
        '
        'BLayoutControlItemSablona
        '
        Me.BLayoutControlItemSablona.Control = Me.BLookUpEditXpcSablona
        Me.BLayoutControlItemSablona.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItemSablona.Name = "BLayoutControlItemSablona"
        Me.BLayoutControlItemSablona.Size = New System.Drawing.Size(335, 24)
        Me.BLayoutControlItemSablona.Text = "Šablóna"
        Me.BLayoutControlItemSablona.TextSize = New System.Drawing.Size(49, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(335, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(64, 134)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDoprava
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(419, 222)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDoprava"
        Me.Text = "Doprava"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcSablona.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPrepravca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcDopravaIntrastat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemIntrastat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPrepravca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemSablona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcDopravaIntrastat As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemIntrastat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BImageComboBoxEditPrepravca As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItemPrepravca As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcSablona As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItemSablona As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
