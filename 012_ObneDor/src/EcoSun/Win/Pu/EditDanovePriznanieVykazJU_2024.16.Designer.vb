Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykazJU_2024
    Inherits ObneDor.Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As bLayoutControl
    Friend WithEvents BTextEditPopis As bTextEdit
    Friend WithEvents LayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As bLayoutControlItem
    Friend WithEvents BCheckEditZamknuty As bCheckEdit
    Friend WithEvents LayoutControlItem6 As bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTabbedGroup1 As bTabbedGroup
    Friend WithEvents Strana1 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup1 As bLayoutControlGroup
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents BLayoutControlItem1 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Strana2 As bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As bLayoutControlItem
    Friend WithEvents Strana4 As bLayoutControlGroup
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem3 As bLayoutControlItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents BCheckEditDruhDP1 As bCheckEdit
    Friend WithEvents BTextEditS01R01DIC As bTextEdit
    Friend WithEvents BLayoutControlGroup2 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup3 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup4 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup5 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup6 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup7 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup8 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup9 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup10 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup11 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup12 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup13 As bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup14 As bLayoutControlGroup
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents BLayoutControlItem4 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem5 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem6 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem7 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl9 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem9 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl10 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem10 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl11 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem11 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl13 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl12 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem13 As bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl14 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem14 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl15 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem15 As bLayoutControlItem
    Friend WithEvents XtraScrollableControl16 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem16 As bLayoutControlItem
    Friend WithEvents PictureBox5 As PictureBox
    Friend WithEvents PictureBox6 As PictureBox
    Friend WithEvents PictureBox7 As PictureBox
    Friend WithEvents PictureBox8 As PictureBox
    Friend WithEvents PictureBox9 As PictureBox
End Class
End Namespace
