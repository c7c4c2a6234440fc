Imports ObneDor.EcoSun.Win
Namespace Global.ObneDor.SelneRix.Win
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class AktivaciaPosliKluc
    Inherits ObneDor.Fw.Win.bXtraForm

    'Overrides sa používa na vyčistenie zoznamu komponentov.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžaduje ju Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Poznámka: Nasledujúca procedúra je vyžadovaná programom Windows Form Designer
    'Môžete to upraviť pomocou programu Windows Form Designer.
    'Nerobte zmeny pomocou editora kódu.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AktivaciaPosliKluc))
    Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
    Me.BSimpleButtonWebAkt = New ObneDor.Fw.Win.bSimpleButton()
    Me.BTextEditEmail = New ObneDor.Fw.Win.bTextEdit()
    Me.BSimpleButton3 = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSimpleButtonZrus = New ObneDor.Fw.Win.bSimpleButton()
    Me.BSimpleButtonOK = New ObneDor.Fw.Win.bSimpleButton()
    Me.BMemoEditLicencie = New ObneDor.Fw.Win.bMemoEdit()
    Me.ToolTipController1 = New DevExpress.Utils.ToolTipController(Me.components)
    Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
    Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
    Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
    Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.BLayoutControl1.SuspendLayout()
    CType(Me.BTextEditEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.BMemoEditLicencie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'BLayoutControl1
    '
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonWebAkt)
    Me.BLayoutControl1.Controls.Add(Me.BTextEditEmail)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButton3)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZrus)
    Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonOK)
    Me.BLayoutControl1.Controls.Add(Me.BMemoEditLicencie)
    resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
    Me.BLayoutControl1.Name = "BLayoutControl1"
    Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
    Me.BLayoutControl1.OptionsView.UseSkinIndents = False
    Me.BLayoutControl1.Root = Me.LayoutControlGroup1
    '
    'BSimpleButtonWebAkt
    '
    Me.BSimpleButtonWebAkt.EnterIndex = 0
    Me.BSimpleButtonWebAkt.EnterMoveNextControl = False
    Me.BSimpleButtonWebAkt.EnterStop = False
    resources.ApplyResources(Me.BSimpleButtonWebAkt, "BSimpleButtonWebAkt")
    Me.BSimpleButtonWebAkt.Name = "BSimpleButtonWebAkt"
    Me.BSimpleButtonWebAkt.PaintDisabledAsEnabled = False
    Me.BSimpleButtonWebAkt.StyleController = Me.BLayoutControl1
    '
    'BTextEditEmail
    '
    Me.BTextEditEmail.EnterIndex = 0
    Me.BTextEditEmail.EnterMoveNextControl = True
    Me.BTextEditEmail.EnterStop = False
    Me.BTextEditEmail.HodnotaAutomatickyPamatat = False
    resources.ApplyResources(Me.BTextEditEmail, "BTextEditEmail")
    Me.BTextEditEmail.Name = "BTextEditEmail"
    Me.BTextEditEmail.NoUpAndDown = True
    Me.BTextEditEmail.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditEmail.Properties.AppearanceDisabled.ForeColor"),System.Drawing.Color)
    Me.BTextEditEmail.Properties.AppearanceDisabled.Options.UseForeColor = True
    Me.BTextEditEmail.ReadOnlyKeepNormalColors = True
    Me.BTextEditEmail.StyleController = Me.BLayoutControl1
    '
    'BSimpleButton3
    '
    Me.BSimpleButton3.EnterIndex = 0
    Me.BSimpleButton3.EnterMoveNextControl = False
    Me.BSimpleButton3.EnterStop = False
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
    resources.ApplyResources(Me.BSimpleButton1, "BSimpleButton1")
    Me.BSimpleButton1.Name = "BSimpleButton1"
    Me.BSimpleButton1.PaintDisabledAsEnabled = False
    Me.BSimpleButton1.StyleController = Me.BLayoutControl1
    '
    'BSimpleButtonZrus
    '
    Me.BSimpleButtonZrus.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.BSimpleButtonZrus.EnterIndex = 0
    Me.BSimpleButtonZrus.EnterMoveNextControl = False
    Me.BSimpleButtonZrus.EnterStop = False
    resources.ApplyResources(Me.BSimpleButtonZrus, "BSimpleButtonZrus")
    Me.BSimpleButtonZrus.Name = "BSimpleButtonZrus"
    Me.BSimpleButtonZrus.PaintDisabledAsEnabled = False
    Me.BSimpleButtonZrus.StyleController = Me.BLayoutControl1
    '
    'BSimpleButtonOK
    '
    Me.BSimpleButtonOK.EnterIndex = 0
    Me.BSimpleButtonOK.EnterMoveNextControl = False
    Me.BSimpleButtonOK.EnterStop = False
    resources.ApplyResources(Me.BSimpleButtonOK, "BSimpleButtonOK")
    Me.BSimpleButtonOK.Name = "BSimpleButtonOK"
    Me.BSimpleButtonOK.PaintDisabledAsEnabled = False
    Me.BSimpleButtonOK.StyleController = Me.BLayoutControl1
    '
    'BMemoEditLicencie
    '
    resources.ApplyResources(Me.BMemoEditLicencie, "BMemoEditLicencie")
    Me.BMemoEditLicencie.Name = "BMemoEditLicencie"
    Me.BMemoEditLicencie.NoUpAndDown = False
    Me.BMemoEditLicencie.Properties.ReadOnly = True
    Me.BMemoEditLicencie.StyleController = Me.BLayoutControl1
    Me.BMemoEditLicencie.ToolTipController = Me.ToolTipController1
    '
    'ToolTipController1
    '
    Me.ToolTipController1.AutoPopDelay = 50000
    Me.ToolTipController1.CloseOnClick = DevExpress.Utils.DefaultBoolean.[True]
    '
    'LayoutControlGroup1
    '
    resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem2, Me.LayoutControlItem3, Me.EmptySpaceItem4, Me.LayoutControlItem8, Me.LayoutControlItem4, Me.LayoutControlItem2, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem7})
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(445, 184)
    Me.LayoutControlGroup1.TextVisible = False
    '
    'LayoutControlItem1
    '
    Me.LayoutControlItem1.Control = Me.BMemoEditLicencie
    resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
    Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlItem1.Name = "LayoutControlItem1"
    Me.LayoutControlItem1.Size = New System.Drawing.Size(445, 77)
    Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
    Me.LayoutControlItem1.TextSize = New System.Drawing.Size(70, 13)
    '
    'EmptySpaceItem2
    '
    Me.EmptySpaceItem2.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
    Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 141)
    Me.EmptySpaceItem2.MaxSize = New System.Drawing.Size(0, 11)
    Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(10, 11)
    Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
    Me.EmptySpaceItem2.Size = New System.Drawing.Size(445, 11)
    Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem3
    '
    Me.LayoutControlItem3.Control = Me.BSimpleButtonZrus
    resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
    Me.LayoutControlItem3.Location = New System.Drawing.Point(351, 152)
    Me.LayoutControlItem3.Name = "LayoutControlItem3"
    Me.LayoutControlItem3.Size = New System.Drawing.Size(94, 32)
    Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem3.TextVisible = False
    '
    'EmptySpaceItem4
    '
    Me.EmptySpaceItem4.AllowHotTrack = False
    resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
    Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 152)
    Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
    Me.EmptySpaceItem4.Size = New System.Drawing.Size(351, 32)
    Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
    '
    'LayoutControlItem8
    '
    Me.LayoutControlItem8.Control = Me.BSimpleButtonWebAkt
    resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
    Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 77)
    Me.LayoutControlItem8.Name = "LayoutControlItem8"
    Me.LayoutControlItem8.Size = New System.Drawing.Size(98, 32)
    Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem8.TextVisible = False
    '
    'LayoutControlItem4
    '
    Me.LayoutControlItem4.Control = Me.BSimpleButton1
    resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
    Me.LayoutControlItem4.Location = New System.Drawing.Point(98, 77)
    Me.LayoutControlItem4.Name = "LayoutControlItem4"
    Me.LayoutControlItem4.Size = New System.Drawing.Size(119, 32)
    Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem4.TextVisible = False
    '
    'LayoutControlItem2
    '
    Me.LayoutControlItem2.Control = Me.BSimpleButtonOK
    resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
    Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 109)
    Me.LayoutControlItem2.Name = "LayoutControlItem2"
    Me.LayoutControlItem2.Size = New System.Drawing.Size(98, 32)
    Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem2.TextVisible = False
    '
    'LayoutControlItem6
    '
    Me.LayoutControlItem6.Control = Me.BSimpleButton3
    resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
    Me.LayoutControlItem6.Location = New System.Drawing.Point(217, 77)
    Me.LayoutControlItem6.Name = "LayoutControlItem6"
    Me.LayoutControlItem6.Size = New System.Drawing.Size(134, 32)
    Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem6.TextVisible = False
    '
    'LayoutControlItem5
    '
    Me.LayoutControlItem5.Control = Me.BSimpleButton2
    resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
    Me.LayoutControlItem5.Location = New System.Drawing.Point(351, 77)
    Me.LayoutControlItem5.Name = "LayoutControlItem5"
    Me.LayoutControlItem5.Size = New System.Drawing.Size(94, 32)
    Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
    Me.LayoutControlItem5.TextVisible = False
    '
    'LayoutControlItem7
    '
    Me.LayoutControlItem7.Control = Me.BTextEditEmail
    resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
    Me.LayoutControlItem7.Location = New System.Drawing.Point(98, 109)
    Me.LayoutControlItem7.Name = "LayoutControlItem7"
    Me.LayoutControlItem7.Size = New System.Drawing.Size(347, 32)
    Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
    Me.LayoutControlItem7.TextSize = New System.Drawing.Size(49, 13)
    Me.LayoutControlItem7.TextToControlDistance = 5
    '
    'AktivaciaPosliKluc
    '
    Me.AcceptButton = Me.BSimpleButtonOK
    resources.ApplyResources(Me, "$this")
    Me.CancelButton = Me.BSimpleButtonZrus
    Me.Controls.Add(Me.BLayoutControl1)
    Me.Name = "AktivaciaPosliKluc"
    CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.BLayoutControl1.ResumeLayout(false)
    CType(Me.BTextEditEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.BMemoEditLicencie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(false)

End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrus As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOK As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BMemoEditLicencie As ObneDor.Fw.Win.bMemoEdit
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButton3 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BTextEditEmail As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents BSimpleButtonWebAkt As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
End Namespace
