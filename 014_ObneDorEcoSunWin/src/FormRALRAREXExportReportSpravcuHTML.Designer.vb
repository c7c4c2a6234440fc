<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormRALRAREXExportReportSpravcuHTML
    Inherits ObneDor.Fw.Win.bXtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormRALRAREXExportReportSpravcuHTML))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BMemoEditAdresy = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextEditPredmet = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdoslat = New ObneDor.Fw.Win.bSimpleButton()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItemOdoslat = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZrusit = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemPredmet = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemAdresy = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BWebBrowserTelo = New ObneDor.Fw.Win.bWebBrowser()
        Me.BLayoutControlItemTelo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BMemoEditAdresy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdoslat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemPredmet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemAdresy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTelo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BWebBrowserTelo)
        Me.BLayoutControlMain.Controls.Add(Me.BMemoEditAdresy)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPredmet)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdoslat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1099, 245, 650, 400)
        Me.BLayoutControlMain.Root = Me.Root
        Me.BLayoutControlMain.Size = New System.Drawing.Size(902, 609)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BMemoEditAdresy
        '
        Me.BMemoEditAdresy.Location = New System.Drawing.Point(64, 12)
        Me.BMemoEditAdresy.Name = "BMemoEditAdresy"
        Me.BMemoEditAdresy.NoUpAndDown = False
        Me.BMemoEditAdresy.Size = New System.Drawing.Size(826, 80)
        Me.BMemoEditAdresy.StyleController = Me.BLayoutControlMain
        Me.BMemoEditAdresy.TabIndex = 9
        '
        'BTextEditPredmet
        '
        Me.BTextEditPredmet.EnterIndex = 0
        Me.BTextEditPredmet.EnterStop = False
        Me.BTextEditPredmet.HodnotaAutomatickyPamatat = False
        Me.BTextEditPredmet.Location = New System.Drawing.Point(64, 96)
        Me.BTextEditPredmet.Name = "BTextEditPredmet"
        Me.BTextEditPredmet.NoUpAndDown = True
        Me.BTextEditPredmet.ReadOnlyKeepNormalColors = True
        Me.BTextEditPredmet.Size = New System.Drawing.Size(826, 20)
        Me.BTextEditPredmet.StyleController = Me.BLayoutControlMain
        Me.BTextEditPredmet.TabIndex = 7
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(673, 575)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(217, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = resources.GetString("BSimpleButtonZrusit.Text")
        '
        'BSimpleButtonOdoslat
        '
        Me.BSimpleButtonOdoslat.EnterIndex = 0
        Me.BSimpleButtonOdoslat.EnterMoveNextControl = False
        Me.BSimpleButtonOdoslat.EnterStop = False
        Me.BSimpleButtonOdoslat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOdoslat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOdoslat.Location = New System.Drawing.Point(453, 575)
        Me.BSimpleButtonOdoslat.Name = "BSimpleButtonOdoslat"
        Me.BSimpleButtonOdoslat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdoslat.Size = New System.Drawing.Size(216, 22)
        Me.BSimpleButtonOdoslat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOdoslat.TabIndex = 4
        Me.BSimpleButtonOdoslat.Text = resources.GetString("BSimpleButtonOdoslat.Text")
        '
        'Root
        '
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem3, Me.BLayoutControlItemOdoslat, Me.BLayoutControlItemZrusit, Me.BLayoutControlItemPredmet, Me.BLayoutControlItemAdresy, Me.BLayoutControlItemTelo, Me.EmptySpaceItem1})
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(902, 609)
        Me.Root.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 563)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(441, 26)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItemOdoslat
        '
        Me.BLayoutControlItemOdoslat.Control = Me.BSimpleButtonOdoslat
        Me.BLayoutControlItemOdoslat.Location = New System.Drawing.Point(441, 563)
        Me.BLayoutControlItemOdoslat.Name = "BLayoutControlItemOdoslat"
        Me.BLayoutControlItemOdoslat.Size = New System.Drawing.Size(220, 26)
        Me.BLayoutControlItemOdoslat.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdoslat.TextVisible = False
        '
        'BLayoutControlItemZrusit
        '
        Me.BLayoutControlItemZrusit.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItemZrusit.Location = New System.Drawing.Point(661, 563)
        Me.BLayoutControlItemZrusit.Name = "BLayoutControlItemZrusit"
        Me.BLayoutControlItemZrusit.Size = New System.Drawing.Size(221, 26)
        Me.BLayoutControlItemZrusit.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemZrusit.TextVisible = False
        '
        'BLayoutControlItemPredmet
        '
        Me.BLayoutControlItemPredmet.Control = Me.BTextEditPredmet
        Me.BLayoutControlItemPredmet.Location = New System.Drawing.Point(0, 84)
        Me.BLayoutControlItemPredmet.Name = "BLayoutControlItemPredmet"
        Me.BLayoutControlItemPredmet.Size = New System.Drawing.Size(882, 24)
        Me.BLayoutControlItemPredmet.Text = resources.GetString("BLayoutControlItemPredmet.Text")
        Me.BLayoutControlItemPredmet.TextSize = New System.Drawing.Size(40, 13)
        '
        'BLayoutControlItemAdresy
        '
        Me.BLayoutControlItemAdresy.Control = Me.BMemoEditAdresy
        Me.BLayoutControlItemAdresy.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItemAdresy.Name = "BLayoutControlItemAdresy"
        Me.BLayoutControlItemAdresy.Size = New System.Drawing.Size(882, 84)
        Me.BLayoutControlItemAdresy.Text = resources.GetString("BLayoutControlItemAdresy.Text")
        Me.BLayoutControlItemAdresy.TextSize = New System.Drawing.Size(40, 13)
        '
        'BWebBrowserTelo
        '
        Me.BWebBrowserTelo.Location = New System.Drawing.Point(12, 130)
        Me.BWebBrowserTelo.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BWebBrowserTelo.Name = "BWebBrowserTelo"
        Me.BWebBrowserTelo.Size = New System.Drawing.Size(878, 441)
        Me.BWebBrowserTelo.TabIndex = 10
        '
        'BLayoutControlItemTelo
        '
        Me.BLayoutControlItemTelo.Control = Me.BWebBrowserTelo
        Me.BLayoutControlItemTelo.Location = New System.Drawing.Point(0, 118)
        Me.BLayoutControlItemTelo.MinSize = New System.Drawing.Size(138, 24)
        Me.BLayoutControlItemTelo.Name = "BLayoutControlItemTelo"
        Me.BLayoutControlItemTelo.Size = New System.Drawing.Size(882, 445)
        Me.BLayoutControlItemTelo.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemTelo.Text = resources.GetString("BLayoutControlItemTelo.Text")
        Me.BLayoutControlItemTelo.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTelo.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 108)
        Me.EmptySpaceItem1.MaxSize = New System.Drawing.Size(0, 10)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(10, 10)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(882, 10)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'FormRALRAREXExportReportSpravcuHTML
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrusit
        Me.ClientSize = New System.Drawing.Size(902, 609)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormRALRAREXExportReportSpravcuHTML"
        Me.Text = "Report správcu ako HTML email"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BMemoEditAdresy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdoslat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZrusit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemPredmet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemAdresy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTelo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents Root As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOdoslat As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItemOdoslat As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemZrusit As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPredmet As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItemPredmet As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BMemoEditAdresy As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents BLayoutControlItemAdresy As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BWebBrowserTelo As ObneDor.Fw.Win.bWebBrowser
    Friend WithEvents BLayoutControlItemTelo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
