Namespace EcoSun.Win.Fenrevel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TlacakKnihaFaktur
    Inherits TlacakEcoSun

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

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.CheckedComboEditOrganizacie = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutOrganizacie = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EditSposobZoradenia = New ObneDor.Fw.Win.bLookUpEdit()
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditDatumOd = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EditDatumDo = New ObneDor.Fw.Win.bDateEdit()
        Me.BLayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditCisloFAOd = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemCisloFAOd = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BTextEditCisloFADo = New ObneDor.Fw.Win.bCalcEdit()
        Me.BLayoutControlItemCisloFADo = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.EmptySpaceItem5 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.BCheckedComboBoxEditTypDokladu = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.BLayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.CheckedComboEditPrevadzky = New ObneDor.Fw.Win.bCheckedComboBoxEdit()
        Me.LayoutPrevadzky = New ObneDor.Fw.Win.bLayoutControlItem()
        Me.BCheckEditDobropisy = New ObneDor.Fw.Win.bCheckEdit()
        Me.BLayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem()
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutOrganizacie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditSposobZoradenia.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFAOd.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCisloFAOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BTextEditCisloFADo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItemCisloFADo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboEditPrevadzky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutPrevadzky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDobropisy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDobropisy)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboEditPrevadzky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditTypDokladu)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFADo)
        Me.BLayoutControl1.Controls.Add(Me.BTextEditCisloFAOd)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumDo)
        Me.BLayoutControl1.Controls.Add(Me.EditDatumOd)
        Me.BLayoutControl1.Controls.Add(Me.EditSposobZoradenia)
        Me.BLayoutControl1.Controls.Add(Me.CheckedComboEditOrganizacie)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(648, 128, 650, 400)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem1, Me.EmptySpaceItem3, Me.EmptySpaceItem2, Me.BLayoutControlItem2, Me.BLayoutControlItem3, Me.BLayoutControlItem1, Me.BLayoutControlItemCisloFAOd, Me.BLayoutControlItemCisloFADo, Me.EmptySpaceItem5, Me.LayoutOrganizacie, Me.BLayoutControlItem4, Me.LayoutPrevadzky, Me.BLayoutControlItem5})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 210)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(601, 173)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(400, 30)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(201, 30)
        '
        'CheckedComboEditOrganizacie
        '
        Me.CheckedComboEditOrganizacie.EnterMoveNextControl = True
        Me.CheckedComboEditOrganizacie.HodnotaAutomatickyPamatat = True
        Me.CheckedComboEditOrganizacie.Location = New System.Drawing.Point(68, 95)
        Me.CheckedComboEditOrganizacie.Name = "CheckedComboEditOrganizacie"
        Me.CheckedComboEditOrganizacie.NoCriteriaAutoHodnota = False
        Me.CheckedComboEditOrganizacie.NoUpAndDown = False
        Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboEditOrganizacie.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboEditOrganizacie.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.CheckedComboEditOrganizacie.Properties.IncrementalSearch = True
        Me.CheckedComboEditOrganizacie.Properties.NullText = "Všetky organizácie"
        Me.CheckedComboEditOrganizacie.Properties.NullValuePrompt = "Všetky organizácie"
        Me.CheckedComboEditOrganizacie.Size = New System.Drawing.Size(528, 20)
        Me.CheckedComboEditOrganizacie.StyleController = Me.BLayoutControl1
        Me.CheckedComboEditOrganizacie.TabIndex = 5
        '
        'LayoutOrganizacie
        '
        Me.LayoutOrganizacie.Control = Me.CheckedComboEditOrganizacie
        Me.LayoutOrganizacie.Location = New System.Drawing.Point(0, 90)
        Me.LayoutOrganizacie.Name = "LayoutOrganizacie"
        Me.LayoutOrganizacie.Size = New System.Drawing.Size(601, 30)
        Me.LayoutOrganizacie.Text = "Organizácie"
        Me.LayoutOrganizacie.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(300, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(301, 30)
        '
        'EditSposobZoradenia
        '
        Me.EditSposobZoradenia.DajLenPrezeranie = False
        Me.EditSposobZoradenia.EditValueObject = Nothing
        Me.EditSposobZoradenia.EnterIndex = 0
        Me.EditSposobZoradenia.EnterStop = False
        Me.EditSposobZoradenia.HodnotaAutomatickyPamatat = True
        Me.EditSposobZoradenia.Location = New System.Drawing.Point(95, 5)
        Me.EditSposobZoradenia.Name = "EditSposobZoradenia"
        Me.EditSposobZoradenia.NoCriteriaAutoHodnota = False
        Me.EditSposobZoradenia.NoUpAndDown = True
        Me.EditSposobZoradenia.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.EditSposobZoradenia.Size = New System.Drawing.Size(200, 20)
        Me.EditSposobZoradenia.StyleController = Me.BLayoutControl1
        Me.EditSposobZoradenia.TabIndex = 6
        Me.EditSposobZoradenia.VypniTriBodkyTlacitka = False
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.EditSposobZoradenia
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(300, 30)
        Me.BLayoutControlItem1.Text = "Spôsob zoradenia"
        Me.BLayoutControlItem1.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(85, 13)
        Me.BLayoutControlItem1.TextToControlDistance = 5
        '
        'EditDatumOd
        '
        Me.EditDatumOd.EditValue = Nothing
        Me.EditDatumOd.EnterIndex = 0
        Me.EditDatumOd.EnterStop = False
        Me.EditDatumOd.HodnotaAutomatickyPamatat = True
        Me.EditDatumOd.Location = New System.Drawing.Point(68, 35)
        Me.EditDatumOd.Name = "EditDatumOd"
        Me.EditDatumOd.NoUpAndDown = True
        Me.EditDatumOd.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.EditDatumOd.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.EditDatumOd.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDatumOd.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumOd.Size = New System.Drawing.Size(127, 20)
        Me.EditDatumOd.StyleController = Me.BLayoutControl1
        Me.EditDatumOd.TabIndex = 7
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.EditDatumOd
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 30)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(200, 30)
        Me.BLayoutControlItem2.Text = "Od"
        Me.BLayoutControlItem2.TextSize = New System.Drawing.Size(58, 13)
        '
        'EditDatumDo
        '
        Me.EditDatumDo.EditValue = Nothing
        Me.EditDatumDo.EnterIndex = 0
        Me.EditDatumDo.EnterStop = False
        Me.EditDatumDo.HodnotaAutomatickyPamatat = True
        Me.EditDatumDo.Location = New System.Drawing.Point(268, 35)
        Me.EditDatumDo.Name = "EditDatumDo"
        Me.EditDatumDo.NoUpAndDown = True
        Me.EditDatumDo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.EditDatumDo.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.EditDatumDo.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.EditDatumDo.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.EditDatumDo.Size = New System.Drawing.Size(127, 20)
        Me.EditDatumDo.StyleController = Me.BLayoutControl1
        Me.EditDatumDo.TabIndex = 8
        '
        'BLayoutControlItem3
        '
        Me.BLayoutControlItem3.Control = Me.EditDatumDo
        Me.BLayoutControlItem3.Location = New System.Drawing.Point(200, 30)
        Me.BLayoutControlItem3.Name = "BLayoutControlItem3"
        Me.BLayoutControlItem3.Size = New System.Drawing.Size(200, 30)
        Me.BLayoutControlItem3.Text = "Do"
        Me.BLayoutControlItem3.TextSize = New System.Drawing.Size(58, 13)
        '
        'BTextEditCisloFAOd
        '
        Me.BTextEditCisloFAOd.EnterIndex = 0
        Me.BTextEditCisloFAOd.EnterStop = False
        Me.BTextEditCisloFAOd.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloFAOd.Location = New System.Drawing.Point(68, 65)
        Me.BTextEditCisloFAOd.Name = "BTextEditCisloFAOd"
        Me.BTextEditCisloFAOd.NemenitDisabledColor = False
        Me.BTextEditCisloFAOd.NezobrazovatKalkulacku = True
        Me.BTextEditCisloFAOd.NezobrazovatNulu = False
        Me.BTextEditCisloFAOd.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCisloFAOd.Size = New System.Drawing.Size(127, 20)
        Me.BTextEditCisloFAOd.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFAOd.TabIndex = 9
        Me.BTextEditCisloFAOd.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemCisloFAOd
        '
        Me.BLayoutControlItemCisloFAOd.Control = Me.BTextEditCisloFAOd
        Me.BLayoutControlItemCisloFAOd.CustomizationFormText = "Číslo FA Od"
        Me.BLayoutControlItemCisloFAOd.Location = New System.Drawing.Point(0, 60)
        Me.BLayoutControlItemCisloFAOd.Name = "BLayoutControlItemCisloFAOd"
        Me.BLayoutControlItemCisloFAOd.Size = New System.Drawing.Size(200, 30)
        Me.BLayoutControlItemCisloFAOd.Text = "Číslo FA Od"
        Me.BLayoutControlItemCisloFAOd.TextSize = New System.Drawing.Size(58, 13)
        '
        'BTextEditCisloFADo
        '
        Me.BTextEditCisloFADo.EnterIndex = 0
        Me.BTextEditCisloFADo.EnterStop = False
        Me.BTextEditCisloFADo.HodnotaAutomatickyPamatat = False
        Me.BTextEditCisloFADo.Location = New System.Drawing.Point(268, 65)
        Me.BTextEditCisloFADo.Name = "BTextEditCisloFADo"
        Me.BTextEditCisloFADo.NemenitDisabledColor = False
        Me.BTextEditCisloFADo.NezobrazovatKalkulacku = True
        Me.BTextEditCisloFADo.NezobrazovatNulu = False
        Me.BTextEditCisloFADo.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BTextEditCisloFADo.Size = New System.Drawing.Size(127, 20)
        Me.BTextEditCisloFADo.StyleController = Me.BLayoutControl1
        Me.BTextEditCisloFADo.TabIndex = 10
        Me.BTextEditCisloFADo.ZobrazovatNulyZaDesCiarkou = False
        '
        'BLayoutControlItemCisloFADo
        '
        Me.BLayoutControlItemCisloFADo.Control = Me.BTextEditCisloFADo
        Me.BLayoutControlItemCisloFADo.Location = New System.Drawing.Point(200, 60)
        Me.BLayoutControlItemCisloFADo.Name = "BLayoutControlItemCisloFADo"
        Me.BLayoutControlItemCisloFADo.Size = New System.Drawing.Size(200, 30)
        Me.BLayoutControlItemCisloFADo.Text = "Do"
        Me.BLayoutControlItemCisloFADo.TextSize = New System.Drawing.Size(58, 13)
        '
        'EmptySpaceItem5
        '
        Me.EmptySpaceItem5.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(400, 60)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(201, 30)
        Me.EmptySpaceItem5.Text = "EmptySpaceItem2"
        '
        'BCheckedComboBoxEditTypDokladu
        '
        Me.BCheckedComboBoxEditTypDokladu.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditTypDokladu.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditTypDokladu.Location = New System.Drawing.Point(68, 155)
        Me.BCheckedComboBoxEditTypDokladu.Name = "BCheckedComboBoxEditTypDokladu"
        Me.BCheckedComboBoxEditTypDokladu.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditTypDokladu.NoUpAndDown = False
        Me.BCheckedComboBoxEditTypDokladu.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.BCheckedComboBoxEditTypDokladu.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.BCheckedComboBoxEditTypDokladu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.BCheckedComboBoxEditTypDokladu.Properties.IncrementalSearch = True
        Me.BCheckedComboBoxEditTypDokladu.Size = New System.Drawing.Size(528, 20)
        Me.BCheckedComboBoxEditTypDokladu.StyleController = Me.BLayoutControl1
        Me.BCheckedComboBoxEditTypDokladu.TabIndex = 11
        '
        'BLayoutControlItem4
        '
        Me.BLayoutControlItem4.Control = Me.BCheckedComboBoxEditTypDokladu
        Me.BLayoutControlItem4.Location = New System.Drawing.Point(0, 150)
        Me.BLayoutControlItem4.Name = "BLayoutControlItem4"
        Me.BLayoutControlItem4.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem4.Text = "Typ dokladu"
        Me.BLayoutControlItem4.TextSize = New System.Drawing.Size(58, 13)
        '
        'CheckedComboEditPrevadzky
        '
        Me.CheckedComboEditPrevadzky.EnterMoveNextControl = True
        Me.CheckedComboEditPrevadzky.HodnotaAutomatickyPamatat = True
        Me.CheckedComboEditPrevadzky.Location = New System.Drawing.Point(68, 125)
        Me.CheckedComboEditPrevadzky.Name = "CheckedComboEditPrevadzky"
        Me.CheckedComboEditPrevadzky.NoCriteriaAutoHodnota = False
        Me.CheckedComboEditPrevadzky.NoUpAndDown = False
        Me.CheckedComboEditPrevadzky.Properties.AppearanceFocused.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(223, Byte), Integer))
        Me.CheckedComboEditPrevadzky.Properties.AppearanceFocused.Options.UseBackColor = True
        Me.CheckedComboEditPrevadzky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.[Default])})
        Me.CheckedComboEditPrevadzky.Properties.IncrementalSearch = True
        Me.CheckedComboEditPrevadzky.Size = New System.Drawing.Size(528, 20)
        Me.CheckedComboEditPrevadzky.StyleController = Me.BLayoutControl1
        Me.CheckedComboEditPrevadzky.TabIndex = 12
        '
        'LayoutPrevadzky
        '
        Me.LayoutPrevadzky.Control = Me.CheckedComboEditPrevadzky
        Me.LayoutPrevadzky.Location = New System.Drawing.Point(0, 120)
        Me.LayoutPrevadzky.Name = "LayoutPrevadzky"
        Me.LayoutPrevadzky.Size = New System.Drawing.Size(601, 30)
        Me.LayoutPrevadzky.Text = "Prevádzky"
        Me.LayoutPrevadzky.TextSize = New System.Drawing.Size(58, 13)
        '
        'BCheckEditDobropisy
        '
        Me.BCheckEditDobropisy.EnterIndex = 0
        Me.BCheckEditDobropisy.EnterStop = False
        Me.BCheckEditDobropisy.HodnotaAutomatickyPamatat = False
        Me.BCheckEditDobropisy.Location = New System.Drawing.Point(5, 185)
        Me.BCheckEditDobropisy.Name = "BCheckEditDobropisy"
        Me.BCheckEditDobropisy.Properties.Caption = "Tlačiť len dobropisy"
        Me.BCheckEditDobropisy.Size = New System.Drawing.Size(591, 20)
        Me.BCheckEditDobropisy.StyleController = Me.BLayoutControl1
        Me.BCheckEditDobropisy.TabIndex = 13
        '
        'BLayoutControlItem5
        '
        Me.BLayoutControlItem5.Control = Me.BCheckEditDobropisy
        Me.BLayoutControlItem5.Location = New System.Drawing.Point(0, 180)
        Me.BLayoutControlItem5.Name = "BLayoutControlItem5"
        Me.BLayoutControlItem5.Size = New System.Drawing.Size(601, 30)
        Me.BLayoutControlItem5.TextVisible = False
        '
        'TlacakKnihaFaktur
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Name = "TlacakKnihaFaktur"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboEditOrganizacie.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutOrganizacie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditSposobZoradenia.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOd.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumDo.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EditDatumDo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFAOd.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCisloFAOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BTextEditCisloFADo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItemCisloFADo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditTypDokladu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboEditPrevadzky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutPrevadzky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDobropisy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CheckedComboEditOrganizacie As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutOrganizacie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EditSposobZoradenia As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLayoutControlItem1 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EditDatumDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents EditDatumOd As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BLayoutControlItem2 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem3 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditCisloFADo As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEditCisloFAOd As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLayoutControlItemCisloFAOd As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItemCisloFADo As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckedComboBoxEditTypDokladu As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents BLayoutControlItem4 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents CheckedComboEditPrevadzky As ObneDor.Fw.Win.bCheckedComboBoxEdit
    Friend WithEvents LayoutPrevadzky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditDobropisy As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem5 As ObneDor.Fw.Win.bLayoutControlItem

End Class
End Namespace
