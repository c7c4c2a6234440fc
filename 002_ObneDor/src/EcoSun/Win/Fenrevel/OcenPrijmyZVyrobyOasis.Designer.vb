Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OcenPrijmyZVyrobyOasis
    Inherits ObneDor.Fw.Win.bXtraFormParam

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
        Me.BCheckEditIbaNulove = New ObneDor.Fw.Win.bCheckEdit()
        Me.BRadioGroupRozsah = New ObneDor.Fw.Win.bRadioGroup()
        Me.BSimpleButtonPredkont = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButtonKoniec = New ObneDor.Fw.Win.bSimpleButton()
        Me.BLookUpEditXpcTypDokladu = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BGridLookUpEditObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlIbaNulove = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDateOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemDateDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem6 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleLabelItem1 = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BCheckEditIbaNulove.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlIbaNulove, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemDateDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditIbaNulove)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupRozsah)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPredkont)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonKoniec)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXpcTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditObdobie)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.LayoutVersion = "2"
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(616, 197, 298, 394)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(498, 248)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BCheckEditIbaNulove
        '
        Me.BCheckEditIbaNulove.EnterIndex = 0
        Me.BCheckEditIbaNulove.EnterStop = False
        Me.BCheckEditIbaNulove.HodnotaAutomatickyPamatat = False
        Me.BCheckEditIbaNulove.Location = New System.Drawing.Point(12, 165)
        Me.BCheckEditIbaNulove.Name = "BCheckEditIbaNulove"
        Me.BCheckEditIbaNulove.Properties.Caption = "Oceniť iba položky s nulovými cenami"
        Me.BCheckEditIbaNulove.Size = New System.Drawing.Size(474, 20)
        Me.BCheckEditIbaNulove.StyleController = Me.BLayoutControl1
        Me.BCheckEditIbaNulove.TabIndex = 19
        '
        'BRadioGroupRozsah
        '
        Me.BRadioGroupRozsah.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupRozsah.Location = New System.Drawing.Point(12, 12)
        Me.BRadioGroupRozsah.Name = "BRadioGroupRozsah"
        Me.BRadioGroupRozsah.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupRozsah.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupRozsah.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupRozsah.Properties.Columns = 1
        Me.BRadioGroupRozsah.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Obdobie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "OznX"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "OznV"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "RozsDat"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "AllDokl")})
        Me.BRadioGroupRozsah.Size = New System.Drawing.Size(147, 125)
        Me.BRadioGroupRozsah.StyleController = Me.BLayoutControl1
        Me.BRadioGroupRozsah.TabIndex = 18
        '
        'BSimpleButtonPredkont
        '
        Me.BSimpleButtonPredkont.EnterIndex = 0
        Me.BSimpleButtonPredkont.EnterMoveNextControl = False
        Me.BSimpleButtonPredkont.EnterStop = False
        Me.BSimpleButtonPredkont.ImageOptions.Image = My.Resources.Resources.apply_16x16
        Me.BSimpleButtonPredkont.Location = New System.Drawing.Point(251, 214)
        Me.BSimpleButtonPredkont.Name = "BSimpleButtonPredkont"
        Me.BSimpleButtonPredkont.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPredkont.Size = New System.Drawing.Size(115, 22)
        Me.BSimpleButtonPredkont.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonPredkont.TabIndex = 6
        Me.BSimpleButtonPredkont.Text = "Oceniť"
        '
        'BSimpleButtonKoniec
        '
        Me.BSimpleButtonKoniec.CausesValidation = False
        Me.BSimpleButtonKoniec.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButtonKoniec.EnterIndex = 0
        Me.BSimpleButtonKoniec.EnterMoveNextControl = False
        Me.BSimpleButtonKoniec.EnterStop = False
        Me.BSimpleButtonKoniec.ImageOptions.Image = My.Resources.Resources.cancel_16x16
        Me.BSimpleButtonKoniec.Location = New System.Drawing.Point(370, 214)
        Me.BSimpleButtonKoniec.Name = "BSimpleButtonKoniec"
        Me.BSimpleButtonKoniec.PaintDisabledAsEnabled = False
        Me.BSimpleButtonKoniec.Size = New System.Drawing.Size(116, 22)
        Me.BSimpleButtonKoniec.StyleController = Me.BLayoutControl1
        Me.BSimpleButtonKoniec.TabIndex = 7
        Me.BSimpleButtonKoniec.Text = "Koniec"
        '
        'BLookUpEditXpcTypDokladu
        '
        Me.BLookUpEditXpcTypDokladu.DajLenPrezeranie = False
        Me.BLookUpEditXpcTypDokladu.EditValueObject = Nothing
        Me.BLookUpEditXpcTypDokladu.EnterIndex = 0
        Me.BLookUpEditXpcTypDokladu.EnterStop = False
        Me.BLookUpEditXpcTypDokladu.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditXpcTypDokladu.Location = New System.Drawing.Point(93, 141)
        Me.BLookUpEditXpcTypDokladu.Name = "BLookUpEditXpcTypDokladu"
        Me.BLookUpEditXpcTypDokladu.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXpcTypDokladu.NoUpAndDown = True
        Me.BLookUpEditXpcTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditXpcTypDokladu.Size = New System.Drawing.Size(393, 20)
        Me.BLookUpEditXpcTypDokladu.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXpcTypDokladu.TabIndex = 10
        Me.BLookUpEditXpcTypDokladu.VypniTriBodkyTlacitka = True
        '
        'BDateEditOd
        '
        Me.BDateEditOd.CausesValidation = False
        Me.BDateEditOd.EditValue = New Date(2016, 1, 19, 14, 25, 52, 0)
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(163, 90)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(104, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 4
        '
        'BDateEditDo
        '
        Me.BDateEditDo.CausesValidation = False
        Me.BDateEditDo.EditValue = New Date(2016, 1, 19, 14, 25, 52, 0)
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(296, 90)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(95, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 4
        '
        'BGridLookUpEditObdobie
        '
        Me.BGridLookUpEditObdobie.DajLenPrezeranie = False
        Me.BGridLookUpEditObdobie.EditValueObject = Nothing
        Me.BGridLookUpEditObdobie.EnterIndex = 0
        Me.BGridLookUpEditObdobie.EnterStop = False
        Me.BGridLookUpEditObdobie.HodnotaAutomatickyPamatat = True
        Me.BGridLookUpEditObdobie.Location = New System.Drawing.Point(208, 22)
        Me.BGridLookUpEditObdobie.Name = "BGridLookUpEditObdobie"
        Me.BGridLookUpEditObdobie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditObdobie.NoUpAndDown = True
        Me.BGridLookUpEditObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditObdobie.Size = New System.Drawing.Size(59, 20)
        Me.BGridLookUpEditObdobie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditObdobie.TabIndex = 10
        Me.BGridLookUpEditObdobie.VypniTriBodkyTlacitka = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem2, Me.BLayoutControlIbaNulove, Me.EmptySpaceItem4, Me.LayoutControlItem1, Me.LayoutControlItemDateOd, Me.LayoutControlItemDateDo, Me.EmptySpaceItem5, Me.EmptySpaceItem3, Me.LayoutControlItemObdobie, Me.EmptySpaceItem7, Me.EmptySpaceItem6, Me.SimpleLabelItem1, Me.LayoutControlItem6, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(498, 248)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BSimpleButtonKoniec
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(358, 202)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(120, 26)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BSimpleButtonPredkont
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(239, 202)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(119, 26)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'BLayoutControlIbaNulove
        '
        Me.BLayoutControlIbaNulove.Control = Me.BCheckEditIbaNulove
        Me.BLayoutControlIbaNulove.Location = New System.Drawing.Point(0, 153)
        Me.BLayoutControlIbaNulove.Name = "BLayoutControlIbaNulove"
        Me.BLayoutControlIbaNulove.Size = New System.Drawing.Size(478, 24)
        Me.BLayoutControlIbaNulove.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlIbaNulove.TextVisible = False
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.AllowHotTrack = False
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(151, 102)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(327, 27)
        Me.EmptySpaceItem4.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupRozsah
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 129)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(60, 129)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(151, 129)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemDateOd
        '
        Me.LayoutControlItemDateOd.Control = Me.BDateEditOd
        Me.LayoutControlItemDateOd.CustomizationFormText = "Dátum inv."
        Me.LayoutControlItemDateOd.Location = New System.Drawing.Point(151, 78)
        Me.LayoutControlItemDateOd.Name = "LayoutControlItemDateOd"
        Me.LayoutControlItemDateOd.Size = New System.Drawing.Size(108, 24)
        Me.LayoutControlItemDateOd.Text = "Od"
        Me.LayoutControlItemDateOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDateOd.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDateOd.TextToControlDistance = 0
        Me.LayoutControlItemDateOd.TextVisible = False
        '
        'LayoutControlItemDateDo
        '
        Me.LayoutControlItemDateDo.Control = Me.BDateEditDo
        Me.LayoutControlItemDateDo.CustomizationFormText = "Dátum inv."
        Me.LayoutControlItemDateDo.Location = New System.Drawing.Point(284, 78)
        Me.LayoutControlItemDateDo.Name = "LayoutControlItemDateDo"
        Me.LayoutControlItemDateDo.Size = New System.Drawing.Size(99, 24)
        Me.LayoutControlItemDateDo.Text = "-"
        Me.LayoutControlItemDateDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemDateDo.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemDateDo.TextToControlDistance = 0
        Me.LayoutControlItemDateDo.TextVisible = False
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.AllowHotTrack = False
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(151, 34)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(327, 44)
        Me.EmptySpaceItem5.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(259, 10)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(219, 24)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemObdobie
        '
        Me.LayoutControlItemObdobie.Control = Me.BGridLookUpEditObdobie
        Me.LayoutControlItemObdobie.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobie.Location = New System.Drawing.Point(151, 10)
        Me.LayoutControlItemObdobie.Name = "LayoutControlItemObdobie"
        Me.LayoutControlItemObdobie.Size = New System.Drawing.Size(108, 24)
        Me.LayoutControlItemObdobie.Text = "Obdobie"
        Me.LayoutControlItemObdobie.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemObdobie.TextSize = New System.Drawing.Size(40, 13)
        Me.LayoutControlItemObdobie.TextToControlDistance = 5
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(383, 78)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(95, 24)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.AllowHotTrack = False
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(151, 0)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(327, 10)
        Me.EmptySpaceItem6.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleLabelItem1
        '
        Me.SimpleLabelItem1.AllowHotTrack = False
        Me.SimpleLabelItem1.Location = New System.Drawing.Point(259, 78)
        Me.SimpleLabelItem1.Name = "SimpleLabelItem1"
        Me.SimpleLabelItem1.Size = New System.Drawing.Size(25, 24)
        Me.SimpleLabelItem1.Text = "–"
        Me.SimpleLabelItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.SimpleLabelItem1.TextSize = New System.Drawing.Size(6, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BLookUpEditXpcTypDokladu
        Me.LayoutControlItem6.CustomizationFormText = "Typ dokladu"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 129)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(478, 24)
        Me.LayoutControlItem6.Text = "Len typ dokladu"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(76, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 202)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(239, 26)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 177)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(478, 25)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'OcenPrijmyZVyrobyOasis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButtonKoniec
        Me.ClientSize = New System.Drawing.Size(498, 248)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MinimumSize = New System.Drawing.Size(500, 280)
        Me.Name = "OcenPrijmyZVyrobyOasis"
        Me.Text = "Ocenenie príjmov z výroby"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BCheckEditIbaNulove.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXpcTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlIbaNulove, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemDateDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleLabelItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BRadioGroupRozsah As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BSimpleButtonPredkont As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButtonKoniec As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditXpcTypDokladu As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents BDateEditOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BDateEditDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BGridLookUpEditObdobie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCheckEditIbaNulove As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlIbaNulove As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem4 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDateOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemDateDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemObdobie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem6 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
End Namespace
