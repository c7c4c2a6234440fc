<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditMobilneZariadenieOperacia
    Inherits ObneDor.Fw.Win._frmEditDetail

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditMobilneZariadenieOperacia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEdit1IDoper = New ObneDor.Fw.Win.bTextEdit()
        Me.BCheckEdit1Bch = New ObneDor.Fw.Win.bCheckEdit()
        Me.MemoEdit1Chyba = New DevExpress.XtraEditors.MemoEdit()
        Me.BTextEditdatum = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEdit1IDoper.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEdit1Bch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1Chyba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditdatum.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.BLayoutControl1.Controls.Add(Me.BTextEdit1IDoper)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEdit1Bch)
        Me.BLayoutControl1.Controls.Add(Me.MemoEdit1Chyba)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditdatum)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BTextEdit1IDoper
        '
        Me.BTextEdit1IDoper.EnterMoveNextControl = True
        Me.BTextEdit1IDoper.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEdit1IDoper, "BTextEdit1IDoper")
        Me.BTextEdit1IDoper.MenuManager = Me.BarManagerEdit
        Me.BTextEdit1IDoper.Name = "BTextEdit1IDoper"
        Me.BTextEdit1IDoper.NoUpAndDown = True
        Me.BTextEdit1IDoper.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEdit1IDoper.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEdit1IDoper.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEdit1IDoper.Properties.ReadOnly = True
        Me.BTextEdit1IDoper.StyleController = Me.BLayoutControl1
        '
        'BCheckEdit1Bch
        '
        Me.BCheckEdit1Bch.EnterMoveNextControl = True
        Me.BCheckEdit1Bch.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEdit1Bch, "BCheckEdit1Bch")
        Me.BCheckEdit1Bch.MenuManager = Me.BarManagerEdit
        Me.BCheckEdit1Bch.Name = "BCheckEdit1Bch"
        Me.BCheckEdit1Bch.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BCheckEdit1Bch.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BCheckEdit1Bch.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEdit1Bch.Properties.Caption = resources.GetString("BCheckEdit1Bch.Properties.Caption")
        Me.BCheckEdit1Bch.Properties.ReadOnly = True
        Me.BCheckEdit1Bch.StyleController = Me.BLayoutControl1
        '
        'MemoEdit1Chyba
        '
        resources.ApplyResources(Me.MemoEdit1Chyba, "MemoEdit1Chyba")
        Me.MemoEdit1Chyba.MenuManager = Me.BarManagerEdit
        Me.MemoEdit1Chyba.Name = "MemoEdit1Chyba"
        Me.MemoEdit1Chyba.Properties.ReadOnly = True
        Me.MemoEdit1Chyba.StyleController = Me.BLayoutControl1
        '
        'BTextEditdatum
        '
        Me.BTextEditdatum.EnterMoveNextControl = True
        Me.BTextEditdatum.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditdatum, "BTextEditdatum")
        Me.BTextEditdatum.MenuManager = Me.BarManagerEdit
        Me.BTextEditdatum.Name = "BTextEditdatum"
        Me.BTextEditdatum.NoUpAndDown = True
        Me.BTextEditdatum.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditdatum.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditdatum.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditdatum.Properties.ReadOnly = True
        Me.BTextEditdatum.StyleController = Me.BLayoutControl1
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditPopis.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.Properties.ReadOnly = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem5, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(482, 196)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(482, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextEditdatum
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(363, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.MemoEdit1Chyba
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(482, 106)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(57, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEdit1Bch
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(363, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(119, 30)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextEdit1IDoper
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 166)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(482, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(57, 13)
        '
        'EditMobilneZariadenieOperacia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditMobilneZariadenieOperacia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEdit1IDoper.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEdit1Bch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1Chyba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditdatum.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextEditdatum As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents MemoEdit1Chyba As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BTextEdit1IDoper As bTextEdit
    Friend WithEvents BCheckEdit1Bch As bCheckEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
End Class
