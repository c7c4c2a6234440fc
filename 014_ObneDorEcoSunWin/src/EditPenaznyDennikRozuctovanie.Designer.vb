<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditPenaznyDennikRozuctovanie
    Inherits ObneDor.Fw.Win._frmEditDetail

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPenaznyDennikRozuctovanie))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditCiastka = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXpcPohyb = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BTextEditPoznamka = New ObneDor.Fw.Win.bMRUEditEx()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckEditRozpisDPH = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcPohyb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditRozpisDPH.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 176)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(443, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditRozpisDPH)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCiastka)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcPohyb)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPoznamka)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(491, 0, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(443, 152)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditCiastka
        '
        Me.BCalcEditCiastka.EnterIndex = 0
        Me.BCalcEditCiastka.EnterStop = False
        Me.BCalcEditCiastka.HodnotaAutomatickyPamatat = False
        Me.BCalcEditCiastka.Location = New System.Drawing.Point(65, 36)
        Me.BCalcEditCiastka.MenuManager = Me.BarManagerEdit
        Me.BCalcEditCiastka.Name = "BCalcEditCiastka"
        Me.BCalcEditCiastka.NemenitDisabledColor = False
        Me.BCalcEditCiastka.NezobrazovatKalkulacku = True
        Me.BCalcEditCiastka.NezobrazovatNulu = False
        Me.BCalcEditCiastka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditCiastka.Size = New System.Drawing.Size(135, 20)
        Me.BCalcEditCiastka.StyleController = Me.BLayoutControl1
        Me.BCalcEditCiastka.TabIndex = 176
        Me.BCalcEditCiastka.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXpcPohyb
        '
        Me.BLookUpEditXpcPohyb.DajLenPrezeranie = False
        Me.BLookUpEditXpcPohyb.EditValueObject = Nothing
        Me.BLookUpEditXpcPohyb.EnterIndex = 30
        Me.BLookUpEditXpcPohyb.EnterMoveNextControl = True
        Me.BLookUpEditXpcPohyb.EnterStop = True
        Me.BLookUpEditXpcPohyb.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpcPohyb.Location = New System.Drawing.Point(65, 12)
        Me.BLookUpEditXpcPohyb.Name = "BLookUpEditXpcPohyb"
        Me.BLookUpEditXpcPohyb.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcPohyb.NoUpAndDown = True
        Me.BLookUpEditXpcPohyb.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXpcPohyb.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXpcPohyb.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXpcPohyb.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcPohyb.Properties.NullText = "-"
        Me.BLookUpEditXpcPohyb.Size = New System.Drawing.Size(135, 20)
        Me.BLookUpEditXpcPohyb.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcPohyb.TabIndex = 18
        Me.BLookUpEditXpcPohyb.VypniTriBodkyTlacitka = False
        '
        'BTextEditPoznamka
        '
        Me.BTextEditPoznamka.EnterIndex = 60
        Me.BTextEditPoznamka.EnterMoveNextControl = True
        Me.BTextEditPoznamka.EnterStop = True
        Me.BTextEditPoznamka.HodnotaAutomatickyPamatat = False
        Me.BTextEditPoznamka.Location = New System.Drawing.Point(65, 60)
        Me.BTextEditPoznamka.Name = "BTextEditPoznamka"
        Me.BTextEditPoznamka.NoUpAndDown = True
        Me.BTextEditPoznamka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph)})
        Me.BTextEditPoznamka.Size = New System.Drawing.Size(366, 20)
        Me.BTextEditPoznamka.StyleController = Me.BLayoutControl1
        Me.BTextEditPoznamka.TabIndex = 175
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(443, 152)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.LayoutControlItem15, Me.LayoutControlItem21, Me.BLayoutControlItem1, Me.EmptySpaceItem2, Me.BLayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(423, 132)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(423, 60)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditXpcPohyb
        Me.LayoutControlItem15.CustomizationFormText = "Pohyb"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(192, 24)
        Me.LayoutControlItem15.Text = "Pohyb PD"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(48, 13)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BTextEditPoznamka
        Me.LayoutControlItem21.CustomizationFormText = "Poznámka"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(423, 24)
        Me.LayoutControlItem21.Text = "Poznámka"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(48, 13)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditCiastka
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(192, 24)
        Me.BLayoutControlItem1.Text = "Čiastka"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(48, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(192, 24)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(231, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckEditRozpisDPH
        '
        Me.BCheckEditRozpisDPH.EnterIndex = 0
        Me.BCheckEditRozpisDPH.EnterStop = False
        Me.BCheckEditRozpisDPH.HodnotaAutomatickyPamatat = False
        Me.BCheckEditRozpisDPH.Location = New System.Drawing.Point(204, 12)
        Me.BCheckEditRozpisDPH.MenuManager = Me.BarManagerEdit
        Me.BCheckEditRozpisDPH.Name = "BCheckEditRozpisDPH"
        Me.BCheckEditRozpisDPH.Properties.Caption = "Rozpis DPH"
        Me.BCheckEditRozpisDPH.Size = New System.Drawing.Size(227, 20)
        Me.BCheckEditRozpisDPH.StyleController = Me.BLayoutControl1
        Me.BCheckEditRozpisDPH.TabIndex = 177
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditRozpisDPH
        Me.BLayoutControlItem2.Enabled = False
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(192, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(231, 24)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EditPenaznyDennikRozuctovanie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(443, 220)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditPenaznyDennikRozuctovanie"
        Me.Text = "Rozúčtovanie položky PD"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditCiastka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcPohyb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPoznamka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditRozpisDPH.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLookUpEditXpcPohyb As Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPoznamka As Fw.Win.bMRUEditEx
    Friend WithEvents LayoutControlItem21 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCiastka As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditRozpisDPH As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
End Class
