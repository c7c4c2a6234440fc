Namespace EcoSun.Win.Pam
Partial Class TlacakELDP
    Inherits ObneDor.EcoSun.Win.TlacakEcoSun

    Friend WithEvents BTextEditP2P_Ico As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLCGroupPrijimatel2p As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents lciPrijimatelICO As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPrijimatelPravnaForma As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPrijimatelObchodneMeno As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPrijimatelUlica As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPrijimatelSupisneOrientacne As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPrijimatelPSC As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents lciPrijimatelObec As ObneDor.Fw.Win.bLayoutControlItem

    Friend WithEvents EmptySpaceItem9 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem12 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BCheckEditRekapMzdovePolozky As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLControlItemMzdovePolozky As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BImageComboBoxEditTriedenie As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLCTriedenie As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditNedela As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditSobota As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLGroupSoNe As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem9 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents B0_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B1_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCalcEditrocne2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B2_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B3_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B4_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B5_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B6_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B7_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B8_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BA_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BB_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BC_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BD_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BE_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BF_2019 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditZrazene2019 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents TabControlMesiace2019 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage15 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage16 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage17 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage18 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage19 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage20 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage21 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage22 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage23 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage24 As System.Windows.Forms.TabPage
    Friend WithEvents B0hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B1hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BRZDhist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B2hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B3hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B4hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B5hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B6hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B7hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents B8hist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BAhist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BBhist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BChist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDhist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BEhist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BFhist As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEdit4 As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents TabbedControlGroupPrehl2019 As DevExpress.XtraLayout.TabbedControlGroup
End Class
End Namespace
