Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakXmlPuVystupy
    Inherits TlacakEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakXmlPuVystupy))
        Me.BGridLookUpEditXno1 = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemPuVykaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BCheckedComboBoxEditUcet = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemUcet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.UPanelVyberObdobia1 = New ObneDor.EcoSun.Win.uPanelVyberObdobia()
        Me.BLayoutControlItemVyberObdobia = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.UPanelVyberObdobia1)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditUcet)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXno1)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(773, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPuVykaz, Me.EmptySpaceItem1, Me.BLayoutControlItemUcet, Me.BEmptySpaceItem1, Me.BLayoutControlItemVyberObdobia})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BGridLookUpEditXno1
        '
        Me.BGridLookUpEditXno1.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXno1, "BGridLookUpEditXno1")
        Me.BGridLookUpEditXno1.EditValueObject = Nothing
        Me.BGridLookUpEditXno1.EnterIndex = 0
        Me.BGridLookUpEditXno1.EnterMoveNextControl = True
        Me.BGridLookUpEditXno1.EnterStop = False
        Me.BGridLookUpEditXno1.Funkcie = Nothing
        Me.BGridLookUpEditXno1.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditXno1.Name = "BGridLookUpEditXno1"
        Me.BGridLookUpEditXno1.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditXno1.NoUpAndDown = False
        Me.BGridLookUpEditXno1.ParentObject = Nothing
        Me.BGridLookUpEditXno1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditXno1.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditXno1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditXno1.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditXno1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditXno1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditXno1.Properties.ImmediatePopup = True
        Me.BGridLookUpEditXno1.Properties.NullText = resources.GetString("BGridLookUpEditXno1.Properties.NullText")
        Me.BGridLookUpEditXno1.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditXno1.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXno1.VypniEditTlacitka = True
        Me.BGridLookUpEditXno1.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditXno1.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItemPuVykaz
        '
        Me.LayoutControlItemPuVykaz.Control = Me.BGridLookUpEditXno1
        resources.ApplyResources(Me.LayoutControlItemPuVykaz, "LayoutControlItemPuVykaz")
        Me.LayoutControlItemPuVykaz.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPuVykaz.Name = "LayoutControlItemPuVykaz"
        Me.LayoutControlItemPuVykaz.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItemPuVykaz.TextSize = New System.Drawing.Size(88, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 225)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 158)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckedComboBoxEditUcet
        '
        Me.BCheckedComboBoxEditUcet.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditUcet.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BCheckedComboBoxEditUcet, "BCheckedComboBoxEditUcet")
        Me.BCheckedComboBoxEditUcet.Name = "BCheckedComboBoxEditUcet"
        Me.BCheckedComboBoxEditUcet.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditUcet.NoUpAndDown = False
        Me.BCheckedComboBoxEditUcet.Properties.AppearanceFocused.BackColor = CType(resources.GetObject("BCheckedComboBoxEditUcet.Properties.AppearanceFocused.BackColor"), System.Drawing.Color)
        Me.BCheckedComboBoxEditUcet.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditUcet.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditUcet.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemUcet
        '
        Me.BLayoutControlItemUcet.Control = Me.BCheckedComboBoxEditUcet
        Me.BLayoutControlItemUcet.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItemUcet.Name = "BLayoutControlItemUcet"
        Me.BLayoutControlItemUcet.Size = New System.Drawing.Size(601, 30)
        resources.ApplyResources(Me.BLayoutControlItemUcet, "BLayoutControlItemUcet")
        Me.BLayoutControlItemUcet.TextSize = New System.Drawing.Size(88, 13)
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.AllowHotTrack = False
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(449, 60)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(152, 165)
        Me.BEmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'UPanelVyberObdobia1
        '
        resources.ApplyResources(Me.UPanelVyberObdobia1, "UPanelVyberObdobia1")
        Me.UPanelVyberObdobia1.Name = "UPanelVyberObdobia1"
        '
        'BLayoutControlItemVyberObdobia
        '
        Me.BLayoutControlItemVyberObdobia.Control = Me.UPanelVyberObdobia1
        Me.BLayoutControlItemVyberObdobia.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemVyberObdobia.Name = "BLayoutControlItemVyberObdobia"
        Me.BLayoutControlItemVyberObdobia.Size = New System.Drawing.Size(449, 165)
        Me.BLayoutControlItemVyberObdobia.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemVyberObdobia.TextVisible = False
        '
        'TlacakXmlPuVystupy
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakXmlPuVystupy"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemUcet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVyberObdobia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BGridLookUpEditXno1 As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPuVykaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditUcet As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItemUcet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents UPanelVyberObdobia1 As uPanelVyberObdobia
    Friend WithEvents BLayoutControlItemVyberObdobia As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
