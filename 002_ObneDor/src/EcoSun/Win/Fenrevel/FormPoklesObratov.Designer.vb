Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormPoklesObratov
    Inherits ObneDor.Fw.Win.bXtraForm


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormPoklesObratov))
        Me.BLayoutControlMain = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonNacitatEmaily = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditEmailyAdresanti = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditCelkovyRozdielObratov = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditPocetOrganizacii = New ObneDor.Fw.Win.bTextEdit()
        Me.BWebBrowserTeloMailu = New ObneDor.Fw.Win.bWebBrowser()
        Me.BSimpleButtonZrusit = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonOdoslat = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLayoutControlGroupRoot = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlTeloMailu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlPocOrganizacii = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlPoklesCelkom = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlEmailAdresanti = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControlMain.SuspendLayout()
        CType(Me.BTextEditEmailyAdresanti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCelkovyRozdielObratov.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPocetOrganizacii.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlTeloMailu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPocOrganizacii, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPoklesCelkom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlEmailAdresanti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControlMain
        '
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonNacitatEmaily)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditEmailyAdresanti)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditCelkovyRozdielObratov)
        Me.BLayoutControlMain.Controls.Add(Me.BTextEditPocetOrganizacii)
        Me.BLayoutControlMain.Controls.Add(Me.BWebBrowserTeloMailu)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonZrusit)
        Me.BLayoutControlMain.Controls.Add(Me.BSimpleButtonOdoslat)
        Me.BLayoutControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControlMain.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlMain.Name = "BLayoutControlMain"
        Me.BLayoutControlMain.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(764, 112, 650, 400)
        Me.BLayoutControlMain.Root = Me.BLayoutControlGroupRoot
        Me.BLayoutControlMain.Size = New System.Drawing.Size(712, 362)
        Me.BLayoutControlMain.TabIndex = 0
        Me.BLayoutControlMain.Text = "BLayoutControl1"
        '
        'BSimpleButtonNacitatEmaily
        '
        Me.BSimpleButtonNacitatEmaily.EnterIndex = 0
        Me.BSimpleButtonNacitatEmaily.EnterMoveNextControl = False
        Me.BSimpleButtonNacitatEmaily.EnterStop = False
        Me.BSimpleButtonNacitatEmaily.Location = New System.Drawing.Point(12, 328)
        Me.BSimpleButtonNacitatEmaily.Name = "BSimpleButtonNacitatEmaily"
        Me.BSimpleButtonNacitatEmaily.PaintDisabledAsEnabled = False
        Me.BSimpleButtonNacitatEmaily.Size = New System.Drawing.Size(130, 22)
        Me.BSimpleButtonNacitatEmaily.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonNacitatEmaily.TabIndex = 13
        Me.BSimpleButtonNacitatEmaily.Text = "Načítať adresy so súboru"
        '
        'BTextEditEmailyAdresanti
        '
        Me.BTextEditEmailyAdresanti.EnterIndex = 0
        Me.BTextEditEmailyAdresanti.EnterStop = False
        Me.BTextEditEmailyAdresanti.HodnotaAutomatickyPamatat = False
        Me.BTextEditEmailyAdresanti.Location = New System.Drawing.Point(146, 328)
        Me.BTextEditEmailyAdresanti.Name = "BTextEditEmailyAdresanti"
        Me.BTextEditEmailyAdresanti.NoUpAndDown = True
        Me.BTextEditEmailyAdresanti.ReadOnlyKeepNormalColors = True
        Me.BTextEditEmailyAdresanti.Size = New System.Drawing.Size(215, 20)
        Me.BTextEditEmailyAdresanti.StyleController = Me.BLayoutControlMain
        Me.BTextEditEmailyAdresanti.TabIndex = 11
        Me.BTextEditEmailyAdresanti.ToolTip = "Pri zadávaní oddeľujte jednotlivé e-mailové adresi znakom "" ;"""
        '
        'BTextEditCelkovyRozdielObratov
        '
        Me.BTextEditCelkovyRozdielObratov.EnterIndex = 0
        Me.BTextEditCelkovyRozdielObratov.EnterStop = False
        Me.BTextEditCelkovyRozdielObratov.HodnotaAutomatickyPamatat = False
        Me.BTextEditCelkovyRozdielObratov.Location = New System.Drawing.Point(497, 304)
        Me.BTextEditCelkovyRozdielObratov.Name = "BTextEditCelkovyRozdielObratov"
        Me.BTextEditCelkovyRozdielObratov.NoUpAndDown = True
        Me.BTextEditCelkovyRozdielObratov.ReadOnlyKeepNormalColors = True
        Me.BTextEditCelkovyRozdielObratov.Size = New System.Drawing.Size(203, 20)
        Me.BTextEditCelkovyRozdielObratov.StyleController = Me.BLayoutControlMain
        Me.BTextEditCelkovyRozdielObratov.TabIndex = 10
        '
        'BTextEditPocetOrganizacii
        '
        Me.BTextEditPocetOrganizacii.EnterIndex = 0
        Me.BTextEditPocetOrganizacii.EnterStop = False
        Me.BTextEditPocetOrganizacii.HodnotaAutomatickyPamatat = False
        Me.BTextEditPocetOrganizacii.Location = New System.Drawing.Point(144, 304)
        Me.BTextEditPocetOrganizacii.Name = "BTextEditPocetOrganizacii"
        Me.BTextEditPocetOrganizacii.NoUpAndDown = True
        Me.BTextEditPocetOrganizacii.ReadOnlyKeepNormalColors = True
        Me.BTextEditPocetOrganizacii.Size = New System.Drawing.Size(101, 20)
        Me.BTextEditPocetOrganizacii.StyleController = Me.BLayoutControlMain
        Me.BTextEditPocetOrganizacii.TabIndex = 9
        '
        'BWebBrowserTeloMailu
        '
        Me.BWebBrowserTeloMailu.Location = New System.Drawing.Point(12, 12)
        Me.BWebBrowserTeloMailu.MinimumSize = New System.Drawing.Size(20, 20)
        Me.BWebBrowserTeloMailu.Name = "BWebBrowserTeloMailu"
        Me.BWebBrowserTeloMailu.Size = New System.Drawing.Size(688, 288)
        Me.BWebBrowserTeloMailu.TabIndex = 8
        '
        'BSimpleButtonZrusit
        '
        Me.BSimpleButtonZrusit.EnterIndex = 0
        Me.BSimpleButtonZrusit.EnterMoveNextControl = False
        Me.BSimpleButtonZrusit.EnterStop = False
        Me.BSimpleButtonZrusit.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonZrusit.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonZrusit.Location = New System.Drawing.Point(538, 328)
        Me.BSimpleButtonZrusit.Name = "BSimpleButtonZrusit"
        Me.BSimpleButtonZrusit.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZrusit.Size = New System.Drawing.Size(162, 22)
        Me.BSimpleButtonZrusit.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonZrusit.TabIndex = 5
        Me.BSimpleButtonZrusit.Text = "Zrušiť"
        '
        'BSimpleButtonOdoslat
        '
        Me.BSimpleButtonOdoslat.EnterIndex = 0
        Me.BSimpleButtonOdoslat.EnterMoveNextControl = False
        Me.BSimpleButtonOdoslat.EnterStop = False
        Me.BSimpleButtonOdoslat.ImageOptions.Image = CType(resources.GetObject("BSimpleButtonOdoslat.ImageOptions.Image"), System.Drawing.Image)
        Me.BSimpleButtonOdoslat.Location = New System.Drawing.Point(365, 328)
        Me.BSimpleButtonOdoslat.Name = "BSimpleButtonOdoslat"
        Me.BSimpleButtonOdoslat.PaintDisabledAsEnabled = False
        Me.BSimpleButtonOdoslat.Size = New System.Drawing.Size(169, 22)
        Me.BSimpleButtonOdoslat.StyleController = Me.BLayoutControlMain
        Me.BSimpleButtonOdoslat.TabIndex = 4
        Me.BSimpleButtonOdoslat.Text = "Odoslať email"
        '
        'BLayoutControlGroupRoot
        '
        Me.BLayoutControlGroupRoot.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLayoutControlGroupRoot.GroupBordersVisible = False
        Me.BLayoutControlGroupRoot.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlTeloMailu, Me.BLayoutControlPocOrganizacii, Me.BLayoutControlPoklesCelkom, Me.EmptySpaceItem2, Me.BLayoutControlEmailAdresanti, Me.BLayoutControlItem4})
        Me.BLayoutControlGroupRoot.Name = "Root"
        Me.BLayoutControlGroupRoot.Size = New System.Drawing.Size(712, 362)
        Me.BLayoutControlGroupRoot.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BSimpleButtonOdoslat
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(353, 316)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(173, 26)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BSimpleButtonZrusit
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(526, 316)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(166, 26)
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'BLayoutControlTeloMailu
        '
        Me.BLayoutControlTeloMailu.Control = Me.BWebBrowserTeloMailu
        Me.BLayoutControlTeloMailu.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlTeloMailu.Name = "BLayoutControlTeloMailu"
        Me.BLayoutControlTeloMailu.Size = New System.Drawing.Size(692, 292)
        Me.BLayoutControlTeloMailu.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlTeloMailu.TextVisible = False
        '
        'BLayoutControlPocOrganizacii
        '
        Me.BLayoutControlPocOrganizacii.Control = Me.BTextEditPocetOrganizacii
        Me.BLayoutControlPocOrganizacii.Location = New System.Drawing.Point(0, 292)
        Me.BLayoutControlPocOrganizacii.Name = "BLayoutControlPocOrganizacii"
        Me.BLayoutControlPocOrganizacii.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlPocOrganizacii.Size = New System.Drawing.Size(237, 24)
        Me.BLayoutControlPocOrganizacii.Text = "Celkový počet zákazníkov"
        Me.BLayoutControlPocOrganizacii.TextSize = New System.Drawing.Size(126, 13)
        Me.BLayoutControlPocOrganizacii.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'BLayoutControlPoklesCelkom
        '
        Me.BLayoutControlPoklesCelkom.Control = Me.BTextEditCelkovyRozdielObratov
        Me.BLayoutControlPoklesCelkom.Location = New System.Drawing.Point(353, 292)
        Me.BLayoutControlPoklesCelkom.Name = "BLayoutControlPoklesCelkom"
        Me.BLayoutControlPoklesCelkom.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlPoklesCelkom.Size = New System.Drawing.Size(339, 24)
        Me.BLayoutControlPoklesCelkom.Text = "Celkový pokles v obratoch"
        Me.BLayoutControlPoklesCelkom.TextSize = New System.Drawing.Size(126, 13)
        Me.BLayoutControlPoklesCelkom.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(237, 292)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(116, 24)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlEmailAdresanti
        '
        Me.BLayoutControlEmailAdresanti.Control = Me.BTextEditEmailyAdresanti
        Me.BLayoutControlEmailAdresanti.Location = New System.Drawing.Point(134, 316)
        Me.BLayoutControlEmailAdresanti.Name = "BLayoutControlEmailAdresanti"
        Me.BLayoutControlEmailAdresanti.Size = New System.Drawing.Size(219, 26)
        Me.BLayoutControlEmailAdresanti.Text = "Emaily adresnatov"
        Me.BLayoutControlEmailAdresanti.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlEmailAdresanti.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BSimpleButtonNacitatEmaily
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 316)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(134, 26)
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem4.TextVisible = False
        '
        'FormPoklesObratov
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 362)
        Me.Controls.Add(Me.BLayoutControlMain)
        Me.Name = "FormPoklesObratov"
        Me.Text = "Pokles v obratoch za zákazníkov"
        CType(Me.BLayoutControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControlMain.ResumeLayout(False)
        CType(Me.BTextEditEmailyAdresanti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCelkovyRozdielObratov.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPocetOrganizacii.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupRoot, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlTeloMailu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPocOrganizacii, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPoklesCelkom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlEmailAdresanti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControlMain As Fw.Win.bLayoutControl
    Friend WithEvents BLayoutControlGroupRoot As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonZrusit As Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonOdoslat As Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BWebBrowserTeloMailu As Fw.Win.bWebBrowser
    Friend WithEvents BLayoutControlTeloMailu As Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCelkovyRozdielObratov As Fw.Win.bTextEdit
    Friend WithEvents BTextEditPocetOrganizacii As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlPocOrganizacii As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlPoklesCelkom As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonNacitatEmaily As Fw.Win.bSimpleButton
    Friend WithEvents BTextEditEmailyAdresanti As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlEmailAdresanti As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
End Class
End Namespace
