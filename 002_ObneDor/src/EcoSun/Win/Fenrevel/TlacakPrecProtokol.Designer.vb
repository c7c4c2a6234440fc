Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class TlacakPrecProtokol
    Inherits ObneDor.EcoSun.Win.TlacakEcoSunZGridu

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditXpc1 = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxEditDphBezS = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditTlacCenHlad = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BGridLookUpEditRegistracnyList = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BCheckEditStav = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditXpcSklad = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItemDokument = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemSklad = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BCheckEditMarza = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpc1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxEditDphBezS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditTlacCenHlad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditRegistracnyList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditStav.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDokument, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMarza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem2, Me.EmptySpaceItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(701, 267)
        Me.Root.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BLookUpEditXpc1
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(701, 30)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(118, 16)
        '
        'BLookUpEditXpc1
        '
        Me.BLookUpEditXpc1.DajLenPrezeranie = False
        Me.BLookUpEditXpc1.EditValueObject = Nothing
        Me.BLookUpEditXpc1.EnterIndex = 0
        Me.BLookUpEditXpc1.EnterStop = False
        Me.BLookUpEditXpc1.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXpc1.Location = New System.Drawing.Point(142, 12)
        Me.BLookUpEditXpc1.Name = "BLookUpEditXpc1"
        Me.BLookUpEditXpc1.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpc1.NoUpAndDown = True
        Me.BLookUpEditXpc1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpc1.Size = New System.Drawing.Size(567, 22)
        Me.BLookUpEditXpc1.TabIndex = 4
        Me.BLookUpEditXpc1.VypniTriBodkyTlacitka = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(701, 237)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMarza)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditDphBezS)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditTlacCenHlad)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditRegistracnyList)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditStav)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcSklad)
        Me.BLayoutControl1.Location = New System.Drawing.Point(3, 76)
        Me.BLayoutControl1.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(468, 120, 812, 380)
        Me.BLayoutControl1.Root = Me.BLayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(573, 300)
        Me.BLayoutControl1.TabIndex = 2
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BImageComboBoxEditDphBezS
        '
        Me.BImageComboBoxEditDphBezS.EnterIndex = 0
        Me.BImageComboBoxEditDphBezS.EnterStop = False
        Me.BImageComboBoxEditDphBezS.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDphBezS.Location = New System.Drawing.Point(238, 64)
        Me.BImageComboBoxEditDphBezS.Margin = New System.Windows.Forms.Padding(4)
        Me.BImageComboBoxEditDphBezS.Name = "BImageComboBoxEditDphBezS"
        Me.BImageComboBoxEditDphBezS.NoUpAndDown = True
        Me.BImageComboBoxEditDphBezS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditDphBezS.Properties.GlyphAlignment = DevExpress.Utils.HorzAlignment.[Default]
        Me.BImageComboBoxEditDphBezS.Size = New System.Drawing.Size(123, 22)
        Me.BImageComboBoxEditDphBezS.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDphBezS.TabIndex = 117
        '
        'BImageComboBoxEditTlacCenHlad
        '
        Me.BImageComboBoxEditTlacCenHlad.EnterIndex = 0
        Me.BImageComboBoxEditTlacCenHlad.EnterStop = False
        Me.BImageComboBoxEditTlacCenHlad.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditTlacCenHlad.Location = New System.Drawing.Point(365, 64)
        Me.BImageComboBoxEditTlacCenHlad.Margin = New System.Windows.Forms.Padding(4)
        Me.BImageComboBoxEditTlacCenHlad.Name = "BImageComboBoxEditTlacCenHlad"
        Me.BImageComboBoxEditTlacCenHlad.NoUpAndDown = True
        Me.BImageComboBoxEditTlacCenHlad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxEditTlacCenHlad.Size = New System.Drawing.Size(196, 22)
        Me.BImageComboBoxEditTlacCenHlad.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditTlacCenHlad.TabIndex = 116
        '
        'BGridLookUpEditRegistracnyList
        '
        Me.BGridLookUpEditRegistracnyList.DetailMember = Nothing
        Me.BGridLookUpEditRegistracnyList.EditValue = "-"
        Me.BGridLookUpEditRegistracnyList.EditValueObject = Nothing
        Me.BGridLookUpEditRegistracnyList.EnterIndex = 0
        Me.BGridLookUpEditRegistracnyList.EnterMoveNextControl = True
        Me.BGridLookUpEditRegistracnyList.EnterStop = False
        Me.BGridLookUpEditRegistracnyList.Funkcie = Nothing
        Me.BGridLookUpEditRegistracnyList.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditRegistracnyList.Location = New System.Drawing.Point(74, 12)
        Me.BGridLookUpEditRegistracnyList.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BGridLookUpEditRegistracnyList.Name = "BGridLookUpEditRegistracnyList"
        Me.BGridLookUpEditRegistracnyList.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditRegistracnyList.NoUpAndDown = False
        Me.BGridLookUpEditRegistracnyList.ParentObject = Nothing
        Me.BGridLookUpEditRegistracnyList.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditRegistracnyList.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BGridLookUpEditRegistracnyList.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditRegistracnyList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditRegistracnyList.Properties.ImmediatePopup = True
        Me.BGridLookUpEditRegistracnyList.Properties.NullText = "-"
        Me.BGridLookUpEditRegistracnyList.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditRegistracnyList.Size = New System.Drawing.Size(287, 22)
        Me.BGridLookUpEditRegistracnyList.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditRegistracnyList.TabIndex = 115
        Me.BGridLookUpEditRegistracnyList.ToolTip = "Číselník - F3"
        Me.BGridLookUpEditRegistracnyList.VypniEditTlacitka = True
        Me.BGridLookUpEditRegistracnyList.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditRegistracnyList.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'BCheckEditStav
        '
        Me.BCheckEditStav.EnterIndex = 0
        Me.BCheckEditStav.EnterStop = False
        Me.BCheckEditStav.HodnotaAutomatickyPamatat = False
        Me.BCheckEditStav.Location = New System.Drawing.Point(12, 90)
        Me.BCheckEditStav.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCheckEditStav.Name = "BCheckEditStav"
        Me.BCheckEditStav.Properties.Caption = "Tlačiť položky len so stavom"
        Me.BCheckEditStav.Size = New System.Drawing.Size(549, 24)
        Me.BCheckEditStav.StyleController = Me.BLayoutControl1
        Me.BCheckEditStav.TabIndex = 5
        '
        'BLookUpEditXpcSklad
        '
        Me.BLookUpEditXpcSklad.DajLenPrezeranie = False
        Me.BLookUpEditXpcSklad.EditValueObject = Nothing
        Me.BLookUpEditXpcSklad.EnterIndex = 0
        Me.BLookUpEditXpcSklad.EnterStop = False
        Me.BLookUpEditXpcSklad.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcSklad.Location = New System.Drawing.Point(73, 38)
        Me.BLookUpEditXpcSklad.Margin = New System.Windows.Forms.Padding(4)
        Me.BLookUpEditXpcSklad.Name = "BLookUpEditXpcSklad"
        Me.BLookUpEditXpcSklad.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcSklad.NoUpAndDown = True
        Me.BLookUpEditXpcSklad.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcSklad.Size = New System.Drawing.Size(288, 22)
        Me.BLookUpEditXpcSklad.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcSklad.TabIndex = 4
        Me.BLookUpEditXpcSklad.VypniTriBodkyTlacitka = True
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroup1.GroupBordersVisible = False
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItemDokument, Me.BEmptySpaceItem1, Me.BLayoutControlItem5, Me.BLayoutControlItem4, Me.BLayoutControlItem3, Me.BEmptySpaceItem2, Me.LayoutControlItemSklad, Me.BLayoutControlItem1})
        Me.BLayoutControlGroup1.Name = "Root"
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(573, 300)
        Me.BLayoutControlGroup1.TextVisible = False
        '
        'BLayoutControlItemDokument
        '
        Me.BLayoutControlItemDokument.ContentHorzAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControlItemDokument.Control = Me.BGridLookUpEditRegistracnyList
        Me.BLayoutControlItemDokument.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemDokument.Name = "BLayoutControlItemDokument"
        Me.BLayoutControlItemDokument.Size = New System.Drawing.Size(353, 26)
        Me.BLayoutControlItemDokument.Text = "Dokument"
        Me.BLayoutControlItemDokument.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItemDokument.TextSize = New System.Drawing.Size(57, 16)
        Me.BLayoutControlItemDokument.TextToControlDistance = 5
        Me.BLayoutControlItemDokument.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 134)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(553, 146)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BImageComboBoxEditDphBezS
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 52)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(353, 26)
        Me.BLayoutControlItem5.Text = "Tlačiť predajné ceny v cenovej hladine"
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(221, 16)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxEditTlacCenHlad
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(353, 52)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(200, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditStav
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 78)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(553, 28)
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem3.TextVisible = False
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.AllowHotTrack = False
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(353, 0)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(200, 52)
        Me.BEmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemSklad
        '
        Me.LayoutControlItemSklad.Control = Me.BLookUpEditXpcSklad
        Me.LayoutControlItemSklad.CustomizationFormText = "Sklad"
        Me.LayoutControlItemSklad.Location = New System.Drawing.Point(0, 26)
        Me.LayoutControlItemSklad.Name = "LayoutControlItemSklad"
        Me.LayoutControlItemSklad.Size = New System.Drawing.Size(353, 26)
        Me.LayoutControlItemSklad.Text = "Sklad"
        Me.LayoutControlItemSklad.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSklad.TextLocation = DevExpress.Utils.Locations.Left
        Me.LayoutControlItemSklad.TextSize = New System.Drawing.Size(31, 16)
        Me.LayoutControlItemSklad.TextToControlDistance = 30
        '
        'BCheckEditMarza
        '
        Me.BCheckEditMarza.EnterIndex = 0
        Me.BCheckEditMarza.EnterStop = False
        Me.BCheckEditMarza.HodnotaAutomatickyPamatat = False
        Me.BCheckEditMarza.Location = New System.Drawing.Point(12, 118)
        Me.BCheckEditMarza.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.BCheckEditMarza.Name = "BCheckEditMarza"
        Me.BCheckEditMarza.Properties.Caption = "Tlačiť maržu"
        Me.BCheckEditMarza.Size = New System.Drawing.Size(549, 24)
        Me.BCheckEditMarza.StyleController = Me.BLayoutControl1
        Me.BCheckEditMarza.TabIndex = 118
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditMarza
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 106)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(553, 28)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'TlacakPrecProtokol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "TlacakPrecProtokol"
        Me.Size = New System.Drawing.Size(845, 546)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpc1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxEditDphBezS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditTlacCenHlad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditRegistracnyList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditStav.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcSklad.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDokument, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMarza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLookUpEditXpc1 As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BCheckEditStav As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditRegistracnyList As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BLayoutControlItemDokument As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTlacCenHlad As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditDphBezS As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BEmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BLookUpEditXpcSklad As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItemSklad As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BCheckEditMarza As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
