<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EditDatoveProstredie
    Inherits _frmEditDetail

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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXPOProvider = New ObneDor.Fw.Win.bGridLookUpEdit()
        Me.BGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BMemoEdit1 = New ObneDor.Fw.Win.bMemoEdit()
        Me.BTextUserPassword = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextUserId = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextDatabaseName = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextServer = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextNazov = New ObneDor.Fw.Win.bTextEdit()
        Me.BSimpleButtonDoplnDN = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BLookUpEditXPOProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextUserPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextUserId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextDatabaseName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManagerEdit
        '
        Me.BarManagerEdit.MaxItemId = 6
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'UcStyriEditTlacitka1
        '
        Me.UcStyriEditTlacitka1.Location = New System.Drawing.Point(0, 315)
        Me.UcStyriEditTlacitka1.Size = New System.Drawing.Size(429, 45)
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXPOProvider)
        Me.BLayoutControl1.Controls.Add(Me.BMemoEdit1)
        Me.BLayoutControl1.Controls.Add(Me.BTextUserPassword)
        Me.BLayoutControl1.Controls.Add(Me.BTextUserId)
        Me.BLayoutControl1.Controls.Add(Me.BTextDatabaseName)
        Me.BLayoutControl1.Controls.Add(Me.BTextServer)
        Me.BLayoutControl1.Controls.Add(Me.BTextNazov)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDoplnDN)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 31)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(429, 284)
        Me.BLayoutControl1.TabIndex = 4
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.Location = New System.Drawing.Point(295, 257)
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.Size = New System.Drawing.Size(129, 22)
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        Me.BSimpleButton3.TabIndex = 15
        Me.BSimpleButton3.Text = "Test spojenia"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.Location = New System.Drawing.Point(392, 65)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.Size = New System.Drawing.Size(32, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 14
        Me.BSimpleButton2.Text = "Test"
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.MenuBar_Open
        Me.BSimpleButton1.Location = New System.Drawing.Point(340, 65)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.Size = New System.Drawing.Size(42, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 12
        Me.BSimpleButton1.Text = "..."
        '
        'BLookUpEditXPOProvider
        '
        Me.BLookUpEditXPOProvider.EnterMoveNextControl = True
        Me.BLookUpEditXPOProvider.Location = New System.Drawing.Point(96, 35)
        Me.BLookUpEditXPOProvider.MenuManager = Me.BarManagerEdit
        Me.BLookUpEditXPOProvider.Name = "BLookUpEditXPOProvider"
        Me.BLookUpEditXPOProvider.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXPOProvider.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXPOProvider.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXPOProvider.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.BLookUpEditXPOProvider.Properties.ImmediatePopup = True
        Me.BLookUpEditXPOProvider.Properties.NullText = "-"
        Me.BLookUpEditXPOProvider.Properties.View = Me.BGridLookUpEdit1View
        Me.BLookUpEditXPOProvider.Size = New System.Drawing.Size(328, 20)
        Me.BLookUpEditXPOProvider.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXPOProvider.TabIndex = 11
        Me.BLookUpEditXPOProvider.ToolTip = "Číselník - F3"
        '
        'BGridLookUpEdit1View
        '
        Me.BGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BGridLookUpEdit1View.Name = "BGridLookUpEdit1View"
        Me.BGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'BMemoEdit1
        '
        Me.BMemoEdit1.Location = New System.Drawing.Point(96, 187)
        Me.BMemoEdit1.MenuManager = Me.BarManagerEdit
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.Size = New System.Drawing.Size(328, 60)
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        Me.BMemoEdit1.TabIndex = 10
        '
        'BTextUserPassword
        '
        Me.BTextUserPassword.EnterMoveNextControl = True
        Me.BTextUserPassword.HodnotaAutomatickyPamatat = False
        Me.BTextUserPassword.Location = New System.Drawing.Point(96, 157)
        Me.BTextUserPassword.MenuManager = Me.BarManagerEdit
        Me.BTextUserPassword.Name = "BTextUserPassword"
        Me.BTextUserPassword.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextUserPassword.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextUserPassword.Properties.UseSystemPasswordChar = True
        Me.BTextUserPassword.Size = New System.Drawing.Size(328, 20)
        Me.BTextUserPassword.StyleController = Me.BLayoutControl1
        Me.BTextUserPassword.TabIndex = 9
        '
        'BTextUserId
        '
        Me.BTextUserId.EnterMoveNextControl = True
        Me.BTextUserId.HodnotaAutomatickyPamatat = False
        Me.BTextUserId.Location = New System.Drawing.Point(96, 127)
        Me.BTextUserId.MenuManager = Me.BarManagerEdit
        Me.BTextUserId.Name = "BTextUserId"
        Me.BTextUserId.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextUserId.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextUserId.Size = New System.Drawing.Size(328, 20)
        Me.BTextUserId.StyleController = Me.BLayoutControl1
        Me.BTextUserId.TabIndex = 8
        '
        'BTextDatabaseName
        '
        Me.BTextDatabaseName.EnterMoveNextControl = True
        Me.BTextDatabaseName.HodnotaAutomatickyPamatat = False
        Me.BTextDatabaseName.Location = New System.Drawing.Point(96, 97)
        Me.BTextDatabaseName.MenuManager = Me.BarManagerEdit
        Me.BTextDatabaseName.Name = "BTextDatabaseName"
        Me.BTextDatabaseName.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextDatabaseName.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextDatabaseName.Size = New System.Drawing.Size(328, 20)
        Me.BTextDatabaseName.StyleController = Me.BLayoutControl1
        Me.BTextDatabaseName.TabIndex = 7
        '
        'BTextServer
        '
        Me.BTextServer.EnterMoveNextControl = True
        Me.BTextServer.HodnotaAutomatickyPamatat = False
        Me.BTextServer.Location = New System.Drawing.Point(96, 65)
        Me.BTextServer.MenuManager = Me.BarManagerEdit
        Me.BTextServer.Name = "BTextServer"
        Me.BTextServer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextServer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextServer.Size = New System.Drawing.Size(234, 20)
        Me.BTextServer.StyleController = Me.BLayoutControl1
        Me.BTextServer.TabIndex = 6
        '
        'BTextNazov
        '
        Me.BTextNazov.EnterMoveNextControl = True
        Me.BTextNazov.HodnotaAutomatickyPamatat = False
        Me.BTextNazov.Location = New System.Drawing.Point(96, 5)
        Me.BTextNazov.MenuManager = Me.BarManagerEdit
        Me.BTextNazov.Name = "BTextNazov"
        Me.BTextNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextNazov.Size = New System.Drawing.Size(328, 20)
        Me.BTextNazov.StyleController = Me.BLayoutControl1
        Me.BTextNazov.TabIndex = 4
        '
        'BSimpleButtonDoplnDN
        '
        Me.BSimpleButtonDoplnDN.Location = New System.Drawing.Point(96, 257)
        Me.BSimpleButtonDoplnDN.Name = "BSimpleButtonDoplnDN"
        Me.BSimpleButtonDoplnDN.Size = New System.Drawing.Size(189, 22)
        Me.BSimpleButtonDoplnDN.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonDoplnDN.TabIndex = 13
        Me.BSimpleButtonDoplnDN.Text = "Nastaviť preddefinované parametre"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem2, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(429, 284)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextNazov
        Me.LayoutControlItem1.CustomizationFormText = "Číslo FA"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem1.Text = "Názov"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextServer
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(335, 32)
        Me.LayoutControlItem3.Text = "Server (názov/IP)"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem3.TextToControlDistance = 5
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextDatabaseName
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem4.Text = "Názov databázy"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextUserId
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem5.Text = "Meno užívateľa"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem5.TextToControlDistance = 5
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextUserPassword
        Me.LayoutControlItem6.CustomizationFormText = "Password"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem6.Text = "Heslo"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem6.TextToControlDistance = 5
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BMemoEdit1
        Me.LayoutControlItem7.CustomizationFormText = "Dalšie param."
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(429, 70)
        Me.LayoutControlItem7.Text = "Ďalšie parametre"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem7.TextToControlDistance = 5
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXPOProvider
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(429, 30)
        Me.LayoutControlItem8.Text = "Dátový provider"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem8.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButton1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(335, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(52, 32)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BSimpleButtonDoplnDN
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(290, 32)
        Me.LayoutControlItem9.Text = " "
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(86, 13)
        Me.LayoutControlItem9.TextToControlDistance = 5
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButton2
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(387, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(42, 32)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButton3
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(290, 252)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(139, 32)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'EditDatoveProstredie
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.ClientSize = New System.Drawing.Size(429, 360)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "EditDatoveProstredie"
        Me.Text = "Definícia dátového prostredia"
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BLookUpEditXPOProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextUserPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextUserId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextDatabaseName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents BTextNazov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextServer As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextDatabaseName As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextUserId As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextUserPassword As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BMemoEdit1 As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BLookUpEditXPOProvider As ObneDor.Fw.Win.bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButtonDoplnDN As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BSimpleButton3 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
End Class
