Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditDepartment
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDepartment))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditAktivny = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCalcEditDph = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTextEditNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BCalcEditPoradie = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPoradie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAktivny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemID = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditID = New ObneDor.Fw.Win.bCalcEdit()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditAktivny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDph.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPoradie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAktivny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditID.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 200)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(416, 44)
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
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditAktivny)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDph)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditNazov)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditID)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPoradie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(464, 0, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(416, 176)
        Me.BLayoutControl1.TabIndex = 9
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditAktivny
        '
        Me.BCheckEditAktivny.EnterIndex = 0
        Me.BCheckEditAktivny.EnterStop = False
        Me.BCheckEditAktivny.HodnotaAutomatickyPamatat = False
        Me.BCheckEditAktivny.Location = New System.Drawing.Point(12, 108)
        Me.BCheckEditAktivny.MenuManager = Me.BarManagerEdit
        Me.BCheckEditAktivny.Name = "BCheckEditAktivny"
        Me.BCheckEditAktivny.Properties.Caption = "Aktívny"
        Me.BCheckEditAktivny.Size = New System.Drawing.Size(140, 20)
        Me.BCheckEditAktivny.StyleController = Me.BLayoutControl1
        Me.BCheckEditAktivny.TabIndex = 6
        '
        'BCalcEditDph
        '
        Me.BCalcEditDph.EnterIndex = 0
        Me.BCalcEditDph.EnterStop = False
        Me.BCalcEditDph.HodnotaAutomatickyPamatat = False
        Me.BCalcEditDph.Location = New System.Drawing.Point(77, 36)
        Me.BCalcEditDph.MenuManager = Me.BarManagerEdit
        Me.BCalcEditDph.Name = "BCalcEditDph"
        Me.BCalcEditDph.NemenitDisabledColor = False
        Me.BCalcEditDph.NezobrazovatKalkulacku = True
        Me.BCalcEditDph.NezobrazovatNulu = False
        Me.BCalcEditDph.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDph.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditDph.StyleController = Me.BLayoutControl1
        Me.BCalcEditDph.TabIndex = 5
        Me.BCalcEditDph.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTextEditNazov
        '
        Me.BTextEditNazov.EnterIndex = 0
        Me.BTextEditNazov.EnterStop = False
        Me.BTextEditNazov.HodnotaAutomatickyPamatat = False
        Me.BTextEditNazov.Location = New System.Drawing.Point(77, 12)
        Me.BTextEditNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditNazov.Name = "BTextEditNazov"
        Me.BTextEditNazov.NoUpAndDown = True
        Me.BTextEditNazov.ReadOnlyKeepNormalColors = True
        Me.BTextEditNazov.Size = New System.Drawing.Size(231, 20)
        Me.BTextEditNazov.StyleController = Me.BLayoutControl1
        Me.BTextEditNazov.TabIndex = 4
        '
        'BCalcEditPoradie
        '
        Me.BCalcEditPoradie.EnterIndex = 0
        Me.BCalcEditPoradie.EnterStop = False
        Me.BCalcEditPoradie.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPoradie.Location = New System.Drawing.Point(77, 84)
        Me.BCalcEditPoradie.Name = "BCalcEditPoradie"
        Me.BCalcEditPoradie.NemenitDisabledColor = False
        Me.BCalcEditPoradie.NezobrazovatKalkulacku = True
        Me.BCalcEditPoradie.NezobrazovatNulu = False
        Me.BCalcEditPoradie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditPoradie.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditPoradie.StyleController = Me.BLayoutControl1
        Me.BCalcEditPoradie.TabIndex = 5
        Me.BCalcEditPoradie.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem2, Me.EmptySpaceItem3, Me.LayoutControlItemID, Me.LayoutControlItemPoradie, Me.BLayoutControlItemAktivny})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(416, 176)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditNazov
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(300, 24)
        Me.LayoutControlItem1.Text = "Názov"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(144, 36)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(300, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(96, 156)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditDph
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(144, 24)
        Me.LayoutControlItem2.Text = "DPH hladina "
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(60, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(144, 24)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(156, 132)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPoradie
        '
        Me.LayoutControlItemPoradie.Control = Me.BCalcEditPoradie
        Me.LayoutControlItemPoradie.CustomizationFormText = "ID"
        Me.LayoutControlItemPoradie.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItemPoradie.Name = "LayoutControlItemPoradie"
        Me.LayoutControlItemPoradie.Size = New System.Drawing.Size(144, 24)
        Me.LayoutControlItemPoradie.Text = "Poradie"
        Me.LayoutControlItemPoradie.TextSize = New System.Drawing.Size(60, 13)
        '
        'BLayoutControlItemAktivny
        '
        Me.BLayoutControlItemAktivny.Control = Me.BCheckEditAktivny
        Me.BLayoutControlItemAktivny.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemAktivny.Name = "BLayoutControlItemAktivny"
        Me.BLayoutControlItemAktivny.Size = New System.Drawing.Size(144, 24)
        Me.BLayoutControlItemAktivny.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemAktivny.TextVisible = False
        '
        'LayoutControlItemID
        '
        Me.LayoutControlItemID.Control = Me.BCalcEditID
        Me.LayoutControlItemID.CustomizationFormText = "ID"
        Me.LayoutControlItemID.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItemID.Name = "LayoutControlItemID"
        Me.LayoutControlItemID.Size = New System.Drawing.Size(144, 24)
        Me.LayoutControlItemID.Text = "ID/číslo"
        Me.LayoutControlItemID.TextSize = New System.Drawing.Size(60, 13)
        '
        'BCalcEditID
        '
        Me.BCalcEditID.EnterIndex = 0
        Me.BCalcEditID.EnterStop = False
        Me.BCalcEditID.HodnotaAutomatickyPamatat = False
        Me.BCalcEditID.Location = New System.Drawing.Point(77, 60)
        Me.BCalcEditID.Name = "BCalcEditID"
        Me.BCalcEditID.NemenitDisabledColor = False
        Me.BCalcEditID.NezobrazovatKalkulacku = True
        Me.BCalcEditID.NezobrazovatNulu = False
        Me.BCalcEditID.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditID.Size = New System.Drawing.Size(75, 20)
        Me.BCalcEditID.StyleController = Me.BLayoutControl1
        Me.BCalcEditID.TabIndex = 5
        Me.BCalcEditID.ZobrazovatNulyZaDesCiarkou = False
        '
        'EditDepartment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(416, 244)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDepartment"
        Me.Text = "EditDepartment"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditAktivny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDph.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditPoradie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPoradie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAktivny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditID.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BCalcEditDph As Fw.Win.bCalcEdit
    Friend WithEvents BTextEditNazov As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckEditAktivny As Fw.Win.bCheckEdit
    Friend WithEvents BCalcEditPoradie As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemPoradie As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemAktivny As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditID As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemID As Fw.Win.bLayoutControlItem
End Class
End Namespace
