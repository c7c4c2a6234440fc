<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDefiniciaPlanuUdrzby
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDefiniciaPlanuUdrzby))
        Dim EditorButtonImageOptions1 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject3 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject4 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim EditorButtonImageOptions2 As DevExpress.XtraEditors.Controls.EditorButtonImageOptions = New DevExpress.XtraEditors.Controls.EditorButtonImageOptions()
        Dim SerializableAppearanceObject5 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject6 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject7 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject8 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditTrvanie = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditMierka = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCalcEditPeriod = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLookUpEditXnoDruhUdrzby = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPeriodicita = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTrvanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemMierka = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPeriod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoDruhUdrzby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPeriodicita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTrvanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMierka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 168)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(440, 44)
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
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditTrvanie)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditMierka)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPeriod)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoDruhUdrzby)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Nullable(Of System.Drawing.Rectangle)(New System.Drawing.Rectangle(565, 253, 650, 400))
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(440, 137)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCalcEditTrvanie
        '
        Me.BCalcEditTrvanie.EnterIndex = 0
        Me.BCalcEditTrvanie.EnterStop = False
        Me.BCalcEditTrvanie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTrvanie.Location = New System.Drawing.Point(95, 84)
        Me.BCalcEditTrvanie.MenuManager = Me.BarManagerEdit
        Me.BCalcEditTrvanie.Name = "BCalcEditTrvanie"
        Me.BCalcEditTrvanie.NemenitDisabledColor = False
        Me.BCalcEditTrvanie.NezobrazovatKalkulacku = True
        Me.BCalcEditTrvanie.NezobrazovatNulu = False
        Me.BCalcEditTrvanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions1, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, SerializableAppearanceObject2, SerializableAppearanceObject3, SerializableAppearanceObject4, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditTrvanie.Properties.DisplayFormat.FormatString = "{0:0.# \h;0.# \h;0 \h}"
        Me.BCalcEditTrvanie.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditTrvanie.Properties.Precision = 1
        Me.BCalcEditTrvanie.Size = New System.Drawing.Size(85, 20)
        Me.BCalcEditTrvanie.StyleController = Me.BLayoutControl1
        Me.BCalcEditTrvanie.TabIndex = 6
        Me.BCalcEditTrvanie.ZobrazovatNulyZaDesCiarkou = False
        '
        'BImageComboBoxEditMierka
        '
        Me.BImageComboBoxEditMierka.EnterIndex = 0
        Me.BImageComboBoxEditMierka.EnterStop = False
        Me.BImageComboBoxEditMierka.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditMierka.Location = New System.Drawing.Point(95, 36)
        Me.BImageComboBoxEditMierka.MenuManager = Me.BarManagerEdit
        Me.BImageComboBoxEditMierka.Name = "BImageComboBoxEditMierka"
        Me.BImageComboBoxEditMierka.NoUpAndDown = True
        Me.BImageComboBoxEditMierka.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditMierka.Size = New System.Drawing.Size(85, 20)
        Me.BImageComboBoxEditMierka.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditMierka.TabIndex = 5
        '
        'BCalcEditPeriod
        '
        Me.BCalcEditPeriod.EnterIndex = 0
        Me.BCalcEditPeriod.EnterStop = False
        Me.BCalcEditPeriod.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPeriod.Location = New System.Drawing.Point(95, 60)
        Me.BCalcEditPeriod.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPeriod.Name = "BCalcEditPeriod"
        Me.BCalcEditPeriod.NemenitDisabledColor = False
        Me.BCalcEditPeriod.NezobrazovatKalkulacku = True
        Me.BCalcEditPeriod.NezobrazovatNulu = False
        Me.BCalcEditPeriod.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo, "", -1, True, False, False, EditorButtonImageOptions2, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject5, SerializableAppearanceObject6, SerializableAppearanceObject7, SerializableAppearanceObject8, "", Nothing, Nothing, DevExpress.Utils.ToolTipAnchor.Default)})
        Me.BCalcEditPeriod.Properties.DisplayFormat.FormatString = "{0:0}"
        Me.BCalcEditPeriod.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPeriod.Properties.EditFormat.FormatString = "{0:0}"
        Me.BCalcEditPeriod.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditPeriod.Properties.Mask.EditMask = "[0-9]+"
        Me.BCalcEditPeriod.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.BCalcEditPeriod.Properties.Precision = 0
        Me.BCalcEditPeriod.Size = New System.Drawing.Size(85, 20)
        Me.BCalcEditPeriod.StyleController = Me.BLayoutControl1
        Me.BCalcEditPeriod.TabIndex = 4
        Me.BCalcEditPeriod.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLookUpEditXnoDruhUdrzby
        '
        Me.BLookUpEditXnoDruhUdrzby.DajLenPrezeranie = False
        Me.BLookUpEditXnoDruhUdrzby.DetailMember = Nothing
        Me.BLookUpEditXnoDruhUdrzby.EditValueObject = Nothing
        Me.BLookUpEditXnoDruhUdrzby.EnterIndex = 0
        Me.BLookUpEditXnoDruhUdrzby.EnterMoveNextControl = True
        Me.BLookUpEditXnoDruhUdrzby.EnterStop = False
        Me.BLookUpEditXnoDruhUdrzby.Funkcie = Nothing
        Me.BLookUpEditXnoDruhUdrzby.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXnoDruhUdrzby.Location = New System.Drawing.Point(95, 12)
        Me.BLookUpEditXnoDruhUdrzby.Name = "BLookUpEditXnoDruhUdrzby"
        Me.BLookUpEditXnoDruhUdrzby.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoDruhUdrzby.NoUpAndDown = True
        Me.BLookUpEditXnoDruhUdrzby.ParentObject = Nothing
        Me.BLookUpEditXnoDruhUdrzby.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXnoDruhUdrzby.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXnoDruhUdrzby.Properties.BestFitMode = DevExpress.XtraEditors.Controls.BestFitMode.BestFitResizePopup
        Me.BLookUpEditXnoDruhUdrzby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXnoDruhUdrzby.Properties.NullText = "-"
        Me.BLookUpEditXnoDruhUdrzby.Size = New System.Drawing.Size(220, 20)
        Me.BLookUpEditXnoDruhUdrzby.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoDruhUdrzby.TabIndex = 9
        Me.BLookUpEditXnoDruhUdrzby.VypniEditTlacitka = False
        Me.BLookUpEditXnoDruhUdrzby.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(440, 137)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPeriodicita, Me.LayoutControlItemTrvanie, Me.LayoutControlItemMierka, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.EmptySpaceItem1, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(420, 117)
        '
        'LayoutControlItemPeriodicita
        '
        Me.LayoutControlItemPeriodicita.Control = Me.BCalcEditPeriod
        Me.LayoutControlItemPeriodicita.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemPeriodicita.Name = "LayoutControlItemPeriodicita"
        Me.LayoutControlItemPeriodicita.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItemPeriodicita.Text = "Periodicita"
        Me.LayoutControlItemPeriodicita.TextSize = New System.Drawing.Size(78, 13)
        '
        'LayoutControlItemTrvanie
        '
        Me.LayoutControlItemTrvanie.Control = Me.BCalcEditTrvanie
        Me.LayoutControlItemTrvanie.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemTrvanie.Name = "LayoutControlItemTrvanie"
        Me.LayoutControlItemTrvanie.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItemTrvanie.Text = "Trvanie (v hod.)"
        Me.LayoutControlItemTrvanie.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(172, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(248, 72)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemMierka
        '
        Me.LayoutControlItemMierka.Control = Me.BImageComboBoxEditMierka
        Me.LayoutControlItemMierka.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItemMierka.Name = "LayoutControlItemMierka"
        Me.LayoutControlItemMierka.Size = New System.Drawing.Size(172, 24)
        Me.LayoutControlItemMierka.Text = "Mierka"
        Me.LayoutControlItemMierka.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 96)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(420, 21)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditXnoDruhUdrzby
        Me.LayoutControlItem5.CustomizationFormText = "Nasl.aktivita"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(307, 24)
        Me.LayoutControlItem5.Text = "Typ údržby"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(78, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(307, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(113, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditDefiniciaPlanuUdrzby
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 212)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDefiniciaPlanuUdrzby"
        Me.Text = "Plán údržby"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditTrvanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditMierka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPeriod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoDruhUdrzby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPeriodicita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTrvanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMierka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditPeriod As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemPeriodicita As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditTrvanie As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BImageComboBoxEditMierka As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemMierka As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTrvanie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXnoDruhUdrzby As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
