Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BDs16datumr07s01do As bDateEdit
    Friend WithEvents BDs16datumr07s01od As bDateEdit
    Friend WithEvents BCs16r07s04 As bCalcEdit
    Friend WithEvents BCs16r08s03 As bCalcEdit
    Friend WithEvents BCs16r08s02 As bCalcEdit
    Friend WithEvents BDs16datumr08s01do As bDateEdit
    Friend WithEvents BDs16datumr08s01od As bDateEdit
    Friend WithEvents BCs16r08s04 As bCalcEdit
    Friend WithEvents BCs16r09s03 As bCalcEdit
    Friend WithEvents BCs16r09s02 As bCalcEdit
    Friend WithEvents BDs16datumr09s01do As bDateEdit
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
End Class
End Namespace
