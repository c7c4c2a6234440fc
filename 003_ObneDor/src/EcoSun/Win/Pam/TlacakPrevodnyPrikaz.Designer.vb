Namespace EcoSun.Win.Pam
Partial Public Class TlacakPrevodnyPrikaz
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    'NOTE: The following procedure is required by Windows Form Designer
    'It can be modified using Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TlacakPrevodnyPrikaz))
        Me.BCalcEditMesiac = New ObneDor.Fw.Win.bCalcEdit
        Me.LayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditRok = New ObneDor.Fw.Win.bCalcEdit
        Me.LayoutControlItem4 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem3 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem1 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.BCheckEditMzdy = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditDan = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditZdravotne = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditSocialnaMVPP = New ObneDor.Fw.Win.bCheckEdit
        Me.BDateEditDatumUhrady = New ObneDor.Fw.Win.bDateEdit
        Me.BCalcEditDan = New ObneDor.Fw.Win.bCalcEdit
        Me.BCheckEditZpDividendy = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditSocialneNepravidelny = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditZrazky = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditDDS = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditSOLLATRA = New ObneDor.Fw.Win.bCheckEdit
        Me.BCheckEditOdbory = New ObneDor.Fw.Win.bCheckEdit
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup
        Me.LayoutControlGroup2 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.EmptySpaceItem2 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem6 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem7 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem8 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem11 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem9 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem12 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem13 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem14 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem15 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.LayoutControlItem16 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.lciDan = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem3 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem4 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItemSocialnyFond = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCheckEditSocialnyFond = New ObneDor.Fw.Win.bCheckEdit
        Me.BLayoutControlItem1 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditSpolu = New ObneDor.Fw.Win.bCalcEdit
        Me.lciMzdy = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditMzdy = New ObneDor.Fw.Win.bCalcEdit
        Me.lciZdravotne = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditZdravotne = New ObneDor.Fw.Win.bCalcEdit
        Me.lciZpDividendy = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditDividendy = New ObneDor.Fw.Win.bCalcEdit
        Me.lciSocialnaMVPP = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditSocialnaMVPP = New ObneDor.Fw.Win.bCalcEdit
        Me.lciSocialnaVPP = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditSocialnaVPP = New ObneDor.Fw.Win.bCalcEdit
        Me.lciZrazky = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditZrazky = New ObneDor.Fw.Win.bCalcEdit
        Me.lciDDS = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditDDS = New ObneDor.Fw.Win.bCalcEdit
        Me.lciSOLLATRA = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditSOLLATRA = New ObneDor.Fw.Win.bCalcEdit
        Me.lciOdbory = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditOdbory = New ObneDor.Fw.Win.bCalcEdit
        Me.lciSocialnyFond = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditSocialnyFond = New ObneDor.Fw.Win.bCalcEdit
        Me.LayoutControlItem5 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BSimpleButtonPrikaz = New ObneDor.Fw.Win.bSimpleButton
        Me.EmptySpaceItem6 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem11 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem12 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.EmptySpaceItem13 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlGroup3 = New ObneDor.Fw.Win.bLayoutControlGroup
        Me.EmptySpaceItem5 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem17 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCheckEditZaloha = New ObneDor.Fw.Win.bCheckEdit
        Me.EmptySpaceItem7 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem9 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.EmptySpaceItem10 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.LayoutControlItem19 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BSimpleButtonZaloha = New ObneDor.Fw.Win.bSimpleButton
        Me.EmptySpaceItem8 = New ObneDor.Fw.Win.bEmptySpaceItem
        Me.lciZaloha = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCalcEditZaloha = New ObneDor.Fw.Win.bCalcEdit
        Me.LayoutControlItem10 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BLookUpEditXnoUcet = New ObneDor.Fw.Win.bLookUpEditXno
        Me.LayoutControlItem20 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCheckedComboBoxEditStredisko = New ObneDor.Fw.Win.bCheckedComboBoxEdit
        Me.LayoutControlItem21 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCheckedComboBoxEditBanky = New ObneDor.Fw.Win.bCheckedComboBoxEdit
        Me.LayoutControlItem22 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.BCheckEditVsetkoPoHS = New ObneDor.Fw.Win.bCheckEdit
        Me.BLayoutControlItem2 = New ObneDor.Fw.Win.bLayoutControlItem
        Me.EmptySpaceItem14 = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditMzdy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZdravotne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSocialnaMVPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumUhrady.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BDateEditDatumUhrady.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZpDividendy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSocialneNepravidelny.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditDDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSOLLATRA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditOdbory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDan, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItemSocialnyFond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditSocialnyFond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSpolu.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciMzdy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditMzdy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZdravotne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZdravotne.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZpDividendy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDividendy.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSocialnaMVPP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSocialnaMVPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSocialnaVPP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSocialnaVPP.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZrazky, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZrazky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciDDS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditDDS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSOLLATRA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSOLLATRA.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciOdbory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditOdbory.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciSocialnyFond, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditSocialnyFond.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lciZaloha, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCalcEditZaloha.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckedComboBoxEditBanky.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BCheckEditVsetkoPoHS.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BLayoutControl1
        '
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditVsetkoPoHS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSocialnyFond)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditOdbory)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSOLLATRA)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDDS)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZrazky)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSocialnaVPP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSocialnaMVPP)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDividendy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditZdravotne)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMzdy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditSpolu)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSocialnyFond)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditBanky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckedComboBoxEditStredisko)
        Me.BLayoutControl1.Controls.Add(Me.BLookUpEditXnoUcet)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditOdbory)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSOLLATRA)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDDS)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZrazky)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSocialneNepravidelny)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZpDividendy)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditDan)
        Me.BLayoutControl1.Controls.Add(Me.BDateEditDatumUhrady)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditSocialnaMVPP)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZdravotne)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditDan)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditMzdy)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonPrikaz)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditRok)
        Me.BLayoutControl1.Controls.Add(Me.BCalcEditMesiac)
        Me.BLayoutControl1.Controls.Add(Me.BCheckEditZaloha)
        Me.BLayoutControl1.Controls.Add(Me.BSimpleButtonZaloha)
        Me.BLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(999, 261, 250, 350)
        Me.BLayoutControl1.OptionsFocus.AllowFocusGroups = False
        Me.BLayoutControl1.OptionsView.UseSkinIndents = False
        resources.ApplyResources(Me.BLayoutControl1, "BLayoutControl1")
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem3, Me.EmptySpaceItem1, Me.TabbedControlGroup1, Me.LayoutControlItem10, Me.LayoutControlItem20, Me.LayoutControlItem21, Me.LayoutControlItem22, Me.BLayoutControlItem2, Me.EmptySpaceItem14})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(601, 438)
        '
        'BCalcEditMesiac
        '
        Me.BCalcEditMesiac.EnterIndex = 0
        Me.BCalcEditMesiac.EnterMoveNextControl = True
        Me.BCalcEditMesiac.EnterStop = False
        Me.BCalcEditMesiac.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMesiac, "BCalcEditMesiac")
        Me.BCalcEditMesiac.Name = "BCalcEditMesiac"
        Me.BCalcEditMesiac.NemenitDisabledColor = False
        Me.BCalcEditMesiac.NezobrazovatKalkulacku = True
        Me.BCalcEditMesiac.NezobrazovatNulu = False
        Me.BCalcEditMesiac.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMesiac.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditMesiac.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditMesiac.Properties.Mask.EditMask = resources.GetString("BCalcEditMesiac.Properties.Mask.EditMask")
        Me.BCalcEditMesiac.Properties.Precision = 2
        Me.BCalcEditMesiac.StyleController = Me.BLayoutControl1
        Me.BCalcEditMesiac.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem2, "LayoutControlItem2")
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 60)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem2.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(32, 13)
        Me.LayoutControlItem2.TextToControlDistance = 5
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.BCalcEditMesiac
        resources.ApplyResources(Me.LayoutControlItem1, "LayoutControlItem1")
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(68, 13)
        '
        'BCalcEditRok
        '
        Me.BCalcEditRok.EnterIndex = 0
        Me.BCalcEditRok.EnterMoveNextControl = True
        Me.BCalcEditRok.EnterStop = False
        Me.BCalcEditRok.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditRok, "BCalcEditRok")
        Me.BCalcEditRok.Name = "BCalcEditRok"
        Me.BCalcEditRok.NemenitDisabledColor = False
        Me.BCalcEditRok.NezobrazovatKalkulacku = True
        Me.BCalcEditRok.NezobrazovatNulu = False
        Me.BCalcEditRok.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditRok.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditRok.Properties.DisplayFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.EditFormat.FormatString = "###,###,###.##"
        Me.BCalcEditRok.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Custom
        Me.BCalcEditRok.Properties.Mask.EditMask = resources.GetString("BCalcEditRok.Properties.Mask.EditMask")
        Me.BCalcEditRok.Properties.Precision = 2
        Me.BCalcEditRok.StyleController = Me.BLayoutControl1
        Me.BCalcEditRok.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem4, "LayoutControlItem4")
        Me.LayoutControlItem4.Location = New System.Drawing.Point(200, 60)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(200, 32)
        Me.LayoutControlItem4.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(18, 13)
        Me.LayoutControlItem4.TextToControlDistance = 5
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.BCalcEditRok
        resources.ApplyResources(Me.LayoutControlItem3, "LayoutControlItem3")
        Me.LayoutControlItem3.Location = New System.Drawing.Point(212, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(218, 24)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(68, 13)
        '
        'EmptySpaceItem1
        '
        resources.ApplyResources(Me.EmptySpaceItem1, "EmptySpaceItem1")
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(430, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(171, 24)
        '
        'BCheckEditMzdy
        '
        Me.BCheckEditMzdy.EnterIndex = 0
        Me.BCheckEditMzdy.EnterMoveNextControl = True
        Me.BCheckEditMzdy.EnterStop = False
        Me.BCheckEditMzdy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditMzdy, "BCheckEditMzdy")
        Me.BCheckEditMzdy.Name = "BCheckEditMzdy"
        Me.BCheckEditMzdy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditMzdy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditMzdy.Properties.Caption = resources.GetString("BCheckEditMzdy.Properties.Caption")
        Me.BCheckEditMzdy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDan
        '
        Me.BCheckEditDan.EnterIndex = 0
        Me.BCheckEditDan.EnterMoveNextControl = True
        Me.BCheckEditDan.EnterStop = False
        Me.BCheckEditDan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDan, "BCheckEditDan")
        Me.BCheckEditDan.Name = "BCheckEditDan"
        Me.BCheckEditDan.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDan.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDan.Properties.Caption = resources.GetString("BCheckEditDan.Properties.Caption")
        Me.BCheckEditDan.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZdravotne
        '
        Me.BCheckEditZdravotne.EnterIndex = 0
        Me.BCheckEditZdravotne.EnterMoveNextControl = True
        Me.BCheckEditZdravotne.EnterStop = False
        Me.BCheckEditZdravotne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZdravotne, "BCheckEditZdravotne")
        Me.BCheckEditZdravotne.Name = "BCheckEditZdravotne"
        Me.BCheckEditZdravotne.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZdravotne.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZdravotne.Properties.Caption = resources.GetString("BCheckEditZdravotne.Properties.Caption")
        Me.BCheckEditZdravotne.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSocialnaMVPP
        '
        Me.BCheckEditSocialnaMVPP.EnterIndex = 0
        Me.BCheckEditSocialnaMVPP.EnterMoveNextControl = True
        Me.BCheckEditSocialnaMVPP.EnterStop = False
        Me.BCheckEditSocialnaMVPP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSocialnaMVPP, "BCheckEditSocialnaMVPP")
        Me.BCheckEditSocialnaMVPP.Name = "BCheckEditSocialnaMVPP"
        Me.BCheckEditSocialnaMVPP.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSocialnaMVPP.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSocialnaMVPP.Properties.Caption = resources.GetString("BCheckEditSocialnaMVPP.Properties.Caption")
        Me.BCheckEditSocialnaMVPP.StyleController = Me.BLayoutControl1
        '
        'BDateEditDatumUhrady
        '
        resources.ApplyResources(Me.BDateEditDatumUhrady, "BDateEditDatumUhrady")
        Me.BDateEditDatumUhrady.EnterIndex = 0
        Me.BDateEditDatumUhrady.EnterMoveNextControl = True
        Me.BDateEditDatumUhrady.EnterStop = False
        Me.BDateEditDatumUhrady.HodnotaAutomatickyPamatat = False
        Me.BDateEditDatumUhrady.Name = "BDateEditDatumUhrady"
        Me.BDateEditDatumUhrady.NoUpAndDown = True
        CType(Me.BDateEditDatumUhrady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.BDateEditDatumUhrady.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BDateEditDatumUhrady.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BDateEditDatumUhrady.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumUhrady.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumUhrady.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BDateEditDatumUhrady.Properties.CalendarTimeProperties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BDateEditDatumUhrady.Properties.CalendarView = DevExpress.XtraEditors.Repository.CalendarView.Vista
        Me.BDateEditDatumUhrady.Properties.DisplayFormat.FormatString = "ddd dd.MM.yyyy"
        Me.BDateEditDatumUhrady.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        CType(Me.BDateEditDatumUhrady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.EditMask = resources.GetString("BDateEditDatumUhrady.Properties.Mask.EditMask")
        CType(Me.BDateEditDatumUhrady.Properties, DevExpress.XtraEditors.Repository.RepositoryItemTextEdit).Mask.MaskType = CType(resources.GetObject("BDateEditDatumUhrady.Properties.Mask.MaskType"), DevExpress.XtraEditors.Mask.MaskType)
        Me.BDateEditDatumUhrady.Properties.ShowWeekNumbers = True
        Me.BDateEditDatumUhrady.Properties.VistaDisplayMode = DevExpress.Utils.DefaultBoolean.[False]
        Me.BDateEditDatumUhrady.StyleController = Me.BLayoutControl1
        '
        'BCalcEditDan
        '
        Me.BCalcEditDan.EnterIndex = 0
        Me.BCalcEditDan.EnterStop = False
        Me.BCalcEditDan.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDan, "BCalcEditDan")
        Me.BCalcEditDan.Name = "BCalcEditDan"
        Me.BCalcEditDan.NemenitDisabledColor = False
        Me.BCalcEditDan.NezobrazovatKalkulacku = True
        Me.BCalcEditDan.NezobrazovatNulu = False
        Me.BCalcEditDan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDan.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDan.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditDan.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditDan.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "N2")
        Me.BCalcEditDan.Properties.ShowCloseButton = True
        Me.BCalcEditDan.StyleController = Me.BLayoutControl1
        Me.BCalcEditDan.ZobrazovatNulyZaDesCiarkou = False
        '
        'BCheckEditZpDividendy
        '
        Me.BCheckEditZpDividendy.EnterIndex = 0
        Me.BCheckEditZpDividendy.EnterMoveNextControl = True
        Me.BCheckEditZpDividendy.EnterStop = False
        Me.BCheckEditZpDividendy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZpDividendy, "BCheckEditZpDividendy")
        Me.BCheckEditZpDividendy.Name = "BCheckEditZpDividendy"
        Me.BCheckEditZpDividendy.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZpDividendy.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZpDividendy.Properties.Caption = resources.GetString("BCheckEditZpDividendy.Properties.Caption")
        Me.BCheckEditZpDividendy.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSocialneNepravidelny
        '
        Me.BCheckEditSocialneNepravidelny.EnterIndex = 0
        Me.BCheckEditSocialneNepravidelny.EnterMoveNextControl = True
        Me.BCheckEditSocialneNepravidelny.EnterStop = False
        Me.BCheckEditSocialneNepravidelny.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSocialneNepravidelny, "BCheckEditSocialneNepravidelny")
        Me.BCheckEditSocialneNepravidelny.Name = "BCheckEditSocialneNepravidelny"
        Me.BCheckEditSocialneNepravidelny.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSocialneNepravidelny.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSocialneNepravidelny.Properties.Caption = resources.GetString("BCheckEditSocialneNepravidelny.Properties.Caption")
        Me.BCheckEditSocialneNepravidelny.StyleController = Me.BLayoutControl1
        '
        'BCheckEditZrazky
        '
        Me.BCheckEditZrazky.EnterIndex = 0
        Me.BCheckEditZrazky.EnterMoveNextControl = True
        Me.BCheckEditZrazky.EnterStop = False
        Me.BCheckEditZrazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZrazky, "BCheckEditZrazky")
        Me.BCheckEditZrazky.Name = "BCheckEditZrazky"
        Me.BCheckEditZrazky.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZrazky.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZrazky.Properties.Caption = resources.GetString("BCheckEditZrazky.Properties.Caption")
        Me.BCheckEditZrazky.StyleController = Me.BLayoutControl1
        '
        'BCheckEditDDS
        '
        Me.BCheckEditDDS.EnterIndex = 0
        Me.BCheckEditDDS.EnterMoveNextControl = True
        Me.BCheckEditDDS.EnterStop = False
        Me.BCheckEditDDS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditDDS, "BCheckEditDDS")
        Me.BCheckEditDDS.Name = "BCheckEditDDS"
        Me.BCheckEditDDS.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditDDS.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditDDS.Properties.Caption = resources.GetString("BCheckEditDDS.Properties.Caption")
        Me.BCheckEditDDS.StyleController = Me.BLayoutControl1
        '
        'BCheckEditSOLLATRA
        '
        Me.BCheckEditSOLLATRA.EnterIndex = 0
        Me.BCheckEditSOLLATRA.EnterMoveNextControl = True
        Me.BCheckEditSOLLATRA.EnterStop = False
        Me.BCheckEditSOLLATRA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSOLLATRA, "BCheckEditSOLLATRA")
        Me.BCheckEditSOLLATRA.Name = "BCheckEditSOLLATRA"
        Me.BCheckEditSOLLATRA.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditSOLLATRA.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditSOLLATRA.Properties.Caption = resources.GetString("BCheckEditSOLLATRA.Properties.Caption")
        Me.BCheckEditSOLLATRA.StyleController = Me.BLayoutControl1
        '
        'BCheckEditOdbory
        '
        Me.BCheckEditOdbory.EnterIndex = 0
        Me.BCheckEditOdbory.EnterMoveNextControl = True
        Me.BCheckEditOdbory.EnterStop = False
        Me.BCheckEditOdbory.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditOdbory, "BCheckEditOdbory")
        Me.BCheckEditOdbory.Name = "BCheckEditOdbory"
        Me.BCheckEditOdbory.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditOdbory.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditOdbory.Properties.Caption = resources.GetString("BCheckEditOdbory.Properties.Caption")
        Me.BCheckEditOdbory.StyleController = Me.BLayoutControl1
        '
        'TabbedControlGroup1
        '
        resources.ApplyResources(Me.TabbedControlGroup1, "TabbedControlGroup1")
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 96)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(601, 342)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3})
        '
        'LayoutControlGroup2
        '
        resources.ApplyResources(Me.LayoutControlGroup2, "LayoutControlGroup2")
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem2, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem11, Me.LayoutControlItem9, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.LayoutControlItem15, Me.LayoutControlItem16, Me.lciDan, Me.EmptySpaceItem3, Me.EmptySpaceItem4, Me.LayoutControlItemSocialnyFond, Me.BLayoutControlItem1, Me.lciMzdy, Me.lciZdravotne, Me.lciZpDividendy, Me.lciSocialnaMVPP, Me.lciSocialnaVPP, Me.lciZrazky, Me.lciDDS, Me.lciSOLLATRA, Me.lciOdbory, Me.lciSocialnyFond, Me.LayoutControlItem5, Me.EmptySpaceItem6, Me.EmptySpaceItem11, Me.EmptySpaceItem12, Me.EmptySpaceItem13})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(597, 315)
        '
        'EmptySpaceItem2
        '
        resources.ApplyResources(Me.EmptySpaceItem2, "EmptySpaceItem2")
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(48, 225)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.BCheckEditMzdy
        resources.ApplyResources(Me.LayoutControlItem6, "LayoutControlItem6")
        Me.LayoutControlItem6.Location = New System.Drawing.Point(196, 0)
        Me.LayoutControlItem6.MaxSize = New System.Drawing.Size(184, 30)
        Me.LayoutControlItem6.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem6.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem6.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.BCheckEditDan
        resources.ApplyResources(Me.LayoutControlItem7, "LayoutControlItem7")
        Me.LayoutControlItem7.Location = New System.Drawing.Point(196, 24)
        Me.LayoutControlItem7.MaxSize = New System.Drawing.Size(184, 30)
        Me.LayoutControlItem7.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem7.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem7.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.BCheckEditZdravotne
        resources.ApplyResources(Me.LayoutControlItem8, "LayoutControlItem8")
        Me.LayoutControlItem8.Location = New System.Drawing.Point(196, 48)
        Me.LayoutControlItem8.MaxSize = New System.Drawing.Size(184, 30)
        Me.LayoutControlItem8.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem8.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem8.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.BCheckEditZpDividendy
        resources.ApplyResources(Me.LayoutControlItem11, "LayoutControlItem11")
        Me.LayoutControlItem11.Location = New System.Drawing.Point(196, 72)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(184, 30)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem11.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.BCheckEditSocialnaMVPP
        resources.ApplyResources(Me.LayoutControlItem9, "LayoutControlItem9")
        Me.LayoutControlItem9.Location = New System.Drawing.Point(196, 96)
        Me.LayoutControlItem9.MaxSize = New System.Drawing.Size(184, 30)
        Me.LayoutControlItem9.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem9.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem9.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.BCheckEditSocialneNepravidelny
        resources.ApplyResources(Me.LayoutControlItem12, "LayoutControlItem12")
        Me.LayoutControlItem12.Location = New System.Drawing.Point(196, 120)
        Me.LayoutControlItem12.MaxSize = New System.Drawing.Size(184, 0)
        Me.LayoutControlItem12.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem12.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem12.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.BCheckEditZrazky
        resources.ApplyResources(Me.LayoutControlItem13, "LayoutControlItem13")
        Me.LayoutControlItem13.Location = New System.Drawing.Point(196, 144)
        Me.LayoutControlItem13.MaxSize = New System.Drawing.Size(184, 0)
        Me.LayoutControlItem13.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem13.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem13.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem13.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.BCheckEditDDS
        resources.ApplyResources(Me.LayoutControlItem14, "LayoutControlItem14")
        Me.LayoutControlItem14.Location = New System.Drawing.Point(196, 168)
        Me.LayoutControlItem14.MaxSize = New System.Drawing.Size(184, 0)
        Me.LayoutControlItem14.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem14.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem14.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem14.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.Control = Me.BCheckEditSOLLATRA
        resources.ApplyResources(Me.LayoutControlItem15, "LayoutControlItem15")
        Me.LayoutControlItem15.Location = New System.Drawing.Point(196, 192)
        Me.LayoutControlItem15.MaxSize = New System.Drawing.Size(184, 0)
        Me.LayoutControlItem15.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem15.Name = "LayoutControlItem15"
        Me.LayoutControlItem15.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem15.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem15.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem15.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem15.TextToControlDistance = 0
        Me.LayoutControlItem15.TextVisible = False
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.Control = Me.BCheckEditOdbory
        resources.ApplyResources(Me.LayoutControlItem16, "LayoutControlItem16")
        Me.LayoutControlItem16.Location = New System.Drawing.Point(196, 216)
        Me.LayoutControlItem16.MaxSize = New System.Drawing.Size(184, 0)
        Me.LayoutControlItem16.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem16.Name = "LayoutControlItem16"
        Me.LayoutControlItem16.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem16.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItem16.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem16.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItem16.TextToControlDistance = 0
        Me.LayoutControlItem16.TextVisible = False
        '
        'lciDan
        '
        Me.lciDan.Control = Me.BCalcEditDan
        resources.ApplyResources(Me.lciDan, "lciDan")
        Me.lciDan.Location = New System.Drawing.Point(48, 24)
        Me.lciDan.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciDan.MinSize = New System.Drawing.Size(148, 24)
        Me.lciDan.Name = "lciDan"
        Me.lciDan.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciDan.Size = New System.Drawing.Size(148, 24)
        Me.lciDan.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDan.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.lciDan.TextToControlDistance = 0
        Me.lciDan.TextVisible = False
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(380, 0)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(217, 240)
        '
        'EmptySpaceItem4
        '
        Me.EmptySpaceItem4.Location = New System.Drawing.Point(48, 264)
        Me.EmptySpaceItem4.MaxSize = New System.Drawing.Size(148, 0)
        Me.EmptySpaceItem4.MinSize = New System.Drawing.Size(148, 10)
        Me.EmptySpaceItem4.Name = "EmptySpaceItem4"
        Me.EmptySpaceItem4.Size = New System.Drawing.Size(148, 51)
        Me.EmptySpaceItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'LayoutControlItemSocialnyFond
        '
        Me.LayoutControlItemSocialnyFond.Control = Me.BCheckEditSocialnyFond
        Me.LayoutControlItemSocialnyFond.Location = New System.Drawing.Point(196, 240)
        Me.LayoutControlItemSocialnyFond.MaxSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItemSocialnyFond.MinSize = New System.Drawing.Size(184, 24)
        Me.LayoutControlItemSocialnyFond.Name = "LayoutControlItemSocialnyFond"
        Me.LayoutControlItemSocialnyFond.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItemSocialnyFond.Size = New System.Drawing.Size(184, 24)
        Me.LayoutControlItemSocialnyFond.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItemSocialnyFond.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.CustomSize
        Me.LayoutControlItemSocialnyFond.TextToControlDistance = 0
        Me.LayoutControlItemSocialnyFond.TextVisible = False
        '
        'BCheckEditSocialnyFond
        '
        Me.BCheckEditSocialnyFond.EnterIndex = 0
        Me.BCheckEditSocialnyFond.EnterStop = False
        Me.BCheckEditSocialnyFond.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditSocialnyFond, "BCheckEditSocialnyFond")
        Me.BCheckEditSocialnyFond.Name = "BCheckEditSocialnyFond"
        Me.BCheckEditSocialnyFond.Properties.Caption = resources.GetString("BCheckEditSocialnyFond.Properties.Caption")
        Me.BCheckEditSocialnyFond.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem1
        '
        Me.BLayoutControlItem1.Control = Me.BCalcEditSpolu
        Me.BLayoutControlItem1.Location = New System.Drawing.Point(380, 240)
        Me.BLayoutControlItem1.MaxSize = New System.Drawing.Size(207, 24)
        Me.BLayoutControlItem1.MinSize = New System.Drawing.Size(207, 24)
        Me.BLayoutControlItem1.Name = "BLayoutControlItem1"
        Me.BLayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem1.Size = New System.Drawing.Size(207, 24)
        Me.BLayoutControlItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        resources.ApplyResources(Me.BLayoutControlItem1, "BLayoutControlItem1")
        Me.BLayoutControlItem1.TextSize = New System.Drawing.Size(68, 13)
        '
        'BCalcEditSpolu
        '
        Me.BCalcEditSpolu.EnterIndex = 0
        Me.BCalcEditSpolu.EnterStop = False
        Me.BCalcEditSpolu.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSpolu, "BCalcEditSpolu")
        Me.BCalcEditSpolu.Name = "BCalcEditSpolu"
        Me.BCalcEditSpolu.NemenitDisabledColor = False
        Me.BCalcEditSpolu.NezobrazovatKalkulacku = True
        Me.BCalcEditSpolu.NezobrazovatNulu = False
        Me.BCalcEditSpolu.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSpolu.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSpolu.Properties.DisplayFormat.FormatString = "#0.000000"
        Me.BCalcEditSpolu.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSpolu.Properties.EditFormat.FormatString = "#0.000000"
        Me.BCalcEditSpolu.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        CType(Me.BCalcEditSpolu.Properties.MaskSettings, DevExpress.Data.Mask.Internal.MaskSettings(Of DevExpress.XtraEditors.Mask.MaskType)).Set("mask", "N2")
        Me.BCalcEditSpolu.Properties.ReadOnly = True
        Me.BCalcEditSpolu.StyleController = Me.BLayoutControl1
        Me.BCalcEditSpolu.ZobrazovatNulyZaDesCiarkou = True
        '
        'lciMzdy
        '
        Me.lciMzdy.Control = Me.BCalcEditMzdy
        Me.lciMzdy.Location = New System.Drawing.Point(48, 0)
        Me.lciMzdy.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciMzdy.MinSize = New System.Drawing.Size(148, 24)
        Me.lciMzdy.Name = "lciMzdy"
        Me.lciMzdy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciMzdy.Size = New System.Drawing.Size(148, 24)
        Me.lciMzdy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciMzdy.TextVisible = False
        '
        'BCalcEditMzdy
        '
        Me.BCalcEditMzdy.EnterIndex = 0
        Me.BCalcEditMzdy.EnterStop = False
        Me.BCalcEditMzdy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditMzdy, "BCalcEditMzdy")
        Me.BCalcEditMzdy.Name = "BCalcEditMzdy"
        Me.BCalcEditMzdy.NemenitDisabledColor = False
        Me.BCalcEditMzdy.NezobrazovatKalkulacku = True
        Me.BCalcEditMzdy.NezobrazovatNulu = False
        Me.BCalcEditMzdy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditMzdy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditMzdy.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditMzdy.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditMzdy.Properties.ReadOnly = True
        Me.BCalcEditMzdy.StyleController = Me.BLayoutControl1
        Me.BCalcEditMzdy.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciZdravotne
        '
        Me.lciZdravotne.Control = Me.BCalcEditZdravotne
        Me.lciZdravotne.Location = New System.Drawing.Point(48, 48)
        Me.lciZdravotne.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciZdravotne.MinSize = New System.Drawing.Size(148, 24)
        Me.lciZdravotne.Name = "lciZdravotne"
        Me.lciZdravotne.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciZdravotne.Size = New System.Drawing.Size(148, 24)
        Me.lciZdravotne.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciZdravotne.TextVisible = False
        '
        'BCalcEditZdravotne
        '
        Me.BCalcEditZdravotne.EnterIndex = 0
        Me.BCalcEditZdravotne.EnterStop = False
        Me.BCalcEditZdravotne.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZdravotne, "BCalcEditZdravotne")
        Me.BCalcEditZdravotne.Name = "BCalcEditZdravotne"
        Me.BCalcEditZdravotne.NemenitDisabledColor = False
        Me.BCalcEditZdravotne.NezobrazovatKalkulacku = True
        Me.BCalcEditZdravotne.NezobrazovatNulu = False
        Me.BCalcEditZdravotne.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZdravotne.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZdravotne.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditZdravotne.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZdravotne.Properties.ReadOnly = True
        Me.BCalcEditZdravotne.StyleController = Me.BLayoutControl1
        Me.BCalcEditZdravotne.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciZpDividendy
        '
        Me.lciZpDividendy.Control = Me.BCalcEditDividendy
        Me.lciZpDividendy.Location = New System.Drawing.Point(48, 72)
        Me.lciZpDividendy.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciZpDividendy.MinSize = New System.Drawing.Size(148, 24)
        Me.lciZpDividendy.Name = "lciZpDividendy"
        Me.lciZpDividendy.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciZpDividendy.Size = New System.Drawing.Size(148, 24)
        Me.lciZpDividendy.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciZpDividendy.TextVisible = False
        '
        'BCalcEditDividendy
        '
        Me.BCalcEditDividendy.EnterIndex = 0
        Me.BCalcEditDividendy.EnterStop = False
        Me.BCalcEditDividendy.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDividendy, "BCalcEditDividendy")
        Me.BCalcEditDividendy.Name = "BCalcEditDividendy"
        Me.BCalcEditDividendy.NemenitDisabledColor = False
        Me.BCalcEditDividendy.NezobrazovatKalkulacku = True
        Me.BCalcEditDividendy.NezobrazovatNulu = False
        Me.BCalcEditDividendy.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDividendy.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDividendy.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditDividendy.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDividendy.Properties.ReadOnly = True
        Me.BCalcEditDividendy.StyleController = Me.BLayoutControl1
        Me.BCalcEditDividendy.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciSocialnaMVPP
        '
        Me.lciSocialnaMVPP.Control = Me.BCalcEditSocialnaMVPP
        Me.lciSocialnaMVPP.Location = New System.Drawing.Point(48, 96)
        Me.lciSocialnaMVPP.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciSocialnaMVPP.MinSize = New System.Drawing.Size(148, 24)
        Me.lciSocialnaMVPP.Name = "lciSocialnaMVPP"
        Me.lciSocialnaMVPP.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciSocialnaMVPP.Size = New System.Drawing.Size(148, 24)
        Me.lciSocialnaMVPP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSocialnaMVPP.TextVisible = False
        '
        'BCalcEditSocialnaMVPP
        '
        Me.BCalcEditSocialnaMVPP.EnterIndex = 0
        Me.BCalcEditSocialnaMVPP.EnterStop = False
        Me.BCalcEditSocialnaMVPP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSocialnaMVPP, "BCalcEditSocialnaMVPP")
        Me.BCalcEditSocialnaMVPP.Name = "BCalcEditSocialnaMVPP"
        Me.BCalcEditSocialnaMVPP.NemenitDisabledColor = False
        Me.BCalcEditSocialnaMVPP.NezobrazovatKalkulacku = True
        Me.BCalcEditSocialnaMVPP.NezobrazovatNulu = False
        Me.BCalcEditSocialnaMVPP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSocialnaMVPP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSocialnaMVPP.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditSocialnaMVPP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSocialnaMVPP.Properties.ReadOnly = True
        Me.BCalcEditSocialnaMVPP.StyleController = Me.BLayoutControl1
        Me.BCalcEditSocialnaMVPP.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciSocialnaVPP
        '
        Me.lciSocialnaVPP.Control = Me.BCalcEditSocialnaVPP
        Me.lciSocialnaVPP.Location = New System.Drawing.Point(48, 120)
        Me.lciSocialnaVPP.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciSocialnaVPP.MinSize = New System.Drawing.Size(148, 24)
        Me.lciSocialnaVPP.Name = "lciSocialnaVPP"
        Me.lciSocialnaVPP.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciSocialnaVPP.Size = New System.Drawing.Size(148, 24)
        Me.lciSocialnaVPP.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSocialnaVPP.TextVisible = False
        '
        'BCalcEditSocialnaVPP
        '
        Me.BCalcEditSocialnaVPP.EnterIndex = 0
        Me.BCalcEditSocialnaVPP.EnterStop = False
        Me.BCalcEditSocialnaVPP.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSocialnaVPP, "BCalcEditSocialnaVPP")
        Me.BCalcEditSocialnaVPP.Name = "BCalcEditSocialnaVPP"
        Me.BCalcEditSocialnaVPP.NemenitDisabledColor = False
        Me.BCalcEditSocialnaVPP.NezobrazovatKalkulacku = True
        Me.BCalcEditSocialnaVPP.NezobrazovatNulu = False
        Me.BCalcEditSocialnaVPP.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSocialnaVPP.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSocialnaVPP.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditSocialnaVPP.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSocialnaVPP.Properties.ReadOnly = True
        Me.BCalcEditSocialnaVPP.StyleController = Me.BLayoutControl1
        Me.BCalcEditSocialnaVPP.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciZrazky
        '
        Me.lciZrazky.Control = Me.BCalcEditZrazky
        Me.lciZrazky.Location = New System.Drawing.Point(48, 144)
        Me.lciZrazky.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciZrazky.MinSize = New System.Drawing.Size(148, 24)
        Me.lciZrazky.Name = "lciZrazky"
        Me.lciZrazky.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciZrazky.Size = New System.Drawing.Size(148, 24)
        Me.lciZrazky.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciZrazky.TextVisible = False
        '
        'BCalcEditZrazky
        '
        Me.BCalcEditZrazky.EnterIndex = 0
        Me.BCalcEditZrazky.EnterStop = False
        Me.BCalcEditZrazky.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZrazky, "BCalcEditZrazky")
        Me.BCalcEditZrazky.Name = "BCalcEditZrazky"
        Me.BCalcEditZrazky.NemenitDisabledColor = False
        Me.BCalcEditZrazky.NezobrazovatKalkulacku = True
        Me.BCalcEditZrazky.NezobrazovatNulu = False
        Me.BCalcEditZrazky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZrazky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZrazky.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditZrazky.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZrazky.Properties.ReadOnly = True
        Me.BCalcEditZrazky.StyleController = Me.BLayoutControl1
        Me.BCalcEditZrazky.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciDDS
        '
        Me.lciDDS.Control = Me.BCalcEditDDS
        Me.lciDDS.Location = New System.Drawing.Point(48, 168)
        Me.lciDDS.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciDDS.MinSize = New System.Drawing.Size(148, 24)
        Me.lciDDS.Name = "lciDDS"
        Me.lciDDS.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciDDS.Size = New System.Drawing.Size(148, 24)
        Me.lciDDS.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciDDS.TextVisible = False
        '
        'BCalcEditDDS
        '
        Me.BCalcEditDDS.EnterIndex = 0
        Me.BCalcEditDDS.EnterStop = False
        Me.BCalcEditDDS.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditDDS, "BCalcEditDDS")
        Me.BCalcEditDDS.Name = "BCalcEditDDS"
        Me.BCalcEditDDS.NemenitDisabledColor = False
        Me.BCalcEditDDS.NezobrazovatKalkulacku = True
        Me.BCalcEditDDS.NezobrazovatNulu = False
        Me.BCalcEditDDS.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditDDS.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditDDS.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditDDS.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditDDS.Properties.ReadOnly = True
        Me.BCalcEditDDS.StyleController = Me.BLayoutControl1
        Me.BCalcEditDDS.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciSOLLATRA
        '
        Me.lciSOLLATRA.Control = Me.BCalcEditSOLLATRA
        Me.lciSOLLATRA.Location = New System.Drawing.Point(48, 192)
        Me.lciSOLLATRA.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciSOLLATRA.MinSize = New System.Drawing.Size(148, 24)
        Me.lciSOLLATRA.Name = "lciSOLLATRA"
        Me.lciSOLLATRA.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciSOLLATRA.Size = New System.Drawing.Size(148, 24)
        Me.lciSOLLATRA.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSOLLATRA.TextVisible = False
        '
        'BCalcEditSOLLATRA
        '
        Me.BCalcEditSOLLATRA.EnterIndex = 0
        Me.BCalcEditSOLLATRA.EnterStop = False
        Me.BCalcEditSOLLATRA.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSOLLATRA, "BCalcEditSOLLATRA")
        Me.BCalcEditSOLLATRA.Name = "BCalcEditSOLLATRA"
        Me.BCalcEditSOLLATRA.NemenitDisabledColor = False
        Me.BCalcEditSOLLATRA.NezobrazovatKalkulacku = True
        Me.BCalcEditSOLLATRA.NezobrazovatNulu = False
        Me.BCalcEditSOLLATRA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSOLLATRA.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSOLLATRA.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditSOLLATRA.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSOLLATRA.Properties.ReadOnly = True
        Me.BCalcEditSOLLATRA.StyleController = Me.BLayoutControl1
        Me.BCalcEditSOLLATRA.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciOdbory
        '
        Me.lciOdbory.Control = Me.BCalcEditOdbory
        Me.lciOdbory.Location = New System.Drawing.Point(48, 216)
        Me.lciOdbory.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciOdbory.MinSize = New System.Drawing.Size(148, 24)
        Me.lciOdbory.Name = "lciOdbory"
        Me.lciOdbory.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciOdbory.Size = New System.Drawing.Size(148, 24)
        Me.lciOdbory.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciOdbory.TextVisible = False
        '
        'BCalcEditOdbory
        '
        Me.BCalcEditOdbory.EnterIndex = 0
        Me.BCalcEditOdbory.EnterStop = False
        Me.BCalcEditOdbory.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditOdbory, "BCalcEditOdbory")
        Me.BCalcEditOdbory.Name = "BCalcEditOdbory"
        Me.BCalcEditOdbory.NemenitDisabledColor = False
        Me.BCalcEditOdbory.NezobrazovatKalkulacku = True
        Me.BCalcEditOdbory.NezobrazovatNulu = False
        Me.BCalcEditOdbory.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditOdbory.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditOdbory.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditOdbory.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditOdbory.Properties.ReadOnly = True
        Me.BCalcEditOdbory.StyleController = Me.BLayoutControl1
        Me.BCalcEditOdbory.ZobrazovatNulyZaDesCiarkou = False
        '
        'lciSocialnyFond
        '
        Me.lciSocialnyFond.Control = Me.BCalcEditSocialnyFond
        Me.lciSocialnyFond.Location = New System.Drawing.Point(48, 240)
        Me.lciSocialnyFond.MaxSize = New System.Drawing.Size(148, 24)
        Me.lciSocialnyFond.MinSize = New System.Drawing.Size(148, 24)
        Me.lciSocialnyFond.Name = "lciSocialnyFond"
        Me.lciSocialnyFond.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.lciSocialnyFond.Size = New System.Drawing.Size(148, 24)
        Me.lciSocialnyFond.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lciSocialnyFond.TextVisible = False
        '
        'BCalcEditSocialnyFond
        '
        Me.BCalcEditSocialnyFond.EnterIndex = 0
        Me.BCalcEditSocialnyFond.EnterStop = False
        Me.BCalcEditSocialnyFond.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditSocialnyFond, "BCalcEditSocialnyFond")
        Me.BCalcEditSocialnyFond.Name = "BCalcEditSocialnyFond"
        Me.BCalcEditSocialnyFond.NemenitDisabledColor = False
        Me.BCalcEditSocialnyFond.NezobrazovatKalkulacku = True
        Me.BCalcEditSocialnyFond.NezobrazovatNulu = False
        Me.BCalcEditSocialnyFond.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditSocialnyFond.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditSocialnyFond.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditSocialnyFond.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditSocialnyFond.Properties.ReadOnly = True
        Me.BCalcEditSocialnyFond.StyleController = Me.BLayoutControl1
        Me.BCalcEditSocialnyFond.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.BSimpleButtonPrikaz
        resources.ApplyResources(Me.LayoutControlItem5, "LayoutControlItem5")
        Me.LayoutControlItem5.Location = New System.Drawing.Point(380, 264)
        Me.LayoutControlItem5.MaxSize = New System.Drawing.Size(207, 32)
        Me.LayoutControlItem5.MinSize = New System.Drawing.Size(207, 32)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem5.Size = New System.Drawing.Size(207, 32)
        Me.LayoutControlItem5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem5.TextVisible = False
        '
        'BSimpleButtonPrikaz
        '
        Me.BSimpleButtonPrikaz.Appearance.Font = CType(resources.GetObject("BSimpleButtonPrikaz.Appearance.Font"), System.Drawing.Font)
        Me.BSimpleButtonPrikaz.Appearance.Options.UseFont = True
        Me.BSimpleButtonPrikaz.Appearance.Options.UseTextOptions = True
        Me.BSimpleButtonPrikaz.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BSimpleButtonPrikaz.EnterIndex = 0
        Me.BSimpleButtonPrikaz.EnterMoveNextControl = False
        Me.BSimpleButtonPrikaz.EnterStop = False
        Me.BSimpleButtonPrikaz.ImageOptions.Image = My.Resources.Resources.Execute
        resources.ApplyResources(Me.BSimpleButtonPrikaz, "BSimpleButtonPrikaz")
        Me.BSimpleButtonPrikaz.Name = "BSimpleButtonPrikaz"
        Me.BSimpleButtonPrikaz.PaintDisabledAsEnabled = False
        Me.BSimpleButtonPrikaz.StyleController = Me.BLayoutControl1
        '
        'EmptySpaceItem6
        '
        Me.EmptySpaceItem6.Location = New System.Drawing.Point(380, 296)
        Me.EmptySpaceItem6.Name = "EmptySpaceItem6"
        Me.EmptySpaceItem6.Size = New System.Drawing.Size(217, 19)
        '
        'EmptySpaceItem11
        '
        Me.EmptySpaceItem11.Location = New System.Drawing.Point(0, 225)
        Me.EmptySpaceItem11.Name = "EmptySpaceItem11"
        Me.EmptySpaceItem11.Size = New System.Drawing.Size(48, 90)
        '
        'EmptySpaceItem12
        '
        Me.EmptySpaceItem12.Location = New System.Drawing.Point(196, 264)
        Me.EmptySpaceItem12.MaxSize = New System.Drawing.Size(184, 0)
        Me.EmptySpaceItem12.MinSize = New System.Drawing.Size(184, 10)
        Me.EmptySpaceItem12.Name = "EmptySpaceItem12"
        Me.EmptySpaceItem12.Size = New System.Drawing.Size(184, 51)
        Me.EmptySpaceItem12.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        '
        'EmptySpaceItem13
        '
        Me.EmptySpaceItem13.Location = New System.Drawing.Point(587, 240)
        Me.EmptySpaceItem13.Name = "EmptySpaceItem13"
        Me.EmptySpaceItem13.Size = New System.Drawing.Size(10, 56)
        '
        'LayoutControlGroup3
        '
        resources.ApplyResources(Me.LayoutControlGroup3, "LayoutControlGroup3")
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmptySpaceItem5, Me.LayoutControlItem17, Me.EmptySpaceItem7, Me.EmptySpaceItem9, Me.EmptySpaceItem10, Me.LayoutControlItem19, Me.EmptySpaceItem8, Me.lciZaloha})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextToControlDistance = 5
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(597, 315)
        '
        'EmptySpaceItem5
        '
        resources.ApplyResources(Me.EmptySpaceItem5, "EmptySpaceItem5")
        Me.EmptySpaceItem5.Location = New System.Drawing.Point(0, 0)
        Me.EmptySpaceItem5.Name = "EmptySpaceItem5"
        Me.EmptySpaceItem5.Size = New System.Drawing.Size(38, 32)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.Control = Me.BCheckEditZaloha
        resources.ApplyResources(Me.LayoutControlItem17, "LayoutControlItem17")
        Me.LayoutControlItem17.Location = New System.Drawing.Point(163, 0)
        Me.LayoutControlItem17.MaxSize = New System.Drawing.Size(0, 30)
        Me.LayoutControlItem17.MinSize = New System.Drawing.Size(68, 29)
        Me.LayoutControlItem17.Name = "LayoutControlItem17"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(102, 32)
        Me.LayoutControlItem17.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem17.TextVisible = False
        '
        'BCheckEditZaloha
        '
        Me.BCheckEditZaloha.EnterIndex = 0
        Me.BCheckEditZaloha.EnterMoveNextControl = True
        Me.BCheckEditZaloha.EnterStop = False
        Me.BCheckEditZaloha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCheckEditZaloha, "BCheckEditZaloha")
        Me.BCheckEditZaloha.Name = "BCheckEditZaloha"
        Me.BCheckEditZaloha.Properties.AppearanceDisabled.ForeColor = System.Drawing.Color.Black
        Me.BCheckEditZaloha.Properties.AppearanceDisabled.Options.UseForeColor = True
        Me.BCheckEditZaloha.Properties.Caption = resources.GetString("BCheckEditZaloha.Properties.Caption")
        Me.BCheckEditZaloha.StyleController = Me.BLayoutControl1
        '
        'EmptySpaceItem7
        '
        resources.ApplyResources(Me.EmptySpaceItem7, "EmptySpaceItem7")
        Me.EmptySpaceItem7.Location = New System.Drawing.Point(0, 32)
        Me.EmptySpaceItem7.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem7.Size = New System.Drawing.Size(597, 251)
        '
        'EmptySpaceItem9
        '
        resources.ApplyResources(Me.EmptySpaceItem9, "EmptySpaceItem9")
        Me.EmptySpaceItem9.Location = New System.Drawing.Point(0, 283)
        Me.EmptySpaceItem9.Name = "EmptySpaceItem9"
        Me.EmptySpaceItem9.Size = New System.Drawing.Size(362, 32)
        '
        'EmptySpaceItem10
        '
        resources.ApplyResources(Me.EmptySpaceItem10, "EmptySpaceItem10")
        Me.EmptySpaceItem10.Location = New System.Drawing.Point(362, 283)
        Me.EmptySpaceItem10.Name = "EmptySpaceItem10"
        Me.EmptySpaceItem10.Size = New System.Drawing.Size(235, 32)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.Control = Me.BSimpleButtonZaloha
        resources.ApplyResources(Me.LayoutControlItem19, "LayoutControlItem19")
        Me.LayoutControlItem19.Location = New System.Drawing.Point(265, 0)
        Me.LayoutControlItem19.Name = "LayoutControlItem19"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(198, 32)
        Me.LayoutControlItem19.TextVisible = False
        '
        'BSimpleButtonZaloha
        '
        Me.BSimpleButtonZaloha.Appearance.Font = CType(resources.GetObject("BSimpleButtonZaloha.Appearance.Font"), System.Drawing.Font)
        Me.BSimpleButtonZaloha.Appearance.Options.UseFont = True
        Me.BSimpleButtonZaloha.Appearance.Options.UseTextOptions = True
        Me.BSimpleButtonZaloha.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.BSimpleButtonZaloha.EnterIndex = 0
        Me.BSimpleButtonZaloha.EnterMoveNextControl = False
        Me.BSimpleButtonZaloha.EnterStop = False
        Me.BSimpleButtonZaloha.ImageOptions.Image = My.Resources.Resources.Execute
        resources.ApplyResources(Me.BSimpleButtonZaloha, "BSimpleButtonZaloha")
        Me.BSimpleButtonZaloha.Name = "BSimpleButtonZaloha"
        Me.BSimpleButtonZaloha.PaintDisabledAsEnabled = False
        Me.BSimpleButtonZaloha.StyleController = Me.BLayoutControl1
        '
        'EmptySpaceItem8
        '
        Me.EmptySpaceItem8.Location = New System.Drawing.Point(463, 0)
        Me.EmptySpaceItem8.Name = "EmptySpaceItem8"
        Me.EmptySpaceItem8.Size = New System.Drawing.Size(134, 32)
        '
        'lciZaloha
        '
        Me.lciZaloha.Control = Me.BCalcEditZaloha
        Me.lciZaloha.Location = New System.Drawing.Point(38, 0)
        Me.lciZaloha.Name = "lciZaloha"
        Me.lciZaloha.Size = New System.Drawing.Size(125, 32)
        Me.lciZaloha.TextVisible = False
        '
        'BCalcEditZaloha
        '
        Me.BCalcEditZaloha.EnterIndex = 0
        Me.BCalcEditZaloha.EnterStop = False
        Me.BCalcEditZaloha.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BCalcEditZaloha, "BCalcEditZaloha")
        Me.BCalcEditZaloha.Name = "BCalcEditZaloha"
        Me.BCalcEditZaloha.NemenitDisabledColor = False
        Me.BCalcEditZaloha.NezobrazovatKalkulacku = True
        Me.BCalcEditZaloha.NezobrazovatNulu = False
        Me.BCalcEditZaloha.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCalcEditZaloha.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCalcEditZaloha.Properties.DisplayFormat.FormatString = "N2"
        Me.BCalcEditZaloha.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.BCalcEditZaloha.Properties.ReadOnly = True
        Me.BCalcEditZaloha.StyleController = Me.BLayoutControl1
        Me.BCalcEditZaloha.ZobrazovatNulyZaDesCiarkou = False
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.BDateEditDatumUhrady
        resources.ApplyResources(Me.LayoutControlItem10, "LayoutControlItem10")
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem10.Size = New System.Drawing.Size(212, 24)
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(68, 13)
        '
        'BLookUpEditXnoUcet
        '
        Me.BLookUpEditXnoUcet.DajLenPrezeranie = False
        Me.BLookUpEditXnoUcet.DetailMember = Nothing
        Me.BLookUpEditXnoUcet.EditValueObject = Nothing
        Me.BLookUpEditXnoUcet.EnterIndex = 0
        Me.BLookUpEditXnoUcet.EnterStop = False
        Me.BLookUpEditXnoUcet.Funkcie = Nothing
        Me.BLookUpEditXnoUcet.HodnotaAutomatickyPamatat = False
        resources.ApplyResources(Me.BLookUpEditXnoUcet, "BLookUpEditXnoUcet")
        Me.BLookUpEditXnoUcet.Name = "BLookUpEditXnoUcet"
        Me.BLookUpEditXnoUcet.NoCriteriaAutoHodnota = False
        Me.BLookUpEditXnoUcet.NoUpAndDown = True
        Me.BLookUpEditXnoUcet.ParentObject = Nothing
        Me.BLookUpEditXnoUcet.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BLookUpEditXnoUcet.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BLookUpEditXnoUcet.StyleController = Me.BLayoutControl1
        Me.BLookUpEditXnoUcet.VypniEditTlacitka = True
        Me.BLookUpEditXnoUcet.VypniGridTlacitko = True
        Me.BLookUpEditXnoUcet.VypniNovy = False
        Me.BLookUpEditXnoUcet.VypniTriBodkyTlacitka = False
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.Control = Me.BLookUpEditXnoUcet
        Me.LayoutControlItem20.Location = New System.Drawing.Point(212, 24)
        Me.LayoutControlItem20.Name = "LayoutControlItem20"
        Me.LayoutControlItem20.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem20.Size = New System.Drawing.Size(389, 24)
        resources.ApplyResources(Me.LayoutControlItem20, "LayoutControlItem20")
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(68, 13)
        '
        'BCheckedComboBoxEditStredisko
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditStredisko, "BCheckedComboBoxEditStredisko")
        Me.BCheckedComboBoxEditStredisko.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditStredisko.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditStredisko.Name = "BCheckedComboBoxEditStredisko"
        Me.BCheckedComboBoxEditStredisko.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditStredisko.NoUpAndDown = False
        Me.BCheckedComboBoxEditStredisko.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditStredisko.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditStredisko.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.BCheckedComboBoxEditStredisko
        Me.LayoutControlItem21.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem21.Name = "LayoutControlItem21"
        Me.LayoutControlItem21.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem21.Size = New System.Drawing.Size(212, 24)
        resources.ApplyResources(Me.LayoutControlItem21, "LayoutControlItem21")
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(68, 13)
        '
        'BCheckedComboBoxEditBanky
        '
        resources.ApplyResources(Me.BCheckedComboBoxEditBanky, "BCheckedComboBoxEditBanky")
        Me.BCheckedComboBoxEditBanky.EnterMoveNextControl = True
        Me.BCheckedComboBoxEditBanky.HodnotaAutomatickyPamatat = False
        Me.BCheckedComboBoxEditBanky.Name = "BCheckedComboBoxEditBanky"
        Me.BCheckedComboBoxEditBanky.NoCriteriaAutoHodnota = False
        Me.BCheckedComboBoxEditBanky.NoUpAndDown = False
        Me.BCheckedComboBoxEditBanky.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(CType(resources.GetObject("BCheckedComboBoxEditBanky.Properties.Buttons"), DevExpress.XtraEditors.Controls.ButtonPredefines))})
        Me.BCheckedComboBoxEditBanky.StyleController = Me.BLayoutControl1
        '
        'LayoutControlItem22
        '
        Me.LayoutControlItem22.Control = Me.BCheckedComboBoxEditBanky
        Me.LayoutControlItem22.Location = New System.Drawing.Point(212, 48)
        Me.LayoutControlItem22.Name = "LayoutControlItem22"
        Me.LayoutControlItem22.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.LayoutControlItem22.Size = New System.Drawing.Size(389, 24)
        resources.ApplyResources(Me.LayoutControlItem22, "LayoutControlItem22")
        Me.LayoutControlItem22.TextSize = New System.Drawing.Size(68, 13)
        '
        'BCheckEditVsetkoPoHS
        '
        resources.ApplyResources(Me.BCheckEditVsetkoPoHS, "BCheckEditVsetkoPoHS")
        Me.BCheckEditVsetkoPoHS.EnterIndex = 0
        Me.BCheckEditVsetkoPoHS.EnterStop = False
        Me.BCheckEditVsetkoPoHS.HodnotaAutomatickyPamatat = False
        Me.BCheckEditVsetkoPoHS.Name = "BCheckEditVsetkoPoHS"
        Me.BCheckEditVsetkoPoHS.Properties.Caption = resources.GetString("BCheckEdit1.Properties.Caption")
        Me.BCheckEditVsetkoPoHS.StyleController = Me.BLayoutControl1
        '
        'BLayoutControlItem2
        '
        Me.BLayoutControlItem2.Control = Me.BCheckEditVsetkoPoHS
        Me.BLayoutControlItem2.Location = New System.Drawing.Point(0, 72)
        Me.BLayoutControlItem2.Name = "BLayoutControlItem2"
        Me.BLayoutControlItem2.Padding = New DevExpress.XtraLayout.Utils.Padding(5, 5, 2, 2)
        Me.BLayoutControlItem2.Size = New System.Drawing.Size(169, 24)
        Me.BLayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem14
        '
        Me.EmptySpaceItem14.Location = New System.Drawing.Point(169, 72)
        Me.EmptySpaceItem14.Name = "EmptySpaceItem14"
        Me.EmptySpaceItem14.Size = New System.Drawing.Size(432, 24)
        '
        'TlacakPrevodnyPrikaz
        '
        resources.ApplyResources(Me, "$this")
        Me.Name = "TlacakPrevodnyPrikaz"
        CType(Me.BLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMesiac.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditRok.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditMzdy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZdravotne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSocialnaMVPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumUhrady.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BDateEditDatumUhrady.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZpDividendy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSocialneNepravidelny.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditDDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSOLLATRA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditOdbory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDan, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItemSocialnyFond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditSocialnyFond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSpolu.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciMzdy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditMzdy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZdravotne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZdravotne.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZpDividendy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDividendy.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSocialnaMVPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSocialnaMVPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSocialnaVPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSocialnaVPP.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZrazky, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZrazky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciDDS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditDDS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSOLLATRA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSOLLATRA.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciOdbory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditOdbory.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciSocialnyFond, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditSocialnyFond.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lciZaloha, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCalcEditZaloha.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLookUpEditXnoUcet.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditStredisko.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckedComboBoxEditBanky.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BCheckEditVsetkoPoHS.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BLayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
