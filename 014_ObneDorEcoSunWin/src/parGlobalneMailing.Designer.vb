<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class parGlobalneMailing
    Inherits ObneDor.EcoSun.Win._parEcoSun

    'Pri uvoľňovaní komponentu (disposing) pred prácou s komponentami Windows Form Designer.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadovaný pre Windows form Designer
    Private components As System.ComponentModel.IContainer

    'POZNÁMKA: nasledujúca procedúra je vyžadovaná pre Windows form Designer
    'Pre jej úpravu použite Windows form Designer.  
    'Pre jej úpravu neupražujte editorom zdrojových kódov
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(parGlobalneMailing))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BLabel2 = New ObneDor.Fw.Win.bLabel()
        Me.BCheckEditZobrazitMail = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLabel1 = New ObneDor.Fw.Win.bLabel()
        Me.BTextEditPauza = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditDavka = New ObneDor.Fw.Win.bTextEdit()
        Me.ragSposobOdosielania = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditZobrazitMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPauza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditDavka.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ragSposobOdosielania.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BLabel2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazitMail)
        Me.BLayoutControl1.Controls.Add(Me.BLabel1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPauza)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditDavka)
        Me.BLayoutControl1.Controls.Add(Me.ragSposobOdosielania)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(760, 150, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BLabel2
        '
        resources.ApplyResources(Me.BLabel2, "BLabel2")
        Me.BLabel2.Name = "BLabel2"
        '
        'BCheckEditZobrazitMail
        '
        Me.BCheckEditZobrazitMail.EnterIndex = 0
        Me.BCheckEditZobrazitMail.EnterStop = False
        Me.BCheckEditZobrazitMail.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZobrazitMail, "BCheckEditZobrazitMail")
        Me.BCheckEditZobrazitMail.Name = "BCheckEditZobrazitMail"
        Me.BCheckEditZobrazitMail.Properties.Caption = resources.GetString("BCheckEditZobrazitMail.Properties.Caption")
        Me.BCheckEditZobrazitMail.StyleController = Me.BLayoutControl1
        '
        'BLabel1
        '
        resources.ApplyResources(Me.BLabel1, "BLabel1")
        Me.BLabel1.Name = "BLabel1"
        '
        'BTextEditPauza
        '
        Me.BTextEditPauza.EnterIndex = 0
        Me.BTextEditPauza.EnterMoveNextControl = True
        Me.BTextEditPauza.EnterStop = False
        Me.BTextEditPauza.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPauza, "BTextEditPauza")
        Me.BTextEditPauza.Name = "BTextEditPauza"
        Me.BTextEditPauza.NoUpAndDown = True
        Me.BTextEditPauza.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditPauza.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPauza.ReadOnlyKeepNormalColors = True
        Me.BTextEditPauza.StyleController = Me.BLayoutControl1
        '
        'BTextEditDavka
        '
        Me.BTextEditDavka.EnterIndex = 0
        Me.BTextEditDavka.EnterMoveNextControl = True
        Me.BTextEditDavka.EnterStop = False
        Me.BTextEditDavka.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditDavka, "BTextEditDavka")
        Me.BTextEditDavka.Name = "BTextEditDavka"
        Me.BTextEditDavka.NoUpAndDown = True
        Me.BTextEditDavka.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BTextEditDavka.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditDavka.ReadOnlyKeepNormalColors = True
        Me.BTextEditDavka.StyleController = Me.BLayoutControl1
        '
        'ragSposobOdosielania
        '
        resources.ApplyResources(Me.ragSposobOdosielania, "ragSposobOdosielania")
        Me.ragSposobOdosielania.HodnotaAutomatickyPamatat = False
        Me.ragSposobOdosielania.Name = "ragSposobOdosielania"
        Me.ragSposobOdosielania.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.ragSposobOdosielania.Properties.Appearance.Options.UseBackColor = True
        Me.ragSposobOdosielania.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ragSposobOdosielania.Properties.Columns = 1
        Me.ragSposobOdosielania.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items"), resources.GetString("ragSposobOdosielania.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items2"), resources.GetString("ragSposobOdosielania.Properties.Items3")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items4"), resources.GetString("ragSposobOdosielania.Properties.Items5")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items6"), resources.GetString("ragSposobOdosielania.Properties.Items7")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("ragSposobOdosielania.Properties.Items8"), resources.GetString("ragSposobOdosielania.Properties.Items9"))})
        Me.ragSposobOdosielania.StyleController = Me.BLayoutControl1
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.BLayoutControlItem1, Me.LayoutControlItem4})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(693, 394)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("LayoutControlItem8.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.ragSposobOdosielania
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(0, 118)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(156, 118)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(673, 118)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BTextEditDavka
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 102)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(336, 26)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(123, 16)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BTextEditPauza
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(336, 29)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(123, 16)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 214)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(673, 160)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(336, 102)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(337, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabel1
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(336, 128)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(337, 29)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckEditZobrazitMail
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 186)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(673, 28)
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BLabel2
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 157)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(0, 29)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(29, 29)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(673, 29)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'parGlobalneMailing
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "parGlobalneMailing"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditZobrazitMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPauza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditDavka.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ragSposobOdosielania.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents ragSposobOdosielania As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLabel2 As Fw.Win.bLabel
    Friend WithEvents BLabel1 As Fw.Win.bLabel
    Friend WithEvents BTextEditPauza As Fw.Win.bTextEdit
    Friend WithEvents BTextEditDavka As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZobrazitMail As Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
End Class
