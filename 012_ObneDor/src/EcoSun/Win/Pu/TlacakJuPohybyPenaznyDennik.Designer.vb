Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakJuPohybyPenaznyDennik
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'UserControl overrides dispose to clean up the component list.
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
        Me.BDateEditOd = New ObneDor.Fw.Win.bDateEdit()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BDateEditDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLookUpEditPokladna = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlPokladna = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupOdDo = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLayoutControlItemOdDoSkupina = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BCalcEditOdCislaDokladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.BCalcEditDoCislaDokladu = New ObneDor.Fw.Win.bCalcEdit()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.BLayoutControlOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemOdCislaDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BLayoutControlItemDoCislaDokladu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BRadioGroupTypDokumentu = New ObneDor.Fw.Win.bRadioGroup()
        Me.BLayoutControlItemTypDokumentu = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckedComboBoxEditUcet = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayCtrlUcet = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlPokladna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupOdDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdDoSkupina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdCislaDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDoCislaDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemOdCislaDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemDoCislaDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupTypDokumentu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemTypDokumentu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayCtrlUcet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupTypDokumentu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDoCislaDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdCislaDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupOdDo)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditPokladna)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDo)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditOd)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditUcet)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(933, 418, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.BLayoutControlItemOdDoSkupina, Me.SimpleSeparator3, Me.SimpleSeparator1, Me.BLayoutControlOd, Me.BLayoutControlDo, Me.BLayoutControlItemOdCislaDokladu, Me.BLayoutControlItemDoCislaDokladu, Me.BLayoutControlItemTypDokumentu, Me.EmptySpaceItem2, Me.BLayoutControlPokladna, Me.LayCtrlUcet})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'BDateEditOd
        '
        Me.BDateEditOd.EditValue = Nothing
        Me.BDateEditOd.EnterIndex = 0
        Me.BDateEditOd.EnterStop = False
        Me.BDateEditOd.HodnotaAutomatickyPamatat = True
        Me.BDateEditOd.Location = New System.Drawing.Point(174, 119)
        Me.BDateEditOd.Name = "BDateEditOd"
        Me.BDateEditOd.NoUpAndDown = True
        Me.BDateEditOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditOd.Size = New System.Drawing.Size(120, 20)
        Me.BDateEditOd.StyleController = Me.BLayoutControl1
        Me.BDateEditOd.TabIndex = 4
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 180)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(450, 203)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'BDateEditDo
        '
        Me.BDateEditDo.EditValue = Nothing
        Me.BDateEditDo.EnterIndex = 0
        Me.BDateEditDo.EnterStop = False
        Me.BDateEditDo.HodnotaAutomatickyPamatat = True
        Me.BDateEditDo.Location = New System.Drawing.Point(323, 119)
        Me.BDateEditDo.Name = "BDateEditDo"
        Me.BDateEditDo.NoUpAndDown = True
        Me.BDateEditDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BDateEditDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDo.Size = New System.Drawing.Size(122, 20)
        Me.BDateEditDo.StyleController = Me.BLayoutControl1
        Me.BDateEditDo.TabIndex = 5
        '
        'BLookUpEditPokladna
        '
        Me.BLookUpEditPokladna.DajLenPrezeranie = False
        Me.BLookUpEditPokladna.EditValueObject = Nothing
        Me.BLookUpEditPokladna.EnterIndex = 0
        Me.BLookUpEditPokladna.EnterStop = False
        Me.BLookUpEditPokladna.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditPokladna.Location = New System.Drawing.Point(56, 5)
        Me.BLookUpEditPokladna.Name = "BLookUpEditPokladna"
        Me.BLookUpEditPokladna.NoCriteriaAutoHodnota = False
        Me.BLookUpEditPokladna.NoUpAndDown = True
        Me.BLookUpEditPokladna.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditPokladna.Size = New System.Drawing.Size(389, 20)
        Me.BLookUpEditPokladna.StyleController = Me.BLayoutControl1
        Me.BLookUpEditPokladna.TabIndex = 7
        Me.BLookUpEditPokladna.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlPokladna
        '
        Me.BLayoutControlPokladna.Control = Me.BLookUpEditPokladna
        Me.BLayoutControlPokladna.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlPokladna.Name = "BLayoutControlPokladna"
        Me.BLayoutControlPokladna.Size = New System.Drawing.Size(450, 30)
        Me.BLayoutControlPokladna.Text = "Pokladňa"
        Me.BLayoutControlPokladna.TextSize = New System.Drawing.Size(46, 13)
        '
        'BRadioGroupOdDo
        '
        Me.BRadioGroupOdDo.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupOdDo.Location = New System.Drawing.Point(5, 119)
        Me.BRadioGroupOdDo.Name = "BRadioGroupOdDo"
        Me.BRadioGroupOdDo.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupOdDo.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupOdDo.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupOdDo.Properties.Columns = 1
        Me.BRadioGroupOdDo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Obdobie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Doklad")})
        Me.BRadioGroupOdDo.Size = New System.Drawing.Size(140, 56)
        Me.BRadioGroupOdDo.StyleController = Me.BLayoutControl1
        Me.BRadioGroupOdDo.TabIndex = 9
        '
        'BLayoutControlItemOdDoSkupina
        '
        Me.BLayoutControlItemOdDoSkupina.Control = Me.BRadioGroupOdDo
        Me.BLayoutControlItemOdDoSkupina.Location = New System.Drawing.Point(0, 114)
        Me.BLayoutControlItemOdDoSkupina.Name = "BLayoutControlItemOdDoSkupina"
        Me.BLayoutControlItemOdDoSkupina.Size = New System.Drawing.Size(150, 66)
        Me.BLayoutControlItemOdDoSkupina.Text = " "
        Me.BLayoutControlItemOdDoSkupina.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItemOdDoSkupina.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemOdDoSkupina.TextToControlDistance = 0
        Me.BLayoutControlItemOdDoSkupina.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 113)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(450, 1)
        '
        'BCalcEditOdCislaDokladu
        '
        Me.BCalcEditOdCislaDokladu.EnterIndex = 0
        Me.BCalcEditOdCislaDokladu.EnterStop = False
        Me.BCalcEditOdCislaDokladu.HodnotaAutomatickyPamatat = True
        Me.BCalcEditOdCislaDokladu.Location = New System.Drawing.Point(206, 149)
        Me.BCalcEditOdCislaDokladu.Name = "BCalcEditOdCislaDokladu"
        Me.BCalcEditOdCislaDokladu.NemenitDisabledColor = False
        Me.BCalcEditOdCislaDokladu.NezobrazovatKalkulacku = True
        Me.BCalcEditOdCislaDokladu.NezobrazovatNulu = False
        Me.BCalcEditOdCislaDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditOdCislaDokladu.Size = New System.Drawing.Size(88, 20)
        Me.BCalcEditOdCislaDokladu.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdCislaDokladu.TabIndex = 10
        Me.BCalcEditOdCislaDokladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCalcEditDoCislaDokladu
        '
        Me.BCalcEditDoCislaDokladu.EnterIndex = 0
        Me.BCalcEditDoCislaDokladu.EnterStop = False
        Me.BCalcEditDoCislaDokladu.HodnotaAutomatickyPamatat = True
        Me.BCalcEditDoCislaDokladu.Location = New System.Drawing.Point(355, 149)
        Me.BCalcEditDoCislaDokladu.Name = "BCalcEditDoCislaDokladu"
        Me.BCalcEditDoCislaDokladu.NemenitDisabledColor = False
        Me.BCalcEditDoCislaDokladu.NezobrazovatKalkulacku = True
        Me.BCalcEditDoCislaDokladu.NezobrazovatNulu = False
        Me.BCalcEditDoCislaDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCalcEditDoCislaDokladu.Size = New System.Drawing.Size(90, 20)
        Me.BCalcEditDoCislaDokladu.StyleController = Me.BLayoutControl1
        Me.BCalcEditDoCislaDokladu.TabIndex = 11
        Me.BCalcEditDoCislaDokladu.ZobrazovatNulyZaDesCiarkou = False
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.Location = New System.Drawing.Point(600, 0)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(1, 383)
        '
        'BLayoutControlOd
        '
        Me.BLayoutControlOd.Control = Me.BDateEditOd
        Me.BLayoutControlOd.Location = New System.Drawing.Point(150, 114)
        Me.BLayoutControlOd.Name = "BLayoutControlOd"
        Me.BLayoutControlOd.Size = New System.Drawing.Size(149, 30)
        Me.BLayoutControlOd.Text = "Od"
        Me.BLayoutControlOd.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlOd.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlOd.TextToControlDistance = 5
        '
        'BLayoutControlDo
        '
        Me.BLayoutControlDo.Control = Me.BDateEditDo
        Me.BLayoutControlDo.Location = New System.Drawing.Point(299, 114)
        Me.BLayoutControlDo.Name = "BLayoutControlDo"
        Me.BLayoutControlDo.Size = New System.Drawing.Size(151, 30)
        Me.BLayoutControlDo.Text = "Do"
        Me.BLayoutControlDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.BLayoutControlDo.TextSize = New System.Drawing.Size(14, 13)
        Me.BLayoutControlDo.TextToControlDistance = 5
        '
        'BLayoutControlItemOdCislaDokladu
        '
        Me.BLayoutControlItemOdCislaDokladu.Control = Me.BCalcEditOdCislaDokladu
        Me.BLayoutControlItemOdCislaDokladu.CustomizationFormText = "Od"
        Me.BLayoutControlItemOdCislaDokladu.Location = New System.Drawing.Point(150, 144)
        Me.BLayoutControlItemOdCislaDokladu.Name = "BLayoutControlItemOdCislaDokladu"
        Me.BLayoutControlItemOdCislaDokladu.Size = New System.Drawing.Size(149, 36)
        Me.BLayoutControlItemOdCislaDokladu.Text = "Od"
        Me.BLayoutControlItemOdCislaDokladu.TextSize = New System.Drawing.Size(46, 13)
        '
        'BLayoutControlItemDoCislaDokladu
        '
        Me.BLayoutControlItemDoCislaDokladu.Control = Me.BCalcEditDoCislaDokladu
        Me.BLayoutControlItemDoCislaDokladu.CustomizationFormText = "Do"
        Me.BLayoutControlItemDoCislaDokladu.Location = New System.Drawing.Point(299, 144)
        Me.BLayoutControlItemDoCislaDokladu.Name = "BLayoutControlItemDoCislaDokladu"
        Me.BLayoutControlItemDoCislaDokladu.Size = New System.Drawing.Size(151, 36)
        Me.BLayoutControlItemDoCislaDokladu.Text = "Do"
        Me.BLayoutControlItemDoCislaDokladu.TextSize = New System.Drawing.Size(46, 13)
        '
        'BRadioGroupTypDokumentu
        '
        Me.BRadioGroupTypDokumentu.EditValue = CType(9, Short)
        Me.BRadioGroupTypDokumentu.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupTypDokumentu.Location = New System.Drawing.Point(5, 65)
        Me.BRadioGroupTypDokumentu.Name = "BRadioGroupTypDokumentu"
        Me.BRadioGroupTypDokumentu.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupTypDokumentu.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupTypDokumentu.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupTypDokumentu.Properties.Columns = 2
        Me.BRadioGroupTypDokumentu.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(0, Short), "Príjmové doklady"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(1, Short), "Výdavkové doklady"), New DevExpress.XtraEditors.Controls.RadioGroupItem(CType(9, Short), "Všetky doklady")})
        Me.BRadioGroupTypDokumentu.Size = New System.Drawing.Size(440, 43)
        Me.BRadioGroupTypDokumentu.StyleController = Me.BLayoutControl1
        Me.BRadioGroupTypDokumentu.TabIndex = 13
        '
        'BLayoutControlItemTypDokumentu
        '
        Me.BLayoutControlItemTypDokumentu.Control = Me.BRadioGroupTypDokumentu
        Me.BLayoutControlItemTypDokumentu.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemTypDokumentu.MaxSize = New System.Drawing.Size(0, 53)
        Me.BLayoutControlItemTypDokumentu.MinSize = New System.Drawing.Size(60, 53)
        Me.BLayoutControlItemTypDokumentu.Name = "BLayoutControlItemTypDokumentu"
        Me.BLayoutControlItemTypDokumentu.Size = New System.Drawing.Size(450, 53)
        Me.BLayoutControlItemTypDokumentu.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BLayoutControlItemTypDokumentu.Text = " "
        Me.BLayoutControlItemTypDokumentu.TextSize = New System.Drawing.Size(0, 0)
        Me.BLayoutControlItemTypDokumentu.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(450, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(150, 383)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'BCheckedComboBoxEditUcet
        '
        Me.BCheckedComboBoxEditUcet.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditUcet.HodnotaAutomatickyPamatat = True
        Me.BCheckedComboBoxEditUcet.Location = New System.Drawing.Point(56, 35)
        Me.BCheckedComboBoxEditUcet.Name = "BCheckedComboBoxEditUcet"
        Me.BCheckedComboBoxEditUcet.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditUcet.NoUpAndDown = True
        Me.BCheckedComboBoxEditUcet.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BCheckedComboBoxEditUcet.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckedComboBoxEditUcet.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckedComboBoxEditUcet.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditUcet.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BCheckedComboBoxEditUcet.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditUcet.Properties.NullText = "-"
        Me.BCheckedComboBoxEditUcet.Size = New System.Drawing.Size(389, 20)
        Me.BCheckedComboBoxEditUcet.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditUcet.TabIndex = 23
        '
        'LayCtrlUcet
        '
        Me.LayCtrlUcet.Control = Me.BCheckedComboBoxEditUcet
        Me.LayCtrlUcet.ControlAlignment = System.Drawing.ContentAlignment.TopLeft
        Me.LayCtrlUcet.CustomizationFormText = "Typ dokladu"
        Me.LayCtrlUcet.Location = New System.Drawing.Point(0, 30)
        Me.LayCtrlUcet.Name = "LayCtrlUcet"
        Me.LayCtrlUcet.Size = New System.Drawing.Size(450, 30)
        Me.LayCtrlUcet.Text = "Pohyb PD"
        Me.LayCtrlUcet.TextSize = New System.Drawing.Size(46, 13)
        '
        'TlacakJuPohybyPenaznyDennik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.Name = "TlacakJuPohybyPenaznyDennik"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditPokladna.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlPokladna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupOdDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdDoSkupina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdCislaDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDoCislaDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemOdCislaDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemDoCislaDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupTypDokumentu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemTypDokumentu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayCtrlUcet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BDateEditDo As Fw.Win.bDateEdit
    Friend WithEvents BDateEditOd As Fw.Win.bDateEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLookUpEditPokladna As Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlPokladna As Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupOdDo As Fw.Win.bRadioGroup
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BLayoutControlItemOdDoSkupina As Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditDoCislaDokladu As Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditOdCislaDokladu As Fw.Win.bCalcEdit
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BRadioGroupTypDokumentu As Fw.Win.bRadioGroup
    Friend WithEvents BLayoutControlOd As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlDo As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemOdCislaDokladu As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemDoCislaDokladu As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemTypDokumentu As Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditUcet As Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayCtrlUcet As DevExpress.XtraLayout.LayoutControlItem
End Class
End Namespace
