Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakKmenZamest
    Inherits TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakKmenZamest))
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BLookUpEditKmen = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditKmen.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditKmen)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor = CType(resources.GetObject("BLayoutControl1.OptionsPrint.AppearanceGroupCaption.BackColor"), System.Drawing.Color)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font = CType(resources.GetObject("BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Font"), System.Drawing.Font)
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseBackColor = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseFont = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceGroupCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.Options.UseTextOptions = True
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.BLayoutControl1.OptionsPrint.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Center
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BLookUpEditKmen
        '
        Me.BLookUpEditKmen.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditKmen, "BLookUpEditKmen")
        Me.BLookUpEditKmen.EditValueObject = Nothing
        Me.BLookUpEditKmen.EnterMoveNextControl = True
        Me.BLookUpEditKmen.Funkcie = Nothing
        Me.BLookUpEditKmen.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditKmen.Name = "BLookUpEditKmen"
        Me.BLookUpEditKmen.NoUpAndDown = False
        Me.BLookUpEditKmen.ParentObject = Nothing
        Me.BLookUpEditKmen.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditKmen.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditKmen.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditKmen.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditKmen.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditKmen.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditKmen.Properties.ImmediatePopup = True
        Me.BLookUpEditKmen.Properties.NullText = resources.GetString("BLookUpEditKmen.Properties.NullText")
        Me.BLookUpEditKmen.Properties.View = Me.GridView6
        Me.BLookUpEditKmen.StyleController = Me.BLayoutControl1
        Me.BLookUpEditKmen.VypniEditTlacitka = True
        Me.BLookUpEditKmen.VypniTriBodkyTlacitka = False
        Me.BLookUpEditKmen.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BLookUpEditKmen
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(64, 13)
        '
        'BDateEditDatumDo
        '
        resources.ApplyResources(Me.BDateEditDatumDo, "BDateEditDatumDo")
        Me.BDateEditDatumDo.EnterMoveNextControl = True
        Me.BDateEditDatumDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumDo.Name = "BDateEditDatumDo"
        Me.BDateEditDatumDo.NoUpAndDown = True
        Me.BDateEditDatumDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumDo.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumDo.Properties.Mask.EditMask = resources.GetString("BDateEditDatumDo.Properties.Mask.EditMask")
        Me.BDateEditDatumDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumDo.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumDo.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumOd
        '
        resources.ApplyResources(Me.BDateEditDatumOd, "BDateEditDatumOd")
        Me.BDateEditDatumOd.EnterMoveNextControl = True
        Me.BDateEditDatumOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumOd.Name = "BDateEditDatumOd"
        Me.BDateEditDatumOd.NoUpAndDown = True
        Me.BDateEditDatumOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditDatumOd.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditDatumOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDatumOd.Properties.Mask.EditMask = resources.GetString("BDateEditDatumOd.Properties.Mask.EditMask")
        Me.BDateEditDatumOd.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDatumOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumOd.Properties.NullDate = New Date(CType(0, Long))
        Me.BDateEditDatumOd.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumOd.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BDateEditDatumOd
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(300, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(64, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDatumDo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(300, 30)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(301, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(64, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 323)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakKmenZamest
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakKmenZamest"
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditKmen.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLookUpEditKmen As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
