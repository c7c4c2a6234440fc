Namespace EcoSun.Win.Pam
Partial Public Class TlacakStatistiky
    Inherits TlacakEcoSun

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        CType(Me.BSimpleButtonNapocitaj, DevExpress.XtraEditors.SimpleButton).Text = "&Napočítať"
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BSimpleButtonNapocitaj
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).Location = New System.Drawing.Point(0, 30)
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).Name = "LayoutControlItem4"
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).Size = New System.Drawing.Size(623, 32)
        CType(Me.LayoutControlItem4, DevExpress.XtraLayout.LayoutControlItem).TextVisible = False
        Me.BEnumGridLookUpEditTypStatistiky.Location = New System.Drawing.Point(188, 5)
        Me.BEnumGridLookUpEditTypStatistiky.Name = "BEnumGridLookUpEditTypStatistiky"
        CType(Me.BEnumGridLookUpEditTypStatistiky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        CType(Me.BEnumGridLookUpEditTypStatistiky.Properties, DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEditBase).PopupView = Me.BEnumGridLookUpEdit1View
        Me.BEnumGridLookUpEditTypStatistiky.Size = New System.Drawing.Size(231, 20)
        Me.BEnumGridLookUpEditTypStatistiky.StyleController = Me.BLayoutControl1
        Me.BEnumGridLookUpEditTypStatistiky.TabIndex = 9
        '
        'BEnumGridLookUpEdit1View
        '
        Me.BEnumGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.BEnumGridLookUpEdit1View.Name = "BEnumGridLookUpEdit1View"
        Me.BEnumGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.BEnumGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'LCTypStatistiky
        '
        CType(Me.LCTypStatistiky, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BEnumGridLookUpEditTypStatistiky
        CType(Me.LCTypStatistiky, DevExpress.XtraLayout.LayoutControlItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LCTypStatistiky, DevExpress.XtraLayout.LayoutControlItem).Name = "LCTypStatistiky"
        CType(Me.LCTypStatistiky, DevExpress.XtraLayout.LayoutControlItem).Size = New System.Drawing.Size(424, 30)
        CType(Me.LCTypStatistiky, DevExpress.XtraLayout.LayoutControlItem).Text = "Typ štatistického prehľadu"
        CType(Me.LCTypStatistiky, DevExpress.XtraLayout.LayoutControlItem).TextSize = New System.Drawing.Size(178, 13)
        '
        'BCalcEditPriemernyPocet
        '
        Me.BCalcEditPriemernyPocet.EnterIndex = 0
        Me.BCalcEditPriemernyPocet.EnterStop = False
        Me.BCalcEditPriemernyPocet.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPriemernyPocet.Location = New System.Drawing.Point(193, 596)
        Me.BCalcEditPriemernyPocet.Name = "BCalcEditPriemernyPocet"
        Me.BCalcEditPriemernyPocet.NemenitDisabledColor = False
        Me.BCalcEditPriemernyPocet.NezobrazovatKalkulacku = True
        Me.BCalcEditPriemernyPocet.NezobrazovatNulu = False
        CType(Me.BCalcEditPriemernyPocet.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditPriemernyPocet.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditPriemernyPocet.StyleController = Me.BLayoutControl1
        Me.BCalcEditPriemernyPocet.TabIndex = 10
        Me.BCalcEditPriemernyPocet.ZobrazovatNulyZaDesCiarkou = False
        '
        'LCPriemernyPocet
        '
        CType(Me.LCPriemernyPocet, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditPriemernyPocet
        CType(Me.LCPriemernyPocet, DevExpress.XtraLayout.LayoutControlItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LCPriemernyPocet, DevExpress.XtraLayout.LayoutControlItem).Name = "LCPriemernyPocet"
        CType(Me.LCPriemernyPocet, DevExpress.XtraLayout.LayoutControlItem).Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        CType(Me.LCPriemernyPocet, DevExpress.XtraLayout.LayoutControlItem).Size = New System.Drawing.Size(365, 24)
        CType(Me.LCPriemernyPocet, DevExpress.XtraLayout.LayoutControlItem).Text = "Priemerný evid. počet zamestnancov"
        CType(Me.LCPriemernyPocet, DevExpress.XtraLayout.LayoutControlItem).TextSize = New System.Drawing.Size(178, 13)
        '
        'BCalcEditPocetHodin
        '
        Me.BCalcEditPocetHodin.EnterIndex = 0
        Me.BCalcEditPocetHodin.EnterStop = False
        Me.BCalcEditPocetHodin.HodnotaAutomatickyPamatat = False
        Me.BCalcEditPocetHodin.Location = New System.Drawing.Point(193, 620)
        Me.BCalcEditPocetHodin.Name = "BCalcEditPocetHodin"
        Me.BCalcEditPocetHodin.NemenitDisabledColor = False
        Me.BCalcEditPocetHodin.NezobrazovatKalkulacku = True
        Me.BCalcEditPocetHodin.NezobrazovatNulu = False
        CType(Me.BCalcEditPocetHodin.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditPocetHodin.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditPocetHodin.StyleController = Me.BLayoutControl1
        Me.BCalcEditPocetHodin.TabIndex = 11
        Me.BCalcEditPocetHodin.ZobrazovatNulyZaDesCiarkou = False
        '
        'LCPocetHodin
        '
        CType(Me.LCPocetHodin, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditPocetHodin
        CType(Me.LCPocetHodin, DevExpress.XtraLayout.LayoutControlItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.LCPocetHodin, DevExpress.XtraLayout.LayoutControlItem).Name = "LCPocetHodin"
        CType(Me.LCPocetHodin, DevExpress.XtraLayout.LayoutControlItem).Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        CType(Me.LCPocetHodin, DevExpress.XtraLayout.LayoutControlItem).Size = New System.Drawing.Size(365, 24)
        CType(Me.LCPocetHodin, DevExpress.XtraLayout.LayoutControlItem).Text = "Počet odpracovaných hodín"
        CType(Me.LCPocetHodin, DevExpress.XtraLayout.LayoutControlItem).TextSize = New System.Drawing.Size(178, 13)
        '
        'BCalcEditMzdy
        '
        Me.BCalcEditMzdy.EnterIndex = 0
        Me.BCalcEditMzdy.EnterStop = False
        Me.BCalcEditMzdy.HodnotaAutomatickyPamatat = False
        Me.BCalcEditMzdy.Location = New System.Drawing.Point(193, 644)
        Me.BCalcEditMzdy.Name = "BCalcEditMzdy"
        Me.BCalcEditMzdy.NemenitDisabledColor = False
        Me.BCalcEditMzdy.NezobrazovatKalkulacku = True
        Me.BCalcEditMzdy.NezobrazovatNulu = False
        CType(Me.BCalcEditMzdy.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BCalcEditMzdy.Size = New System.Drawing.Size(178, 20)
        Me.BCalcEditMzdy.StyleController = Me.BLayoutControl1
        Me.BCalcEditMzdy.TabIndex = 12
        Me.BCalcEditMzdy.ZobrazovatNulyZaDesCiarkou = False
        '
        'LCMzdy
        '
        CType(Me.LCMzdy, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditMzdy
        CType(Me.LCMzdy, DevExpress.XtraLayout.LayoutControlItem).Location = New System.Drawing.Point(0, 48)
        CType(Me.LCMzdy, DevExpress.XtraLayout.LayoutControlItem).Name = "LCMzdy"
        CType(Me.LCMzdy, DevExpress.XtraLayout.LayoutControlItem).Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        CType(Me.LCMzdy, DevExpress.XtraLayout.LayoutControlItem).Size = New System.Drawing.Size(365, 24)
        CType(Me.LCMzdy, DevExpress.XtraLayout.LayoutControlItem).Text = "Mzdy a náhrady mzdy"
        CType(Me.LCMzdy, DevExpress.XtraLayout.LayoutControlItem).TextSize = New System.Drawing.Size(178, 13)
        '
        'LCGroupModul491
        '
        CType(Me.LCGroupModul491, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LCPriemernyPocet, Me.LCPocetHodin, Me.LCMzdy, Me.EmptySpaceItem2})
        CType(Me.LCGroupModul491, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 565)
        CType(Me.LCGroupModul491, DevExpress.XtraLayout.BaseLayoutItem).Name = "LCGroupModul491"
        CType(Me.LCGroupModul491, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LCGroupModul491, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 5, 5)
        CType(Me.LCGroupModul491, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(623, 109)
        CType(Me.LCGroupModul491, DevExpress.XtraLayout.BaseLayoutItem).Text = "Stavebné podniky (491)"
        CType(Me.LCGroupModul491, DevExpress.XtraLayout.BaseLayoutItem).Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LCGroupPraca2_04
        '
        CType(Me.LCGroupPraca2_04, DevExpress.XtraLayout.LayoutControlGroup).Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem12, Me.LayoutControlItem16, Me.LayoutControlItem17, Me.LayoutControlItem13, Me.LayoutControlItem20, Me.LayoutControlItem22, Me.LayoutControlItem23, Me.LayoutControlItem26, Me.LayoutControlItem27, Me.LayoutControlItem28, Me.LayoutControlItem29, Me.LayoutControlItem30, Me.LayoutControlItem31, Me.LayoutControlItem32, Me.LayoutControlItem33, Me.LayoutControlItem34, Me.LayoutControlItem35, Me.LayoutControlItem36, Me.LayoutControlItem37, Me.LayoutControlItem42, Me.LayoutControlItem43, Me.LayoutControlItem1, Me.EmptySpaceItem5, Me.BLayoutControlItem148, Me.LayoutControlItem25, Me.LayoutControlItem24, Me.LayoutControlItem44, Me.LayoutControlItem45, Me.LayoutControlItem46, Me.LayoutControlItem47, Me.LayoutControlItem48, Me.LayoutControlItem49, Me.LayoutControlItem50, Me.LayoutControlItem51, Me.LayoutControlItem52, Me.LayoutControlItem41, Me.LayoutControlItem40, Me.LayoutControlItem39, Me.LayoutControlItem38, Me.LayoutControlItem11, Me.LayoutControlItem18, Me.LayoutControlItem19, Me.LayoutControlItem21, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.EmptySpaceItem13, Me.LayoutControlItem10, Me.EmptySpaceItem14, Me.LayoutControlItem3, Me.EmptySpaceItem15, Me.LayoutControlItem5, Me.LayoutControlItem2})
        CType(Me.LCGroupPraca2_04, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 674)
        CType(Me.LCGroupPraca2_04, DevExpress.XtraLayout.BaseLayoutItem).Name = "LCGroupPraca2_04"
        CType(Me.LCGroupPraca2_04, DevExpress.XtraLayout.LayoutGroup).OptionsItemText.TextToControlDistance = 5
        CType(Me.LCGroupPraca2_04, DevExpress.XtraLayout.LayoutGroup).Size = New System.Drawing.Size(623, 623)
        CType(Me.LCGroupPraca2_04, DevExpress.XtraLayout.BaseLayoutItem).Text = "Práca/A 2-04"
        '
        'LayoutControlItem12
        '
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).AppearanceItemCaption.Options.UseBorderColor = True
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel3
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 116)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem12"
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(214, 48)
        CType(Me.LayoutControlItem12, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel3
        '
        Me.BLabel3.Location = New System.Drawing.Point(8, 816)
        Me.BLabel3.Name = "BLabel3"
        Me.BLabel3.Size = New System.Drawing.Size(204, 44)
        Me.BLabel3.TabIndex = 23
        Me.BLabel3.Text = "Priemerný evidenčný počet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "zamestnancov"
        Me.BLabel3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem16
        '
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel6
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 164)
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem16"
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 0
        CType(Me.LayoutControlItem16, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel6
        '
        Me.BLabel6.Location = New System.Drawing.Point(8, 864)
        Me.BLabel6.Name = "BLabel6"
        Me.BLabel6.Size = New System.Drawing.Size(418, 20)
        Me.BLabel6.TabIndex = 27
        Me.BLabel6.Text = "Evidenčný počet zamestnancov vo fyzických osobách k poslednému dňu štvrťroka"
        Me.BLabel6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem17
        '
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditTab5_1
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(428, 116)
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem17"
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(189, 24)
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).Text = "1"
        CType(Me.LayoutControlItem17, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BCalcEditTab5_1
        '
        Me.BCalcEditTab5_1.EnterIndex = 0
        Me.BCalcEditTab5_1.EnterStop = False
        Me.BCalcEditTab5_1.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_1.Location = New System.Drawing.Point(436, 816)
        Me.BCalcEditTab5_1.Name = "BCalcEditTab5_1"
        Me.BCalcEditTab5_1.NemenitDisabledColor = False
        Me.BCalcEditTab5_1.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_1.NezobrazovatNulu = False
        CType(Me.BCalcEditTab5_1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        CType(Me.BCalcEditTab5_1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n1"
        CType(Me.BCalcEditTab5_1.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_1.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n1"
        Me.BCalcEditTab5_1.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_1.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_1.TabIndex = 28
        Me.BCalcEditTab5_1.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem13
        '
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel7
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 188)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem13"
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(95, 48)
        CType(Me.LayoutControlItem13, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel7
        '
        Me.BLabel7.Location = New System.Drawing.Point(8, 888)
        Me.BLabel7.Name = "BLabel7"
        Me.BLabel7.Size = New System.Drawing.Size(85, 44)
        Me.BLabel7.TabIndex = 31
        Me.BLabel7.Text = "z toho (z r. 3)"
        Me.BLabel7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem20
        '
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditTab5_4
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(428, 188)
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem20"
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(189, 24)
        CType(Me.LayoutControlItem20, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BCalcEditTab5_4
        '
        Me.BCalcEditTab5_4.EnterIndex = 0
        Me.BCalcEditTab5_4.EnterStop = False
        Me.BCalcEditTab5_4.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_4.Location = New System.Drawing.Point(436, 888)
        Me.BCalcEditTab5_4.Name = "BCalcEditTab5_4"
        Me.BCalcEditTab5_4.NemenitDisabledColor = False
        Me.BCalcEditTab5_4.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_4.NezobrazovatNulu = False
        CType(Me.BCalcEditTab5_4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        CType(Me.BCalcEditTab5_4.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n0"
        CType(Me.BCalcEditTab5_4.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_4.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n0"
        CType(Me.BCalcEditTab5_4.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_4.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n0"
        Me.BCalcEditTab5_4.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_4.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_4.TabIndex = 34
        Me.BCalcEditTab5_4.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem22
        '
        CType(Me.LayoutControlItem22, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel10
        CType(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 236)
        CType(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem22"
        CType(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem22, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel10
        '
        Me.BLabel10.Location = New System.Drawing.Point(8, 936)
        Me.BLabel10.Name = "BLabel10"
        Me.BLabel10.Size = New System.Drawing.Size(418, 20)
        Me.BLabel10.TabIndex = 36
        Me.BLabel10.Text = "Počet odpracovaných hodín zamestnancami"
        Me.BLabel10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem23
        '
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel11
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 260)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem23"
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem23, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel11
        '
        Me.BLabel11.Location = New System.Drawing.Point(8, 960)
        Me.BLabel11.Name = "BLabel11"
        Me.BLabel11.Size = New System.Drawing.Size(418, 20)
        Me.BLabel11.TabIndex = 37
        Me.BLabel11.Text = "Počet osôb pracujúcich na dohody o prácach vykonávaných mimo pracovného pomeru"
        Me.BLabel11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem26
        '
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel14
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 308)
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem26"
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem26, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel14
        '
        Me.BLabel14.Location = New System.Drawing.Point(8, 1008)
        Me.BLabel14.Name = "BLabel14"
        Me.BLabel14.Size = New System.Drawing.Size(418, 20)
        Me.BLabel14.TabIndex = 40
        Me.BLabel14.Text = "Priemerný počet obsadených pracovných miest"
        Me.BLabel14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem27
        '
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel15
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 284)
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem27"
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem27, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel15
        '
        Me.BLabel15.Location = New System.Drawing.Point(8, 984)
        Me.BLabel15.Name = "BLabel15"
        Me.BLabel15.Size = New System.Drawing.Size(418, 20)
        Me.BLabel15.TabIndex = 41
        Me.BLabel15.Text = "Počet hod. odprac. osobami pracujúcimi na dohody o prác. vyk. mimo prac. pomeru"
        Me.BLabel15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem28
        '
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel16
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 380)
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem28"
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(100, 72)
        CType(Me.LayoutControlItem28, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel16
        '
        Me.BLabel16.Location = New System.Drawing.Point(8, 1080)
        Me.BLabel16.Name = "BLabel16"
        Me.BLabel16.Size = New System.Drawing.Size(90, 68)
        Me.BLabel16.TabIndex = 42
        Me.BLabel16.Text = "z toho (z r. 11)"
        Me.BLabel16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem29
        '
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel17
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(100, 380)
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem29"
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(328, 24)
        CType(Me.LayoutControlItem29, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel17
        '
        Me.BLabel17.Location = New System.Drawing.Point(108, 1080)
        Me.BLabel17.Name = "BLabel17"
        Me.BLabel17.Size = New System.Drawing.Size(318, 20)
        Me.BLabel17.TabIndex = 43
        Me.BLabel17.Text = "náhrady mzdy (v EUR)"
        Me.BLabel17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem30
        '
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel18
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(100, 404)
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem30"
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(328, 24)
        CType(Me.LayoutControlItem30, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel18
        '
        Me.BLabel18.Location = New System.Drawing.Point(108, 1104)
        Me.BLabel18.Name = "BLabel18"
        Me.BLabel18.Size = New System.Drawing.Size(318, 20)
        Me.BLabel18.TabIndex = 44
        Me.BLabel18.Text = "nepravidelné odmeny (v EUR)"
        Me.BLabel18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem31
        '
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel19
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(100, 428)
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem31"
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(328, 24)
        CType(Me.LayoutControlItem31, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel19
        '
        Me.BLabel19.Location = New System.Drawing.Point(108, 1128)
        Me.BLabel19.Name = "BLabel19"
        Me.BLabel19.Size = New System.Drawing.Size(318, 20)
        Me.BLabel19.TabIndex = 45
        Me.BLabel19.Text = "nerezidentov (v EUR)"
        Me.BLabel19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem32
        '
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel20
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 452)
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem32"
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem32, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel20
        '
        Me.BLabel20.Location = New System.Drawing.Point(8, 1152)
        Me.BLabel20.Name = "BLabel20"
        Me.BLabel20.Size = New System.Drawing.Size(418, 20)
        Me.BLabel20.TabIndex = 46
        Me.BLabel20.Text = "Náhrady za pracovnú pohotovosť mimo pracoviska (v EUR)"
        Me.BLabel20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem33
        '
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel21
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 572)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem33"
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem33, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel21
        '
        Me.BLabel21.Location = New System.Drawing.Point(8, 1272)
        Me.BLabel21.Name = "BLabel21"
        Me.BLabel21.Size = New System.Drawing.Size(418, 20)
        Me.BLabel21.TabIndex = 47
        Me.BLabel21.Text = "Povinné príspevky na zák. poistenie plat. zamestnávateľom za zamestnancov (v EUR)"
        Me.BLabel21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem34
        '
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel22
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 548)
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem34"
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem34, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel22
        '
        Me.BLabel22.Location = New System.Drawing.Point(8, 1248)
        Me.BLabel22.Name = "BLabel22"
        Me.BLabel22.Size = New System.Drawing.Size(418, 20)
        Me.BLabel22.TabIndex = 48
        Me.BLabel22.Text = "Náhrada príjmu pri dočasnej pracovnej neschopnosti (v EUR)"
        Me.BLabel22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem35
        '
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel23
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 524)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem35"
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem35, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel23
        '
        Me.BLabel23.Location = New System.Drawing.Point(8, 1224)
        Me.BLabel23.Name = "BLabel23"
        Me.BLabel23.Size = New System.Drawing.Size(418, 20)
        Me.BLabel23.TabIndex = 49
        Me.BLabel23.Text = "Odstupné (v EUR)"
        Me.BLabel23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem36
        '
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel24
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 500)
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem36"
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem36, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel24
        '
        Me.BLabel24.Location = New System.Drawing.Point(8, 1200)
        Me.BLabel24.Name = "BLabel24"
        Me.BLabel24.Size = New System.Drawing.Size(418, 20)
        Me.BLabel24.TabIndex = 50
        Me.BLabel24.Text = "Ostatné peňažné plnenia z nákladov (bez plnení v r. 18 a 19 v EUR)"
        Me.BLabel24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem37
        '
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel25
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 476)
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem37"
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem37, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel25
        '
        Me.BLabel25.Location = New System.Drawing.Point(8, 1176)
        Me.BLabel25.Name = "BLabel25"
        Me.BLabel25.Size = New System.Drawing.Size(418, 20)
        Me.BLabel25.TabIndex = 51
        Me.BLabel25.Text = "Peňažné plnenia zo zisku po zdanení vlastným zamestnancom (v EUR)"
        Me.BLabel25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem42
        '
        CType(Me.LayoutControlItem42, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditTab5_10
        CType(Me.LayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(428, 332)
        CType(Me.LayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem42"
        CType(Me.LayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(189, 24)
        CType(Me.LayoutControlItem42, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BCalcEditTab5_10
        '
        Me.BCalcEditTab5_10.EnterIndex = 0
        Me.BCalcEditTab5_10.EnterStop = False
        Me.BCalcEditTab5_10.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_10.Location = New System.Drawing.Point(436, 1032)
        Me.BCalcEditTab5_10.Name = "BCalcEditTab5_10"
        Me.BCalcEditTab5_10.NemenitDisabledColor = False
        Me.BCalcEditTab5_10.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_10.NezobrazovatNulu = False
        CType(Me.BCalcEditTab5_10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        CType(Me.BCalcEditTab5_10.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n1"
        Me.BCalcEditTab5_10.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_10.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_10.TabIndex = 56
        Me.BCalcEditTab5_10.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem43
        '
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditTab5_11
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(428, 356)
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem43"
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(189, 24)
        CType(Me.LayoutControlItem43, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BCalcEditTab5_11
        '
        Me.BCalcEditTab5_11.EnterIndex = 0
        Me.BCalcEditTab5_11.EnterStop = False
        Me.BCalcEditTab5_11.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_11.Location = New System.Drawing.Point(436, 1056)
        Me.BCalcEditTab5_11.Name = "BCalcEditTab5_11"
        Me.BCalcEditTab5_11.NemenitDisabledColor = False
        Me.BCalcEditTab5_11.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_11.NezobrazovatNulu = False
        CType(Me.BCalcEditTab5_11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        CType(Me.BCalcEditTab5_11.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n0"
        CType(Me.BCalcEditTab5_11.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_11.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n0"
        CType(Me.BCalcEditTab5_11.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_11.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n0"
        Me.BCalcEditTab5_11.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_11.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_11.TabIndex = 57
        Me.BCalcEditTab5_11.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem1
        '
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BDateEditZistovanieOD
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 0)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem1"
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(308, 24)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).Text = "Zisťovanie od dátumu"
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(120, 20)
        CType(Me.LayoutControlItem1, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        '
        'BDateEditZistovanieOD
        '
        Me.BDateEditZistovanieOD.EditValue = Nothing
        Me.BDateEditZistovanieOD.EnterIndex = 0
        Me.BDateEditZistovanieOD.EnterStop = False
        Me.BDateEditZistovanieOD.HodnotaAutomatickyPamatat = False
        Me.BDateEditZistovanieOD.Location = New System.Drawing.Point(133, 700)
        Me.BDateEditZistovanieOD.Name = "BDateEditZistovanieOD"
        Me.BDateEditZistovanieOD.NoUpAndDown = True
        CType(Me.BDateEditZistovanieOD.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        CType(Me.BDateEditZistovanieOD.Properties.CalendarTimeProperties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BDateEditZistovanieOD.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditZistovanieOD.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditZistovanieOD.Size = New System.Drawing.Size(173, 20)
        Me.BDateEditZistovanieOD.StyleController = Me.BLayoutControl1
        Me.BDateEditZistovanieOD.TabIndex = 67
        '
        'EmptySpaceItem5
        '
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 48)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.EmptySpaceItem).MaxSize = New System.Drawing.Size(0, 10)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.EmptySpaceItem).MinSize = New System.Drawing.Size(10, 10)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Name = "EmptySpaceItem5"
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(308, 10)
        CType(Me.EmptySpaceItem5, DevExpress.XtraLayout.LayoutControlItem).SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'BLayoutControlItem148
        '
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BImageComboBoxEditDoplnkovyKod
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 24)
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.BaseLayoutItem).Name = "BLayoutControlItem148"
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(308, 24)
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.BaseLayoutItem).Text = "Doplnkový kód"
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.LayoutControlItem).TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.BaseLayoutItem).TextSize = New System.Drawing.Size(120, 20)
        CType(Me.BLayoutControlItem148, DevExpress.XtraLayout.BaseLayoutItem).TextToControlDistance = 5
        '
        'BImageComboBoxEditDoplnkovyKod
        '
        Me.BImageComboBoxEditDoplnkovyKod.EnterIndex = 0
        Me.BImageComboBoxEditDoplnkovyKod.EnterStop = False
        Me.BImageComboBoxEditDoplnkovyKod.HodnotaAutomatickyPamatat = False
        Me.BImageComboBoxEditDoplnkovyKod.Location = New System.Drawing.Point(133, 724)
        Me.BImageComboBoxEditDoplnkovyKod.Name = "BImageComboBoxEditDoplnkovyKod"
        Me.BImageComboBoxEditDoplnkovyKod.NoUpAndDown = True
        CType(Me.BImageComboBoxEditDoplnkovyKod.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        Me.BImageComboBoxEditDoplnkovyKod.Size = New System.Drawing.Size(173, 20)
        Me.BImageComboBoxEditDoplnkovyKod.StyleController = Me.BLayoutControl1
        Me.BImageComboBoxEditDoplnkovyKod.TabIndex = 219
        '
        'LayoutControlItem25
        '
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel13
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 332)
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem25"
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem25, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel13
        '
        Me.BLabel13.Location = New System.Drawing.Point(8, 1032)
        Me.BLabel13.Name = "BLabel13"
        Me.BLabel13.Size = New System.Drawing.Size(418, 20)
        Me.BLabel13.TabIndex = 39
        Me.BLabel13.Text = "Priemerný počet voľných (neobsadených) pracovných miest"
        Me.BLabel13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem24
        '
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BLabel12
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(0, 356)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem24"
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(428, 24)
        CType(Me.LayoutControlItem24, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BLabel12
        '
        Me.BLabel12.Location = New System.Drawing.Point(8, 1056)
        Me.BLabel12.Name = "BLabel12"
        Me.BLabel12.Size = New System.Drawing.Size(418, 20)
        Me.BLabel12.TabIndex = 38
        Me.BLabel12.Text = "Mzdy a náhrady mzdy zamestnancov (v EUR)"
        Me.BLabel12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LayoutControlItem44
        '
        CType(Me.LayoutControlItem44, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditTab5_12
        CType(Me.LayoutControlItem44, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(428, 380)
        CType(Me.LayoutControlItem44, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem44"
        CType(Me.LayoutControlItem44, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem44, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(189, 24)
        CType(Me.LayoutControlItem44, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BCalcEditTab5_12
        '
        Me.BCalcEditTab5_12.EnterIndex = 0
        Me.BCalcEditTab5_12.EnterStop = False
        Me.BCalcEditTab5_12.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_12.Location = New System.Drawing.Point(436, 1080)
        Me.BCalcEditTab5_12.Name = "BCalcEditTab5_12"
        Me.BCalcEditTab5_12.NemenitDisabledColor = False
        Me.BCalcEditTab5_12.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_12.NezobrazovatNulu = False
        CType(Me.BCalcEditTab5_12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        CType(Me.BCalcEditTab5_12.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n0"
        CType(Me.BCalcEditTab5_12.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_12.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n0"
        CType(Me.BCalcEditTab5_12.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_12.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n0"
        Me.BCalcEditTab5_12.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_12.StyleController = Me.BLayoutControl1
        Me.BCalcEditTab5_12.TabIndex = 58
        Me.BCalcEditTab5_12.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem45
        '
        CType(Me.LayoutControlItem45, DevExpress.XtraLayout.LayoutControlItem).Control = Me.BCalcEditTab5_13
        CType(Me.LayoutControlItem45, DevExpress.XtraLayout.BaseLayoutItem).Location = New System.Drawing.Point(428, 404)
        CType(Me.LayoutControlItem45, DevExpress.XtraLayout.BaseLayoutItem).Name = "LayoutControlItem45"
        CType(Me.LayoutControlItem45, DevExpress.XtraLayout.BaseLayoutItem).Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        CType(Me.LayoutControlItem45, DevExpress.XtraLayout.BaseLayoutItem).Size = New System.Drawing.Size(189, 24)
        CType(Me.LayoutControlItem45, DevExpress.XtraLayout.BaseLayoutItem).TextVisible = False
        '
        'BCalcEditTab5_13
        '
        Me.BCalcEditTab5_13.EnterIndex = 0
        Me.BCalcEditTab5_13.EnterStop = False
        Me.BCalcEditTab5_13.HodnotaAutomatickyPamatat = False
        Me.BCalcEditTab5_13.Location = New System.Drawing.Point(436, 1104)
        Me.BCalcEditTab5_13.Name = "BCalcEditTab5_13"
        Me.BCalcEditTab5_13.NemenitDisabledColor = False
        Me.BCalcEditTab5_13.NezobrazovatKalkulacku = True
        Me.BCalcEditTab5_13.NezobrazovatNulu = False
        CType(Me.BCalcEditTab5_13.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Clear)})
        CType(Me.BCalcEditTab5_13.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatString = "n0"
        CType(Me.BCalcEditTab5_13.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_13.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatString = "n0"
        CType(Me.BCalcEditTab5_13.Properties, DevExpress.XtraEditors.Repository.RepositoryItem).EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditTab5_13.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = "n0"
        Me.BCalcEditTab5_13.Size = New System.Drawing.Size(179, 20)
        Me.BCalcEditTab5_13.StyleController = Me.BLayoutControl1
    End Sub

End Class

End Namespace
