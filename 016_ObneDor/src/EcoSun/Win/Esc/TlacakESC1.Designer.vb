Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakESC1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakESC1))
        BLabel1 = New ObneDor.Fw.Win.bLabel()
        BGridLookUpEditZaznam = New ObneDor.Fw.Win.bGridLookUpEditXno()
        GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        LayoutControlItemKAZUAL = New ObneDor.Fw.Win.bLayoutControlItem()
        EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        BLayoutControl1.SuspendLayout()
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(BGridLookUpEditZaznam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(LayoutControlItemKAZUAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' BLayoutControl1
        ' 
        BLayoutControl1.Controls.Add(BGridLookUpEditZaznam)
        BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        BLayoutControl1.OptionsView.UseSkinIndents = False
        ' 
        ' LayoutControlGroup1
        ' 
        LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {LayoutControlItemKAZUAL, EmptySpaceItem1})
        LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        ' 
        ' BLabel1
        ' 
        resources.ApplyResources(BLabel1, "BLabel1")
        BLabel1.Name = "BLabel1"
        ' 
        ' BGridLookUpEditZaznam
        ' 
        BGridLookUpEditZaznam.DetailMember = Nothing
        resources.ApplyResources(BGridLookUpEditZaznam, "BGridLookUpEditZaznam")
        BGridLookUpEditZaznam.EditValueObject = Nothing
        BGridLookUpEditZaznam.EnterIndex = 0
        BGridLookUpEditZaznam.EnterMoveNextControl = True
        BGridLookUpEditZaznam.EnterStop = False
        BGridLookUpEditZaznam.Funkcie = Nothing
        BGridLookUpEditZaznam.HodnotaAutomatickyPamatat = True
        BGridLookUpEditZaznam.Name = "BGridLookUpEditZaznam"
        BGridLookUpEditZaznam.NoCriteriaAutoHodnota = False
        BGridLookUpEditZaznam.NoUpAndDown = False
        BGridLookUpEditZaznam.ParentObject = Nothing
        BGridLookUpEditZaznam.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        BGridLookUpEditZaznam.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditZaznam.Properties.AppearanceDisabled.ForeColor"), Color)
        BGridLookUpEditZaznam.Properties.AppearanceDisabled.Options.UseForeColor = True
        BGridLookUpEditZaznam.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditZaznam.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        BGridLookUpEditZaznam.Properties.ImmediatePopup = True
        BGridLookUpEditZaznam.Properties.NullText = resources.GetString("BGridLookUpEditZaznam.Properties.NullText")
        BGridLookUpEditZaznam.Properties.View = GridView6
        BGridLookUpEditZaznam.StyleController = BLayoutControl1
        BGridLookUpEditZaznam.VypniEditTlacitka = True
        BGridLookUpEditZaznam.VypniTriBodkyTlacitka = True
        BGridLookUpEditZaznam.ZapniPictureButtons = False
        ' 
        ' GridView6
        ' 
        GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        GridView6.Name = "GridView6"
        GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        GridView6.OptionsView.ShowGroupPanel = False
        ' 
        ' LayoutControlItemKAZUAL
        ' 
        LayoutControlItemKAZUAL.Control = BGridLookUpEditZaznam
        resources.ApplyResources(LayoutControlItemKAZUAL, "LayoutControlItemKAZUAL")
        LayoutControlItemKAZUAL.Location = New Point(0, 0)
        LayoutControlItemKAZUAL.Name = "LayoutControlItemKAZUAL"
        LayoutControlItemKAZUAL.Size = New Size(601, 30)
        LayoutControlItemKAZUAL.TextSize = New Size(37, 13)
        ' 
        ' EmptySpaceItem1
        ' 
        EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(EmptySpaceItem1, "EmptySpaceItem1")
        EmptySpaceItem1.Location = New Point(0, 30)
        EmptySpaceItem1.Name = "EmptySpaceItem1"
        EmptySpaceItem1.Size = New Size(601, 353)
        EmptySpaceItem1.TextSize = New Size(0, 0)
        ' 
        ' TlacakESC1
        ' 
        resources.ApplyResources(Me, "$this")
        Controls.Add(BLabel1)
        Name = "TlacakVtz1"
        Controls.SetChildIndex(BLabel1, 0)
        Controls.SetChildIndex(BLayoutControl1, 0)
        CType(BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        BLayoutControl1.ResumeLayout(False)
        CType(LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(BGridLookUpEditZaznam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(LayoutControlItemKAZUAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BGridLookUpEditZaznam As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemKAZUAL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
