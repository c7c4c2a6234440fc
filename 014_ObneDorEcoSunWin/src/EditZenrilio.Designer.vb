<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditZenrilio
    Inherits Fw.Win._frmEditDetail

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditZenrilio))
        Me.BLayoutControl1 = New Fw.Win.bLayoutControl()
        Me.BTextEditDochHM = New Fw.Win.bTextEdit()
        Me.BTextEditDatum = New Fw.Win.bTextEdit()
        Me.BSimpleButton1 = New Fw.Win.bSimpleButton()
        Me.BSimpleButton3 = New Fw.Win.bSimpleButton()
        Me.BTextEditCm = New Fw.Win.bTextEdit()
        Me.BTextEditChyba = New Fw.Win.bTextEdit()
        Me.BTextEditDoch = New Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New Fw.Win.bLayoutControlItem()
        Me.BTextEditCRMhm = New Fw.Win.bTextEdit()
        Me.LayoutControlItem9 = New Fw.Win.bLayoutControlItem()
        Me.BTextEditCHhm = New Fw.Win.bTextEdit()
        Me.LayoutControlItem10 = New Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditDochHM.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditChyba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDoch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCRMhm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCHhm.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCHhm)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCRMhm)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDochHM)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDatum)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCm)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditChyba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDoch)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEditDochHM
        '
        Me.BTextEditDochHM.EnterMoveNextControl = True
        Me.BTextEditDochHM.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDochHM, "BTextEditDochHM")
        Me.BTextEditDochHM.MenuManager = Me.BarManagerEdit
        Me.BTextEditDochHM.Name = "BTextEditDochHM"
        Me.BTextEditDochHM.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDochHM.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDochHM.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDochHM.Properties.ReadOnly = True
        Me.BTextEditDochHM.StyleController = Me.BLayoutControl1
        '
        'BTextEditDatum
        '
        Me.BTextEditDatum.EnterMoveNextControl = True
        Me.BTextEditDatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDatum, "BTextEditDatum")
        Me.BTextEditDatum.MenuManager = Me.BarManagerEdit
        Me.BTextEditDatum.Name = "BTextEditDatum"
        Me.BTextEditDatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDatum.Properties.ReadOnly = True
        Me.BTextEditDatum.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.Image = CType(resources.GetObject("BSimpleButton1.Image"), System.Drawing.Image)
        Me.BSimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.Image = CType(resources.GetObject("BSimpleButton3.Image"), System.Drawing.Image)
        Me.BSimpleButton3.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleRight
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        '
        'BTextEditCm
        '
        Me.BTextEditCm.EnterMoveNextControl = True
        Me.BTextEditCm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCm, "BTextEditCm")
        Me.BTextEditCm.Name = "BTextEditCm"
        Me.BTextEditCm.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditCm.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCm.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCm.Properties.ReadOnly = True
        Me.BTextEditCm.StyleController = Me.BLayoutControl1
        '
        'BTextEditChyba
        '
        Me.BTextEditChyba.EnterMoveNextControl = True
        Me.BTextEditChyba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditChyba, "BTextEditChyba")
        Me.BTextEditChyba.MenuManager = Me.BarManagerEdit
        Me.BTextEditChyba.Name = "BTextEditChyba"
        Me.BTextEditChyba.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditChyba.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditChyba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditChyba.Properties.ReadOnly = True
        Me.BTextEditChyba.StyleController = Me.BLayoutControl1
        '
        'BTextEditDoch
        '
        Me.BTextEditDoch.EnterMoveNextControl = True
        Me.BTextEditDoch.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDoch, "BTextEditDoch")
        Me.BTextEditDoch.MenuManager = Me.BarManagerEdit
        Me.BTextEditDoch.Name = "BTextEditDoch"
        Me.BTextEditDoch.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditDoch.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditDoch.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDoch.Properties.ReadOnly = True
        Me.BTextEditDoch.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(470, 301)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditDoch
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEditCm
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditChyba
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 90)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(283, 30)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(222, 120)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(248, 181)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(222, 181)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BTextEditDatum
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(470, 30)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BTextEditDochHM
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(283, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextEditCm
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem1"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(160, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(92, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'BTextEditCRMhm
        '
        Me.BTextEditCRMhm.EnterMoveNextControl = True
        Me.BTextEditCRMhm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCRMhm, "BTextEditCRMhm")
        Me.BTextEditCRMhm.MenuManager = Me.BarManagerEdit
        Me.BTextEditCRMhm.Name = "BTextEditCRMhm"
        Me.BTextEditCRMhm.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCRMhm.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCRMhm.Properties.ReadOnly = True
        Me.BTextEditCRMhm.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BTextEditCRMhm
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(283, 60)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'BTextEditCHhm
        '
        Me.BTextEditCHhm.EnterMoveNextControl = True
        Me.BTextEditCHhm.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCHhm, "BTextEditCHhm")
        Me.BTextEditCHhm.MenuManager = Me.BarManagerEdit
        Me.BTextEditCHhm.Name = "BTextEditCHhm"
        Me.BTextEditCHhm.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit2.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditCHhm.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCHhm.Properties.ReadOnly = True
        Me.BTextEditCHhm.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BTextEditCHhm
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(283, 90)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(187, 30)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'EditZenrilio
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditZenrilio"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditDochHM.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditChyba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDoch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCRMhm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCHhm.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BTextEditChyba As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDoch As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCm As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton3 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton1 As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDatum As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditDochHM As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCHhm As Fw.Win.bTextEdit
    Friend WithEvents BTextEditCRMhm As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem10 As Fw.Win.bLayoutControlItem
End Class
