Namespace EcoSun.Win.Fenrevel
Partial Class FormZmenaCienAKopia
    Inherits ObneDor.Fw.Win.bXtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormZmenaCienAKopia))
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCheckedComboBoxEditkategoria2 = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BCheckedComboBoxEditkategoria1 = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BDateEditPlatnostPovodnyDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditPovodnyPlatnostOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BImageComboBoxEditPlatnostPovodny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BCheckEditZmenitPlatnostPovodneho = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditVymazat = New ObneDor.Fw.Win.bCheckEdit()
        Me.BImageComboBoxEditPlatnost = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditKopia = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckedComboBoxEditTovarSkupiny = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BImageComboBoxEditNaZakladeCeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BImageComboBoxEditZaokruhlovanie = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditTypVyberu = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLookUpEditTypZmeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.btnCancel = New ObneDor.Fw.Win.bSimpleButton()
        Me.btnPrepocitaj = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLabelControlMark = New ObneDor.Fw.Win.bLabelControl()
        Me.BCalcEditValue = New ObneDor.Fw.Win.bCalcEdit()
        Me.BImageComboBoxEditZachovatCeny = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.Root = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem24 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem25 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemZaokruhlovanie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layNaZakladeCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlGroupKopia = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layZmenitPlatnostPovodneho = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layPlatnostPovodny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.layPovodnyPlatnostOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.layPovodnyPlatnostDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BEmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.BLayoutControlItemZachovatCeny = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckedComboBoxEditVybraneKarty = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItemVybraneKarty = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckedComboBoxEditkategoria2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditkategoria1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostPovodnyDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPlatnostPovodnyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPovodnyPlatnostOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditPovodnyPlatnostOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPlatnostPovodny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZmenitPlatnostPovodneho.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVymazat.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditKopia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTovarSkupiny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditNaZakladeCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZaokruhlovanie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditTypZmeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditValue.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboBoxEditZachovatCeny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZaokruhlovanie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNaZakladeCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroupKopia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layZmenitPlatnostPovodneho, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPlatnostPovodny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPovodnyPlatnostOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPovodnyPlatnostDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemZachovatCeny, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditVybraneKarty.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemVybraneKarty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditVybraneKarty)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditkategoria2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditkategoria1)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPlatnostPovodnyDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditPovodnyPlatnostOd)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPlatnostPovodny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZmenitPlatnostPovodneho)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVymazat)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditPlatnost)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditKopia)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTovarSkupiny)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditNaZakladeCeny)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZaokruhlovanie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypVyberu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditTypZmeny)
        Me.BLayoutControl1.Controls.Add(Me.btnCancel)
        Me.BLayoutControl1.Controls.Add(Me.btnPrepocitaj)
        Me.BLayoutControl1.Controls.Add(Me.BLabelControlMark)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditValue)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboBoxEditZachovatCeny)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem5})
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(568, 104, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.Root
        Me.BLayoutControl1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        '
        'BCheckedComboBoxEditkategoria2
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditkategoria2, "BCheckedComboBoxEditkategoria2")
        Me.BCheckedComboBoxEditkategoria2.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditkategoria2.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditkategoria2.Name = "BCheckedComboBoxEditkategoria2"
        Me.BCheckedComboBoxEditkategoria2.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditkategoria2.NoUpAndDown = False
        Me.BCheckedComboBoxEditkategoria2.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditkategoria2.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditkategoria2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditkategoria2.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditkategoria2.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditkategoria2.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditkategoria1
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditkategoria1, "BCheckedComboBoxEditkategoria1")
        Me.BCheckedComboBoxEditkategoria1.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditkategoria1.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditkategoria1.Name = "BCheckedComboBoxEditkategoria1"
        Me.BCheckedComboBoxEditkategoria1.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditkategoria1.NoUpAndDown = False
        Me.BCheckedComboBoxEditkategoria1.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditkategoria1.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditkategoria1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditkategoria1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditkategoria1.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditkategoria1.StyleController = Me.BLayoutControl1
        '
        'BDateEditPlatnostPovodnyDo
        '
        resources.ApplyResources(Me.BDateEditPlatnostPovodnyDo, "BDateEditPlatnostPovodnyDo")
        Me.BDateEditPlatnostPovodnyDo.EnterIndex = 0
        Me.BDateEditPlatnostPovodnyDo.EnterStop = False
        Me.BDateEditPlatnostPovodnyDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditPlatnostPovodnyDo.Name = "BDateEditPlatnostPovodnyDo"
        Me.BDateEditPlatnostPovodnyDo.NoUpAndDown = True
        Me.BDateEditPlatnostPovodnyDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostPovodnyDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostPovodnyDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPlatnostPovodnyDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPlatnostPovodnyDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPlatnostPovodnyDo.Properties.DisplayFormat.FormatString = """dd.MM.yyyy"""
        Me.BDateEditPlatnostPovodnyDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BDateEditPlatnostPovodnyDo.Properties.EditFormat.FormatString = """dd.MM.yyyy"""
        Me.BDateEditPlatnostPovodnyDo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BDateEditPlatnostPovodnyDo.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BDateEditPlatnostPovodnyDo.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BDateEditPlatnostPovodnyDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPlatnostPovodnyDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditPovodnyPlatnostOd
        '
        resources.ApplyResources(Me.BDateEditPovodnyPlatnostOd, "BDateEditPovodnyPlatnostOd")
        Me.BDateEditPovodnyPlatnostOd.EnterIndex = 0
        Me.BDateEditPovodnyPlatnostOd.EnterStop = False
        Me.BDateEditPovodnyPlatnostOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditPovodnyPlatnostOd.Name = "BDateEditPovodnyPlatnostOd"
        Me.BDateEditPovodnyPlatnostOd.NoUpAndDown = True
        Me.BDateEditPovodnyPlatnostOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPovodnyPlatnostOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPovodnyPlatnostOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditPovodnyPlatnostOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditPovodnyPlatnostOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditPovodnyPlatnostOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditPovodnyPlatnostOd.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPlatnostPovodny
        '
        Me.BImageComboBoxEditPlatnostPovodny.EnterIndex = 0
        Me.BImageComboBoxEditPlatnostPovodny.EnterStop = False
        Me.BImageComboBoxEditPlatnostPovodny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPlatnostPovodny, "BImageComboBoxEditPlatnostPovodny")
        Me.BImageComboBoxEditPlatnostPovodny.Name = "BImageComboBoxEditPlatnostPovodny"
        Me.BImageComboBoxEditPlatnostPovodny.NoUpAndDown = True
        Me.BImageComboBoxEditPlatnostPovodny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPlatnostPovodny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPlatnostPovodny.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZmenitPlatnostPovodneho
        '
        Me.BCheckEditZmenitPlatnostPovodneho.EnterIndex = 0
        Me.BCheckEditZmenitPlatnostPovodneho.EnterStop = False
        Me.BCheckEditZmenitPlatnostPovodneho.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZmenitPlatnostPovodneho, "BCheckEditZmenitPlatnostPovodneho")
        Me.BCheckEditZmenitPlatnostPovodneho.Name = "BCheckEditZmenitPlatnostPovodneho"
        Me.BCheckEditZmenitPlatnostPovodneho.Properties.Caption = resources.GetString("BCheckEditZmenitPlatnostPovodneho.Properties.Caption")
        Me.BCheckEditZmenitPlatnostPovodneho.StyleController = Me.BLayoutControl1
        '
        'BCheckEditVymazat
        '
        Me.BCheckEditVymazat.EnterIndex = 0
        Me.BCheckEditVymazat.EnterStop = False
        Me.BCheckEditVymazat.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditVymazat, "BCheckEditVymazat")
        Me.BCheckEditVymazat.Name = "BCheckEditVymazat"
        Me.BCheckEditVymazat.Properties.Caption = resources.GetString("BCheckEditVymazat.Properties.Caption")
        Me.BCheckEditVymazat.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditPlatnost
        '
        Me.BImageComboBoxEditPlatnost.EnterIndex = 0
        Me.BImageComboBoxEditPlatnost.EnterStop = False
        Me.BImageComboBoxEditPlatnost.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditPlatnost, "BImageComboBoxEditPlatnost")
        Me.BImageComboBoxEditPlatnost.Name = "BImageComboBoxEditPlatnost"
        Me.BImageComboBoxEditPlatnost.NoUpAndDown = True
        Me.BImageComboBoxEditPlatnost.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditPlatnost.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditPlatnost.StyleController = Me.BLayoutControl1
        '
        'BDateEditDo
        '
        resources.ApplyResources(Me.BDateEditDo, "BDateEditDo")
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.DisplayFormat.FormatString = """dd.MM.yyyy"""
        Me.BDateEditDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BDateEditDo.Properties.EditFormat.FormatString = """dd.MM.yyyy"""
        Me.BDateEditDo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BDateEditDo.Properties.UseMaskAsDisplayFormat = CType(resources.GetObject("BDateEditDo.Properties.UseMaskAsDisplayFormat"), Boolean)
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditOd
        '
        resources.ApplyResources(Me.BDateEditOd, "BDateEditOd")
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        '
        'BCheckEditKopia
        '
        Me.BCheckEditKopia.EnterIndex = 0
        Me.BCheckEditKopia.EnterStop = False
        Me.BCheckEditKopia.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditKopia, "BCheckEditKopia")
        Me.BCheckEditKopia.Name = "BCheckEditKopia"
        Me.BCheckEditKopia.Properties.Caption = resources.GetString("BCheckEditKopia.Properties.Caption")
        Me.BCheckEditKopia.StyleController = Me.BLayoutControl1
        '
        'BCheckedComboBoxEditTovarSkupiny
        '
        Me.BCheckedComboBoxEditTovarSkupiny.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTovarSkupiny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditTovarSkupiny, "BCheckedComboBoxEditTovarSkupiny")
        Me.BCheckedComboBoxEditTovarSkupiny.Name = "BCheckedComboBoxEditTovarSkupiny"
        Me.BCheckedComboBoxEditTovarSkupiny.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTovarSkupiny.NoUpAndDown = False
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditTovarSkupiny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.NullText = resources.GetString("BCheckedComboBoxEditTovarSkupiny.Properties.NullText")
        Me.BCheckedComboBoxEditTovarSkupiny.Properties.NullValuePrompt = resources.GetString("BCheckedComboBoxEditTovarSkupiny.Properties.NullValuePrompt")
        Me.BCheckedComboBoxEditTovarSkupiny.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditNaZakladeCeny
        '
        Me.BImageComboBoxEditNaZakladeCeny.EnterIndex = 0
        Me.BImageComboBoxEditNaZakladeCeny.EnterStop = False
        Me.BImageComboBoxEditNaZakladeCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditNaZakladeCeny, "BImageComboBoxEditNaZakladeCeny")
        Me.BImageComboBoxEditNaZakladeCeny.Name = "BImageComboBoxEditNaZakladeCeny"
        Me.BImageComboBoxEditNaZakladeCeny.NoUpAndDown = True
        Me.BImageComboBoxEditNaZakladeCeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditNaZakladeCeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditNaZakladeCeny.StyleController = Me.BLayoutControl1
        '
        'BImageComboBoxEditZaokruhlovanie
        '
        Me.BImageComboBoxEditZaokruhlovanie.EnterIndex = 0
        Me.BImageComboBoxEditZaokruhlovanie.EnterStop = False
        Me.BImageComboBoxEditZaokruhlovanie.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZaokruhlovanie, "BImageComboBoxEditZaokruhlovanie")
        Me.BImageComboBoxEditZaokruhlovanie.Name = "BImageComboBoxEditZaokruhlovanie"
        Me.BImageComboBoxEditZaokruhlovanie.NoUpAndDown = True
        Me.BImageComboBoxEditZaokruhlovanie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZaokruhlovanie.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZaokruhlovanie.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTypVyberu
        '
        Me.BLookUpEditTypVyberu.EnterIndex = 0
        Me.BLookUpEditTypVyberu.EnterMoveNextControl = True
        Me.BLookUpEditTypVyberu.EnterStop = False
        Me.BLookUpEditTypVyberu.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypVyberu, "BLookUpEditTypVyberu")
        Me.BLookUpEditTypVyberu.Name = "BLookUpEditTypVyberu"
        Me.BLookUpEditTypVyberu.NoUpAndDown = True
        Me.BLookUpEditTypVyberu.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypVyberu.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypVyberu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypVyberu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypVyberu.Properties.NullText = resources.GetString("BLookUpEditTypVyberu.Properties.NullText")
        Me.BLookUpEditTypVyberu.StyleController = Me.BLayoutControl1
        '
        'BLookUpEditTypZmeny
        '
        Me.BLookUpEditTypZmeny.EnterIndex = 0
        Me.BLookUpEditTypZmeny.EnterMoveNextControl = True
        Me.BLookUpEditTypZmeny.EnterStop = False
        Me.BLookUpEditTypZmeny.HodnotaAutomatickyPamatat = True
        resources.ApplyResources(Me.BLookUpEditTypZmeny, "BLookUpEditTypZmeny")
        Me.BLookUpEditTypZmeny.Name = "BLookUpEditTypZmeny"
        Me.BLookUpEditTypZmeny.NoUpAndDown = True
        Me.BLookUpEditTypZmeny.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditTypZmeny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditTypZmeny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditTypZmeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditTypZmeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditTypZmeny.Properties.NullText = resources.GetString("BLookUpEditTypZmeny.Properties.NullText")
        Me.BLookUpEditTypZmeny.StyleController = Me.BLayoutControl1
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.EnterIndex = 0
        Me.btnCancel.EnterMoveNextControl = False
        Me.btnCancel.EnterStop = False
        Me.btnCancel.ImageOptions.Image = My.Resources.Resources.Action_Close
        resources.ApplyResources(Me.btnCancel, "btnCancel")
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.PaintDisabledAsEnabled = False
        Me.btnCancel.StyleController = Me.BLayoutControl1
        '
        'btnPrepocitaj
        '
        Me.btnPrepocitaj.EnterIndex = 0
        Me.btnPrepocitaj.EnterMoveNextControl = False
        Me.btnPrepocitaj.EnterStop = False
        Me.btnPrepocitaj.ImageOptions.Image = My.Resources.Resources.apply_16x16
        resources.ApplyResources(Me.btnPrepocitaj, "btnPrepocitaj")
        Me.btnPrepocitaj.Name = "btnPrepocitaj"
        Me.btnPrepocitaj.PaintDisabledAsEnabled = False
        Me.btnPrepocitaj.StyleController = Me.BLayoutControl1
        '
        'BLabelControlMark
        '
        resources.ApplyResources(Me.BLabelControlMark, "BLabelControlMark")
        Me.BLabelControlMark.FontAutoSize = False
        Me.BLabelControlMark.Name = "BLabelControlMark"
        Me.BLabelControlMark.StyleController = Me.BLayoutControl1
        '
        'BCalcEditValue
        '
        Me.BCalcEditValue.EnterIndex = 0
        Me.BCalcEditValue.EnterStop = False
        Me.BCalcEditValue.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditValue, "BCalcEditValue")
        Me.BCalcEditValue.Name = "BCalcEditValue"
        Me.BCalcEditValue.NemenitDisabledColor = False
        Me.BCalcEditValue.NezobrazovatKalkulacku = True
        Me.BCalcEditValue.NezobrazovatNulu = False
        Me.BCalcEditValue.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditValue.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditValue.Properties.DisplayFormat.FormatString = "#0.00"
        Me.BCalcEditValue.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditValue.Properties.EditFormat.FormatString = "#0.00"
        Me.BCalcEditValue.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditValue.Properties.Precision = 2
        Me.BCalcEditValue.StyleController = Me.BLayoutControl1
        Me.BCalcEditValue.ZobrazovatNulyZaDesCiarkou = True
        '
        'BImageComboBoxEditZachovatCeny
        '
        Me.BImageComboBoxEditZachovatCeny.EnterIndex = 0
        Me.BImageComboBoxEditZachovatCeny.EnterStop = False
        Me.BImageComboBoxEditZachovatCeny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BImageComboBoxEditZachovatCeny, "BImageComboBoxEditZachovatCeny")
        Me.BImageComboBoxEditZachovatCeny.Name = "BImageComboBoxEditZachovatCeny"
        Me.BImageComboBoxEditZachovatCeny.NoUpAndDown = True
        Me.BImageComboBoxEditZachovatCeny.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BImageComboBoxEditZachovatCeny.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BImageComboBoxEditZachovatCeny.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCheckedComboBoxEditkategoria1
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(426, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(50, 20)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckedComboBoxEditkategoria2
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(426, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(50, 20)
        '
        'Root
        '
        resources.ApplyResources(Me.Root, "Root")
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem24, Me.LayoutControlItem25, Me.LayoutControlItem5, Me.LayoutControlItem15, Me.BLayoutControlItemZaokruhlovanie, Me.layNaZakladeCeny, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.EmptySpaceItem6, Me.BLayoutControlGroupKopia, Me.BEmptySpaceItem1, Me.BLayoutControlItemZachovatCeny, Me.BLayoutControlItemVybraneKarty})
        Me.Root.Name = "Root"
        Me.Root.OptionsItemText.TextToControlDistance = 5
        Me.Root.Size = New System.Drawing.Size(509, 387)
        Me.Root.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditValue
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(365, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(88, 24)
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BLabelControlMark
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(453, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(36, 24)
        Me.LayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        Me.LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem24
        '
        Me.LayoutControlItem24.Control = Me.btnPrepocitaj
        resources.ApplyResources(Me.LayoutControlItem24, "LayoutControlItem24")
        Me.LayoutControlItem24.Location = New System.Drawing.Point(116, 339)
        Me.LayoutControlItem24.MaxSize = New System.Drawing.Size(0, 28)
        Me.LayoutControlItem24.MinSize = New System.Drawing.Size(126, 28)
        Me.LayoutControlItem24.Name = "LayoutControlItem24"
        Me.LayoutControlItem24.Size = New System.Drawing.Size(171, 28)
        Me.LayoutControlItem24.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem24.TextVisible = False
        '
        'LayoutControlItem25
        '
        Me.LayoutControlItem25.Control = Me.btnCancel
        resources.ApplyResources(Me.LayoutControlItem25, "LayoutControlItem25")
        Me.LayoutControlItem25.Location = New System.Drawing.Point(287, 339)
        Me.LayoutControlItem25.MaxSize = New System.Drawing.Size(0, 28)
        Me.LayoutControlItem25.MinSize = New System.Drawing.Size(59, 28)
        Me.LayoutControlItem25.Name = "LayoutControlItem25"
        Me.LayoutControlItem25.Size = New System.Drawing.Size(202, 28)
        Me.LayoutControlItem25.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem25.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BLookUpEditTypZmeny
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(365, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(112, 13)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BLookUpEditTypVyberu
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(489, 24)
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(112, 13)
        '
        'BLayoutControlItemZaokruhlovanie
        '
        Me.BLayoutControlItemZaokruhlovanie.Control = Me.BImageComboBoxEditZaokruhlovanie
        Me.BLayoutControlItemZaokruhlovanie.Location = New System.Drawing.Point(0, 144)
        Me.BLayoutControlItemZaokruhlovanie.Name = "BLayoutControlItemZaokruhlovanie"
        Me.BLayoutControlItemZaokruhlovanie.Size = New System.Drawing.Size(489, 24)
        resources.ApplyResources(Me.BLayoutControlItemZaokruhlovanie, "BLayoutControlItemZaokruhlovanie")
        Me.BLayoutControlItemZaokruhlovanie.TextSize = New System.Drawing.Size(112, 13)
        '
        'layNaZakladeCeny
        '
        Me.layNaZakladeCeny.Control = Me.BImageComboBoxEditNaZakladeCeny
        Me.layNaZakladeCeny.Location = New System.Drawing.Point(0, 24)
        Me.layNaZakladeCeny.Name = "layNaZakladeCeny"
        Me.layNaZakladeCeny.Size = New System.Drawing.Size(489, 24)
        resources.ApplyResources(Me.layNaZakladeCeny, "layNaZakladeCeny")
        Me.layNaZakladeCeny.TextSize = New System.Drawing.Size(112, 13)
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckedComboBoxEditTovarSkupiny
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(489, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(112, 13)
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BCheckEditKopia
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 168)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(489, 24)
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem3.TextToControlDistance = 0
        Me.BLayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem6
        '
        resources.ApplyResources(Me.EmptySpaceItem6, "EmptySpaceItem6")
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(0, 339)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(116, 28)
        '
        'BLayoutControlGroupKopia
        '
        Me.BLayoutControlGroupKopia.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem7, Me.BLayoutControlItem4, Me.BLayoutControlItemDo, Me.BLayoutControlItemOd, Me.EmptySpaceItem1, Me.layZmenitPlatnostPovodneho, Me.SimpleLabelItem1, Me.layPlatnostPovodny, Me.layPovodnyPlatnostOd, Me.BEmptySpaceItem2, Me.layPovodnyPlatnostDo})
        Me.BLayoutControlGroupKopia.Location = New System.Drawing.Point(0, 192)
        Me.BLayoutControlGroupKopia.Name = "BLayoutControlGroupKopia"
        Me.BLayoutControlGroupKopia.Size = New System.Drawing.Size(489, 137)
        Me.BLayoutControlGroupKopia.TextVisible = False
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BCheckEditVymazat
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(465, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextVisible = False
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BImageComboBoxEditPlatnost
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 89)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(171, 24)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(41, 13)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'BLayoutControlItemDo
        '
        Me.BLayoutControlItemDo.Control = Me.BDateEditDo
        Me.BLayoutControlItemDo.Location = New System.Drawing.Point(340, 89)
        Me.BLayoutControlItemDo.Name = "BLayoutControlItemDo"
        Me.BLayoutControlItemDo.Size = New System.Drawing.Size(125, 24)
        resources.ApplyResources(Me.BLayoutControlItemDo, "BLayoutControlItemDo")
        Me.BLayoutControlItemDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemDo.TextSize = New System.Drawing.Size(4, 13)
        Me.BLayoutControlItemDo.TextToControlDistance = 5
        '
        'BLayoutControlItemOd
        '
        Me.BLayoutControlItemOd.Control = Me.BDateEditOd
        Me.BLayoutControlItemOd.Location = New System.Drawing.Point(188, 89)
        Me.BLayoutControlItemOd.Name = "BLayoutControlItemOd"
        Me.BLayoutControlItemOd.Size = New System.Drawing.Size(152, 24)
        resources.ApplyResources(Me.BLayoutControlItemOd, "BLayoutControlItemOd")
        Me.BLayoutControlItemOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemOd.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlItemOd.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(171, 89)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(17, 24)
        '
        'layZmenitPlatnostPovodneho
        '
        Me.layZmenitPlatnostPovodneho.Control = Me.BCheckEditZmenitPlatnostPovodneho
        Me.layZmenitPlatnostPovodneho.Location = New System.Drawing.Point(0, 0)
        Me.layZmenitPlatnostPovodneho.Name = "layZmenitPlatnostPovodneho"
        Me.layZmenitPlatnostPovodneho.Size = New System.Drawing.Size(465, 24)
        resources.ApplyResources(Me.layZmenitPlatnostPovodneho, "layZmenitPlatnostPovodneho")
        Me.layZmenitPlatnostPovodneho.TextVisible = False
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta = CType(resources.GetObject("SimpleLabelItem1.AppearanceItemCaption.FontStyleDelta"), System.Drawing.FontStyle)
        Me.SimpleLabelItem1.AppearanceItemCaption.Options.UseFont = True
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(0, 72)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(465, 17)
        resources.ApplyResources(Me.SimpleLabelItem1, "SimpleLabelItem1")
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(112, 13)
        '
        'layPlatnostPovodny
        '
        Me.layPlatnostPovodny.Control = Me.BImageComboBoxEditPlatnostPovodny
        Me.layPlatnostPovodny.Location = New System.Drawing.Point(0, 24)
        Me.layPlatnostPovodny.Name = "layPlatnostPovodny"
        Me.layPlatnostPovodny.Size = New System.Drawing.Size(171, 24)
        resources.ApplyResources(Me.layPlatnostPovodny, "layPlatnostPovodny")
        Me.layPlatnostPovodny.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPlatnostPovodny.TextSize = New System.Drawing.Size(41, 13)
        Me.layPlatnostPovodny.TextToControlDistance = 5
        '
        'layPovodnyPlatnostOd
        '
        Me.layPovodnyPlatnostOd.Control = Me.BDateEditPovodnyPlatnostOd
        Me.layPovodnyPlatnostOd.Location = New System.Drawing.Point(188, 24)
        Me.layPovodnyPlatnostOd.Name = "layPovodnyPlatnostOd"
        Me.layPovodnyPlatnostOd.Size = New System.Drawing.Size(152, 24)
        resources.ApplyResources(Me.layPovodnyPlatnostOd, "layPovodnyPlatnostOd")
        Me.layPovodnyPlatnostOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPovodnyPlatnostOd.TextSize = New System.Drawing.Size(14, 13)
        Me.layPovodnyPlatnostOd.TextToControlDistance = 5
        '
        'BEmptySpaceItem2
        '
        Me.BEmptySpaceItem2.Location = New System.Drawing.Point(171, 24)
        Me.BEmptySpaceItem2.Name = "BEmptySpaceItem2"
        Me.BEmptySpaceItem2.Size = New System.Drawing.Size(17, 24)
        '
        'layPovodnyPlatnostDo
        '
        Me.layPovodnyPlatnostDo.Control = Me.BDateEditPlatnostPovodnyDo
        Me.layPovodnyPlatnostDo.Location = New System.Drawing.Point(340, 24)
        Me.layPovodnyPlatnostDo.Name = "layPovodnyPlatnostDo"
        Me.layPovodnyPlatnostDo.Size = New System.Drawing.Size(125, 24)
        resources.ApplyResources(Me.layPovodnyPlatnostDo, "layPovodnyPlatnostDo")
        Me.layPovodnyPlatnostDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layPovodnyPlatnostDo.TextSize = New System.Drawing.Size(4, 13)
        Me.layPovodnyPlatnostDo.TextToControlDistance = 5
        '
        'BEmptySpaceItem1
        '
        Me.BEmptySpaceItem1.Location = New System.Drawing.Point(0, 329)
        Me.BEmptySpaceItem1.Name = "BEmptySpaceItem1"
        Me.BEmptySpaceItem1.Size = New System.Drawing.Size(489, 10)
        '
        'BLayoutControlItemZachovatCeny
        '
        Me.BLayoutControlItemZachovatCeny.Control = Me.BImageComboBoxEditZachovatCeny
        resources.ApplyResources(Me.BLayoutControlItemZachovatCeny, "BLayoutControlItemZachovatCeny")
        Me.BLayoutControlItemZachovatCeny.Location = New System.Drawing.Point(0, 120)
        Me.BLayoutControlItemZachovatCeny.Name = "BLayoutControlItemZaokruhlovanie1"
        Me.BLayoutControlItemZachovatCeny.Size = New System.Drawing.Size(489, 24)
        Me.BLayoutControlItemZachovatCeny.TextSize = New System.Drawing.Size(112, 13)
        '
        'BCheckedComboBoxEditVybraneKarty
        '
        Me.BCheckedComboBoxEditVybraneKarty.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditVybraneKarty.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckedComboBoxEditVybraneKarty, "BCheckedComboBoxEditVybraneKarty")
        Me.BCheckedComboBoxEditVybraneKarty.Name = "BCheckedComboBoxEditVybraneKarty"
        Me.BCheckedComboBoxEditVybraneKarty.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditVybraneKarty.NoUpAndDown = False
        Me.BCheckedComboBoxEditVybraneKarty.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditVybraneKarty.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditVybraneKarty.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEdit1.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditVybraneKarty.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditVybraneKarty.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItemVybraneKarty
        '
        Me.BLayoutControlItemVybraneKarty.Control = Me.BCheckedComboBoxEditVybraneKarty
        Me.BLayoutControlItemVybraneKarty.Location = New System.Drawing.Point(0, 96)
        Me.BLayoutControlItemVybraneKarty.Name = "BLayoutControlItemVybraneKarty"
        Me.BLayoutControlItemVybraneKarty.Size = New System.Drawing.Size(489, 24)
        resources.ApplyResources(Me.BLayoutControlItemVybraneKarty, "BLayoutControlItemVybraneKarty")
        Me.BLayoutControlItemVybraneKarty.TextSize = New System.Drawing.Size(112, 13)
        '
        'FormZmenaCienAKopia
        '
        resources.ApplyResources(Me, "$this")
        Me.CancelButton = Me.btnCancel
        Me.Controls.Add(Me.BLayoutControl1)
        Me.Name = "FormZmenaCienAKopia"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckedComboBoxEditkategoria2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditkategoria1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostPovodnyDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPlatnostPovodnyDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPovodnyPlatnostOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditPovodnyPlatnostOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPlatnostPovodny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZmenitPlatnostPovodneho.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVymazat.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditPlatnost.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditKopia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTovarSkupiny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditNaZakladeCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZaokruhlovanie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypVyberu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditTypZmeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditValue.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboBoxEditZachovatCeny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZaokruhlovanie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNaZakladeCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroupKopia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layZmenitPlatnostPovodneho, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPlatnostPovodny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPovodnyPlatnostOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPovodnyPlatnostDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BEmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemZachovatCeny, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditVybraneKarty.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemVybraneKarty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
End Namespace
