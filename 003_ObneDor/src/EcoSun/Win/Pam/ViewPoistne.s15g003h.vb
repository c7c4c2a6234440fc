Namespace EcoSun.Win.Pam
' s15 g003h: the editors ViewPoistne.4.Designer places in its layout (the employer's and employee's totals, the old-age
' and disability lines, the annual-author filter, a caption) that no designer part of the form declares or creates:
' declared and created here as the form's other editors are (bTextEdit, bCheckedComboBoxEdit, LabelControl).
Partial Public Class ViewPoistne
    Friend WithEvents BTextEditPoistneSpolZamnec As New Fw.Win.bTextEdit()
    Friend WithEvents BTextEditPoistneSpolZamtel As New Fw.Win.bTextEdit()
    Friend WithEvents BTextEditPoistneSpolVymZak As New Fw.Win.bTextEdit()
    Friend WithEvents BTextEditPoistneSpolVymZam As New Fw.Win.bTextEdit()
    Friend WithEvents BTextEditPoistneStaZdrSp As New Fw.Win.bTextEdit()
    Friend WithEvents BTextEditVymZakStaSp As New Fw.Win.bTextEdit()
    Friend WithEvents BTextEditVymZakPvnZam As New Fw.Win.bTextEdit()
    Friend WithEvents BTextEditPoistnePvnZam As New Fw.Win.bTextEdit()
    Friend WithEvents BCheckedComboBoxEditPoistnePreRocnyAutor As New Fw.Win.bCheckedComboBoxEdit()
    Friend WithEvents LabelControl2 As New DevExpress.XtraEditors.LabelControl()
End Class
End Namespace
