Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykazJU
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BDs16datumr09s01od As bDateEdit
    Friend WithEvents BCs16r09s04 As bCalcEdit
    Friend WithEvents BCs16r10s03 As bCalcEdit
    Friend WithEvents BCs16r10s02 As bCalcEdit
    Friend WithEvents BDs16datumr10s01do As bDateEdit
    Friend WithEvents BDs16datumr10s01od As bDateEdit
    Friend WithEvents BTs16DIC As bTextEdit
    Friend WithEvents BCs17r03vynos As bCalcEdit
    Friend WithEvents BCs17r02vynos As bCalcEdit
    Friend WithEvents BCs17r04naklad As bCalcEdit
    Friend WithEvents BCs17r04vynos As bCalcEdit
    Friend WithEvents BCs17r06naklad As bCalcEdit
    Friend WithEvents BCs17r06vynos As bCalcEdit
    Friend WithEvents BCs17r05naklad As bCalcEdit
    Friend WithEvents BCs17r05vynos As bCalcEdit
    Friend WithEvents BCs17r09 As bCalcEdit
    Friend WithEvents BCs17r07 As bCalcEdit
    Friend WithEvents BCs17r11 As bCalcEdit
    Friend WithEvents BCs17r12 As bCalcEdit
    Friend WithEvents BCs17r10 As bCalcEdit
    Friend WithEvents BCs17r16 As bCalcEdit
    Friend WithEvents BCs17r14 As bCalcEdit
    Friend WithEvents BCs17r15 As bCalcEdit
    Friend WithEvents BCs17r13 As bCalcEdit
    Friend WithEvents BLayoutControlGroup15 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup16 As bLayoutControlGroup
    Friend WithEvents XtraScrollableControl18 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl17 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox17 As PictureBox
    Friend WithEvents BLayoutControlItem18 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem19 As bLayoutControlItem
    Friend WithEvents PictureBox18 As PictureBox
    Friend WithEvents BTs17dic As bTextEdit
    Friend WithEvents BCs17r17 As bCalcEdit
    Friend WithEvents BCs17r18 As bCalcEdit
    Friend WithEvents BCs17r21vynos As bCalcEdit
    Friend WithEvents BCs17r20vynos As bCalcEdit
    Friend WithEvents BCs17r19vynos As bCalcEdit
    Friend WithEvents BCs17r22naklad As bCalcEdit
    Friend WithEvents BCs17r22vynos As bCalcEdit
    Friend WithEvents BCs17r24naklad As bCalcEdit
    Friend WithEvents BCs17r24vynos As bCalcEdit
    Friend WithEvents BCs17r23naklad As bCalcEdit
    Friend WithEvents BCs17r23vynos As bCalcEdit
    Friend WithEvents BCs17r28 As bCalcEdit
    Friend WithEvents BCs17r27 As bCalcEdit
    Friend WithEvents BCs17r25 As bCalcEdit
    Friend WithEvents BCs18r01naklad As bCalcEdit
    Friend WithEvents BTs18dic As bTextEdit
    Friend WithEvents BCs18r01vynos As bCalcEdit
    Friend WithEvents BCs18r07 As bCalcEdit
    Friend WithEvents BCs18r06 As bCalcEdit
    Friend WithEvents BCs18r05 As bCalcEdit
    Friend WithEvents BCs18r04 As bCalcEdit
    Friend WithEvents BCs18r03 As bCalcEdit
    Friend WithEvents BCs18r02 As bCalcEdit
    Friend WithEvents BCs18r11 As bCalcEdit
    Friend WithEvents BCs18r10 As bCalcEdit
    Friend WithEvents BCs18r09 As bCalcEdit
    Friend WithEvents BCs18r08 As bCalcEdit
    Friend WithEvents BCs18r15 As bCalcEdit
    Friend WithEvents BCs18r14 As bCalcEdit
    Friend WithEvents BCs18r13 As bCalcEdit
    Friend WithEvents BCs18r12 As bCalcEdit
    Friend WithEvents BDs18datum As bDateEdit
    Friend WithEvents BCs18vediemPU As bCheckEdit
    Friend WithEvents BTs12z3pismeno As bTextEdit
    Friend WithEvents BTs12z3odstavec As bTextEdit
    Friend WithEvents BTs12z3paragraf As bTextEdit
    Friend WithEvents BCs12z3zToho As bCalcEdit
    Friend WithEvents BCs12z3vydavky As bCalcEdit
    Friend WithEvents BCs12z3prijmy As bCalcEdit
    Friend WithEvents BTs12z3stat As bTextEdit
    Friend WithEvents BTs12z4pismeno As bTextEdit
    Friend WithEvents BTs12z4odstavec As bTextEdit
End Class
End Namespace
