' Edit form for a meal price record that binds editors to the record's fields, then copies the
' object's employer contribution and employee surcharge into two extra editors after binding and
' after either amount editor validates.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Public Class EditPamStravovaciaCena

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()

        ' Binding and the first refresh run only at run time, not in the designer.
        If Not Fw.Base.Systemove.IsDesignMode Then
            InitProperties()
        End If
    End Sub

    Private Sub InitProperties()
        MyBase.BindXpoTextEdit(BCalcEditCenaJedla, "CenaJedla")
        MyBase.BindXpoTextEdit(BCalcEditPrispevokSF, "PrispevokSocFond")
        MyBase.BindXpoDateEdit(BDateEditPlatiOd, "PlatiOd")
        MyBase.BindXpoDateEdit(BDateEditPlatiDo, "PlatiDo")
        MyBase.BindXpoCheckEdit(BCheckEditAktivna, "Aktivna")

        ' Shows the two result values as soon as the form opens, before any edit.
        AktualizujVypocet()
    End Sub

    Private Sub Hodnota_Validated(sender As Object, e As EventArgs) Handles BCalcEditCenaJedla.Validated,
                                                                            BCalcEditPrispevokSF.Validated

        AktualizujVypocet()
    End Sub

    Private Sub AktualizujVypocet()
        Dim obj = TryCast(EditObject, tPamStravovaciaCena)
        ' If the edited object is not a tPamStravovaciaCena, the result editors keep their current
        ' values.
        If obj Is Nothing Then Return

        BCalcEditPrispevokZamestnavatela.EditValue = obj.PrispevokZamestnavatela
        BCalcEditDoplatokZamestnanca.EditValue = obj.DoplatokZamestnanca
    End Sub

End Class
End Namespace
