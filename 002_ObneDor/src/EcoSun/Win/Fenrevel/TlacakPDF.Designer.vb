Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakPDF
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakFV))
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BGridLookUpEditRegistracnyList = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemKAZUAL = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditRegistracnyList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKAZUAL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditRegistracnyList)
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
        'BGridLookUpEditRegistracnyList
        '
        Me.BGridLookUpEditRegistracnyList.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditRegistracnyList, "BGridLookUpEditRegistracnyList")
        Me.BGridLookUpEditRegistracnyList.EditValueObject = Nothing
        Me.BGridLookUpEditRegistracnyList.EnterMoveNextControl = True
        Me.BGridLookUpEditRegistracnyList.Funkcie = Nothing
        Me.BGridLookUpEditRegistracnyList.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditRegistracnyList.Name = "BGridLookUpEditRegistracnyList"
        Me.BGridLookUpEditRegistracnyList.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditRegistracnyList.NoUpAndDown = False
        Me.BGridLookUpEditRegistracnyList.ParentObject = Nothing
        Me.BGridLookUpEditRegistracnyList.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditRegistracnyList.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditRegistracnyList.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditRegistracnyList.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditRegistracnyList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditRegistracnyList.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditRegistracnyList.Properties.ImmediatePopup = True
        Me.BGridLookUpEditRegistracnyList.Properties.NullText = resources.GetString("BGridLookUpEditRegistracnyList.Properties.NullText")
        Me.BGridLookUpEditRegistracnyList.Properties.View = Me.GridView6
        Me.BGridLookUpEditRegistracnyList.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditRegistracnyList.VypniEditTlacitka = True
        Me.BGridLookUpEditRegistracnyList.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditRegistracnyList.ZapniPictureButtons = False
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
        Me.LayoutControlItemKAZUAL.Control = Me.BGridLookUpEditRegistracnyList
        resources.ApplyResources(Me.LayoutControlItemKAZUAL, "LayoutControlItemKAZUAL")
        Me.LayoutControlItemKAZUAL.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKAZUAL.Name = "LayoutControlItemKAZUAL"
        Me.LayoutControlItemKAZUAL.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItemKAZUAL.TextSize = New System.Drawing.Size(35, 13)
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
        'TlacakFV
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLabel1)
        Me.Name = "TlacakFV"
        Me.Controls.SetChildIndex(Me.BLabel1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditRegistracnyList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKAZUAL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLabel1 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BGridLookUpEditRegistracnyList As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemKAZUAL As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem

End Class
End Namespace
