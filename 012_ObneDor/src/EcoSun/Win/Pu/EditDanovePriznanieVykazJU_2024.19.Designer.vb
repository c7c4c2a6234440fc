Imports ObneDor.Fw.Win.frmEditGrid
Imports ObneDor.Fw.Win.frmMain
Imports ObneDor.Fw.Win.frmEditDetail
Imports ObneDor.Fw.Win.frmEditPanel
Imports ObneDor.Fw.Win.frmEditTreeP
Imports ObneDor.Fw.Win.frmChoice
Imports ObneDor.Fw.Win.frmReport
Imports ObneDor.EcoSun.Win.xAsset
Imports ObneDor.EcoSun.Win.xJu
Imports ObneDor.EcoSun.Win.xUct
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail


    Friend WithEvents BCs07tab3r18prijmy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs07tab3r17prijmy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs07tab3r16prijmy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs07tab3r15prijmy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs07tab3r14prijmy As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs08r080 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs08r079 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs08r078 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs08r077 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs08r075 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs08r074 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs08r073 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r087 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r086 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09s083 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r085 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r082 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r084 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r081 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r092 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r089 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r091 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r088 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r093 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r090 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r098 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r094 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r103 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r102 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r101 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r097 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r100 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r096 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r099 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs09r095 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r108 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r107 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r114 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r113 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r112 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r111 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r110 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r109 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r127 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r126 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r125 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r124 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r123 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r122 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r121 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r120 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r119 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r118 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r117 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r116a As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r116 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r115 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r131 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r130 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r129 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs10r128 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r132 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r136 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r135 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r134 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r133 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r137 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r139 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r144 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r143 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r142 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r141 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r138 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs11r140 As ObneDor.Fw.Win.bCalcEdit
End Class
End Namespace
