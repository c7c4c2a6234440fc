Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditTechnickyParameter
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditTechnickyParameter))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoMernaJednotka = New Fw.Win.bLookUpEditXno()
        Me.BCalcEditHodnota = New Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New Fw.Win.bTextEdit()
        Me.BCalcEditPoradie = New Fw.Win.bCalcEdit()
        Me.BGridLookUpEditXnoZariadenie = New Fw.Win.bGridLookUpEditXno()
        Me.BGridLookUpEditXno1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BLayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.BTextEditHodnota = New Fw.Win.bTextEdit()
        Me.BLayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoMernaJednotka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditHodnota.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 172)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(384, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEditHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoMernaJednotka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditHodnota)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXnoZariadenie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "1"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(384, 141)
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
        Me.BLookUpEditXnoMernaJednotka.Location = New System.Drawing.Point(287, 108)
        Me.BLookUpEditXnoMernaJednotka.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoMernaJednotka.Name = "BLookUpEditXnoMernaJednotka"
        Me.BLookUpEditXnoMernaJednotka.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoMernaJednotka.NoUpAndDown = True
        Me.BLookUpEditXnoMernaJednotka.ParentObject = Nothing
        Me.BLookUpEditXnoMernaJednotka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoMernaJednotka.Size = New System.Drawing.Size(85, 20)
        Me.BLookUpEditXnoMernaJednotka.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoMernaJednotka.TabIndex = 8
        Me.BLookUpEditXnoMernaJednotka.VypniEditTlacitka = False
        Me.BLookUpEditXnoMernaJednotka.VypniGridTlacitko = False
        Me.BLookUpEditXnoMernaJednotka.VypniNovy = False
        Me.BLookUpEditXnoMernaJednotka.VypniTriBodkyTlacitka = False
        '
        'BCalcEditHodnota
        '
        Me.BCalcEditHodnota.EnterIndex = 0
        Me.BCalcEditHodnota.EnterStop = False
        Me.BCalcEditHodnota.HodnotaAutomatickyPamatat = False
        Me.BCalcEditHodnota.Location = New System.Drawing.Point(105, 108)
        Me.BCalcEditHodnota.MenuManager = Me.BarManagerEdit
        Me.BCalcEditHodnota.Name = "BCalcEditHodnota"
        Me.BCalcEditHodnota.NemenitDisabledColor = False
        Me.BCalcEditHodnota.NezobrazovatKalkulacku = True
        Me.BCalcEditHodnota.NezobrazovatNulu = False
        Me.BCalcEditHodnota.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditHodnota.Size = New System.Drawing.Size(85, 20)
        Me.BCalcEditHodnota.StyleController = Me.BLayoutControl1
        Me.BCalcEditHodnota.TabIndex = 7
        Me.BCalcEditHodnota.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(105, 60)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(267, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 6
        '
        'BCalcEditPoradie
        '
        Me.BCalcEditPoradie.EnterIndex = 0
        Me.BCalcEditPoradie.EnterStop = False
        Me.BCalcEditPoradie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoradie.Location = New System.Drawing.Point(105, 36)
        Me.BCalcEditPoradie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPoradie.Name = "BCalcEditPoradie"
        Me.BCalcEditPoradie.NemenitDisabledColor = False
        Me.BCalcEditPoradie.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradie.NezobrazovatNulu = False
        Me.BCalcEditPoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoradie.Size = New System.Drawing.Size(85, 20)
        Me.BCalcEditPoradie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradie.TabIndex = 5
        Me.BCalcEditPoradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BGridLookUpEditXnoZariadenie
        '
        Me.BGridLookUpEditXnoZariadenie.DetailMember = Nothing
        Me.BGridLookUpEditXnoZariadenie.EditValueObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.EnterIndex = 0
        Me.BGridLookUpEditXnoZariadenie.EnterStop = False
        Me.BGridLookUpEditXnoZariadenie.Funkcie = Nothing
        Me.BGridLookUpEditXnoZariadenie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditXnoZariadenie.Location = New System.Drawing.Point(105, 12)
        Me.BGridLookUpEditXnoZariadenie.MenuManager = Me.BarManagerEdit
        Me.BGridLookUpEditXnoZariadenie.Name = "BGridLookUpEditXnoZariadenie"
        Me.BGridLookUpEditXnoZariadenie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXnoZariadenie.NoUpAndDown = False
        Me.BGridLookUpEditXnoZariadenie.ParentObject = Nothing
        Me.BGridLookUpEditXnoZariadenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditXnoZariadenie.Properties.PopupView = Me.BGridLookUpEditXno1View
        Me.BGridLookUpEditXnoZariadenie.Size = New System.Drawing.Size(267, 20)
        Me.BGridLookUpEditXnoZariadenie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXnoZariadenie.TabIndex = 4
        Me.BGridLookUpEditXnoZariadenie.VypniEditTlacitka = True
        Me.BGridLookUpEditXnoZariadenie.VypniTriBodkyTlacitka = False
        Me.BGridLookUpEditXnoZariadenie.ZapniPictureButtons = False
        '
        'BGridLookUpEditXno1View
        '
        Me.BGridLookUpEditXno1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEditXno1View.Name = "BGridLookUpEditXno1View"
        Me.BGridLookUpEditXno1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEditXno1View.OptionsView.ShowGroupPanel = False
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.EmptySpaceItem1, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.BLayoutControlItem5, Me.BLayoutControlItem6})
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(384, 141)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BGridLookUpEditXnoZariadenie
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(364, 24)
        Me.BLayoutControlItem1.Text = "Zariadenie"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(90, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCalcEditPoradie
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(182, 24)
        Me.BLayoutControlItem2.Text = "Poradie riadku"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(90, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(182, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(182, 24)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTextEditNazov
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(364, 24)
        Me.BLayoutControlItem3.Text = "Názov"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(90, 13)
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCalcEditHodnota
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(182, 25)
        Me.BLayoutControlItem4.Text = "Hodnota (číselná)"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(90, 13)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BLookUpEditXnoMernaJednotka
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(182, 96)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(182, 25)
        Me.BLayoutControlItem5.Text = "Merná jednotka"
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(90, 13)
        '
        'BTextEditHodnota
        '
        Me.BTextEditHodnota.EnterIndex = 0
        Me.BTextEditHodnota.EnterStop = False
        Me.BTextEditHodnota.HodnotaAutomatickyPamatat = False
        Me.BTextEditHodnota.Location = New System.Drawing.Point(105, 84)
        Me.BTextEditHodnota.MenuManager = Me.BarManagerEdit
        Me.BTextEditHodnota.Name = "BTextEditHodnota"
        Me.BTextEditHodnota.NoUpAndDown = True
        Me.BTextEditHodnota.ReadOnlyKeepNormalColors = True
        Me.BTextEditHodnota.Size = New System.Drawing.Size(267, 20)
        Me.BTextEditHodnota.StyleController = Me.BLayoutControl1
        Me.BTextEditHodnota.TabIndex = 10
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTextEditHodnota
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(364, 24)
        Me.BLayoutControlItem6.Text = "Hodnota (textová)"
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(90, 13)
        '
        'EditTechnickyParameter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(384, 216)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EditTechnickyParameter"
        Me.Text = "Technický parameter"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoMernaJednotka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXnoZariadenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditHodnota.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridLookUpEditXnoZariadenie As Fw.Win.bGridLookUpEditXno
    Friend WithEvents BGridLookUpEditXno1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCalcEditPoradie As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditHodnota As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoMernaJednotka As Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditHodnota As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
End Class
End Namespace
