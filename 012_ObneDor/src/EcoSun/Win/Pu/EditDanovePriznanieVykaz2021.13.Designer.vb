Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports System.Windows.Forms
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Pu
Partial Class EditDanovePriznanieVykaz2021
    Inherits Fw.Win._frmEditDetail

    Friend WithEvents BLayoutControl1 As Fw.Win.bLayoutControl
    Friend WithEvents BTextEditPopis As Fw.Win.bTextEdit
    Friend WithEvents LayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents LayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents BCheckEditZamknuty As Fw.Win.bCheckEdit
    Friend WithEvents LayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents BTabbedGroup1 As Fw.Win.bTabbedGroup
    Friend WithEvents Strana1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup1 As Fw.Win.bLayoutControlGroup
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox1 As Windows.Forms.PictureBox
    Friend WithEvents BLayoutControlItem1 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl2 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox2 As Windows.Forms.PictureBox
    Friend WithEvents Strana2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlItem2 As Fw.Win.bLayoutControlItem
    Friend WithEvents Strana4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem3 As Fw.Win.bLayoutControlItem
    Friend WithEvents PictureBox3 As Windows.Forms.PictureBox
    Friend WithEvents BDateEditDatumDpOd As Fw.Win.bDateEdit
    Friend WithEvents BCheckEditDruhDP1 As Fw.Win.bCheckEdit
    Friend WithEvents BTextEditB01DIC As Fw.Win.bTextEdit
    Friend WithEvents BLayoutControlGroup2 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup3 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup4 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup5 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup6 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup7 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup8 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup9 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup10 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup11 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup12 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup13 As Fw.Win.bLayoutControlGroup
    Friend WithEvents BLayoutControlGroup14 As Fw.Win.bLayoutControlGroup
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents PictureBox4 As Windows.Forms.PictureBox
    Friend WithEvents BLayoutControlItem4 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem5 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem6 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem7 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl9 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem9 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem8 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl10 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem10 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl11 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem11 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl13 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl12 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem13 As Fw.Win.bLayoutControlItem
    Friend WithEvents BLayoutControlItem12 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl14 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem14 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl15 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem15 As Fw.Win.bLayoutControlItem
    Friend WithEvents XtraScrollableControl16 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents BLayoutControlItem16 As Fw.Win.bLayoutControlItem
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
End Class
End Namespace
