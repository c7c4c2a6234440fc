Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportDokladovEcoSunOnline
    Inherits ObneDor.Fw.Win.bXtraForm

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLookUpEditXpcTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BCheckEditImportovatImportovane = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.ButtonResetTeplotu = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonResetSucinitel = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.ButtonUloz = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutResetTeplotu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutResetSucinitel = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutUloz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutZrus = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditImportovatImportovane.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutResetTeplotu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutResetSucinitel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutUloz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutZrus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditImportovatImportovane)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.ButtonResetTeplotu)
        Me.BLayoutControl1.Controls.Add(Me.ButtonResetSucinitel)
        Me.BLayoutControl1.Controls.Add(Me.ButtonZrus)
        Me.BLayoutControl1.Controls.Add(Me.ButtonUloz)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutResetTeplotu, Me.LayoutResetSucinitel})
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(783, 142, 650, 400)
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Size = New System.Drawing.Size(399, 258)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BLookUpEditXpcTypDokladu
        '
        Me.BLookUpEditXpcTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditXpcTypDokladu.EnterIndex = 0
        Me.BLookUpEditXpcTypDokladu.EnterStop = False
        Me.BLookUpEditXpcTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcTypDokladu.Location = New System.Drawing.Point(130, 60)
        Me.BLookUpEditXpcTypDokladu.Name = "BLookUpEditXpcTypDokladu"
        Me.BLookUpEditXpcTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypDokladu.NoUpAndDown = True
        Me.BLookUpEditXpcTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcTypDokladu.Size = New System.Drawing.Size(257, 20)
        Me.BLookUpEditXpcTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypDokladu.TabIndex = 23
        Me.BLookUpEditXpcTypDokladu.VypniTriBodkyTlacitka = False
        '
        'BCheckEditImportovatImportovane
        '
        Me.BCheckEditImportovatImportovane.EnterIndex = 0
        Me.BCheckEditImportovatImportovane.EnterStop = False
        Me.BCheckEditImportovatImportovane.HodnotaAutomatickyPamatat = True
        Me.BCheckEditImportovatImportovane.Location = New System.Drawing.Point(12, 36)
        Me.BCheckEditImportovatImportovane.Name = "BCheckEditImportovatImportovane"
        Me.BCheckEditImportovatImportovane.Properties.Caption = "Importovať už importované doklady"
        Me.BCheckEditImportovatImportovane.Size = New System.Drawing.Size(375, 20)
        Me.BCheckEditImportovatImportovane.StyleController = Me.BLayoutControl1
        Me.BCheckEditImportovatImportovane.TabIndex = 22
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(259, 12)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(128, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 21
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(70, 12)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(127, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 20
        '
        'ButtonResetTeplotu
        '
        Me.ButtonResetTeplotu.EnterIndex = 0
        Me.ButtonResetTeplotu.EnterMoveNextControl = False
        Me.ButtonResetTeplotu.EnterStop = False
        Me.ButtonResetTeplotu.Location = New System.Drawing.Point(322, 96)
        Me.ButtonResetTeplotu.Name = "ButtonResetTeplotu"
        Me.ButtonResetTeplotu.PaintDisabledAsEnabled = False
        Me.ButtonResetTeplotu.Size = New System.Drawing.Size(133, 22)
        Me.ButtonResetTeplotu.StyleController = Me.BLayoutControl1
        Me.ButtonResetTeplotu.TabIndex = 19
        Me.ButtonResetTeplotu.Text = "Reset referenčnej teploty"
        '
        'ButtonResetSucinitel
        '
        Me.ButtonResetSucinitel.EnterIndex = 0
        Me.ButtonResetSucinitel.EnterMoveNextControl = False
        Me.ButtonResetSucinitel.EnterStop = False
        Me.ButtonResetSucinitel.Location = New System.Drawing.Point(322, 96)
        Me.ButtonResetSucinitel.Name = "ButtonResetSucinitel"
        Me.ButtonResetSucinitel.PaintDisabledAsEnabled = False
        Me.ButtonResetSucinitel.Size = New System.Drawing.Size(133, 22)
        Me.ButtonResetSucinitel.StyleController = Me.BLayoutControl1
        Me.ButtonResetSucinitel.TabIndex = 18
        Me.ButtonResetSucinitel.Text = "Reset súčiniteľa"
        '
        'ButtonZrus
        '
        Me.ButtonZrus.EnterIndex = 0
        Me.ButtonZrus.EnterMoveNextControl = False
        Me.ButtonZrus.EnterStop = False
        Me.ButtonZrus.Location = New System.Drawing.Point(201, 223)
        Me.ButtonZrus.Name = "ButtonZrus"
        Me.ButtonZrus.PaintDisabledAsEnabled = False
        Me.ButtonZrus.Size = New System.Drawing.Size(186, 23)
        Me.ButtonZrus.StyleController = Me.BLayoutControl1
        Me.ButtonZrus.TabIndex = 16
        Me.ButtonZrus.Text = "Zrušiť"
        '
        'ButtonUloz
        '
        Me.ButtonUloz.EnterIndex = 0
        Me.ButtonUloz.EnterMoveNextControl = False
        Me.ButtonUloz.EnterStop = False
        Me.ButtonUloz.Location = New System.Drawing.Point(12, 223)
        Me.ButtonUloz.Name = "ButtonUloz"
        Me.ButtonUloz.PaintDisabledAsEnabled = False
        Me.ButtonUloz.Size = New System.Drawing.Size(185, 23)
        Me.ButtonUloz.StyleController = Me.BLayoutControl1
        Me.ButtonUloz.TabIndex = 15
        Me.ButtonUloz.Text = "Importovať"
        '
        'LayoutResetTeplotu
        '
        Me.LayoutResetTeplotu.Control = Me.ButtonResetTeplotu
        Me.LayoutResetTeplotu.Location = New System.Drawing.Point(310, 84)
        Me.LayoutResetTeplotu.Name = "LayoutResetTeplotu"
        Me.LayoutResetTeplotu.Size = New System.Drawing.Size(137, 26)
        Me.LayoutResetTeplotu.TextVisible = False
        Me.LayoutResetTeplotu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'LayoutResetSucinitel
        '
        Me.LayoutResetSucinitel.Control = Me.ButtonResetSucinitel
        Me.LayoutResetSucinitel.Location = New System.Drawing.Point(310, 84)
        Me.LayoutResetSucinitel.Name = "LayoutResetSucinitel"
        Me.LayoutResetSucinitel.Size = New System.Drawing.Size(137, 48)
        Me.LayoutResetSucinitel.TextVisible = False
        Me.LayoutResetSucinitel.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutUloz, Me.LayoutZrus, Me.EmptySpaceItem1, Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(399, 258)
        Me.Root.TextVisible = False
        '
        'LayoutUloz
        '
        Me.LayoutUloz.Control = Me.ButtonUloz
        Me.LayoutUloz.Location = New System.Drawing.Point(0, 211)
        Me.LayoutUloz.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutUloz.MinSize = New System.Drawing.Size(87, 27)
        Me.LayoutUloz.Name = "LayoutUloz"
        Me.LayoutUloz.Size = New System.Drawing.Size(189, 27)
        Me.LayoutUloz.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutUloz.TextVisible = False
        '
        'LayoutZrus
        '
        Me.LayoutZrus.Control = Me.ButtonZrus
        Me.LayoutZrus.Location = New System.Drawing.Point(189, 211)
        Me.LayoutZrus.MaxSize = New System.Drawing.Size(0, 27)
        Me.LayoutZrus.MinSize = New System.Drawing.Size(87, 27)
        Me.LayoutZrus.Name = "LayoutZrus"
        Me.LayoutZrus.Size = New System.Drawing.Size(190, 27)
        Me.LayoutZrus.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutZrus.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(379, 139)
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BDateEditOd
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(189, 24)
        Me.BLayoutControlItem1.Text = "Dátum od"
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(46, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BDateEditDo
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(189, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(190, 24)
        Me.BLayoutControlItem2.Text = "Dátum do"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(46, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditImportovatImportovane
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(379, 24)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BLookUpEditXpcTypDokladu
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(379, 24)
        Me.BLayoutControlItem4.Text = "Predvolený typ dokladu"
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(113, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'ImportDokladovEcoSunOnline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(399, 258)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "ImportDokladovEcoSunOnline"
        Me.Text = "Import dokladov EcoSun Onlilne"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditImportovatImportovane.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutResetTeplotu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutResetSucinitel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutUloz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutZrus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents ButtonZrus As bSimpleButton
    Friend WithEvents ButtonUloz As bSimpleButton
    Friend WithEvents LayoutUloz As bLayoutControlItem
    Friend WithEvents LayoutZrus As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ButtonResetTeplotu As bSimpleButton
    Friend WithEvents ButtonResetSucinitel As bSimpleButton
    Friend WithEvents LayoutResetSucinitel As bLayoutControlItem
    Friend WithEvents LayoutResetTeplotu As bLayoutControlItem
    Public WithEvents BCheckEditImportovatImportovane As Fw.Win.bCheckEdit
    Public WithEvents BDateEditDo As Fw.Win.bDateEdit
    Public WithEvents BDateEditOd As Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Public WithEvents BLookUpEditXpcTypDokladu As Fw.Win.bLookUpEditXpc
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
End Class
End Namespace
