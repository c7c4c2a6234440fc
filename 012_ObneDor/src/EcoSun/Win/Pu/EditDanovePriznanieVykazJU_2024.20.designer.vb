Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu

Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BTs02r33_1RcZa As bTextEdit
    Friend WithEvents BTs02r33_1RcPred As bTextEdit
    Friend WithEvents BCs02r33_1r12 As bCheckEdit
    Friend WithEvents BCs02r33_1r11 As bCheckEdit
    Friend WithEvents BCs02r33_1r10 As bCheckEdit
    Friend WithEvents BCs02r33_1r09 As bCheckEdit
    Friend WithEvents BCs02r33_1r08 As bCheckEdit
    Friend WithEvents BCs02r33_1r07 As bCheckEdit
    Friend WithEvents BCs02r33_1r06 As bCheckEdit
    Friend WithEvents BCs02r33_1r05 As bCheckEdit
    Friend WithEvents BCs02r33_1r04 As bCheckEdit
    Friend WithEvents BCs02r33_1r03 As bCheckEdit
    Friend WithEvents BCs02r33_1r02 As bCheckEdit
    Friend WithEvents BCs02r33_1R01 As bCheckEdit
    Friend WithEvents BCs02r33_1rok As bCheckEdit
    Friend WithEvents BTs02r33_2meno As bTextEdit
    Friend WithEvents BTs02r33_2RcZa As bTextEdit
    Friend WithEvents BTs02r33_2RcPred As bTextEdit
    Friend WithEvents BCs02r33_2r12 As bCheckEdit
    Friend WithEvents BCs02r33_2r11 As bCheckEdit
    Friend WithEvents BCs02r33_2r10 As bCheckEdit
    Friend WithEvents BCs02r33_2r09 As bCheckEdit
    Friend WithEvents BCs02r33_2r08 As bCheckEdit
    Friend WithEvents BCs02r33_2r07 As bCheckEdit
    Friend WithEvents BCs02r33_2r06 As bCheckEdit
    Friend WithEvents BCs02r33_2r05 As bCheckEdit
    Friend WithEvents BCs02r33_2r04 As bCheckEdit
    Friend WithEvents BCs02r33_2r03 As bCheckEdit
    Friend WithEvents BCs02r33_2r02 As bCheckEdit
    Friend WithEvents BCs02r33_2R01 As bCheckEdit
    Friend WithEvents BCs02r33_2rok As bCheckEdit
    Friend WithEvents BCs02r33_3rok As bCheckEdit
    Friend WithEvents BTs02r33_3meno As bTextEdit
    Friend WithEvents BTs02r33_3RcZa As bTextEdit
    Friend WithEvents BTs02r33_3RcPred As bTextEdit
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents BCs02r33_3r12 As bCheckEdit
    Friend WithEvents BCs02r33_3r11 As bCheckEdit
    Friend WithEvents BCs02r33_3r10 As bCheckEdit
    Friend WithEvents BCs02r33_3r09 As bCheckEdit
    Friend WithEvents BCs02r33_3r08 As bCheckEdit
    Friend WithEvents BCs02r33_3r07 As bCheckEdit
    Friend WithEvents BCs02r33_3r06 As bCheckEdit
    Friend WithEvents BCs02r33_3r05 As bCheckEdit
    Friend WithEvents BCs02r33_3r04 As bCheckEdit
    Friend WithEvents BCs02r33_3r03 As bCheckEdit
    Friend WithEvents BCs02r33_3r02 As bCheckEdit
    Friend WithEvents BCs02r33_3r01 As bCheckEdit
    Friend WithEvents BCs02r33_4rok As bCheckEdit
    Friend WithEvents BTs02r33_4meno As bTextEdit
    Friend WithEvents BTs02r33_4RcZa As bTextEdit
    Friend WithEvents BTs02r33_4RcPred As bTextEdit
    Friend WithEvents BCs02r33_4r12 As bCheckEdit
    Friend WithEvents BCs02r33_4r11 As bCheckEdit
    Friend WithEvents BCs02r33_4r10 As bCheckEdit
    Friend WithEvents BCs02r33_4r09 As bCheckEdit
    Friend WithEvents BCs02r33_4r08 As bCheckEdit
    Friend WithEvents BCs02r33_4r07 As bCheckEdit
    Friend WithEvents BCs02r33_4r06 As bCheckEdit
    Friend WithEvents BCs02r33_4r05 As bCheckEdit
    Friend WithEvents BCs02r33_4r04 As bCheckEdit
    Friend WithEvents BCs02r33_4r03 As bCheckEdit
    Friend WithEvents BCs02r33_4r02 As bCheckEdit
    Friend WithEvents BCs02r33_4R01 As bCheckEdit
    Friend WithEvents BCs02r34Rok As bCheckEdit
    Friend WithEvents BTs02r34meno As bTextEdit
    Friend WithEvents BTs02r34RcZa As bTextEdit
    Friend WithEvents BTs02r34RcPred As bTextEdit
    Friend WithEvents BCs02r33_uplatnujem As bCheckEdit
    Friend WithEvents BCs02r33_a As bCheckEdit
    Friend WithEvents BCs02r34r12 As bCheckEdit
    Friend WithEvents BCs02r34r11 As bCheckEdit

End Class

End Namespace
