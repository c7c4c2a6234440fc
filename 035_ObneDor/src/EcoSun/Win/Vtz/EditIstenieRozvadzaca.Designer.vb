Namespace EcoSun.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditIstenieRozvadzaca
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditIstenieRozvadzaca))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXnoDruhIstenia = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BCalcEditRozdielovyPrud = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditPocetPolov = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditMenovityPrud = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoVyrobca = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXnoDruhIstenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRozdielovyPrud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPocetPolov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMenovityPrud.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhVypinacejCharakteristiky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 153)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(434, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhVypinacejCharakteristiky)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhIstenia)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRozdielovyPrud)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetPolov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMenovityPrud)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoVyrobca)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "3"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(434, 122)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BLookUpEditXnoDruhIstenia
        '
        Me.BLookUpEditXnoDruhIstenia.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhIstenia.DetailMember = Nothing
        Me.BLookUpEditXnoDruhIstenia.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhIstenia.EnterIndex = 0
        Me.BLookUpEditXnoDruhIstenia.EnterStop = False
        Me.BLookUpEditXnoDruhIstenia.Funkcie = Nothing
        Me.BLookUpEditXnoDruhIstenia.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhIstenia.Location = New System.Drawing.Point(128, 5)
        Me.BLookUpEditXnoDruhIstenia.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhIstenia.Name = "BLookUpEditXnoDruhIstenia"
        Me.BLookUpEditXnoDruhIstenia.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhIstenia.NoUpAndDown = True
        Me.BLookUpEditXnoDruhIstenia.ParentObject = Nothing
        Me.BLookUpEditXnoDruhIstenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhIstenia.Size = New System.Drawing.Size(301, 20)
        Me.BLookUpEditXnoDruhIstenia.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhIstenia.TabIndex = 10
        Me.BLookUpEditXnoDruhIstenia.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhIstenia.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhIstenia.VypniNovy = False
        Me.BLookUpEditXnoDruhIstenia.VypniTriBodkyTlacitka = False
        '
        'BCalcEditRozdielovyPrud
        '
        Me.BCalcEditRozdielovyPrud.EnterIndex = 0
        Me.BCalcEditRozdielovyPrud.EnterStop = False
        Me.BCalcEditRozdielovyPrud.HodnotaAutomatickyPamatat = False
        Me.BCalcEditRozdielovyPrud.Location = New System.Drawing.Point(113, 95)
        Me.BCalcEditRozdielovyPrud.MenuManager = Me.BarManagerEdit
        Me.BCalcEditRozdielovyPrud.Name = "BCalcEditRozdielovyPrud"
        Me.BCalcEditRozdielovyPrud.NemenitDisabledColor = False
        Me.BCalcEditRozdielovyPrud.NezobrazovatKalkulacku = True
        Me.BCalcEditRozdielovyPrud.NezobrazovatNulu = False
        Me.BCalcEditRozdielovyPrud.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditRozdielovyPrud.Size = New System.Drawing.Size(316, 20)
        Me.BCalcEditRozdielovyPrud.StyleController = Me.BLayoutControl1
        Me.BCalcEditRozdielovyPrud.TabIndex = 9
        Me.BCalcEditRozdielovyPrud.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditPocetPolov
        '
        Me.BCalcEditPocetPolov.EnterIndex = 0
        Me.BCalcEditPocetPolov.EnterStop = False
        Me.BCalcEditPocetPolov.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetPolov.Location = New System.Drawing.Point(346, 65)
        Me.BCalcEditPocetPolov.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetPolov.Name = "BCalcEditPocetPolov"
        Me.BCalcEditPocetPolov.NemenitDisabledColor = False
        Me.BCalcEditPocetPolov.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetPolov.NezobrazovatNulu = False
        Me.BCalcEditPocetPolov.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPocetPolov.Size = New System.Drawing.Size(83, 20)
        Me.BCalcEditPocetPolov.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetPolov.TabIndex = 7
        Me.BCalcEditPocetPolov.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditMenovityPrud
        '
        Me.BCalcEditMenovityPrud.EnterIndex = 0
        Me.BCalcEditMenovityPrud.EnterStop = False
        Me.BCalcEditMenovityPrud.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMenovityPrud.Location = New System.Drawing.Point(128, 65)
        Me.BCalcEditMenovityPrud.MenuManager = Me.BarManagerEdit
        Me.BCalcEditMenovityPrud.Name = "BCalcEditMenovityPrud"
        Me.BCalcEditMenovityPrud.NemenitDisabledColor = False
        Me.BCalcEditMenovityPrud.NezobrazovatKalkulacku = True
        Me.BCalcEditMenovityPrud.NezobrazovatNulu = False
        Me.BCalcEditMenovityPrud.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditMenovityPrud.Size = New System.Drawing.Size(85, 20)
        Me.BCalcEditMenovityPrud.StyleController = Me.BLayoutControl1
        Me.BCalcEditMenovityPrud.TabIndex = 6
        Me.BCalcEditMenovityPrud.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoVyrobca
        '
        Me.BLookUpEditXnoVyrobca.DajLenPrezeranie = False
        Me.BLookUpEditXnoVyrobca.DetailMember = Nothing
        Me.BLookUpEditXnoVyrobca.EditValueObject = Nothing
        Me.BLookUpEditXnoVyrobca.EnterIndex = 0
        Me.BLookUpEditXnoVyrobca.EnterStop = False
        Me.BLookUpEditXnoVyrobca.Funkcie = Nothing
        Me.BLookUpEditXnoVyrobca.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoVyrobca.Location = New System.Drawing.Point(128, 35)
        Me.BLookUpEditXnoVyrobca.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoVyrobca.Name = "BLookUpEditXnoVyrobca"
        Me.BLookUpEditXnoVyrobca.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoVyrobca.NoUpAndDown = True
        Me.BLookUpEditXnoVyrobca.ParentObject = Nothing
        Me.BLookUpEditXnoVyrobca.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoVyrobca.Size = New System.Drawing.Size(85, 20)
        Me.BLookUpEditXnoVyrobca.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoVyrobca.TabIndex = 4
        Me.BLookUpEditXnoVyrobca.VypniEditTlacitka = False
        Me.BLookUpEditXnoVyrobca.VypniGridTlacitko = False
        Me.BLookUpEditXnoVyrobca.VypniNovy = False
        Me.BLookUpEditXnoVyrobca.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem6, Me.BLayoutControlItem1, Me.BLayoutControlItem2})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(434, 122)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BLookUpEditXnoVyrobca
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem1.Text = "Výrobca"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditMenovityPrud
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(218, 30)
        Me.LayoutControlItem3.Text = "Menovitý prúd (A)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditPocetPolov
        Me.LayoutControlItem4.Location = New System.Drawing.Point(218, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(216, 30)
        Me.LayoutControlItem4.Text = "Počet pólov"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(118, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCalcEditRozdielovyPrud
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(434, 32)
        Me.LayoutControlItem6.Text = "Rozdielový prúd (mA)"
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(103, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BLookUpEditXnoDruhIstenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(434, 30)
        Me.BLayoutControlItem1.Text = "Druh istenia"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(118, 13)
        '
        'BLookUpEditXnoDruhVypinacejCharakteristiky
        '
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.DetailMember = Nothing
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.EnterIndex = 0
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.EnterStop = False
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.Funkcie = Nothing
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.Location = New System.Drawing.Point(346, 35)
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.Name = "BLookUpEditXnoDruhVypinacejCharakteristiky"
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.NoUpAndDown = True
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.ParentObject = Nothing
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.Size = New System.Drawing.Size(83, 20)
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.TabIndex = 11
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.VypniGridTlacitko = False
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.VypniNovy = False
        Me.BLookUpEditXnoDruhVypinacejCharakteristiky.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXnoDruhVypinacejCharakteristiky
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(218, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(216, 30)
        Me.BLayoutControlItem2.Text = "Vypínacia charakteristika"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(118, 13)
        '
        'EditIstenieRozvadzaca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(434, 197)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditIstenieRozvadzaca"
        Me.Text = "Istenie rozvádzača"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXnoDruhIstenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRozdielovyPrud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPocetPolov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMenovityPrud.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoVyrobca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhVypinacejCharakteristiky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXnoVyrobca As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetPolov As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditMenovityPrud As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRozdielovyPrud As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhIstenia As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXnoDruhVypinacejCharakteristiky As ObneDor.Fw.Win.bLookUpEditXno
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
