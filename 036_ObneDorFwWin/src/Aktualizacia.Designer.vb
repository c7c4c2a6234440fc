<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Aktualizacia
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Aktualizacia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BSimpleButtonAktivniUseri = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonZavriet = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditKontrolaPoStarte = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabelControlUvodnyText = New ObneDor.Fw.Win.bLabelControl()
        Me.BProgressBarControl1 = New ObneDor.Fw.Win.bProgressBarControl()
        Me.BSimpleButtonStiahnut = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonPopisZmien = New ObneDor.Fw.Win.bSimpleButton()
        Me.BTextEditVerziaNaWebe = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAktualnaVerzia = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemProgressBar = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditKontrolaPoStarte.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVerziaNaWebe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAktualnaVerzia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonAktivniUseri)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZavriet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKontrolaPoStarte)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlUvodnyText)
        Me.BLayoutControl1.Controls.Add(Me.BProgressBarControl1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonStiahnut)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPopisZmien)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVerziaNaWebe)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAktualnaVerzia)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.LayoutVersion = "4"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BSimpleButtonAktivniUseri
        '
        resources.ApplyResources(Me.BSimpleButtonAktivniUseri, "BSimpleButtonAktivniUseri")
        Me.BSimpleButtonAktivniUseri.Name = "BSimpleButtonAktivniUseri"
        Me.BSimpleButtonAktivniUseri.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonZavriet
        '
        resources.ApplyResources(Me.BSimpleButtonZavriet, "BSimpleButtonZavriet")
        Me.BSimpleButtonZavriet.Name = "BSimpleButtonZavriet"
        Me.BSimpleButtonZavriet.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKontrolaPoStarte
        '
        Me.BCheckEditKontrolaPoStarte.EnterMoveNextControl = True
        Me.BCheckEditKontrolaPoStarte.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKontrolaPoStarte, "BCheckEditKontrolaPoStarte")
        Me.BCheckEditKontrolaPoStarte.Name = "BCheckEditKontrolaPoStarte"
        Me.BCheckEditKontrolaPoStarte.Properties.Caption = resources.GetString("BCheckEditKontrolaPoStarte.Properties.Caption")
        Me.BCheckEditKontrolaPoStarte.StyleController = Me.BLayoutControl1
        '
        'BLabelControlUvodnyText
        '
        resources.ApplyResources(Me.BLabelControlUvodnyText, "BLabelControlUvodnyText")
        Me.BLabelControlUvodnyText.Name = "BLabelControlUvodnyText"
        Me.BLabelControlUvodnyText.StyleController = Me.BLayoutControl1
        '
        'BProgressBarControl1
        '
        resources.ApplyResources(Me.BProgressBarControl1, "BProgressBarControl1")
        Me.BProgressBarControl1.Name = "BProgressBarControl1"
        Me.BProgressBarControl1.Properties.ShowTitle = True
        Me.BProgressBarControl1.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonStiahnut
        '
        Me.BSimpleButtonStiahnut.Image = Global.ObneDor.Fw.Win.My.Resources.Resources.State_Validation_Skipped
        resources.ApplyResources(Me.BSimpleButtonStiahnut, "BSimpleButtonStiahnut")
        Me.BSimpleButtonStiahnut.Name = "BSimpleButtonStiahnut"
        Me.BSimpleButtonStiahnut.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonPopisZmien
        '
        resources.ApplyResources(Me.BSimpleButtonPopisZmien, "BSimpleButtonPopisZmien")
        Me.BSimpleButtonPopisZmien.Name = "BSimpleButtonPopisZmien"
        Me.BSimpleButtonPopisZmien.StyleController = Me.BLayoutControl1
        '
        'BTextEditVerziaNaWebe
        '
        Me.BTextEditVerziaNaWebe.EnterMoveNextControl = True
        Me.BTextEditVerziaNaWebe.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditVerziaNaWebe, "BTextEditVerziaNaWebe")
        Me.BTextEditVerziaNaWebe.Name = "BTextEditVerziaNaWebe"
        Me.BTextEditVerziaNaWebe.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditVerziaNaWebe.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditVerziaNaWebe.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditVerziaNaWebe.Properties.ReadOnly = True
        Me.BTextEditVerziaNaWebe.StyleController = Me.BLayoutControl1
        Me.BTextEditVerziaNaWebe.TabStop = False
        '
        'BTextEditAktualnaVerzia
        '
        Me.BTextEditAktualnaVerzia.EnterMoveNextControl = True
        Me.BTextEditAktualnaVerzia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditAktualnaVerzia, "BTextEditAktualnaVerzia")
        Me.BTextEditAktualnaVerzia.Name = "BTextEditAktualnaVerzia"
        Me.BTextEditAktualnaVerzia.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditAktualnaVerzia.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditAktualnaVerzia.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditAktualnaVerzia.Properties.ReadOnly = True
        Me.BTextEditAktualnaVerzia.StyleController = Me.BLayoutControl1
        Me.BTextEditAktualnaVerzia.TabStop = False
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItemProgressBar, Me.LayoutControlItem6, Me.LayoutControlItem5, Me.LayoutControlItem7, Me.EmptySpaceItem1, Me.SimpleSeparator1, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItem8})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(277, 232)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditAktualnaVerzia
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 23)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(172, 30)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem1.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditVerziaNaWebe
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 53)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(172, 32)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(74, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonPopisZmien
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(172, 53)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(105, 32)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(172, 23)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(105, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonStiahnut
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(277, 32)
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItemProgressBar
        '
        Me.LayoutControlItemProgressBar.Control = Me.BProgressBarControl1
        resources.ApplyResources(Me.LayoutControlItemProgressBar, "LayoutControlItemProgressBar")
        Me.LayoutControlItemProgressBar.Location = New System.Drawing.Point(0, 127)
        Me.LayoutControlItemProgressBar.MaxSize = New System.Drawing.Size(0, 31)
        Me.LayoutControlItemProgressBar.MinSize = New System.Drawing.Size(60, 31)
        Me.LayoutControlItemProgressBar.Name = "LayoutControlItemProgressBar"
        Me.LayoutControlItemProgressBar.Size = New System.Drawing.Size(277, 31)
        Me.LayoutControlItemProgressBar.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemProgressBar.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemProgressBar.TextToControlDistance = 0
        Me.LayoutControlItemProgressBar.TextVisible = False
        Me.LayoutControlItemProgressBar.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLabelControlUvodnyText
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(277, 23)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditKontrolaPoStarte
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 169)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(277, 29)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonZavriet
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(220, 200)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(57, 32)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(187, 200)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(33, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        resources.ApplyResources(Me.SimpleSeparator1, "SimpleSeparator1")
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 198)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(277, 2)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 158)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(277, 11)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem4, "EmptySpaceItem4")
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(0, 85)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(277, 10)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BSimpleButtonAktivniUseri
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 200)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(187, 32)
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        Me.LayoutControlItem8.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'Aktualizacia
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "Aktualizacia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditKontrolaPoStarte.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVerziaNaWebe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAktualnaVerzia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents BSimpleButtonPopisZmien As bSimpleButton
    Friend WithEvents BTextEditVerziaNaWebe As bTextEdit
    Friend WithEvents BTextEditAktualnaVerzia As bTextEdit
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As bLayoutControlItem
    Friend WithEvents BSimpleButtonStiahnut As bSimpleButton
    Friend WithEvents LayoutControlItem4 As bLayoutControlItem
    Friend WithEvents BProgressBarControl1 As bProgressBarControl
    Friend WithEvents LayoutControlItemProgressBar As bLayoutControlItem
    Friend WithEvents BLabelControlUvodnyText As bLabelControl
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents BSimpleButtonZavriet As bSimpleButton
    Friend WithEvents BCheckEditKontrolaPoStarte As bCheckEdit
    Friend WithEvents LayoutControlItem5 As bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem7 As bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As bEmptySpaceItem
    Friend WithEvents EmptySpaceItem4 As bEmptySpaceItem
    Friend WithEvents BSimpleButtonAktivniUseri As bSimpleButton
    Friend WithEvents EmptySpaceItem2 As bEmptySpaceItem
    Friend WithEvents LayoutControlItem8 As bLayoutControlItem
End Class
