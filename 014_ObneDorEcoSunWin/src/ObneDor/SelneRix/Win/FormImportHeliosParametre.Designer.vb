Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.EcoSun.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormImportHeliosParametre
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormImportHeliosParametre))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BImageComboBoxImportType = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BSimpleButtonTestConn = New ObneDor.Fw.Win.bSimpleButton()
        Me.BComboBoxEditKonfigSubory = New ObneDor.Fw.Win.bComboBoxEdit()
        Me.BSimpleButtonKonfig = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditPWD = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditUser = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDB = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonSave = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonClose = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemServer = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDB = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemUser = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemPWD = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemKonfig = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemTypImp = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BImageComboBoxImportType.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BComboBoxEditKonfigSubory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPWD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditUser.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDB.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemServer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemUser, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPWD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemKonfig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTypImp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxImportType)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonTestConn)
        Me.BLayoutControl1.Controls.Add(Me.BComboBoxEditKonfigSubory)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKonfig)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPWD)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditUser)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDB)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditServer)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonSave)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonClose)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(552, 319)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BImageComboBoxImportType
        '
        Me.BImageComboBoxImportType.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxImportType.Location = New System.Drawing.Point(101, 37)
        Me.BImageComboBoxImportType.Name = "BImageComboBoxImportType"
        Me.BImageComboBoxImportType.NoUpAndDown = True
        Me.BImageComboBoxImportType.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboBoxImportType.Size = New System.Drawing.Size(446, 20)
        Me.BImageComboBoxImportType.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxImportType.TabIndex = 14
        '
        'BSimpleButtonTestConn
        '
        Me.BSimpleButtonTestConn.EnterMoveNextControl = False
        Me.BSimpleButtonTestConn.Image = My.Resources.Resources.database_warn
        Me.BSimpleButtonTestConn.Location = New System.Drawing.Point(378, 187)
        Me.BSimpleButtonTestConn.Name = "BSimpleButtonTestConn"
        Me.BSimpleButtonTestConn.Size = New System.Drawing.Size(169, 22)
        Me.BSimpleButtonTestConn.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonTestConn.TabIndex = 13
        Me.BSimpleButtonTestConn.Text = "Testovať pripojenie"
        '
        'BComboBoxEditKonfigSubory
        '
        Me.BComboBoxEditKonfigSubory.HodnotaAutomatickyPamatat = True
        Me.BComboBoxEditKonfigSubory.Location = New System.Drawing.Point(101, 5)
        Me.BComboBoxEditKonfigSubory.Name = "BComboBoxEditKonfigSubory"
        Me.BComboBoxEditKonfigSubory.NoUpAndDown = False
        Me.BComboBoxEditKonfigSubory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BComboBoxEditKonfigSubory.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.BComboBoxEditKonfigSubory.Size = New System.Drawing.Size(412, 20)
        Me.BComboBoxEditKonfigSubory.StyleController = Me.BLayoutControl1
        Me.BComboBoxEditKonfigSubory.TabIndex = 12
        '
        'BSimpleButtonKonfig
        '
        Me.BSimpleButtonKonfig.EnterMoveNextControl = False
        Me.BSimpleButtonKonfig.Image = My.Resources.Resources.KonfigSubory
        Me.BSimpleButtonKonfig.Location = New System.Drawing.Point(523, 5)
        Me.BSimpleButtonKonfig.Name = "BSimpleButtonKonfig"
        Me.BSimpleButtonKonfig.Size = New System.Drawing.Size(24, 22)
        Me.BSimpleButtonKonfig.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKonfig.TabIndex = 11
        '
        'BTextEditPWD
        '
        Me.BTextEditPWD.HodnotaAutomatickyPamatat = False
        Me.BTextEditPWD.Location = New System.Drawing.Point(101, 157)
        Me.BTextEditPWD.Name = "BTextEditPWD"
        Me.BTextEditPWD.NoUpAndDown = True
        Me.BTextEditPWD.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(8226)
        Me.BTextEditPWD.Size = New System.Drawing.Size(184, 20)
        Me.BTextEditPWD.StyleController = Me.BLayoutControl1
        Me.BTextEditPWD.TabIndex = 9
        '
        'BTextEditUser
        '
        Me.BTextEditUser.HodnotaAutomatickyPamatat = False
        Me.BTextEditUser.Location = New System.Drawing.Point(101, 127)
        Me.BTextEditUser.Name = "BTextEditUser"
        Me.BTextEditUser.NoUpAndDown = True
        Me.BTextEditUser.Size = New System.Drawing.Size(184, 20)
        Me.BTextEditUser.StyleController = Me.BLayoutControl1
        Me.BTextEditUser.TabIndex = 8
        '
        'BTextEditDB
        '
        Me.BTextEditDB.HodnotaAutomatickyPamatat = False
        Me.BTextEditDB.Location = New System.Drawing.Point(101, 97)
        Me.BTextEditDB.Name = "BTextEditDB"
        Me.BTextEditDB.NoUpAndDown = True
        Me.BTextEditDB.Size = New System.Drawing.Size(446, 20)
        Me.BTextEditDB.StyleController = Me.BLayoutControl1
        Me.BTextEditDB.TabIndex = 7
        '
        'BTextEditServer
        '
        Me.BTextEditServer.HodnotaAutomatickyPamatat = False
        Me.BTextEditServer.Location = New System.Drawing.Point(101, 67)
        Me.BTextEditServer.Name = "BTextEditServer"
        Me.BTextEditServer.NoUpAndDown = True
        Me.BTextEditServer.Size = New System.Drawing.Size(446, 20)
        Me.BTextEditServer.StyleController = Me.BLayoutControl1
        Me.BTextEditServer.TabIndex = 6
        '
        'BSimpleButtonSave
        '
        Me.BSimpleButtonSave.EnterMoveNextControl = False
        Me.BSimpleButtonSave.Image = My.Resources.Resources.Action_Save
        Me.BSimpleButtonSave.Location = New System.Drawing.Point(295, 292)
        Me.BSimpleButtonSave.Name = "BSimpleButtonSave"
        Me.BSimpleButtonSave.Size = New System.Drawing.Size(121, 22)
        Me.BSimpleButtonSave.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonSave.TabIndex = 5
        Me.BSimpleButtonSave.Text = "Uložiť do súboru"
        '
        'BSimpleButtonClose
        '
        Me.BSimpleButtonClose.EnterMoveNextControl = False
        Me.BSimpleButtonClose.Image = My.Resources.Resources.Action_Close
        Me.BSimpleButtonClose.Location = New System.Drawing.Point(426, 292)
        Me.BSimpleButtonClose.Name = "BSimpleButtonClose"
        Me.BSimpleButtonClose.Size = New System.Drawing.Size(121, 22)
        Me.BSimpleButtonClose.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonClose.TabIndex = 4
        Me.BSimpleButtonClose.Text = "Zatvoriť"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItemServer, Me.LayoutControlItemDB, Me.LayoutControlItemUser, Me.EmptySpaceItem4, Me.LayoutControlItemPWD, Me.EmptySpaceItem5, Me.LayoutControlItem3, Me.LayoutControlItemKonfig, Me.EmptySpaceItem6, Me.LayoutControlItem4, Me.LayoutControlItemTypImp})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(552, 319)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 214)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(552, 73)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 287)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(290, 32)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonClose
        Me.LayoutControlItem1.Location = New System.Drawing.Point(421, 287)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(131, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonSave
        Me.LayoutControlItem2.Location = New System.Drawing.Point(290, 287)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(131, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItemServer
        '
        Me.LayoutControlItemServer.Control = Me.BTextEditServer
        Me.LayoutControlItemServer.Location = New System.Drawing.Point(0, 62)
        Me.LayoutControlItemServer.Name = "LayoutControlItemServer"
        Me.LayoutControlItemServer.Size = New System.Drawing.Size(552, 30)
        Me.LayoutControlItemServer.Text = "Názov servera"
        Me.LayoutControlItemServer.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemDB
        '
        Me.LayoutControlItemDB.Control = Me.BTextEditDB
        Me.LayoutControlItemDB.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItemDB.Name = "LayoutControlItemDB"
        Me.LayoutControlItemDB.Size = New System.Drawing.Size(552, 30)
        Me.LayoutControlItemDB.Text = "Názov databázy"
        Me.LayoutControlItemDB.TextSize = New System.Drawing.Size(91, 13)
        '
        'LayoutControlItemUser
        '
        Me.LayoutControlItemUser.Control = Me.BTextEditUser
        Me.LayoutControlItemUser.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItemUser.Name = "LayoutControlItemUser"
        Me.LayoutControlItemUser.Size = New System.Drawing.Size(290, 30)
        Me.LayoutControlItemUser.Text = "Prihlasovacie meno"
        Me.LayoutControlItemUser.TextSize = New System.Drawing.Size(91, 13)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(290, 122)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(262, 30)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemPWD
        '
        Me.LayoutControlItemPWD.Control = Me.BTextEditPWD
        Me.LayoutControlItemPWD.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItemPWD.Name = "LayoutControlItemPWD"
        Me.LayoutControlItemPWD.Size = New System.Drawing.Size(290, 30)
        Me.LayoutControlItemPWD.Text = "Heslo"
        Me.LayoutControlItemPWD.TextSize = New System.Drawing.Size(91, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(290, 152)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(262, 30)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonKonfig
        Me.LayoutControlItem3.Location = New System.Drawing.Point(518, 0)
        Me.LayoutControlItem3.MaxSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem3.MinSize = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(34, 32)
        Me.LayoutControlItem3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItemKonfig
        '
        Me.LayoutControlItemKonfig.Control = Me.BComboBoxEditKonfigSubory
        Me.LayoutControlItemKonfig.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemKonfig.Name = "LayoutControlItemKonfig"
        Me.LayoutControlItemKonfig.Size = New System.Drawing.Size(518, 32)
        Me.LayoutControlItemKonfig.Text = "Konfig. súbor"
        Me.LayoutControlItemKonfig.TextSize = New System.Drawing.Size(91, 13)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 182)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(373, 32)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonTestConn
        Me.LayoutControlItem4.Location = New System.Drawing.Point(373, 182)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(179, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItemTypImp
        '
        Me.LayoutControlItemTypImp.Control = Me.BImageComboBoxImportType
        Me.LayoutControlItemTypImp.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItemTypImp.Name = "LayoutControlItemTypImp"
        Me.LayoutControlItemTypImp.Size = New System.Drawing.Size(552, 30)
        Me.LayoutControlItemTypImp.Text = "Typ importu"
        Me.LayoutControlItemTypImp.TextSize = New System.Drawing.Size(91, 13)
        '
        'FormImportHeliosParametre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.EnableAllowFocusChange
        Me.ClientSize = New System.Drawing.Size(552, 319)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FormImportHeliosParametre"
        Me.Text = "Parametre pripojenia"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BImageComboBoxImportType.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BComboBoxEditKonfigSubory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPWD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditUser.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDB.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemServer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemUser, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPWD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemKonfig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTypImp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonSave As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonClose As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPWD As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditUser As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditDB As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditServer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemServer As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDB As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemUser As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemPWD As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonKonfig As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BComboBoxEditKonfigSubory As ObneDor.Fw.Win.bComboBoxEdit
    Friend WithEvents LayoutControlItemKonfig As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonTestConn As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxImportType As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItemTypImp As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
