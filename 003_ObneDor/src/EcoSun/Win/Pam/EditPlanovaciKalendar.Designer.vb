Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EditPlanovaciKalendar
    Inherits ObneDor.Fw.Win._frmEditDetail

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EditPlanovaciKalendar))
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BCalcEditPocetDniCyklu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BTimeEditZaciatokPrestDenna = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokPrestNocna = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokPrestPoobedna = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokPrestRanna = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokDenna = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokNocna = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokPoobedna = New ObneDor.Fw.Win.bTimeEdit()
        Me.BTimeEditZaciatokRanna = New ObneDor.Fw.Win.bTimeEdit()
        Me.BSimpleButtonGenerovatSviatky = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditGenerovatDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BCheckEditNepretrzitaPracDoba = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButtonGenerovatSmeny = New ObneDor.Fw.Win.bSimpleButton()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.UPanelKalendar1 = New ObneDor.EcoSun.Win.Pam.uPanelKalendarPam()
        Me.RepositoryItemAppointmentResource1 = New DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource()
        Me.BTextEditPopis = New ObneDor.Fw.Win.bTextEdit()
        Me.BLayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItemPopis = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTabbedGroup1 = New ObneDor.Fw.Win.bTabbedGroup()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCalcEditPocetDniCyklu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokPrestDenna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokPrestNocna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokPrestPoobedna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokPrestRanna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokDenna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokNocna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokPoobedna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTimeEditZaciatokRanna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditGenerovatDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditGenerovatDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditNepretrzitaPracDoba.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarButtonItemNovy
        '
        Me.BarButtonItemNovy.ImageOptions.Image = CType(resources.GetObject("BarButtonItemNovy.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarButtonItemUlozZavri
        '
        Me.BarButtonItemUlozZavri.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUlozZavri.ImageOptions.Image"), System.Drawing.Image)
        '
        'UcStyriEditTlacitka1
        '
        resources.ApplyResources(Me.UcStyriEditTlacitka1, "UcStyriEditTlacitka1")
        '
        'BarButtonItemStromObjektu
        '
        Me.BarButtonItemStromObjektu.ImageOptions.Image = CType(resources.GetObject("BarButtonItemStromObjektu.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarHlavny
        '
        Me.BarHlavny.OptionsBar.AllowQuickCustomization = False
        Me.BarHlavny.OptionsBar.DisableClose = True
        Me.BarHlavny.OptionsBar.DisableCustomization = True
        Me.BarHlavny.OptionsBar.DrawDragBorder = False
        Me.BarHlavny.OptionsBar.UseWholeRow = True
        '
        'BarButtonItemTlacUni
        '
        Me.BarButtonItemTlacUni.ImageOptions.Image = CType(resources.GetObject("BarButtonItemTlacUni.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarSubItemFnc
        '
        Me.BarSubItemFnc.ImageOptions.Image = CType(resources.GetObject("BarSubItemFnc.ImageOptions.Image"), System.Drawing.Image)
        '
        'BarStaticItemNadpis
        '
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontSizeDelta"), Integer)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta = CType(resources.GetObject("BarStaticItemNadpis.ItemAppearance.Normal.FontStyleDelta"), System.Drawing.FontStyle)
        Me.BarStaticItemNadpis.ItemAppearance.Normal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseFont = True
        Me.BarStaticItemNadpis.ItemAppearance.Normal.Options.UseForeColor = True
        '
        'BarButtonItemUloz
        '
        Me.BarButtonItemUloz.ImageOptions.Image = CType(resources.GetObject("BarButtonItemUloz.ImageOptions.Image"), System.Drawing.Image)
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        resources.ApplyResources(Me.barDockControlTop, "barDockControlTop")
        Me.barDockControlTop.Manager = Nothing
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditPocetDniCyklu)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokPrestDenna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokPrestNocna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokPrestPoobedna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokPrestRanna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokDenna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokNocna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokPoobedna)
        Me.BLayoutControl1.Controls.Add(Me.BTimeEditZaciatokRanna)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerovatSviatky)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditGenerovatDo)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditNepretrzitaPracDoba)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerovatSmeny)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.UPanelKalendar1)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditPopis)
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        Me.BLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem9})
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1246, 350, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'BCalcEditPocetDniCyklu
        '
        Me.BCalcEditPocetDniCyklu.EnterIndex = 0
        Me.BCalcEditPocetDniCyklu.EnterStop = False
        Me.BCalcEditPocetDniCyklu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditPocetDniCyklu, "BCalcEditPocetDniCyklu")
        Me.BCalcEditPocetDniCyklu.MenuManager = Me.BarManagerEdit
        Me.BCalcEditPocetDniCyklu.Name = "BCalcEditPocetDniCyklu"
        Me.BCalcEditPocetDniCyklu.NemenitDisabledColor = False
        Me.BCalcEditPocetDniCyklu.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetDniCyklu.NezobrazovatNulu = False
        Me.BCalcEditPocetDniCyklu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditPocetDniCyklu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditPocetDniCyklu.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetDniCyklu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BTimeEditZaciatokPrestDenna
        '
        resources.ApplyResources(Me.BTimeEditZaciatokPrestDenna, "BTimeEditZaciatokPrestDenna")
        Me.BTimeEditZaciatokPrestDenna.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatokPrestDenna.Name = "BTimeEditZaciatokPrestDenna"
        Me.BTimeEditZaciatokPrestDenna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokPrestDenna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokPrestDenna.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokPrestNocna
        '
        resources.ApplyResources(Me.BTimeEditZaciatokPrestNocna, "BTimeEditZaciatokPrestNocna")
        Me.BTimeEditZaciatokPrestNocna.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatokPrestNocna.Name = "BTimeEditZaciatokPrestNocna"
        Me.BTimeEditZaciatokPrestNocna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokPrestNocna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokPrestNocna.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokPrestPoobedna
        '
        resources.ApplyResources(Me.BTimeEditZaciatokPrestPoobedna, "BTimeEditZaciatokPrestPoobedna")
        Me.BTimeEditZaciatokPrestPoobedna.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatokPrestPoobedna.Name = "BTimeEditZaciatokPrestPoobedna"
        Me.BTimeEditZaciatokPrestPoobedna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokPrestPoobedna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokPrestPoobedna.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokPrestRanna
        '
        resources.ApplyResources(Me.BTimeEditZaciatokPrestRanna, "BTimeEditZaciatokPrestRanna")
        Me.BTimeEditZaciatokPrestRanna.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatokPrestRanna.Name = "BTimeEditZaciatokPrestRanna"
        Me.BTimeEditZaciatokPrestRanna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokPrestRanna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokPrestRanna.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokDenna
        '
        resources.ApplyResources(Me.BTimeEditZaciatokDenna, "BTimeEditZaciatokDenna")
        Me.BTimeEditZaciatokDenna.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatokDenna.Name = "BTimeEditZaciatokDenna"
        Me.BTimeEditZaciatokDenna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokDenna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokDenna.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokNocna
        '
        resources.ApplyResources(Me.BTimeEditZaciatokNocna, "BTimeEditZaciatokNocna")
        Me.BTimeEditZaciatokNocna.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatokNocna.Name = "BTimeEditZaciatokNocna"
        Me.BTimeEditZaciatokNocna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokNocna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokNocna.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokPoobedna
        '
        resources.ApplyResources(Me.BTimeEditZaciatokPoobedna, "BTimeEditZaciatokPoobedna")
        Me.BTimeEditZaciatokPoobedna.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatokPoobedna.Name = "BTimeEditZaciatokPoobedna"
        Me.BTimeEditZaciatokPoobedna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokPoobedna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokPoobedna.StyleController = Me.BLayoutControl1
        '
        'BTimeEditZaciatokRanna
        '
        resources.ApplyResources(Me.BTimeEditZaciatokRanna, "BTimeEditZaciatokRanna")
        Me.BTimeEditZaciatokRanna.MenuManager = Me.BarManagerEdit
        Me.BTimeEditZaciatokRanna.Name = "BTimeEditZaciatokRanna"
        Me.BTimeEditZaciatokRanna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BTimeEditZaciatokRanna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BTimeEditZaciatokRanna.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonGenerovatSviatky
        '
        Me.BSimpleButtonGenerovatSviatky.Appearance.Font = CType(resources.GetObject("BSimpleButtonGenerovatSviatky.Appearance.Font"), System.Drawing.Font)
        Me.BSimpleButtonGenerovatSviatky.Appearance.Options.UseFont = True
        Me.BSimpleButtonGenerovatSviatky.EnterIndex = 0
        Me.BSimpleButtonGenerovatSviatky.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovatSviatky.EnterStop = False
        Me.BSimpleButtonGenerovatSviatky.ImageOptions.Image = My.Resources.Resources.calendar_bookmark
        resources.ApplyResources(Me.BSimpleButtonGenerovatSviatky, "BSimpleButtonGenerovatSviatky")
        Me.BSimpleButtonGenerovatSviatky.Name = "BSimpleButtonGenerovatSviatky"
        Me.BSimpleButtonGenerovatSviatky.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovatSviatky.StyleController = Me.BLayoutControl1
        '
        'BDateEditGenerovatDo
        '
        resources.ApplyResources(Me.BDateEditGenerovatDo, "BDateEditGenerovatDo")
        Me.BDateEditGenerovatDo.EnterIndex = 0
        Me.BDateEditGenerovatDo.EnterMoveNextControl = True
        Me.BDateEditGenerovatDo.EnterStop = False
        Me.BDateEditGenerovatDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditGenerovatDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditGenerovatDo.Name = "BDateEditGenerovatDo"
        Me.BDateEditGenerovatDo.NoUpAndDown = True
        Me.BDateEditGenerovatDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditGenerovatDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditGenerovatDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditGenerovatDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditGenerovatDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditGenerovatDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditGenerovatDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditGenerovatDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditGenerovatDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditGenerovatDo.Properties.Mask.EditMask = resources.GetString("BDateEditGenerovatDo.Properties.Mask.EditMask")
        Me.BDateEditGenerovatDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditGenerovatDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditGenerovatDo.Properties.ShowWeekNumbers = True
        Me.BDateEditGenerovatDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditGenerovatDo.StyleController = Me.BLayoutControl1
        '
        'BCheckEditNepretrzitaPracDoba
        '
        Me.BCheckEditNepretrzitaPracDoba.EnterIndex = 0
        Me.BCheckEditNepretrzitaPracDoba.EnterMoveNextControl = True
        Me.BCheckEditNepretrzitaPracDoba.EnterStop = False
        Me.BCheckEditNepretrzitaPracDoba.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditNepretrzitaPracDoba, "BCheckEditNepretrzitaPracDoba")
        Me.BCheckEditNepretrzitaPracDoba.MenuManager = Me.BarManagerEdit
        Me.BCheckEditNepretrzitaPracDoba.Name = "BCheckEditNepretrzitaPracDoba"
        Me.BCheckEditNepretrzitaPracDoba.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditNepretrzitaPracDoba.Properties.Caption = resources.GetString("BCheckEditNepretrzitaPracDoba.Properties.Caption")
        Me.BCheckEditNepretrzitaPracDoba.StyleController = Me.BLayoutControl1
        '
        'BSimpleButtonGenerovatSmeny
        '
        Me.BSimpleButtonGenerovatSmeny.Appearance.Font = CType(resources.GetObject("BSimpleButtonGenerovatSmeny.Appearance.Font"), System.Drawing.Font)
        Me.BSimpleButtonGenerovatSmeny.Appearance.Options.UseFont = True
        Me.BSimpleButtonGenerovatSmeny.EnterIndex = 0
        Me.BSimpleButtonGenerovatSmeny.EnterMoveNextControl = False
        Me.BSimpleButtonGenerovatSmeny.EnterStop = False
        Me.BSimpleButtonGenerovatSmeny.ImageOptions.Image = My.Resources.Resources.calendar_execute
        resources.ApplyResources(Me.BSimpleButtonGenerovatSmeny, "BSimpleButtonGenerovatSmeny")
        Me.BSimpleButtonGenerovatSmeny.Name = "BSimpleButtonGenerovatSmeny"
        Me.BSimpleButtonGenerovatSmeny.PaintDisabledAsEnabled = False
        Me.BSimpleButtonGenerovatSmeny.StyleController = Me.BLayoutControl1
        '
        'BDateEditDo
        '
        resources.ApplyResources(Me.BDateEditDo, "BDateEditDo")
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterMoveNextControl = True
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = False
        Me.BDateEditDo.MenuManager = Me.BarManagerEdit
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDo.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDo.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDo.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditDo.Properties.Mask.EditMask = resources.GetString("BDateEditDo.Properties.Mask.EditMask")
        Me.BDateEditDo.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditDo.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDo.Properties.ShowWeekNumbers = True
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        '
        'BDateEditOd
        '
        resources.ApplyResources(Me.BDateEditOd, "BDateEditOd")
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterMoveNextControl = True
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = False
        Me.BDateEditOd.MenuManager = Me.BarManagerEdit
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditOd.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOd.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditOd.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditOd.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditOd.Properties.Mask.EditMask = resources.GetString("BDateEditOd.Properties.Mask.EditMask")
        Me.BDateEditOd.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditOd.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditOd.Properties.ShowWeekNumbers = True
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        '
        'UPanelKalendar1
        '
        Me.UPanelKalendar1.LayoutNacitany = False
        resources.ApplyResources(Me.UPanelKalendar1, "UPanelKalendar1")
        Me.UPanelKalendar1.Name = "UPanelKalendar1"
        Me.UPanelKalendar1.NazovPracovnehoPrvku = Nothing
        Me.UPanelKalendar1.NechcemNacitavatPohlady = True
        Me.UPanelKalendar1.oAplikaciaData = Nothing
        Me.UPanelKalendar1.oAplikaciaWin = Nothing
        Me.UPanelKalendar1.RepositoryItemAppointmentResource1 = Me.RepositoryItemAppointmentResource1
        Me.UPanelKalendar1.ToolBarCasZobrazit = True
        '
        'RepositoryItemAppointmentResource1
        '
        resources.ApplyResources(Me.RepositoryItemAppointmentResource1, "RepositoryItemAppointmentResource1")
        Me.RepositoryItemAppointmentResource1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("RepositoryItemAppointmentResource1.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.RepositoryItemAppointmentResource1.Name = "RepositoryItemAppointmentResource1"
        '
        'BTextEditPopis
        '
        Me.BTextEditPopis.EnterIndex = 0
        Me.BTextEditPopis.EnterMoveNextControl = True
        Me.BTextEditPopis.EnterStop = False
        Me.BTextEditPopis.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditPopis, "BTextEditPopis")
        Me.BTextEditPopis.MenuManager = Me.BarManagerEdit
        Me.BTextEditPopis.Name = "BTextEditPopis"
        Me.BTextEditPopis.NoUpAndDown = True
        Me.BTextEditPopis.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditPopis.ReadOnlyKeepNormalColors = True
        Me.BTextEditPopis.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem9
        '
        Me.BLayoutControlItem9.Control = Me.BCalcEditPocetDniCyklu
        Me.BLayoutControlItem9.Location = New System.Drawing.Point(582, 0)
        Me.BLayoutControlItem9.Name = "BLayoutControlItem9"
        Me.BLayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.BLayoutControlItem9.Size = New System.Drawing.Size(167, 24)
        resources.ApplyResources(Me.BLayoutControlItem9, "BLayoutControlItem9")
        Me.BLayoutControlItem9.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlGroup1
        '
        resources.ApplyResources(Me.LayoutControlGroup1, "LayoutControlGroup1")
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemPopis, Me.LayoutControlItem1, Me.BTabbedGroup1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(784, 537)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItemPopis
        '
        Me.LayoutControlItemPopis.Control = Me.BTextEditPopis
        resources.ApplyResources(Me.LayoutControlItemPopis, "LayoutControlItemPopis")
        Me.LayoutControlItemPopis.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemPopis.Name = "LayoutControlItemPopis"
        Me.LayoutControlItemPopis.Size = New System.Drawing.Size(784, 30)
        Me.LayoutControlItemPopis.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UPanelKalendar1
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(784, 382)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'BTabbedGroup1
        '
        Me.BTabbedGroup1.Location = New System.Drawing.Point(0, 30)
        Me.BTabbedGroup1.Name = "BTabbedGroup1"
        Me.BTabbedGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.BTabbedGroup1.Size = New System.Drawing.Size(784, 125)
        Me.BTabbedGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.BLayoutControlGroup1})
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.EmptySpaceItem2, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.EmptySpaceItem6, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(780, 98)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BDateEditOd
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BDateEditDo
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(318, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 2, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(267, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(105, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(110, 30)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(169, 50)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButtonGenerovatSmeny
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(169, 48)
        Me.LayoutControlItem4.MaxSize = New System.Drawing.Size(220, 50)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(220, 50)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(220, 50)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(591, 48)
        Me.EmptySpaceItem2.MinSize = New System.Drawing.Size(110, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(189, 50)
        Me.EmptySpaceItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BCheckEditNepretrzitaPracDoba
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(318, 24)
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BDateEditGenerovatDo
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(318, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(267, 24)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(105, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BSimpleButtonGenerovatSviatky
        Me.LayoutControlItem7.Location = New System.Drawing.Point(389, 48)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(202, 50)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(202, 50)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(202, 50)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(585, 24)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(195, 24)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(585, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(195, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlGroup1
        '
        Me.BLayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.BLayoutControlItem1, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem4, Me.EmptySpaceItem4, Me.EmptySpaceItem5, Me.BLayoutControlItem5, Me.BLayoutControlItem6, Me.BLayoutControlItem7, Me.BLayoutControlItem8})
        Me.BLayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlGroup1.Name = "BLayoutControlGroup1"
        Me.BLayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.BLayoutControlGroup1.Size = New System.Drawing.Size(780, 98)
        resources.ApplyResources(Me.BLayoutControlGroup1, "BLayoutControlGroup1")
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BTimeEditZaciatokRanna
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(216, 24)
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(150, 20)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BTimeEditZaciatokPoobedna
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(216, 24)
        resources.ApplyResources(Me.BLayoutControlItem2, "BLayoutControlItem2")
        Me.BLayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(150, 20)
        Me.BLayoutControlItem2.TextToControlDistance = 5
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.BTimeEditZaciatokNocna
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(0, 48)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(216, 24)
        resources.ApplyResources(Me.BLayoutControlItem3, "BLayoutControlItem3")
        Me.BLayoutControlItem3.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(150, 20)
        Me.BLayoutControlItem3.TextToControlDistance = 5
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BTimeEditZaciatokDenna
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(216, 26)
        resources.ApplyResources(Me.BLayoutControlItem4, "BLayoutControlItem4")
        Me.BLayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(150, 20)
        Me.BLayoutControlItem4.TextToControlDistance = 5
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(216, 0)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(12, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(12, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(12, 98)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(480, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(300, 98)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BTimeEditZaciatokPrestRanna
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(228, 0)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(252, 24)
        resources.ApplyResources(Me.BLayoutControlItem5, "BLayoutControlItem5")
        Me.BLayoutControlItem5.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem5.TextSize = New System.Drawing.Size(170, 20)
        Me.BLayoutControlItem5.TextToControlDistance = 5
        '
        'BLayoutControlItem6
        '
        Me.BLayoutControlItem6.Control = Me.BTimeEditZaciatokPrestPoobedna
        Me.BLayoutControlItem6.Location = New System.Drawing.Point(228, 24)
        Me.BLayoutControlItem6.Name = "BLayoutControlItem6"
        Me.BLayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem6.Size = New System.Drawing.Size(252, 24)
        resources.ApplyResources(Me.BLayoutControlItem6, "BLayoutControlItem6")
        Me.BLayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem6.TextSize = New System.Drawing.Size(170, 20)
        Me.BLayoutControlItem6.TextToControlDistance = 5
        '
        'BLayoutControlItem7
        '
        Me.BLayoutControlItem7.Control = Me.BTimeEditZaciatokPrestNocna
        Me.BLayoutControlItem7.Location = New System.Drawing.Point(228, 48)
        Me.BLayoutControlItem7.Name = "BLayoutControlItem7"
        Me.BLayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem7.Size = New System.Drawing.Size(252, 24)
        resources.ApplyResources(Me.BLayoutControlItem7, "BLayoutControlItem7")
        Me.BLayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem7.TextSize = New System.Drawing.Size(170, 20)
        Me.BLayoutControlItem7.TextToControlDistance = 5
        '
        'BLayoutControlItem8
        '
        Me.BLayoutControlItem8.Control = Me.BTimeEditZaciatokPrestDenna
        Me.BLayoutControlItem8.Location = New System.Drawing.Point(228, 72)
        Me.BLayoutControlItem8.Name = "BLayoutControlItem8"
        Me.BLayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem8.Size = New System.Drawing.Size(252, 26)
        resources.ApplyResources(Me.BLayoutControlItem8, "BLayoutControlItem8")
        Me.BLayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlItem8.TextSize = New System.Drawing.Size(170, 20)
        Me.BLayoutControlItem8.TextToControlDistance = 5
        '
        'EditPlanovaciKalendar
        '
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.BLayoutControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("EditPlanovaciKalendar.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EditPlanovaciKalendar"
        Me.Controls.SetChildIndex(Me.BLayoutControl1, 0)
        Me.Controls.SetChildIndex(Me.UcStyriEditTlacitka1, 0)
        CType(Me.BarManagerEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCalcEditPocetDniCyklu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokPrestDenna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokPrestNocna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokPrestPoobedna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokPrestRanna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokDenna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokNocna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokPoobedna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTimeEditZaciatokRanna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditGenerovatDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditGenerovatDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditNepretrzitaPracDoba.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemAppointmentResource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditPopis.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemPopis, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTabbedGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents UPanelKalendar1 As uPanelKalendarPam
    Private WithEvents RepositoryItemAppointmentResource1 As DevExpress.XtraScheduler.UI.RepositoryItemAppointmentResource
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlItemPopis As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BSimpleButtonGenerovatSmeny As Fw.Win.bSimpleButton
    Friend WithEvents BDateEditDo As Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As Fw.Win.bDateEdit
    Friend WithEvents BDateEditGenerovatDo As Fw.Win.bDateEdit
    Friend WithEvents BCheckEditNepretrzitaPracDoba As Fw.Win.bCheckEdit
    Friend WithEvents BSimpleButtonGenerovatSviatky As Fw.Win.bSimpleButton
    Friend WithEvents BTimeEditZaciatokRanna As Fw.Win.bTimeEdit
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BTimeEditZaciatokPrestDenna As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatokPrestNocna As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatokPrestPoobedna As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatokPrestRanna As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatokDenna As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatokNocna As Fw.Win.bTimeEdit
    Friend WithEvents BTimeEditZaciatokPoobedna As Fw.Win.bTimeEdit
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditPocetDniCyklu As Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
