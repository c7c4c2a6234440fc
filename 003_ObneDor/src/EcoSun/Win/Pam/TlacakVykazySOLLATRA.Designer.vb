Namespace EcoSun.Win.Pam
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakVykazySOLLATRA
    Inherits TlacakEcoSun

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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim LookUpEditFunkcie2 As ObneDor.Fw.Win.LookUpEditFunkcie = New ObneDor.Fw.Win.LookUpEditFunkcie()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakVykazySOLLATRA))
        Me.BSimpleButtonGenerovatXML = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BGridLookUpEditSOLLATRA = New ObneDor.Fw.Win.bGridLookUpEditXno()
        Me.GridView6 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDDS = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCalcEditCisloPlatby = New ObneDor.Fw.Win.bCalcEdit()
        Me.LayoutControlItemCisloPlatby = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditTerminUhrady = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemTerminUhrady = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLookUpEditVyhotovil = New ObneDor.Fw.Win.bLookUpEditXno()
        Me.LCVykonal = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVyhotovil = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditMiesto = New ObneDor.Fw.Win.bTextEdit()
        Me.LayoutControlItemMiesto = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BDateEditVyhotovilDna = New ObneDor.Fw.Win.bDateEdit()
        Me.LayoutControlItemVyhotovilDna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupTlacVyber = New ObneDor.Fw.Win.bRadioGroup()
        Me.LayoutControlItemTlacVyber = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.BSimpleButtonRozpisPlatieb = New ObneDor.Fw.Win.bSimpleButton()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditSOLLATRA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditCisloPlatby.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemCisloPlatby, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminUhrady.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditTerminUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTerminUhrady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditVyhotovil.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LCVykonal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhotovil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemMiesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyhotovilDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditVyhotovilDna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVyhotovilDna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTlacVyber.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemTlacVyber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonRozpisPlatieb)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupTlacVyber)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditVyhotovilDna)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditMiesto)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditVyhotovil)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditTerminUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditCisloPlatby)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditSOLLATRA)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonGenerovatXML)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseDefaultDragAndDropRendering = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemDDS, Me.LayoutControlItemCisloPlatby, Me.LayoutControlItemTerminUhrady, Me.LayoutControlItemTlacVyber, Me.EmptySpaceItem3, Me.LayoutControlGroup2, Me.LayoutControlItem1, Me.LayoutControlItem6, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BSimpleButtonGenerovatXML
        '
        Me.BSimpleButtonGenerovatXML.Image = CType(resources.GetObject("BSimpleButtonGenerovatXML.Image"), System.Drawing.Image)
        Me.BSimpleButtonGenerovatXML.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        resources.ApplyResources(Me.BSimpleButtonGenerovatXML, "BSimpleButtonGenerovatXML")
        Me.BSimpleButtonGenerovatXML.Name = "BSimpleButtonGenerovatXML"
        Me.BSimpleButtonGenerovatXML.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BSimpleButtonGenerovatXML
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(194, 177)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(209, 32)
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'BGridLookUpEditSOLLATRA
        '
        Me.BGridLookUpEditSOLLATRA.DetailMember = Nothing
        resources.ApplyResources(Me.BGridLookUpEditSOLLATRA, "BGridLookUpEditSOLLATRA")
        Me.BGridLookUpEditSOLLATRA.EditValueObject = Nothing
        Me.BGridLookUpEditSOLLATRA.EnterMoveNextControl = True
        Me.BGridLookUpEditSOLLATRA.Funkcie = Nothing
        Me.BGridLookUpEditSOLLATRA.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditSOLLATRA.Name = "BGridLookUpEditSOLLATRA"
        Me.BGridLookUpEditSOLLATRA.NoUpAndDown = False
        Me.BGridLookUpEditSOLLATRA.ParentObject = Nothing
        Me.BGridLookUpEditSOLLATRA.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BGridLookUpEditSOLLATRA.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BGridLookUpEditSOLLATRA.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BGridLookUpEditSOLLATRA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BGridLookUpEditSOLLATRA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BGridLookUpEditSOLLATRA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BGridLookUpEditSOLLATRA.Properties.ImmediatePopup = True
        Me.BGridLookUpEditSOLLATRA.Properties.NullText = resources.GetString("BGridLookUpEditSOLLATRA.Properties.NullText")
        Me.BGridLookUpEditSOLLATRA.Properties.View = Me.GridView6
        Me.BGridLookUpEditSOLLATRA.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditSOLLATRA.VypniEditTlacitka = True
        Me.BGridLookUpEditSOLLATRA.VypniTriBodkyTlacitka = True
        Me.BGridLookUpEditSOLLATRA.ZapniPictureButtons = False
        '
        'GridView6
        '
        Me.GridView6.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView6.Name = "GridView6"
        Me.GridView6.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView6.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BGridLookUpEditSOLLATRA
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem1"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(601, 383)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(101, 13)
        '
        'LayoutControlItemDDS
        '
        Me.LayoutControlItemDDS.Control = Me.BGridLookUpEditSOLLATRA
        resources.ApplyResources(Me.LayoutControlItemDDS, "LayoutControlItemDDS")
        Me.LayoutControlItemDDS.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemDDS.Name = "LayoutControlItemDDS"
        Me.LayoutControlItemDDS.Size = New System.Drawing.Size(601, 30)
        Me.LayoutControlItemDDS.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDDS.TextSize = New System.Drawing.Size(178, 13)
        Me.LayoutControlItemDDS.TextToControlDistance = 5
        '
        'BCalcEditCisloPlatby
        '
        Me.BCalcEditCisloPlatby.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditCisloPlatby, "BCalcEditCisloPlatby")
        Me.BCalcEditCisloPlatby.Name = "BCalcEditCisloPlatby"
        Me.BCalcEditCisloPlatby.NezobrazovatNulu = False
        Me.BCalcEditCisloPlatby.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditCisloPlatby.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditCisloPlatby.StyleController = Me.BLayoutControl1
        Me.BCalcEditCisloPlatby.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItemCisloPlatby
        '
        Me.LayoutControlItemCisloPlatby.Control = Me.BCalcEditCisloPlatby
        resources.ApplyResources(Me.LayoutControlItemCisloPlatby, "LayoutControlItemCisloPlatby")
        Me.LayoutControlItemCisloPlatby.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemCisloPlatby.Name = "LayoutControlItemCisloPlatby"
        Me.LayoutControlItemCisloPlatby.Size = New System.Drawing.Size(284, 30)
        Me.LayoutControlItemCisloPlatby.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemCisloPlatby.TextSize = New System.Drawing.Size(148, 13)
        Me.LayoutControlItemCisloPlatby.TextToControlDistance = 5
        '
        'BDateEditTerminUhrady
        '
        resources.ApplyResources(Me.BDateEditTerminUhrady, "BDateEditTerminUhrady")
        Me.BDateEditTerminUhrady.EnterMoveNextControl = True
        Me.BDateEditTerminUhrady.HodnotaAutomatickyPamatat = False
        Me.BDateEditTerminUhrady.Name = "BDateEditTerminUhrady"
        Me.BDateEditTerminUhrady.NoUpAndDown = True
        Me.BDateEditTerminUhrady.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditTerminUhrady.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditTerminUhrady.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditTerminUhrady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditTerminUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminUhrady.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditTerminUhrady.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditTerminUhrady.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditTerminUhrady.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditTerminUhrady.Properties.Mask.EditMask = resources.GetString("BDateEditTerminUhrady.Properties.Mask.EditMask")
        Me.BDateEditTerminUhrady.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditTerminUhrady.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditTerminUhrady.Properties.NullDate = New Date(0)
        Me.BDateEditTerminUhrady.Properties.ShowWeekNumbers = True
        Me.BDateEditTerminUhrady.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemTerminUhrady
        '
        Me.LayoutControlItemTerminUhrady.Control = Me.BDateEditTerminUhrady
        resources.ApplyResources(Me.LayoutControlItemTerminUhrady, "LayoutControlItemTerminUhrady")
        Me.LayoutControlItemTerminUhrady.Location = New System.Drawing.Point(284, 30)
        Me.LayoutControlItemTerminUhrady.Name = "LayoutControlItemTerminUhrady"
        Me.LayoutControlItemTerminUhrady.Size = New System.Drawing.Size(317, 30)
        Me.LayoutControlItemTerminUhrady.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemTerminUhrady.TextSize = New System.Drawing.Size(120, 13)
        Me.LayoutControlItemTerminUhrady.TextToControlDistance = 5
        '
        'BLookUpEditVyhotovil
        '
        Me.BLookUpEditVyhotovil.DetailMember = Nothing
        Me.BLookUpEditVyhotovil.EditValueObject = Nothing
        Me.BLookUpEditVyhotovil.EnterMoveNextControl = True
        LookUpEditFunkcie2.LookUpEdit = Nothing
        Me.BLookUpEditVyhotovil.Funkcie = LookUpEditFunkcie2
        Me.BLookUpEditVyhotovil.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditVyhotovil, "BLookUpEditVyhotovil")
        Me.BLookUpEditVyhotovil.Name = "BLookUpEditVyhotovil"
        Me.BLookUpEditVyhotovil.NoUpAndDown = True
        Me.BLookUpEditVyhotovil.ParentObject = Nothing
        Me.BLookUpEditVyhotovil.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditVyhotovil.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BLookUpEditVyhotovil.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BLookUpEditVyhotovil.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditVyhotovil.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditVyhotovil.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditVyhotovil.Properties.NullText = resources.GetString("BLookUpEditVyhotovil.Properties.NullText")
        Me.BLookUpEditVyhotovil.StyleController = Me.BLayoutControl1
        Me.BLookUpEditVyhotovil.VypniEditTlacitka = True
        Me.BLookUpEditVyhotovil.VypniGridTlacitko = False
        Me.BLookUpEditVyhotovil.VypniTriBodkyTlacitka = False
        '
        'LCVykonal
        '
        Me.LCVykonal.Control = Me.BLookUpEditVyhotovil
        resources.ApplyResources(Me.LCVykonal, "LCVykonal")
        Me.LCVykonal.Location = New System.Drawing.Point(228, 30)
        Me.LCVykonal.Name = "LCVykonal"
        Me.LCVykonal.Size = New System.Drawing.Size(290, 30)
        Me.LCVykonal.TextSize = New System.Drawing.Size(97, 13)
        '
        'LayoutControlItemVyhotovil
        '
        Me.LayoutControlItemVyhotovil.Control = Me.BLookUpEditVyhotovil
        resources.ApplyResources(Me.LayoutControlItemVyhotovil, "LayoutControlItemVyhotovil")
        Me.LayoutControlItemVyhotovil.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItemVyhotovil.Name = "LayoutControlItemVyhotovil"
        Me.LayoutControlItemVyhotovil.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItemVyhotovil.TextSize = New System.Drawing.Size(44, 13)
        '
        'BTextEditMiesto
        '
        Me.BTextEditMiesto.EnterMoveNextControl = True
        Me.BTextEditMiesto.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BTextEditMiesto, "BTextEditMiesto")
        Me.BTextEditMiesto.Name = "BTextEditMiesto"
        Me.BTextEditMiesto.NoUpAndDown = True
        Me.BTextEditMiesto.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BTextEditMiesto.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BTextEditMiesto.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BTextEditMiesto.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemMiesto
        '
        Me.LayoutControlItemMiesto.Control = Me.BTextEditMiesto
        resources.ApplyResources(Me.LayoutControlItemMiesto, "LayoutControlItemMiesto")
        Me.LayoutControlItemMiesto.Location = New System.Drawing.Point(281, 0)
        Me.LayoutControlItemMiesto.Name = "LayoutControlItemMiesto"
        Me.LayoutControlItemMiesto.Size = New System.Drawing.Size(314, 30)
        Me.LayoutControlItemMiesto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemMiesto.TextSize = New System.Drawing.Size(31, 13)
        Me.LayoutControlItemMiesto.TextToControlDistance = 5
        '
        'BDateEditVyhotovilDna
        '
        resources.ApplyResources(Me.BDateEditVyhotovilDna, "BDateEditVyhotovilDna")
        Me.BDateEditVyhotovilDna.EnterMoveNextControl = True
        Me.BDateEditVyhotovilDna.HodnotaAutomatickyPamatat = False
        Me.BDateEditVyhotovilDna.Name = "BDateEditVyhotovilDna"
        Me.BDateEditVyhotovilDna.NoUpAndDown = True
        Me.BDateEditVyhotovilDna.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditVyhotovilDna.Properties.AppearanceDisabled.ForeColor = CType(resources.GetObject("BDateEditVyhotovilDna.Properties.AppearanceDisabled.ForeColor"), System.Drawing.Color)
        Me.BDateEditVyhotovilDna.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditVyhotovilDna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVyhotovilDna.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVyhotovilDna.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditVyhotovilDna.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditVyhotovilDna.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditVyhotovilDna.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.BDateEditVyhotovilDna.Properties.Mask.EditMask = resources.GetString("BDateEditVyhotovilDna.Properties.Mask.EditMask")
        Me.BDateEditVyhotovilDna.Properties.Mask.MaskType = CType(resources.GetObject("BDateEditVyhotovilDna.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditVyhotovilDna.Properties.NullDate = New Date(0)
        Me.BDateEditVyhotovilDna.Properties.ShowWeekNumbers = True
        Me.BDateEditVyhotovilDna.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemVyhotovilDna
        '
        Me.LayoutControlItemVyhotovilDna.Control = Me.BDateEditVyhotovilDna
        resources.ApplyResources(Me.LayoutControlItemVyhotovilDna, "LayoutControlItemVyhotovilDna")
        Me.LayoutControlItemVyhotovilDna.Location = New System.Drawing.Point(0, 30)
        Me.LayoutControlItemVyhotovilDna.Name = "LayoutControlItemVyhotovilDna"
        Me.LayoutControlItemVyhotovilDna.Size = New System.Drawing.Size(281, 30)
        Me.LayoutControlItemVyhotovilDna.TextSize = New System.Drawing.Size(44, 13)
        '
        'BRadioGroupTlacVyber
        '
        Me.BRadioGroupTlacVyber.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BRadioGroupTlacVyber, "BRadioGroupTlacVyber")
        Me.BRadioGroupTlacVyber.Name = "BRadioGroupTlacVyber"
        Me.BRadioGroupTlacVyber.Properties.Appearance.BackColor = CType(resources.GetObject("BRadioGroupTlacVyber.Properties.Appearance.BackColor"), System.Drawing.Color)
        Me.BRadioGroupTlacVyber.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTlacVyber.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTlacVyber.Properties.Columns = 2
        Me.BRadioGroupTlacVyber.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTlacVyber.Properties.Items"), resources.GetString("BRadioGroupTlacVyber.Properties.Items1")), New DevExpress.XtraEditors.Controls.RadioGroupItem(resources.GetObject("BRadioGroupTlacVyber.Properties.Items2"), resources.GetString("BRadioGroupTlacVyber.Properties.Items3"))})
        Me.BRadioGroupTlacVyber.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItemTlacVyber
        '
        Me.LayoutControlItemTlacVyber.Control = Me.BRadioGroupTlacVyber
        resources.ApplyResources(Me.LayoutControlItemTlacVyber, "LayoutControlItemTlacVyber")
        Me.LayoutControlItemTlacVyber.Location = New System.Drawing.Point(0, 144)
        Me.LayoutControlItemTlacVyber.Name = "LayoutControlItemTlacVyber"
        Me.LayoutControlItemTlacVyber.Size = New System.Drawing.Size(601, 33)
        Me.LayoutControlItemTlacVyber.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemTlacVyber.TextSize = New System.Drawing.Size(150, 20)
        Me.LayoutControlItemTlacVyber.TextToControlDistance = 5
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem3, "EmptySpaceItem3")
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 209)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(601, 174)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(281, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(314, 30)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AppearanceGroup.Font = CType(resources.GetObject("LayoutControlGroup2.AppearanceGroup.Font"), System.Drawing.Font)
        Me.LayoutControlGroup2.AppearanceGroup.Options.UseFont = True
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItemVyhotovil, Me.LayoutControlItemMiesto, Me.LayoutControlItemVyhotovilDna, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(601, 84)
        '
        'BSimpleButtonRozpisPlatieb
        '
        Me.BSimpleButtonRozpisPlatieb.Image = CType(resources.GetObject("BSimpleButtonRozpisPlatieb.Image"), System.Drawing.Image)
        resources.ApplyResources(Me.BSimpleButtonRozpisPlatieb, "BSimpleButtonRozpisPlatieb")
        Me.BSimpleButtonRozpisPlatieb.Name = "BSimpleButtonRozpisPlatieb"
        Me.BSimpleButtonRozpisPlatieb.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BSimpleButtonRozpisPlatieb
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 177)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(194, 32)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(403, 177)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(198, 32)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'TlacakVykazySOLLATRA
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakVykazySOLLATRA"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditSOLLATRA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditCisloPlatby.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemCisloPlatby, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminUhrady.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditTerminUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTerminUhrady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditVyhotovil.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LCVykonal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhotovil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditMiesto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemMiesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyhotovilDna.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditVyhotovilDna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVyhotovilDna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTlacVyber.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemTlacVyber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BSimpleButtonGenerovatXML As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents BGridLookUpEditSOLLATRA As Fw.Win.bGridLookUpEditXno
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItemDDS As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditCisloPlatby As Fw.Win.bCalcEdit
    Friend WithEvents LayoutControlItemCisloPlatby As Fw.Win.bLayoutControlItem
    Friend WithEvents BDateEditTerminUhrady As Fw.Win.bDateEdit
    Friend WithEvents LayoutControlItemTerminUhrady As Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupTlacVyber As Fw.Win.bRadioGroup
    Friend WithEvents BDateEditVyhotovilDna As Fw.Win.bDateEdit
    Friend WithEvents BTextEditMiesto As Fw.Win.bTextEdit
    Friend WithEvents BLookUpEditVyhotovil As Fw.Win.bLookUpEditXno
    Friend WithEvents LayoutControlItemVyhotovil As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemMiesto As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVyhotovilDna As Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemTlacVyber As Fw.Win.bLayoutControlItem
    Friend WithEvents LCVykonal As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonRozpisPlatieb As Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As Fw.Win.bEmptySpaceItem
End Class
End Namespace
