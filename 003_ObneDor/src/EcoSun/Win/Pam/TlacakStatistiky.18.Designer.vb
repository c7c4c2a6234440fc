Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Class TlacakStatistiky
    Inherits TlacakEcoSun

    Friend WithEvents BLayoutControlItem123 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem124 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem125 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem126 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem127 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem128 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem129 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem130 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem131 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem132 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem133 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem134 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem135 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem136 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem137 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem138 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem139 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem140 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem141 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem142 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem143 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem144 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCalcEditRiadok68 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BLabel101 As ObneDor.Fw.Win.bLabel
    Friend WithEvents BLayoutControlItem145 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem146 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditUNP101 As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BLayoutControlItem147 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlGroup2 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup3 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup4 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup5 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BImageComboBoxEditDoplnkovyKod As ObneDor.Fw.Win.bImageComboBoxEdit
    Friend WithEvents BLayoutControlItem148 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLookUpEditDO As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents BLookUpEditOD As ObneDor.Fw.Win.bLookUpEdit
    Friend WithEvents LCGroupPrvaPomoc01 As ObneDor.Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem149 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem150 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditRok As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents EmptySpaceItem6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BLayoutControlItem151 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditUdrzaneMiestaDo As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem152 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents EmptySpaceItem7 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents BSimpleButtonZobrazZamesPrvaPomoc As ObneDor.Fw.Win.bSimpleButton
    Friend WithEvents BLayoutControlItem153 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPocetZien As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem154 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BTextEditPocetMuzov As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem155 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BTextEditMuziMiesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZenyMiesto As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMuziVysoke As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZenyVysoke As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMuziStredne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZenyStredne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMuziZakladne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZenyZakladne As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMuziNad55 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZenyNad55 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMuzi25Az55 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZeny25Az55 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditMuzi25 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEditZeny25 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlItem As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem157 As ObneDor.Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem158 As ObneDor.Fw.Win.bLayoutControlItem
End Class
End Namespace
