Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakKatalogCennikParametre
    Inherits TlacakBase

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakKatalogCennikParametre))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.LayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        resources.ApplyResources(Me.BLayoutControlMain, "BLayoutControlMain")
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 104, 650, 400)
        Me.BLayoutControlMain.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlMain.OptionsView.UseSkinIndents = False
        Me.BLayoutControlMain.Root = Me.LayoutControlGroupRoot
        '
        'LayoutControlGroupRoot
        '
        resources.ApplyResources(Me.LayoutControlGroupRoot, "LayoutControlGroupRoot")
        Me.LayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupRoot.GroupBordersVisible = False
        Me.LayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1})
        Me.LayoutControlGroupRoot.Name = "Root"
        Me.LayoutControlGroupRoot.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupRoot.Size = New System.Drawing.Size(601, 383)
        Me.LayoutControlGroupRoot.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 383)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakKatalogCennikParametre
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "TlacakKatalogCennikParametre"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Public WithEvents LayoutControlGroupRoot As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
