Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakUctovnaDavka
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakUctovnaDavka))
        Me.BGridLookUpEditXno1 = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItemPuVykaz = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditXno1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPuVykaz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditXno1)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(773, 165, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPuVykaz, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BGridLookUpEditXno1
        '
        Me.BGridLookUpEditXno1.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditXno1, "BGridLookUpEditXno1")
        Me.BGridLookUpEditXno1.EditValueObject = Nothing
        Me.BGridLookUpEditXno1.EnterMoveNextControl = True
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
        Me.BGridLookUpEditXno1.Properties.View = Me.GridView1
        Me.BGridLookUpEditXno1.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditXno1.VypniEditTlacitka = True
        Me.BGridLookUpEditXno1.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditXno1.ZapniPictureButtons = False
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.CellFocus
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
        Me.LayoutControlItemPuVykaz.TextSize = New System.Drawing.Size(35, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 353)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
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
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BGridLookUpEditXno1 As ObneDor.Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemPuVykaz As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
