Imports ObneDor.EcoSun.Win.Pu
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDanovePriznanieVykaz2021
    Inherits _frmEditDetail

    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox16 As System.Windows.Forms.PictureBox

    Friend WithEvents BCs01R17pocet As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BDateEditDatumDpDo As ObneDor.Fw.Win.bDateEdit
    Friend WithEvents BTextEdit02ico As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit03forma2 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTextEdit03forma1 As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCheckEditDruhDPdod As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCheckEditDruhDPopr As ObneDor.Fw.Win.bCheckEdit
    Friend WithEvents BCS02r100 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTextEdit04sknace As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r10stat As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r09obec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r06ulica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r05obchodneMeno As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r12email As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r11telefon As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01R08psc As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01R07supis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r04cinnost As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r15psc As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01R14supis As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01R16obec As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs01r13ulica As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BTs02dic As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs02r140 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r130 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r110 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r150 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r210 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r200 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r180 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r170 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r300 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r290 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r280 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r270 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r260 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r250 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r240 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r230 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r220 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r304 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r303 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r302 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs02r301 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r500 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r410 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r400 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r330 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r320 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r310 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r308 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r307 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r306 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BTs03dic As ObneDor.Fw.Win.bTextEdit
    Friend WithEvents BCs03r305 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r800 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r710 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r700 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r610 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r600 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r560 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r550 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r510 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r501 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r920 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r910 As ObneDor.Fw.Win.bCalcEdit
    Friend WithEvents BCs03r900 As ObneDor.Fw.Win.bCalcEdit
End Class
End Namespace
