Namespace EcoSun.Win.Pu
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HlavnaKnihaDennikVyberObdobia
    Inherits ObneDor.Fw.Win.bXtraFormParam

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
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
        Me.BLayoutControl1 = New ObneDor.Fw.Win.bLayoutControl()
        Me.BRadioGroupDennikDoklady = New ObneDor.Fw.Win.bRadioGroup()
        Me.BTextEditAktObdobieRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditAktObdobie = New ObneDor.Fw.Win.bTextEdit()
        Me.BTextEditVybObdobieRok = New ObneDor.Fw.Win.bTextEdit()
        Me.BRadioGroupRozsah = New ObneDor.Fw.Win.bRadioGroup()
        Me.BGridLookUpEditVybObdobie = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObdoOD = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLookUpEditObdoDO = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BCheckEditLenUctyZPohyb = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZobrazFormPriVstupe = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZapRozsirZvyraznZaznam = New ObneDor.Fw.Win.bCheckEdit()
        Me.BSimpleButton1 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BSimpleButton2 = New ObneDor.Fw.Win.bSimpleButton()
        Me.BCheckEditZobrazitLenVybranuMenu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BCheckEditZobrazitLenVybranuAgendu = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLookUpEditMena = New ObneDor.Fw.Win.bLookUpEditXpc()
        Me.BImageComboVybranaAgenda = New ObneDor.Fw.Win.bImageComboBoxEdit()
        Me.LayoutControlGroup1 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.SimpleSeparator2 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.SimpleSeparator3 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlGroup4 = New ObneDor.Fw.Win.bLayoutControlGroup()
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItemVybObdobieRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemVybObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobieRok = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobieOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.LayoutControlItemObdobieDo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem()
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem()
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.BRadioGroupDennikDoklady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAktObdobieRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditAktObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditVybObdobieRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BGridLookUpEditVybObdobie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdoOD.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditObdoDO.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditLenUctyZPohyb.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZobrazFormPriVstupe.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZapRozsirZvyraznZaznam.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZobrazitLenVybranuMenu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZobrazitLenVybranuAgendu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BImageComboVybranaAgenda.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVybObdobieRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemVybObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemObdobieDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupDennikDoklady)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAktObdobieRok)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditAktObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditVybObdobieRok)
        Me.BLayoutControl1.Controls.Add(Me.BRadioGroupRozsah)
        Me.BLayoutControl1.Controls.Add(Me.BGridLookUpEditVybObdobie)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdoOD)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditObdoDO)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditLenUctyZPohyb)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazFormPriVstupe)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZapRozsirZvyraznZaznam)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton1)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButton2)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazitLenVybranuMenu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZobrazitLenVybranuAgendu)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditMena)
        Me.BLayoutControl1.Controls.Add(Me.BImageComboVybranaAgenda)
        Me.BLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BLayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControl1.Name = "BLayoutControl1"
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(782, 132, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        Me.BLayoutControl1.Root = Me.LayoutControlGroup1
        Me.BLayoutControl1.Size = New System.Drawing.Size(334, 288)
        Me.BLayoutControl1.TabIndex = 0
        Me.BLayoutControl1.Text = "BLayoutControl1"
        '
        'BRadioGroupDennikDoklady
        '
        Me.BRadioGroupDennikDoklady.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupDennikDoklady.Location = New System.Drawing.Point(7, 129)
        Me.BRadioGroupDennikDoklady.Name = "BRadioGroupDennikDoklady"
        Me.BRadioGroupDennikDoklady.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupDennikDoklady.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupDennikDoklady.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupDennikDoklady.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Všetky doklady"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Len zaúčtované doklady")})
        Me.BRadioGroupDennikDoklady.Size = New System.Drawing.Size(316, 23)
        Me.BRadioGroupDennikDoklady.StyleController = Me.BLayoutControl1
        Me.BRadioGroupDennikDoklady.TabIndex = 25
        '
        'BTextEditAktObdobieRok
        '
        Me.BTextEditAktObdobieRok.EnterIndex = 0
        Me.BTextEditAktObdobieRok.EnterStop = False
        Me.BTextEditAktObdobieRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditAktObdobieRok.Location = New System.Drawing.Point(234, 5)
        Me.BTextEditAktObdobieRok.Name = "BTextEditAktObdobieRok"
        Me.BTextEditAktObdobieRok.NoUpAndDown = True
        Me.BTextEditAktObdobieRok.Properties.ReadOnly = True
        Me.BTextEditAktObdobieRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditAktObdobieRok.Size = New System.Drawing.Size(75, 20)
        Me.BTextEditAktObdobieRok.StyleController = Me.BLayoutControl1
        Me.BTextEditAktObdobieRok.TabIndex = 24
        Me.BTextEditAktObdobieRok.TabStop = False
        '
        'BTextEditAktObdobie
        '
        Me.BTextEditAktObdobie.EnterIndex = 0
        Me.BTextEditAktObdobie.EnterStop = False
        Me.BTextEditAktObdobie.HodnotaAutomatickyPamatat = False
        Me.BTextEditAktObdobie.Location = New System.Drawing.Point(136, 5)
        Me.BTextEditAktObdobie.Name = "BTextEditAktObdobie"
        Me.BTextEditAktObdobie.NoUpAndDown = True
        Me.BTextEditAktObdobie.Properties.ReadOnly = True
        Me.BTextEditAktObdobie.ReadOnlyKeepNormalColors = True
        Me.BTextEditAktObdobie.Size = New System.Drawing.Size(79, 20)
        Me.BTextEditAktObdobie.StyleController = Me.BLayoutControl1
        Me.BTextEditAktObdobie.TabIndex = 23
        Me.BTextEditAktObdobie.TabStop = False
        '
        'BTextEditVybObdobieRok
        '
        Me.BTextEditVybObdobieRok.EnterIndex = 0
        Me.BTextEditVybObdobieRok.EnterStop = False
        Me.BTextEditVybObdobieRok.HodnotaAutomatickyPamatat = False
        Me.BTextEditVybObdobieRok.Location = New System.Drawing.Point(234, 35)
        Me.BTextEditVybObdobieRok.Name = "BTextEditVybObdobieRok"
        Me.BTextEditVybObdobieRok.NoUpAndDown = True
        Me.BTextEditVybObdobieRok.Properties.ReadOnly = True
        Me.BTextEditVybObdobieRok.ReadOnlyKeepNormalColors = True
        Me.BTextEditVybObdobieRok.Size = New System.Drawing.Size(75, 20)
        Me.BTextEditVybObdobieRok.StyleController = Me.BLayoutControl1
        Me.BTextEditVybObdobieRok.TabIndex = 22
        Me.BTextEditVybObdobieRok.TabStop = False
        '
        'BRadioGroupRozsah
        '
        Me.BRadioGroupRozsah.HodnotaAutomatickyPamatat = True
        Me.BRadioGroupRozsah.Location = New System.Drawing.Point(5, 5)
        Me.BRadioGroupRozsah.Name = "BRadioGroupRozsah"
        Me.BRadioGroupRozsah.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.BRadioGroupRozsah.Properties.Appearance.Options.UseBackColor = True
        Me.BRadioGroupRozsah.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.BRadioGroupRozsah.Properties.Columns = 1
        Me.BRadioGroupRozsah.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Aktuálne obdobie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Vybrané obdobie"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Za obdobie OD-DO")})
        Me.BRadioGroupRozsah.Size = New System.Drawing.Size(121, 90)
        Me.BRadioGroupRozsah.StyleController = Me.BLayoutControl1
        Me.BRadioGroupRozsah.TabIndex = 18
        '
        'BGridLookUpEditVybObdobie
        '
        Me.BGridLookUpEditVybObdobie.DajLenPrezeranie = False
        Me.BGridLookUpEditVybObdobie.EditValueObject = Nothing
        Me.BGridLookUpEditVybObdobie.EnterIndex = 0
        Me.BGridLookUpEditVybObdobie.EnterStop = False
        Me.BGridLookUpEditVybObdobie.HodnotaAutomatickyPamatat = False
        Me.BGridLookUpEditVybObdobie.Location = New System.Drawing.Point(136, 35)
        Me.BGridLookUpEditVybObdobie.Name = "BGridLookUpEditVybObdobie"
        Me.BGridLookUpEditVybObdobie.NoCriteriaAutoHodnota = False
        Me.BGridLookUpEditVybObdobie.NoUpAndDown = True
        Me.BGridLookUpEditVybObdobie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BGridLookUpEditVybObdobie.Size = New System.Drawing.Size(79, 20)
        Me.BGridLookUpEditVybObdobie.StyleController = Me.BLayoutControl1
        Me.BGridLookUpEditVybObdobie.TabIndex = 10
        Me.BGridLookUpEditVybObdobie.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditObdoOD
        '
        Me.BLookUpEditObdoOD.DajLenPrezeranie = False
        Me.BLookUpEditObdoOD.EditValueObject = Nothing
        Me.BLookUpEditObdoOD.EnterIndex = 0
        Me.BLookUpEditObdoOD.EnterStop = False
        Me.BLookUpEditObdoOD.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditObdoOD.Location = New System.Drawing.Point(136, 65)
        Me.BLookUpEditObdoOD.Name = "BLookUpEditObdoOD"
        Me.BLookUpEditObdoOD.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdoOD.NoUpAndDown = True
        Me.BLookUpEditObdoOD.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdoOD.Size = New System.Drawing.Size(79, 20)
        Me.BLookUpEditObdoOD.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdoOD.TabIndex = 10
        Me.BLookUpEditObdoOD.VypniTriBodkyTlacitka = False
        '
        'BLookUpEditObdoDO
        '
        Me.BLookUpEditObdoDO.DajLenPrezeranie = False
        Me.BLookUpEditObdoDO.EditValueObject = Nothing
        Me.BLookUpEditObdoDO.EnterIndex = 0
        Me.BLookUpEditObdoDO.EnterStop = False
        Me.BLookUpEditObdoDO.HodnotaAutomatickyPamatat = False
        Me.BLookUpEditObdoDO.Location = New System.Drawing.Point(234, 65)
        Me.BLookUpEditObdoDO.Name = "BLookUpEditObdoDO"
        Me.BLookUpEditObdoDO.NoCriteriaAutoHodnota = False
        Me.BLookUpEditObdoDO.NoUpAndDown = True
        Me.BLookUpEditObdoDO.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditObdoDO.Size = New System.Drawing.Size(75, 20)
        Me.BLookUpEditObdoDO.StyleController = Me.BLayoutControl1
        Me.BLookUpEditObdoDO.TabIndex = 10
        Me.BLookUpEditObdoDO.VypniTriBodkyTlacitka = False
        '
        'BCheckEditLenUctyZPohyb
        '
        Me.BCheckEditLenUctyZPohyb.EnterIndex = 0
        Me.BCheckEditLenUctyZPohyb.EnterStop = False
        Me.BCheckEditLenUctyZPohyb.HodnotaAutomatickyPamatat = False
        Me.BCheckEditLenUctyZPohyb.Location = New System.Drawing.Point(7, 131)
        Me.BCheckEditLenUctyZPohyb.Name = "BCheckEditLenUctyZPohyb"
        Me.BCheckEditLenUctyZPohyb.Properties.Caption = "Zobraziť len účty s obratmi vo vybranom období"
        Me.BCheckEditLenUctyZPohyb.Size = New System.Drawing.Size(316, 19)
        Me.BCheckEditLenUctyZPohyb.StyleController = Me.BLayoutControl1
        Me.BCheckEditLenUctyZPohyb.TabIndex = 21
        '
        'BCheckEditZobrazFormPriVstupe
        '
        Me.BCheckEditZobrazFormPriVstupe.EnterIndex = 0
        Me.BCheckEditZobrazFormPriVstupe.EnterStop = False
        Me.BCheckEditZobrazFormPriVstupe.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZobrazFormPriVstupe.Location = New System.Drawing.Point(5, 230)
        Me.BCheckEditZobrazFormPriVstupe.Name = "BCheckEditZobrazFormPriVstupe"
        Me.BCheckEditZobrazFormPriVstupe.Properties.Caption = "Zobrazovať tento formulár pri vstupe do tabuľky"
        Me.BCheckEditZobrazFormPriVstupe.Size = New System.Drawing.Size(324, 19)
        Me.BCheckEditZobrazFormPriVstupe.StyleController = Me.BLayoutControl1
        Me.BCheckEditZobrazFormPriVstupe.TabIndex = 21
        '
        'BCheckEditZapRozsirZvyraznZaznam
        '
        Me.BCheckEditZapRozsirZvyraznZaznam.EnterIndex = 0
        Me.BCheckEditZapRozsirZvyraznZaznam.EnterStop = False
        Me.BCheckEditZapRozsirZvyraznZaznam.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZapRozsirZvyraznZaznam.Location = New System.Drawing.Point(7, 160)
        Me.BCheckEditZapRozsirZvyraznZaznam.Name = "BCheckEditZapRozsirZvyraznZaznam"
        Me.BCheckEditZapRozsirZvyraznZaznam.Properties.Caption = "Zapnúť rozšírené zvýrazňovanie záznamov"
        Me.BCheckEditZapRozsirZvyraznZaznam.Size = New System.Drawing.Size(316, 19)
        Me.BCheckEditZapRozsirZvyraznZaznam.StyleController = Me.BLayoutControl1
        Me.BCheckEditZapRozsirZvyraznZaznam.TabIndex = 21
        '
        'BSimpleButton1
        '
        Me.BSimpleButton1.CausesValidation = False
        Me.BSimpleButton1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BSimpleButton1.EnterIndex = 0
        Me.BSimpleButton1.EnterMoveNextControl = False
        Me.BSimpleButton1.EnterStop = False
        Me.BSimpleButton1.Location = New System.Drawing.Point(155, 261)
        Me.BSimpleButton1.Name = "BSimpleButton1"
        Me.BSimpleButton1.PaintDisabledAsEnabled = False
        Me.BSimpleButton1.Size = New System.Drawing.Size(174, 22)
        Me.BSimpleButton1.StyleController = Me.BLayoutControl1
        Me.BSimpleButton1.TabIndex = 7
        Me.BSimpleButton1.Text = "Zrušiť"
        '
        'BSimpleButton2
        '
        Me.BSimpleButton2.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BSimpleButton2.EnterIndex = 0
        Me.BSimpleButton2.EnterMoveNextControl = False
        Me.BSimpleButton2.EnterStop = False
        Me.BSimpleButton2.Location = New System.Drawing.Point(5, 261)
        Me.BSimpleButton2.Name = "BSimpleButton2"
        Me.BSimpleButton2.PaintDisabledAsEnabled = False
        Me.BSimpleButton2.Size = New System.Drawing.Size(140, 22)
        Me.BSimpleButton2.StyleController = Me.BLayoutControl1
        Me.BSimpleButton2.TabIndex = 6
        Me.BSimpleButton2.Text = "Prehľad"
        '
        'BCheckEditZobrazitLenVybranuMenu
        '
        Me.BCheckEditZobrazitLenVybranuMenu.EnterIndex = 0
        Me.BCheckEditZobrazitLenVybranuMenu.EnterStop = False
        Me.BCheckEditZobrazitLenVybranuMenu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZobrazitLenVybranuMenu.Location = New System.Drawing.Point(7, 192)
        Me.BCheckEditZobrazitLenVybranuMenu.Name = "BCheckEditZobrazitLenVybranuMenu"
        Me.BCheckEditZobrazitLenVybranuMenu.Properties.Caption = "Zobraziť len vybranú menu"
        Me.BCheckEditZobrazitLenVybranuMenu.Size = New System.Drawing.Size(209, 19)
        Me.BCheckEditZobrazitLenVybranuMenu.StyleController = Me.BLayoutControl1
        Me.BCheckEditZobrazitLenVybranuMenu.TabIndex = 21
        '
        'BCheckEditZobrazitLenVybranuAgendu
        '
        Me.BCheckEditZobrazitLenVybranuAgendu.EnterIndex = 0
        Me.BCheckEditZobrazitLenVybranuAgendu.EnterStop = False
        Me.BCheckEditZobrazitLenVybranuAgendu.HodnotaAutomatickyPamatat = False
        Me.BCheckEditZobrazitLenVybranuAgendu.Location = New System.Drawing.Point(7, 162)
        Me.BCheckEditZobrazitLenVybranuAgendu.Name = "BCheckEditZobrazitLenVybranuAgendu"
        Me.BCheckEditZobrazitLenVybranuAgendu.Properties.Caption = "Zobraziť len vybranú agendu"
        Me.BCheckEditZobrazitLenVybranuAgendu.Size = New System.Drawing.Size(170, 19)
        Me.BCheckEditZobrazitLenVybranuAgendu.StyleController = Me.BLayoutControl1
        Me.BCheckEditZobrazitLenVybranuAgendu.TabIndex = 21
        '
        'BLookUpEditMena
        '
        Me.BLookUpEditMena.DajLenPrezeranie = False
        Me.BLookUpEditMena.EditValueObject = Nothing
        Me.BLookUpEditMena.EnterIndex = 0
        Me.BLookUpEditMena.EnterMoveNextControl = True
        Me.BLookUpEditMena.EnterStop = False
        Me.BLookUpEditMena.HodnotaAutomatickyPamatat = True
        Me.BLookUpEditMena.Location = New System.Drawing.Point(226, 192)
        Me.BLookUpEditMena.Name = "BLookUpEditMena"
        Me.BLookUpEditMena.NoCriteriaAutoHodnota = False
        Me.BLookUpEditMena.NoUpAndDown = True
        Me.BLookUpEditMena.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BLookUpEditMena.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BLookUpEditMena.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BLookUpEditMena.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BLookUpEditMena.Properties.NullText = "-"
        Me.BLookUpEditMena.Size = New System.Drawing.Size(97, 20)
        Me.BLookUpEditMena.StyleController = Me.BLayoutControl1
        Me.BLookUpEditMena.TabIndex = 166
        Me.BLookUpEditMena.VypniTriBodkyTlacitka = True
        '
        'BImageComboVybranaAgenda
        '
        Me.BImageComboVybranaAgenda.EnterIndex = 0
        Me.BImageComboVybranaAgenda.EnterMoveNextControl = True
        Me.BImageComboVybranaAgenda.EnterStop = False
        Me.BImageComboVybranaAgenda.HodnotaAutomatickyPamatat = False
        Me.BImageComboVybranaAgenda.Location = New System.Drawing.Point(187, 162)
        Me.BImageComboVybranaAgenda.Name = "BImageComboVybranaAgenda"
        Me.BImageComboVybranaAgenda.NoUpAndDown = True
        Me.BImageComboVybranaAgenda.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BImageComboVybranaAgenda.Size = New System.Drawing.Size(136, 20)
        Me.BImageComboVybranaAgenda.StyleController = Me.BLayoutControl1
        Me.BImageComboVybranaAgenda.TabIndex = 72
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem4, Me.LayoutControlItem5, Me.SimpleSeparator2, Me.SimpleSeparator3, Me.TabbedControlGroup1, Me.LayoutControlItem2, Me.EmptySpaceItem7, Me.LayoutControlItemVybObdobieRok, Me.LayoutControlItemVybObdobie, Me.LayoutControlItemObdobie, Me.LayoutControlItemObdobieRok, Me.EmptySpaceItem3, Me.LayoutControlItem1, Me.LayoutControlItemObdobieOd, Me.LayoutControlItemObdobieDo, Me.EmptySpaceItem9, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(334, 288)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BSimpleButton1
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(150, 256)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(184, 32)
        Me.LayoutControlItem4.Text = "LayoutControlItem3"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButton2
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(150, 32)
        Me.LayoutControlItem5.Text = "LayoutControlItem2"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextVisible = False
        '
        'SimpleSeparator2
        '
        Me.SimpleSeparator2.AllowHotTrack = False
        Me.SimpleSeparator2.Location = New System.Drawing.Point(0, 223)
        Me.SimpleSeparator2.Name = "SimpleSeparator2"
        Me.SimpleSeparator2.Size = New System.Drawing.Size(334, 2)
        '
        'SimpleSeparator3
        '
        Me.SimpleSeparator3.AllowHotTrack = False
        Me.SimpleSeparator3.Location = New System.Drawing.Point(0, 254)
        Me.SimpleSeparator3.Name = "SimpleSeparator3"
        Me.SimpleSeparator3.Size = New System.Drawing.Size(334, 2)
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.HeaderAutoFill = DevExpress.Utils.DefaultBoolean.[True]
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 100)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(334, 123)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        Me.TabbedControlGroup1.Text = "Parametre "
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem8, Me.SimpleSeparator1, Me.LayoutControlItem7, Me.LayoutControlItem3})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(326, 93)
        Me.LayoutControlGroup3.Text = "Hlavná kniha"
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.AllowHotTrack = False
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(0, 60)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(326, 33)
        Me.EmptySpaceItem8.TextSize = New System.Drawing.Size(0, 0)
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.Location = New System.Drawing.Point(0, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(326, 2)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditLenUctyZPohyb
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 2)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(326, 29)
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCheckEditZapRozsirZvyraznZaznam
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 31)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(326, 29)
        Me.LayoutControlItem3.Text = "LayoutControlItem7"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem8, Me.LayoutControlItem6, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem12})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(326, 93)
        Me.LayoutControlGroup4.Text = "Denník"
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditZobrazitLenVybranuAgendu
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 33)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(180, 30)
        Me.LayoutControlItem8.Text = "LayoutControlItem7"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditZobrazitLenVybranuMenu
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 63)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(219, 30)
        Me.LayoutControlItem6.Text = "LayoutControlItem7"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BRadioGroupDennikDoklady
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(326, 33)
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BLookUpEditMena
        Me.LayoutControlItem10.CustomizationFormText = "Mena"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(219, 63)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(107, 30)
        Me.LayoutControlItem10.Text = "Mena"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BImageComboVybranaAgenda
        Me.LayoutControlItem12.CustomizationFormText = "Priorita"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(180, 33)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(146, 30)
        Me.LayoutControlItem12.Text = "Agenda"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCheckEditZobrazFormPriVstupe
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 225)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(334, 29)
        Me.LayoutControlItem2.Text = "LayoutControlItem7"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem7
        '
        Me.EmptySpaceItem7.AllowHotTrack = False
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(314, 30)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(20, 30)
        Me.EmptySpaceItem7.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItemVybObdobieRok
        '
        Me.LayoutControlItemVybObdobieRok.Control = Me.BTextEditVybObdobieRok
        Me.LayoutControlItemVybObdobieRok.Location = New System.Drawing.Point(220, 30)
        Me.LayoutControlItemVybObdobieRok.Name = "LayoutControlItemVybObdobieRok"
        Me.LayoutControlItemVybObdobieRok.Size = New System.Drawing.Size(94, 30)
        Me.LayoutControlItemVybObdobieRok.Text = "/"
        Me.LayoutControlItemVybObdobieRok.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemVybObdobieRok.TextSize = New System.Drawing.Size(4, 13)
        Me.LayoutControlItemVybObdobieRok.TextToControlDistance = 5
        '
        'LayoutControlItemVybObdobie
        '
        Me.LayoutControlItemVybObdobie.Control = Me.BGridLookUpEditVybObdobie
        Me.LayoutControlItemVybObdobie.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemVybObdobie.Location = New System.Drawing.Point(131, 30)
        Me.LayoutControlItemVybObdobie.Name = "LayoutControlItemVybObdobie"
        Me.LayoutControlItemVybObdobie.Size = New System.Drawing.Size(89, 30)
        Me.LayoutControlItemVybObdobie.Text = "Obdobie"
        Me.LayoutControlItemVybObdobie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemVybObdobie.TextVisible = False
        '
        'LayoutControlItemObdobie
        '
        Me.LayoutControlItemObdobie.Control = Me.BTextEditAktObdobie
        Me.LayoutControlItemObdobie.Location = New System.Drawing.Point(131, 0)
        Me.LayoutControlItemObdobie.Name = "LayoutControlItemObdobie"
        Me.LayoutControlItemObdobie.Size = New System.Drawing.Size(89, 30)
        Me.LayoutControlItemObdobie.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObdobie.TextVisible = False
        '
        'LayoutControlItemObdobieRok
        '
        Me.LayoutControlItemObdobieRok.Control = Me.BTextEditAktObdobieRok
        Me.LayoutControlItemObdobieRok.Location = New System.Drawing.Point(220, 0)
        Me.LayoutControlItemObdobieRok.Name = "LayoutControlItemObdobieRok"
        Me.LayoutControlItemObdobieRok.Size = New System.Drawing.Size(94, 30)
        Me.LayoutControlItemObdobieRok.Text = "/"
        Me.LayoutControlItemObdobieRok.TextSize = New System.Drawing.Size(4, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(314, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(20, 30)
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BRadioGroupRozsah
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.MaxSize = New System.Drawing.Size(0, 100)
        Me.LayoutControlItem1.MinSize = New System.Drawing.Size(60, 100)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(131, 100)
        Me.LayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItemObdobieOd
        '
        Me.LayoutControlItemObdobieOd.Control = Me.BLookUpEditObdoOD
        Me.LayoutControlItemObdobieOd.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobieOd.Location = New System.Drawing.Point(131, 60)
        Me.LayoutControlItemObdobieOd.Name = "LayoutControlItemObdobieOd"
        Me.LayoutControlItemObdobieOd.Size = New System.Drawing.Size(89, 30)
        Me.LayoutControlItemObdobieOd.Text = "Obdobie"
        Me.LayoutControlItemObdobieOd.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItemObdobieOd.TextVisible = False
        '
        'LayoutControlItemObdobieDo
        '
        Me.LayoutControlItemObdobieDo.Control = Me.BLookUpEditObdoDO
        Me.LayoutControlItemObdobieDo.CustomizationFormText = "Obdobie"
        Me.LayoutControlItemObdobieDo.Location = New System.Drawing.Point(220, 60)
        Me.LayoutControlItemObdobieDo.Name = "LayoutControlItemObdobieDo"
        Me.LayoutControlItemObdobieDo.Size = New System.Drawing.Size(94, 30)
        Me.LayoutControlItemObdobieDo.Text = "-"
        Me.LayoutControlItemObdobieDo.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItemObdobieDo.TextSize = New System.Drawing.Size(4, 13)
        Me.LayoutControlItemObdobieDo.TextToControlDistance = 5
        '
        'EmptySpaceItem9
        '
        Me.EmptySpaceItem9.AllowHotTrack = False
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(314, 60)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(20, 30)
        Me.EmptySpaceItem9.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(131, 90)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(203, 10)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'HlavnaKnihaDennikVyberObdobia
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.CancelButton = Me.BSimpleButton1
        Me.ClientSize = New System.Drawing.Size(334, 288)
        Me.Controls.Add(Me.BLayoutControl1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HlavnaKnihaDennikVyberObdobia"
        Me.Text = "Výberová podmienka"
        CType(Me.dxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.BRadioGroupDennikDoklady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAktObdobieRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditAktObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditVybObdobieRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BRadioGroupRozsah.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BGridLookUpEditVybObdobie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdoOD.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditObdoDO.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditLenUctyZPohyb.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZobrazFormPriVstupe.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZapRozsirZvyraznZaznam.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZobrazitLenVybranuMenu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZobrazitLenVybranuAgendu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditMena.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BImageComboVybranaAgenda.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVybObdobieRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemVybObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemObdobieDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BLayoutControl1 As ObneDor.Fw.Win.bLayoutControl
    Friend WithEvents BRadioGroupRozsah As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlGroup1 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BGridLookUpEditVybObdobie As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditObdoOD As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditObdoDO As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BCheckEditLenUctyZPohyb As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZobrazFormPriVstupe As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZapRozsirZvyraznZaznam As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditVybObdobieRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BSimpleButton1 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BSimpleButton2 As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents LayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator2 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents SimpleSeparator3 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents BTextEditAktObdobieRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditAktObdobie As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents EmptySpaceItem8 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents LayoutControlItem7 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BCheckEditZobrazitLenVybranuMenu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditZobrazitLenVybranuAgendu As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItem6 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BRadioGroupDennikDoklady As ObneDor.Fw.Win.bRadioGroup
    Friend WithEvents LayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditMena As ObneDor.Fw.Win.bLookUpEditXpc
    Friend WithEvents LayoutControlItem10 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboVybranaAgenda As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents LayoutControlItem12 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItemVybObdobieRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemVybObdobie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobieRok As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents LayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobieOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents LayoutControlItemObdobieDo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem9 As ObneDor.Fw.Win.bEmptySpaceItem
    Friend WithEvents EmptySpaceItem1 As ObneDor.Fw.Win.bEmptySpaceItem
End Class
End Namespace
