Namespace SelneRix.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakZalohovaListina
    Inherits TlacakSelneRix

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakZalohovaListina))
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditPracovnyPomer = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEditHS = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEnumGridLookUpEditTriedenie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BEnumGridLookUpEditTriedenie)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditHS)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPracovnyPomer)
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4})
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 154, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(200, 383)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(32, 13)
        '
        'LayoutControlItem3
        '
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(200, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(200, 383)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(32, 13)
        '
        'BLookUpEditPracovnyPomer
        '
        Me.BLookUpEditPracovnyPomer.DetailMember = Nothing
        resources.ApplyResources(Me.BLookUpEditPracovnyPomer, "BLookUpEditPracovnyPomer")
        Me.BLookUpEditPracovnyPomer.EditValueObject = Nothing
        Me.BLookUpEditPracovnyPomer.EnterIndex = 0
        Me.BLookUpEditPracovnyPomer.EnterMoveNextControl = True
        Me.BLookUpEditPracovnyPomer.EnterStop = False
        Me.BLookUpEditPracovnyPomer.Funkcie = Nothing
        Me.BLookUpEditPracovnyPomer.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditPracovnyPomer.Name = "BLookUpEditPracovnyPomer"
        Me.BLookUpEditPracovnyPomer.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPracovnyPomer.NoUpAndDown = False
        Me.BLookUpEditPracovnyPomer.ParentObject = Nothing
        Me.BLookUpEditPracovnyPomer.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditPracovnyPomer.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditPracovnyPomer.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditPracovnyPomer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditPracovnyPomer.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditPracovnyPomer.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditPracovnyPomer.Properties.ImmediatePopup = True
        Me.BLookUpEditPracovnyPomer.Properties.NullText = resources.GetString("BLookUpEditPracovnyPomer.Properties.NullText")
        Me.BLookUpEditPracovnyPomer.Properties.PopupView = Me.GridView6
        Me.BLookUpEditPracovnyPomer.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPracovnyPomer.VypniEditTlacitka = True
        Me.BLookUpEditPracovnyPomer.VypniTriBodkyTlacitka = True
        Me.BLookUpEditPracovnyPomer.ZapniPictureButtons = False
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
        Me.LayoutControlItem2.Control = Me.BLookUpEditPracovnyPomer
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(601, 383)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLookUpEditPracovnyPomer
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(108, 13)
        '
        'BGridLookUpEditHS
        '
        Me.BGridLookUpEditHS.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditHS, "BGridLookUpEditHS")
        Me.BGridLookUpEditHS.EditValueObject = Nothing
        Me.BGridLookUpEditHS.EnterIndex = 0
        Me.BGridLookUpEditHS.EnterMoveNextControl = True
        Me.BGridLookUpEditHS.EnterStop = False
        Me.BGridLookUpEditHS.Funkcie = Nothing
        Me.BGridLookUpEditHS.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditHS.Name = "BGridLookUpEditHS"
        Me.BGridLookUpEditHS.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditHS.NoUpAndDown = False
        Me.BGridLookUpEditHS.ParentObject = Nothing
        Me.BGridLookUpEditHS.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditHS.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditHS.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditHS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditHS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditHS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditHS.Properties.ImmediatePopup = True
        Me.BGridLookUpEditHS.Properties.NullText = resources.GetString("BGridLookUpEditHS.Properties.NullText")
        Me.BGridLookUpEditHS.Properties.PopupView = Me.GridView1
        Me.BGridLookUpEditHS.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditHS.VypniEditTlacitka = True
        Me.BGridLookUpEditHS.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditHS.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BGridLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem1"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BGridLookUpEditHS
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(116, 13)
        '
        'BEnumGridLookUpEditTriedenie
        '
        resources.ApplyResources(Me.BEnumGridLookUpEditTriedenie, "BEnumGridLookUpEditTriedenie")
        Me.BEnumGridLookUpEditTriedenie.EnterIndex = 0
        Me.BEnumGridLookUpEditTriedenie.EnterMoveNextControl = True
        Me.BEnumGridLookUpEditTriedenie.EnterStop = False
        Me.BEnumGridLookUpEditTriedenie.HodnotaAutomatickyPamatat = False
        Me.BEnumGridLookUpEditTriedenie.Name = "BEnumGridLookUpEditTriedenie"
        Me.BEnumGridLookUpEditTriedenie.NoUpAndDown = True
        Me.BEnumGridLookUpEditTriedenie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BEnumGridLookUpEditTriedenie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BEnumGridLookUpEditTriedenie.Properties.NullText = resources.GetString("BEnumGridLookUpEditTriedenie.Properties.NullText")
        Me.BEnumGridLookUpEditTriedenie.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BEnumGridLookUpEditTriedenie
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(601, 353)
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(116, 13)
        Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'TlacakZalohovaListina
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakZalohovaListina"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPracovnyPomer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEnumGridLookUpEditTriedenie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditPracovnyPomer As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditHS As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BEnumGridLookUpEditTriedenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
