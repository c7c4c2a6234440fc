<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakCmms1
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakCmms1))
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BGridLookUpEditZaznam = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemKAZUAL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditZaznam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKAZUAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditZaznam)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKAZUAL, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BGridLookUpEditZaznam
        '
        Me.BGridLookUpEditZaznam.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditZaznam, "BGridLookUpEditZaznam")
        Me.BGridLookUpEditZaznam.EditValueObject = Nothing
        Me.BGridLookUpEditZaznam.EnterIndex = 0
        Me.BGridLookUpEditZaznam.EnterMoveNextControl = True
        Me.BGridLookUpEditZaznam.EnterStop = False
        Me.BGridLookUpEditZaznam.Funkcie = Nothing
        Me.BGridLookUpEditZaznam.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditZaznam.Name = "BGridLookUpEditZaznam"
        Me.BGridLookUpEditZaznam.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditZaznam.NoUpAndDown = False
        Me.BGridLookUpEditZaznam.ParentObject = Nothing
        Me.BGridLookUpEditZaznam.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditZaznam.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditZaznam.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditZaznam.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditZaznam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZaznam.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditZaznam.Properties.ImmediatePopup = True
        Me.BGridLookUpEditZaznam.Properties.NullText = resources.GetString("BGridLookUpEditZaznam.Properties.NullText")
        Me.BGridLookUpEditZaznam.Properties.View = Me.GridView6
        Me.BGridLookUpEditZaznam.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditZaznam.VypniEditTlacitka = True
        Me.BGridLookUpEditZaznam.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditZaznam.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItemKAZUAL
        '
        Me.LayoutControlItemKAZUAL.Control = Me.BGridLookUpEditZaznam
        resources.ApplyResources(Me.LayoutControlItemKAZUAL, "LayoutControlItemKAZUAL")
        Me.LayoutControlItemKAZUAL.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKAZUAL.Name = "LayoutControlItemKAZUAL"
        Me.LayoutControlItemKAZUAL.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItemKAZUAL.TextSize = New System.Drawing.Size(37, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 353)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakCmms1
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakCmms1"
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditZaznam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKAZUAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BGridLookUpEditZaznam As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemKAZUAL As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
