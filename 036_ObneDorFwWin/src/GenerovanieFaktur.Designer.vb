<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GenerovanieFaktur
    Inherits bXtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenerovanieFaktur))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckEditGenerovatDL = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZoskupit = New ObneDor.Fw.Win.bCheckEdit()
        Me.BDateEditDatum = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnOK = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDatumVystavenia = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDatum = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemDatumV = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layGenerovatAjDL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CalcEditPercentoNavysenia = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditGenerovatDL.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZoskupit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDatumV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGenerovatAjDL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CalcEditPercentoNavysenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.CalcEditPercentoNavysenia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditGenerovatDL)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZoskupit)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        Me.BLayoutControl1.Controls.Add(Me.btnOK)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumVystavenia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1213, 104, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        '
        'BCheckEditGenerovatDL
        '
        Me.BCheckEditGenerovatDL.EnterIndex = 0
        Me.BCheckEditGenerovatDL.EnterStop = False
        Me.BCheckEditGenerovatDL.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditGenerovatDL, "BCheckEditGenerovatDL")
        Me.BCheckEditGenerovatDL.Name = "BCheckEditGenerovatDL"
        Me.BCheckEditGenerovatDL.Properties.Caption = resources.GetString("BCheckEditGenerovatDL.Properties.Caption")
        Me.BCheckEditGenerovatDL.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZoskupit
        '
        Me.BCheckEditZoskupit.EnterIndex = 0
        Me.BCheckEditZoskupit.EnterStop = False
        Me.BCheckEditZoskupit.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckEditZoskupit, "BCheckEditZoskupit")
        Me.BCheckEditZoskupit.Name = "BCheckEditZoskupit"
        Me.BCheckEditZoskupit.Properties.Caption = resources.GetString("BCheckEditZoskupit.Properties.Caption")
        Me.BCheckEditZoskupit.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatum
        '
        resources.ApplyResources(Me.BDateEditDatum, "BDateEditDatum")
        Me.BDateEditDatum.EnterIndex = 0
        Me.BDateEditDatum.EnterStop = False
        Me.BDateEditDatum.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatum.Name = "BDateEditDatum"
        Me.BDateEditDatum.NoUpAndDown = True
        Me.BDateEditDatum.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDateEditDatum.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatum.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatum.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatum.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatum.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypVyberu, "BLookUpEditTypVyberu")
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypVyberu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypVyberu.Properties.NullText = resources.GetString("BLookUpEditTypVyberu.Properties.NullText")
        Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        Me.btnCancel.StyleController = Me.BLayoutControl1
        '
        'btnOK
        '
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.EnterIndex = 0
        Me.btnOK.EnterMoveNextControl = False
        Me.btnOK.EnterStop = False
        Me.btnOK.ImageOptions.Image = My.Resources.Resources.Action_Grant
        resources.ApplyResources(Me.btnOK, "btnOK")
        Me.btnOK.Name = "btnOK"
        Me.btnOK.PaintDisabledAsEnabled = False
        Me.btnOK.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumVystavenia
        '
        resources.ApplyResources(Me.BDateEditDatumVystavenia, "BDateEditDatumVystavenia")
        Me.BDateEditDatumVystavenia.EnterIndex = 0
        Me.BDateEditDatumVystavenia.EnterStop = False
        Me.BDateEditDatumVystavenia.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumVystavenia.Name = "BDateEditDatumVystavenia"
        Me.BDateEditDatumVystavenia.NoUpAndDown = True
        Me.BDateEditDatumVystavenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVystavenia.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        DirectCast(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumVystavenia.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumVystavenia.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumVystavenia.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumVystavenia.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZoskupit
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(291, 24)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem24, Me.LayoutControlItem25, Me.EmptySpaceItem6, Me.LayoutControlItem15, Me.BLayoutControlItemDatum, Me.EmptySpaceItem3, Me.BLayoutControlItemDatumV, Me.layGenerovatAjDL, Me.BLayoutControlItem2})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(328, 176)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnOK
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(77, 130)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(112, 26)
        Me.LayoutControlItem24.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnCancel
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(189, 130)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(119, 26)
        Me.LayoutControlItem25.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem25.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 120)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(77, 36)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditTypVyberu
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(308, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(92, 13)
        '
        'BLayoutControlItemDatum
        '
        Me.BLayoutControlItemDatum.Control = Me.BDateEditDatum
        Me.BLayoutControlItemDatum.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItemDatum.Name = "BLayoutControlItemDatum"
        Me.BLayoutControlItemDatum.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.BLayoutControlItemDatum, "BLayoutControlItemDatum")
        Me.BLayoutControlItemDatum.TextSize = New System.Drawing.Size(92, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(77, 120)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(231, 10)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemDatumV
        '
        Me.BLayoutControlItemDatumV.Control = Me.BDateEditDatumVystavenia
        resources.ApplyResources(Me.BLayoutControlItemDatumV, "BLayoutControlItemDatumV")
        Me.BLayoutControlItemDatumV.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItemDatumV.Name = "BLayoutControlItemDatumV"
        Me.BLayoutControlItemDatumV.Size = New System.Drawing.Size(308, 24)
        Me.BLayoutControlItemDatumV.TextSize = New System.Drawing.Size(92, 13)
        '
        'layGenerovatAjDL
        '
        Me.layGenerovatAjDL.Control = Me.BCheckEditGenerovatDL
        Me.layGenerovatAjDL.Location = New System.Drawing.Point(0, 72)
        Me.layGenerovatAjDL.Name = "layGenerovatAjDL"
        Me.layGenerovatAjDL.Size = New System.Drawing.Size(308, 24)
        Me.layGenerovatAjDL.TextSize = New System.Drawing.Size(0, 0)
        Me.layGenerovatAjDL.TextVisible = False
        '
        'CalcEditPercentoNavysenia
        '
        Me.CalcEditPercentoNavysenia.EnterIndex = 0
        Me.CalcEditPercentoNavysenia.EnterStop = False
        Me.CalcEditPercentoNavysenia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.CalcEditPercentoNavysenia, "CalcEditPercentoNavysenia")
        Me.CalcEditPercentoNavysenia.Name = "CalcEditPercentoNavysenia"
        Me.CalcEditPercentoNavysenia.NemenitDisabledColor = False
        Me.CalcEditPercentoNavysenia.NezobrazovatKalkulacku = True
        Me.CalcEditPercentoNavysenia.NezobrazovatNulu = False
        Me.CalcEditPercentoNavysenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.CalcEditPercentoNavysenia.StyleController = Me.BLayoutControl1
        Me.CalcEditPercentoNavysenia.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.CalcEditPercentoNavysenia
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(308, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(92, 13)
        '
        'GenerovanieFaktur
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "GenerovanieFaktur"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditGenerovatDL.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZoskupit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystavenia.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumVystavenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDatumV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGenerovatAjDL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CalcEditPercentoNavysenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents Root As bLayoutControlGroup
    Friend WithEvents btnCancel As bSimpleButton
    Friend WithEvents btnOK As bSimpleButton
    Public WithEvents BLookUpEditTypVyberu As bImageComboBoxEdit
    Friend WithEvents LayoutControlItem24 As bLayoutControlItem
    Friend WithEvents LayoutControlItem25 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents BDateEditDatum As bDateEdit
    Friend WithEvents BLayoutControlItemDatum As bLayoutControlItem
    Friend WithEvents BCheckEditZoskupit As bCheckEdit
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BDateEditDatumVystavenia As bDateEdit
    Friend WithEvents BLayoutControlItemDatumV As bLayoutControlItem
    Friend WithEvents BCheckEditGenerovatDL As bCheckEdit
    Friend WithEvents layGenerovatAjDL As bLayoutControlItem
    Friend WithEvents CalcEditPercentoNavysenia As bCalcEdit
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
End Class
