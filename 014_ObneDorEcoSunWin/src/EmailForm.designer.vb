<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmailForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmailForm))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.bsimpPrilohy = New ObneDor.Fw.Win.bSimpleButton()
        Me.TokenEditPrilohy = New DevExpress.XtraEditors.TokenEdit()
        Me.UPanelTokenEmailAdresySkryte = New ObneDor.EcoSun.Win.uPanelTokenEmailAdresy()
        Me.UPanelTokenEmailAdresyKopie = New ObneDor.EcoSun.Win.uPanelTokenEmailAdresy()
        Me.UPanelTokenEmailAdresyKomu = New ObneDor.EcoSun.Win.uPanelTokenEmailAdresy()
        Me.BButtonEditPredmet = New ObneDor.Fw.Win.bButtonEdit()
        Me.BSimpleButtonPosli = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.BRichEditControlTelo = New ObneDor.Fw.Win.bRichEditControl()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.TokenEditPrilohy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BButtonEditPredmet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRichEditControlTelo)
        Me.BLayoutControl1.Controls.Add(Me.bsimpPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.TokenEditPrilohy)
        Me.BLayoutControl1.Controls.Add(Me.UPanelTokenEmailAdresySkryte)
        Me.BLayoutControl1.Controls.Add(Me.UPanelTokenEmailAdresyKopie)
        Me.BLayoutControl1.Controls.Add(Me.UPanelTokenEmailAdresyKomu)
        Me.BLayoutControl1.Controls.Add(Me.BButtonEditPredmet)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPosli)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(388, 301, 450, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(676, 480)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'bsimpPrilohy
        '
        Me.bsimpPrilohy.EnterIndex = 0
        Me.bsimpPrilohy.EnterMoveNextControl = False
        Me.bsimpPrilohy.EnterStop = False
        Me.bsimpPrilohy.ImageOptions.Image = My.Resources.Resources.Mail_Attach
        Me.bsimpPrilohy.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.LeftCenter
        Me.bsimpPrilohy.ImageOptions.ImageToTextIndent = 10
        Me.bsimpPrilohy.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.bsimpPrilohy.Location = New System.Drawing.Point(16, 135)
        Me.bsimpPrilohy.Name = "bsimpPrilohy"
        Me.bsimpPrilohy.PaintDisabledAsEnabled = False
        Me.bsimpPrilohy.Size = New System.Drawing.Size(87, 22)
        Me.bsimpPrilohy.StyleController = Me.BLayoutControl1
        Me.bsimpPrilohy.TabIndex = 13
        Me.bsimpPrilohy.Text = resources.GetString("bsimpPrilohy.Text")
        '
        'TokenEditPrilohy
        '
        Me.TokenEditPrilohy.Location = New System.Drawing.Point(113, 135)
        Me.TokenEditPrilohy.Name = "TokenEditPrilohy"
        Me.TokenEditPrilohy.Properties.DropDownShowMode = DevExpress.XtraEditors.TokenEditDropDownShowMode.Outlook
        Me.TokenEditPrilohy.Properties.EditMode = DevExpress.XtraEditors.TokenEditMode.Manual
        Me.TokenEditPrilohy.Properties.EditValueType = DevExpress.XtraEditors.TokenEditValueType.List
        Me.TokenEditPrilohy.Properties.MaxExpandLines = 10
        Me.TokenEditPrilohy.Properties.Separators.AddRange(New String() {",", ";"})
        Me.TokenEditPrilohy.Size = New System.Drawing.Size(547, 20)
        Me.TokenEditPrilohy.StyleController = Me.BLayoutControl1
        Me.TokenEditPrilohy.TabIndex = 12
        Me.TokenEditPrilohy.ToolTip = resources.GetString("TokenEditPrilohy.ToolTip")
        '
        'UPanelTokenEmailAdresySkryte
        '
        Me.UPanelTokenEmailAdresySkryte.Location = New System.Drawing.Point(16, 78)
        Me.UPanelTokenEmailAdresySkryte.Name = "UPanelTokenEmailAdresySkryte"
        Me.UPanelTokenEmailAdresySkryte.Size = New System.Drawing.Size(799, 21)
        Me.UPanelTokenEmailAdresySkryte.TabIndex = 11
        '
        'UPanelTokenEmailAdresyKopie
        '
        Me.UPanelTokenEmailAdresyKopie.Location = New System.Drawing.Point(16, 47)
        Me.UPanelTokenEmailAdresyKopie.Name = "UPanelTokenEmailAdresyKopie"
        Me.UPanelTokenEmailAdresyKopie.Size = New System.Drawing.Size(644, 21)
        Me.UPanelTokenEmailAdresyKopie.TabIndex = 10
        '
        'UPanelTokenEmailAdresyKomu
        '
        Me.UPanelTokenEmailAdresyKomu.Location = New System.Drawing.Point(16, 16)
        Me.UPanelTokenEmailAdresyKomu.Name = "UPanelTokenEmailAdresyKomu"
        Me.UPanelTokenEmailAdresyKomu.Size = New System.Drawing.Size(644, 21)
        Me.UPanelTokenEmailAdresyKomu.TabIndex = 9
        '
        'BButtonEditPredmet
        '
        Me.BButtonEditPredmet.EnterIndex = 0
        Me.BButtonEditPredmet.EnterStop = False
        Me.BButtonEditPredmet.HodnotaAutomatickyPamatat = False
        Me.BButtonEditPredmet.Location = New System.Drawing.Point(113, 105)
        Me.BButtonEditPredmet.Name = "BButtonEditPredmet"
        Me.BButtonEditPredmet.NoUpAndDown = True
        Me.BButtonEditPredmet.Size = New System.Drawing.Size(547, 20)
        Me.BButtonEditPredmet.StyleController = Me.BLayoutControl1
        Me.BButtonEditPredmet.TabIndex = 6
        '
        'BSimpleButtonPosli
        '
        Me.BSimpleButtonPosli.EnterIndex = 0
        Me.BSimpleButtonPosli.EnterMoveNextControl = False
        Me.BSimpleButtonPosli.EnterStop = False
        Me.BSimpleButtonPosli.ImageOptions.Image = My.Resources.Resources.MailOut
        Me.BSimpleButtonPosli.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.BSimpleButtonPosli.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.BSimpleButtonPosli.Location = New System.Drawing.Point(358, 436)
        Me.BSimpleButtonPosli.Name = "BSimpleButtonPosli"
        Me.BSimpleButtonPosli.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPosli.Size = New System.Drawing.Size(147, 39)
        Me.BSimpleButtonPosli.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPosli.TabIndex = 5
        Me.BSimpleButtonPosli.Text = resources.GetString("BSimpleButtonPosli.Text")
        '
        'BSimpleButtonZrus
        '
        Me.BSimpleButtonZrus.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonZrus.EnterIndex = 0
        Me.BSimpleButtonZrus.EnterMoveNextControl = False
        Me.BSimpleButtonZrus.EnterStop = False
        Me.BSimpleButtonZrus.ImageOptions.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonZrus.ImageOptions.ImageToTextAlignment = DevExpress.XtraEditors.ImageAlignToText.TopCenter
        Me.BSimpleButtonZrus.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.BottomCenter
        Me.BSimpleButtonZrus.Location = New System.Drawing.Point(515, 436)
        Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
        Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrus.Size = New System.Drawing.Size(156, 39)
        Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonZrus.TabIndex = 5
        Me.BSimpleButtonZrus.Text = resources.GetString("BSimpleButtonZrus.Text")
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem10, Me.LayoutControlItem11, Me.EmptySpaceItem1, Me.LayoutControlGroup3, Me.BLayoutControlItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(676, 480)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButtonPosli
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(353, 431)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(157, 49)
        Me.LayoutControlItem10.Text = "LayoutControlItem2"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButtonZrus
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(510, 431)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(166, 49)
        Me.LayoutControlItem11.Text = "LayoutControlItem2"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 431)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(353, 49)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlGroup2, Me.LayoutControlItem7, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.SimpleLabelItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 10)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(676, 173)
        Me.LayoutControlGroup3.Spacing = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelTokenEmailAdresyKomu
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(11, 31)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(654, 31)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.UPanelTokenEmailAdresyKopie
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(11, 31)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(654, 31)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Ďalšie"
        Me.LayoutControlGroup2.ExpandButtonVisible = True
        Me.LayoutControlGroup2.Expanded = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(654, 27)
        Me.LayoutControlGroup2.Text = resources.GetString("LayoutControlGroup2.Text")
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.UPanelTokenEmailAdresySkryte
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(11, 31)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(809, 31)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BButtonEditPredmet
        Me.LayoutControlItem7.Location = New System.Drawing.Point(97, 89)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(557, 30)
        Me.LayoutControlItem7.Text = resources.GetString("LayoutControlItem7.Text")
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.TokenEditPrilohy
        Me.LayoutControlItem4.Location = New System.Drawing.Point(97, 119)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(557, 32)
        Me.LayoutControlItem4.Text = resources.GetString("LayoutControlItem4.Text")
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.bsimpPrilohy
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 119)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(97, 0)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(97, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(97, 32)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.Text = resources.GetString("LayoutControlItem5.Text")
        Me.LayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 89)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(97, 30)
        Me.SimpleLabelItem1.Spacing = New DevExpress.XtraLayout.Utils.Padding(3, 0, 0, 0)
        Me.SimpleLabelItem1.Text = resources.GetString("SimpleLabelItem1.Text")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(40, 13)
        '
        'BRichEditControlTelo
        '
        Me.BRichEditControlTelo.Location = New System.Drawing.Point(5, 178)
        Me.BRichEditControlTelo.Name = "BRichEditControlTelo"
        Me.BRichEditControlTelo.Size = New System.Drawing.Size(666, 248)
        Me.BRichEditControlTelo.TabIndex = 14
        Me.BRichEditControlTelo.Text = "BRichEditControl1"
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BRichEditControlTelo
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 173)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(676, 258)
        Me.BLayoutControlItem1.Text = resources.GetString("BLayoutControlItem1.Text")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'EmailForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.BSimpleButtonZrus
        Me.ClientSize = New System.Drawing.Size(676, 480)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EmailForm"
        Me.Text = resources.GetString("$this.Text")
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.TokenEditPrilohy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BButtonEditPredmet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BButtonEditPredmet As ObneDor.Fw.Win.bButtonEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonPosli As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelTokenEmailAdresyKomu As ObneDor.EcoSun.Win.uPanelTokenEmailAdresy
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents UPanelTokenEmailAdresySkryte As ObneDor.EcoSun.Win.uPanelTokenEmailAdresy
    Friend WithEvents UPanelTokenEmailAdresyKopie As ObneDor.EcoSun.Win.uPanelTokenEmailAdresy
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents bsimpPrilohy As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents TokenEditPrilohy As DevExpress.XtraEditors.TokenEdit
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BRichEditControlTelo As ObneDor.Fw.Win.bRichEditControl
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
