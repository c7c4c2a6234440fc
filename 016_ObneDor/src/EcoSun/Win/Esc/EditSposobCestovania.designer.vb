Namespace EcoSun.Win.Esc
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditSposobCestovania
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditSposobCestovania))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditSposobCestovaniaNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditSposobCestovaniaKod = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditSposobCestovaniaNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditSposobCestovaniaKod.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSposobCestovaniaNazov)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditSposobCestovaniaKod)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(663, 156, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditSposobCestovaniaNazov
        '
        Me.BTextEditSposobCestovaniaNazov.EnterMoveNextControl = True
        Me.BTextEditSposobCestovaniaNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSposobCestovaniaNazov, "BTextEditSposobCestovaniaNazov")
        Me.BTextEditSposobCestovaniaNazov.MenuManager = Me.BarManagerEdit
        Me.BTextEditSposobCestovaniaNazov.Name = "BTextEditSposobCestovaniaNazov"
        Me.BTextEditSposobCestovaniaNazov.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSposobCestovaniaNazov.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSposobCestovaniaNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSposobCestovaniaNazov.StyleController = Me.BLayoutControl1
        '
        'BTextEditSposobCestovaniaKod
        '
        Me.BTextEditSposobCestovaniaKod.EnterMoveNextControl = True
        Me.BTextEditSposobCestovaniaKod.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditSposobCestovaniaKod, "BTextEditSposobCestovaniaKod")
        Me.BTextEditSposobCestovaniaKod.MenuManager = Me.BarManagerEdit
        Me.BTextEditSposobCestovaniaKod.Name = "BTextEditSposobCestovaniaKod"
        Me.BTextEditSposobCestovaniaKod.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditSposobCestovaniaKod.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditSposobCestovaniaKod.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditSposobCestovaniaKod.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(440, 92)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditSposobCestovaniaKod
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(122, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditSposobCestovaniaNazov
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(440, 62)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(122, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(219, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(221, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EditSposobCestovania
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditSposobCestovania"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditSposobCestovaniaNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditSposobCestovaniaKod.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditSposobCestovaniaNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditSposobCestovaniaKod As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
