<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditDatoveProstredieN
    Inherits bXtraForm

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditDatoveProstredieN))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonDoplnDN = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditCestaDP = New ObneDor.Fw.Win.bTextEdit()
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
        Me.BSimpleButton4 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton5 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditVFPcesta = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BTextEditCestaDP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXPOProvider.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextUserPassword.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextUserId.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextDatabaseName.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextServer.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextNazov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVFPcesta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonDoplnDN)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCestaDP)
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
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton4)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton5)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVFPcesta)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(483, 141, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonDoplnDN
        '
        Me.BSimpleButtonDoplnDN.EnterIndex = 0
        Me.BSimpleButtonDoplnDN.EnterMoveNextControl = False
        Me.BSimpleButtonDoplnDN.EnterStop = False
        Me.BSimpleButtonDoplnDN.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonDoplnDN.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonDoplnDN, "BSimpleButtonDoplnDN")
        Me.BSimpleButtonDoplnDN.Name = "BSimpleButtonDoplnDN"
        Me.BSimpleButtonDoplnDN.PaintDisabledAsEnabled = False
        Me.BSimpleButtonDoplnDN.StyleController = Me.BLayoutControl1
        '
        'BTextEditCestaDP
        '
        Me.BTextEditCestaDP.EnterIndex = 0
        Me.BTextEditCestaDP.EnterMoveNextControl = True
        Me.BTextEditCestaDP.EnterStop = False
        Me.BTextEditCestaDP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditCestaDP, "BTextEditCestaDP")
        Me.BTextEditCestaDP.Name = "BTextEditCestaDP"
        Me.BTextEditCestaDP.NoUpAndDown = True
        Me.BTextEditCestaDP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditCestaDP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditCestaDP.ReadOnlyKeepNormalColors = True
        Me.BTextEditCestaDP.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton3
        '
        Me.BSimpleButton3.EnterIndex = 0
        Me.BSimpleButton3.EnterMoveNextControl = False
        Me.BSimpleButton3.EnterStop = False
        Me.BSimpleButton3.ImageOptions.Image = CType(resources.GetObject("BSimpleButton3.ImageOptions.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButton3, "BSimpleButton3")
        Me.BSimpleButton3.Name = "BSimpleButton3"
        Me.BSimpleButton3.PaintDisabledAsEnabled = False
        Me.BSimpleButton3.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.ImageOptions.Image = My.Resources.Resources.Database
        resources.ApplyResources(Me.BSimpleButton2, "BSimpleButton2")
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.ImageOptions.Image = My.Resources.Resources.MenuBar_Open
        resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditXPOProvider
        '
        resources.ApplyResources(Me.BLookUpEditXPOProvider, "BLookUpEditXPOProvider")
        Me.BLookUpEditXPOProvider.EditValueObject = Nothing
        Me.BLookUpEditXPOProvider.EnterIndex = 0
        Me.BLookUpEditXPOProvider.EnterMoveNextControl = True
        Me.BLookUpEditXPOProvider.EnterStop = False
        Me.BLookUpEditXPOProvider.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditXPOProvider.Name = "BLookUpEditXPOProvider"
        Me.BLookUpEditXPOProvider.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXPOProvider.NoUpAndDown = False
        Me.BLookUpEditXPOProvider.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditXPOProvider.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditXPOProvider.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditXPOProvider.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXPOProvider.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXPOProvider.Properties.ImmediatePopup = True
        Me.BLookUpEditXPOProvider.Properties.NullText = resources.GetString("BLookUpEditXPOProvider.Properties.NullText")
        Me.BLookUpEditXPOProvider.Properties.PopupView = Me.BGridLookUpEdit1View
        Me.BLookUpEditXPOProvider.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXPOProvider.VypniTriBodkyTlacitka = True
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
        resources.ApplyResources(Me.BMemoEdit1, "BMemoEdit1")
        Me.BMemoEdit1.Name = "BMemoEdit1"
        Me.BMemoEdit1.NoUpAndDown = False
        Me.BMemoEdit1.StyleController = Me.BLayoutControl1
        '
        'BTextUserPassword
        '
        Me.BTextUserPassword.EnterIndex = 0
        Me.BTextUserPassword.EnterMoveNextControl = True
        Me.BTextUserPassword.EnterStop = False
        Me.BTextUserPassword.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextUserPassword, "BTextUserPassword")
        Me.BTextUserPassword.Name = "BTextUserPassword"
        Me.BTextUserPassword.NoUpAndDown = True
        Me.BTextUserPassword.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextUserPassword.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextUserPassword.Properties.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.BTextUserPassword.Properties.UseSystemPasswordChar = True
        Me.BTextUserPassword.ReadOnlyKeepNormalColors = True
        Me.BTextUserPassword.StyleController = Me.BLayoutControl1
        '
        'BTextUserId
        '
        Me.BTextUserId.EnterIndex = 0
        Me.BTextUserId.EnterMoveNextControl = True
        Me.BTextUserId.EnterStop = False
        Me.BTextUserId.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextUserId, "BTextUserId")
        Me.BTextUserId.Name = "BTextUserId"
        Me.BTextUserId.NoUpAndDown = True
        Me.BTextUserId.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextUserId.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextUserId.ReadOnlyKeepNormalColors = True
        Me.BTextUserId.StyleController = Me.BLayoutControl1
        '
        'BTextDatabaseName
        '
        Me.BTextDatabaseName.EnterIndex = 0
        Me.BTextDatabaseName.EnterMoveNextControl = True
        Me.BTextDatabaseName.EnterStop = False
        Me.BTextDatabaseName.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextDatabaseName, "BTextDatabaseName")
        Me.BTextDatabaseName.Name = "BTextDatabaseName"
        Me.BTextDatabaseName.NoUpAndDown = True
        Me.BTextDatabaseName.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextDatabaseName.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextDatabaseName.ReadOnlyKeepNormalColors = True
        Me.BTextDatabaseName.StyleController = Me.BLayoutControl1
        '
        'BTextServer
        '
        Me.BTextServer.EnterIndex = 0
        Me.BTextServer.EnterMoveNextControl = True
        Me.BTextServer.EnterStop = False
        Me.BTextServer.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextServer, "BTextServer")
        Me.BTextServer.Name = "BTextServer"
        Me.BTextServer.NoUpAndDown = True
        Me.BTextServer.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextServer.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextServer.ReadOnlyKeepNormalColors = True
        Me.BTextServer.StyleController = Me.BLayoutControl1
        '
        'BTextNazov
        '
        Me.BTextNazov.EnterIndex = 0
        Me.BTextNazov.EnterMoveNextControl = True
        Me.BTextNazov.EnterStop = False
        Me.BTextNazov.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextNazov, "BTextNazov")
        Me.BTextNazov.Name = "BTextNazov"
        Me.BTextNazov.NoUpAndDown = True
        Me.BTextNazov.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextNazov.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextNazov.ReadOnlyKeepNormalColors = True
        Me.BTextNazov.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton4
        '
        Me.BSimpleButton4.EnterIndex = 0
        Me.BSimpleButton4.EnterMoveNextControl = False
        Me.BSimpleButton4.EnterStop = False
        Me.BSimpleButton4.ImageOptions.Image = My.Resources.Resources.MenuBar_Close
        resources.ApplyResources(Me.BSimpleButton4, "BSimpleButton4")
        Me.BSimpleButton4.Name = "BSimpleButton4"
        Me.BSimpleButton4.PaintDisabledAsEnabled = False
        Me.BSimpleButton4.StyleController = Me.BLayoutControl1
        '
        'BSimpleButton5
        '
        Me.BSimpleButton5.EnterIndex = 0
        Me.BSimpleButton5.EnterMoveNextControl = False
        Me.BSimpleButton5.EnterStop = False
        Me.BSimpleButton5.ImageOptions.Image = My.Resources.Resources.MenuBar_Save
        resources.ApplyResources(Me.BSimpleButton5, "BSimpleButton5")
        Me.BSimpleButton5.Name = "BSimpleButton5"
        Me.BSimpleButton5.PaintDisabledAsEnabled = False
        Me.BSimpleButton5.StyleController = Me.BLayoutControl1
        '
        'BTextEditVFPcesta
        '
        Me.BTextEditVFPcesta.EnterIndex = 0
        Me.BTextEditVFPcesta.EnterMoveNextControl = True
        Me.BTextEditVFPcesta.EnterStop = False
        Me.BTextEditVFPcesta.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVFPcesta, "BTextEditVFPcesta")
        Me.BTextEditVFPcesta.Name = "BTextEditVFPcesta"
        Me.BTextEditVFPcesta.NoUpAndDown = True
        Me.BTextEditVFPcesta.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditVFPcesta.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVFPcesta.Properties.ReadOnly = True
        Me.BTextEditVFPcesta.ReadOnlyKeepNormalColors = True
        Me.BTextEditVFPcesta.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem2, Me.LayoutControlItem10, Me.LayoutControlItem13, Me.EmptySpaceItem2, Me.LayoutControlItem15, Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.LayoutControlItem14, Me.LayoutControlItem12, Me.EmptySpaceItem4, Me.LayoutControlItem11, Me.EmptySpaceItem5, Me.LayoutControlItem16, Me.EmptySpaceItem6, Me.SimpleSeparator1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(468, 352)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextNazov
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(468, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BTextServer
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(328, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BTextDatabaseName
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 92)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(328, 30)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BTextUserId
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(328, 30)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BTextUserPassword
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 152)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(328, 30)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BMemoEdit1
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 182)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(0, 61)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(111, 61)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(328, 61)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BLookUpEditXPOProvider
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(468, 30)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButton1
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(328, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BSimpleButton2
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(398, 60)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(70, 32)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BSimpleButton5
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(238, 320)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(115, 320)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(123, 32)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BTextEditCestaDP
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 274)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(468, 30)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(86, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(328, 152)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(140, 30)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(328, 122)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(140, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BTextEditVFPcesta
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 244)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(468, 30)
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(86, 13)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BSimpleButton4
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(353, 320)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 304)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(468, 16)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BSimpleButton3
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 320)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(115, 32)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(328, 182)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(140, 29)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BSimpleButtonDoplnDN
        Me.LayoutControlItem16.Location = New System.Drawing.Point(328, 211)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(140, 32)
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem16.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(328, 92)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(140, 30)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 243)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(468, 1)
        '
        'EditDatoveProstredieN
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Image = My.Resources.Resources.Database_Options
        Me.Name = "EditDatoveProstredieN"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BTextEditCestaDP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXPOProvider.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BMemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextUserPassword.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextUserId.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextDatabaseName.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextServer.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextNazov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVFPcesta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BTextNazov As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BTextServer As bTextEdit
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents BTextDatabaseName As bTextEdit
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BTextUserId As bTextEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents BTextUserPassword As bTextEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BMemoEdit1 As bMemoEdit
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents BLookUpEditXPOProvider As bGridLookUpEdit
    Friend WithEvents BGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
    Friend WithEvents BSimpleButton1 As bSimpleButton
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BSimpleButton3 As bSimpleButton
    Friend WithEvents BSimpleButton2 As bSimpleButton
    Friend WithEvents LayoutControlItem10 As bLayoutControlItem
    Friend WithEvents LayoutControlItem11 As bLayoutControlItem
    Friend WithEvents BSimpleButton4 As bSimpleButton
    Friend WithEvents LayoutControlItem12 As bLayoutControlItem
    Friend WithEvents BSimpleButton5 As bSimpleButton
    Friend WithEvents LayoutControlItem13 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents BTextEditVFPcesta As bTextEdit
    Friend WithEvents LayoutControlItem14 As bLayoutControlItem
    Friend WithEvents BTextEditCestaDP As bTextEdit
    Friend WithEvents LayoutControlItem15 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonDoplnDN As bSimpleButton
    Friend WithEvents EmptySpaceItem5 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem16 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As bEmptySpaceItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
End Class
