Namespace SelneRix.Win.Vtz
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class subFormReviznaSprava
    Inherits ObneDor.Fw.Win.bPanelData

    'Panel overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.BLayoutControlReviznaSprava = New ObneDor.Fw.Win.bLayoutControl()
        Me.BTextEditKlucoveSlovo = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonUnlock = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonReviznaSprava = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditKopirovPredch = New ObneDor.Fw.Win.bCheckEdit()
        Me.BTextEditCisloReviznejSpravy = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupTypRevSpravy = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlGroupReviznaSprava = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemKopirovatRS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemReviznaSprava = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUnlock = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemKlucoveSlovo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControlReviznaSprava, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlReviznaSprava.SuspendLayout()
        CType(Me.BTextEditKlucoveSlovo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKopirovPredch.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTypRevSpravy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroupReviznaSprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKopirovatRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemReviznaSprava, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUnlock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKlucoveSlovo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlReviznaSprava
        '
        Me.BLayoutControlReviznaSprava.Controls.Add(Me.BTextEditKlucoveSlovo)
        Me.BLayoutControlReviznaSprava.Controls.Add(Me.BSimpleButtonUnlock)
        Me.BLayoutControlReviznaSprava.Controls.Add(Me.BSimpleButtonReviznaSprava)
        Me.BLayoutControlReviznaSprava.Controls.Add(Me.BCheckEditKopirovPredch)
        Me.BLayoutControlReviznaSprava.Controls.Add(Me.BTextEditCisloReviznejSpravy)
        Me.BLayoutControlReviznaSprava.Controls.Add(Me.BRadioGroupTypRevSpravy)
        Me.BLayoutControlReviznaSprava.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlReviznaSprava.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlReviznaSprava.Name = "BLayoutControlReviznaSprava"
        Me.BLayoutControlReviznaSprava.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControlReviznaSprava.Root = Me.LayoutControlGroupReviznaSprava
        Me.BLayoutControlReviznaSprava.Size = New System.Drawing.Size(700, 99)
        Me.BLayoutControlReviznaSprava.TabIndex = 0
        Me.BLayoutControlReviznaSprava.Text = "BLayoutControl1"
        '
        'BTextEditKlucoveSlovo
        '
        Me.BTextEditKlucoveSlovo.EnterIndex = 0
        Me.BTextEditKlucoveSlovo.EnterStop = False
        Me.BTextEditKlucoveSlovo.HodnotaAutomatickyPamatat = False
        Me.BTextEditKlucoveSlovo.Location = New System.Drawing.Point(535, 41)
        Me.BTextEditKlucoveSlovo.Name = "BTextEditKlucoveSlovo"
        Me.BTextEditKlucoveSlovo.NoUpAndDown = True
        Me.BTextEditKlucoveSlovo.ReadOnlyKeepNormalColors = True
        Me.BTextEditKlucoveSlovo.Size = New System.Drawing.Size(153, 20)
        Me.BTextEditKlucoveSlovo.StyleController = Me.BLayoutControlReviznaSprava
        Me.BTextEditKlucoveSlovo.TabIndex = 9
        '
        'BSimpleButtonUnlock
        '
        Me.BSimpleButtonUnlock.EnterIndex = 0
        Me.BSimpleButtonUnlock.EnterMoveNextControl = False
        Me.BSimpleButtonUnlock.EnterStop = False
        Me.BSimpleButtonUnlock.ImageOptions.Image = My.Resources.Resources.contract_unlock
        Me.BSimpleButtonUnlock.Location = New System.Drawing.Point(442, 65)
        Me.BSimpleButtonUnlock.Name = "BSimpleButtonUnlock"
        Me.BSimpleButtonUnlock.Size = New System.Drawing.Size(153, 22)
        Me.BSimpleButtonUnlock.StyleController = Me.BLayoutControlReviznaSprava
        ToolTipTitleItem1.Text = "Odomknúť revíznu správu"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Odomkne revíznu správu a sprístupní ju na editáciu"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.BSimpleButtonUnlock.SuperTip = SuperToolTip1
        Me.BSimpleButtonUnlock.TabIndex = 8
        Me.BSimpleButtonUnlock.Text = "Odomknúť RS"
        '
        'BSimpleButtonReviznaSprava
        '
        Me.BSimpleButtonReviznaSprava.EnterIndex = 0
        Me.BSimpleButtonReviznaSprava.EnterMoveNextControl = False
        Me.BSimpleButtonReviznaSprava.EnterStop = False
        Me.BSimpleButtonReviznaSprava.ImageOptions.Image = My.Resources.Resources.contract
        Me.BSimpleButtonReviznaSprava.Location = New System.Drawing.Point(287, 65)
        Me.BSimpleButtonReviznaSprava.Name = "BSimpleButtonReviznaSprava"
        Me.BSimpleButtonReviznaSprava.Size = New System.Drawing.Size(151, 22)
        Me.BSimpleButtonReviznaSprava.StyleController = Me.BLayoutControlReviznaSprava
        Me.BSimpleButtonReviznaSprava.TabIndex = 7
        Me.BSimpleButtonReviznaSprava.Text = "Revízna správa"
        '
        'BCheckEditKopirovPredch
        '
        Me.BCheckEditKopirovPredch.EnterIndex = 0
        Me.BCheckEditKopirovPredch.EnterStop = False
        Me.BCheckEditKopirovPredch.HodnotaAutomatickyPamatat = False
        Me.BCheckEditKopirovPredch.Location = New System.Drawing.Point(12, 65)
        Me.BCheckEditKopirovPredch.Name = "BCheckEditKopirovPredch"
        Me.BCheckEditKopirovPredch.Properties.Caption = "Revíznu správu kopírovať z predchádzajúcej"
        Me.BCheckEditKopirovPredch.Size = New System.Drawing.Size(235, 19)
        Me.BCheckEditKopirovPredch.StyleController = Me.BLayoutControlReviznaSprava
        Me.BCheckEditKopirovPredch.TabIndex = 6
        '
        'BTextEditCisloReviznejSpravy
        '
        Me.BTextEditCisloReviznejSpravy.EnterIndex = 0
        Me.BTextEditCisloReviznejSpravy.EnterStop = False
        Me.BTextEditCisloReviznejSpravy.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloReviznejSpravy.Location = New System.Drawing.Point(116, 41)
        Me.BTextEditCisloReviznejSpravy.Name = "BTextEditCisloReviznejSpravy"
        Me.BTextEditCisloReviznejSpravy.NoUpAndDown = True
        Me.BTextEditCisloReviznejSpravy.ReadOnlyKeepNormalColors = True
        Me.BTextEditCisloReviznejSpravy.Size = New System.Drawing.Size(131, 20)
        Me.BTextEditCisloReviznejSpravy.StyleController = Me.BLayoutControlReviznaSprava
        Me.BTextEditCisloReviznejSpravy.TabIndex = 5
        '
        'BRadioGroupTypRevSpravy
        '
        Me.BRadioGroupTypRevSpravy.HodnotaAutomatickyPamatat = False
        Me.BRadioGroupTypRevSpravy.Location = New System.Drawing.Point(112, 12)
        Me.BRadioGroupTypRevSpravy.Name = "BRadioGroupTypRevSpravy"
        Me.BRadioGroupTypRevSpravy.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTypRevSpravy.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTypRevSpravy.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTypRevSpravy.Properties.Columns = 3
        Me.BRadioGroupTypRevSpravy.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0S, Short), "Východisková"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1S, Short), "Prevádzková"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(2S, Short), "Mimoriadna")})
        Me.BRadioGroupTypRevSpravy.Size = New System.Drawing.Size(369, 25)
        Me.BRadioGroupTypRevSpravy.StyleController = Me.BLayoutControlReviznaSprava
        Me.BRadioGroupTypRevSpravy.TabIndex = 4
        '
        'LayoutControlGroupReviznaSprava
        '
        Me.LayoutControlGroupReviznaSprava.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroupReviznaSprava.GroupBordersVisible = False
        Me.LayoutControlGroupReviznaSprava.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemKopirovatRS, Me.LayoutControlItemReviznaSprava, Me.LayoutControlItemUnlock, Me.EmptySpaceItem1, Me.LayoutControlItemKlucoveSlovo, Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem4})
        Me.LayoutControlGroupReviznaSprava.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroupReviznaSprava.Name = "LayoutControlGroupReviznaSprava"
        Me.LayoutControlGroupReviznaSprava.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroupReviznaSprava.Size = New System.Drawing.Size(700, 99)
        Me.LayoutControlGroupReviznaSprava.TextVisible = False
        '
        'LayoutControlItemKopirovatRS
        '
        Me.LayoutControlItemKopirovatRS.Control = Me.BCheckEditKopirovPredch
        Me.LayoutControlItemKopirovatRS.Location = New System.Drawing.Point(0, 53)
        Me.LayoutControlItemKopirovatRS.Name = "LayoutControlItemKopirovatRS"
        Me.LayoutControlItemKopirovatRS.Size = New System.Drawing.Size(239, 26)
        Me.LayoutControlItemKopirovatRS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemKopirovatRS.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemKopirovatRS.TextToControlDistance = 0
        Me.LayoutControlItemKopirovatRS.TextVisible = False
        '
        'LayoutControlItemReviznaSprava
        '
        Me.LayoutControlItemReviznaSprava.Control = Me.BSimpleButtonReviznaSprava
        Me.LayoutControlItemReviznaSprava.Location = New System.Drawing.Point(275, 53)
        Me.LayoutControlItemReviznaSprava.Name = "LayoutControlItemReviznaSprava"
        Me.LayoutControlItemReviznaSprava.Size = New System.Drawing.Size(155, 26)
        Me.LayoutControlItemReviznaSprava.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemReviznaSprava.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemReviznaSprava.TextToControlDistance = 0
        Me.LayoutControlItemReviznaSprava.TextVisible = False
        '
        'LayoutControlItemUnlock
        '
        Me.LayoutControlItemUnlock.Control = Me.BSimpleButtonUnlock
        Me.LayoutControlItemUnlock.Location = New System.Drawing.Point(430, 53)
        Me.LayoutControlItemUnlock.Name = "LayoutControlItemUnlock"
        Me.LayoutControlItemUnlock.Size = New System.Drawing.Size(157, 26)
        Me.LayoutControlItemUnlock.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemUnlock.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemUnlock.TextToControlDistance = 0
        Me.LayoutControlItemUnlock.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(587, 53)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(93, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemKlucoveSlovo
        '
        Me.LayoutControlItemKlucoveSlovo.Control = Me.BTextEditKlucoveSlovo
        Me.LayoutControlItemKlucoveSlovo.Location = New System.Drawing.Point(275, 29)
        Me.LayoutControlItemKlucoveSlovo.Name = "LayoutControlItemKlucoveSlovo"
        Me.LayoutControlItemKlucoveSlovo.Size = New System.Drawing.Size(405, 24)
        Me.LayoutControlItemKlucoveSlovo.Text = "Kľúčové slovo (výraz) pre výber vzorových textov"
        Me.LayoutControlItemKlucoveSlovo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemKlucoveSlovo.TextSize = New System.Drawing.Size(243, 13)
        Me.LayoutControlItemKlucoveSlovo.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(473, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(207, 29)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupTypRevSpravy
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(473, 29)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(473, 29)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(473, 29)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.Text = "Typ revíznej správy"
        Me.LayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(95, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditCisloReviznejSpravy
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(239, 24)
        Me.LayoutControlItem2.Text = "Číslo revíznej správy"
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(99, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(239, 29)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(36, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(239, 53)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(36, 26)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'subFormReviznaSprava
        '
        Me.Controls.Add(Me.BLayoutControlReviznaSprava)
        Me.Name = "subFormReviznaSprava"
        Me.Size = New System.Drawing.Size(700, 99)
        CType(Me.BLayoutControlReviznaSprava, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlReviznaSprava.ResumeLayout(False)
        CType(Me.BTextEditKlucoveSlovo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKopirovPredch.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloReviznejSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTypRevSpravy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroupReviznaSprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKopirovatRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemReviznaSprava, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUnlock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKlucoveSlovo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControlReviznaSprava As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroupReviznaSprava As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BRadioGroupTypRevSpravy As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditCisloReviznejSpravy As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditKopirovPredch As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItemKopirovatRS As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonUnlock As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonReviznaSprava As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItemReviznaSprava As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUnlock As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditKlucoveSlovo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemKlucoveSlovo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
