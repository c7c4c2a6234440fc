' Keeps this edit form's check editors in consistent combinations and derives two amounts from a
' third. The three BCheckEditDruhDP boxes act as a radio group that always keeps one box checked,
' falling back to BCheckEditDruhDPpriznanie. The six BCheckEditPodava boxes, and the
' BCheckEditPostPoukazka/BCheckEditNaUcet pair, allow at most one checked box but also allow none.
' Clearing a sibling raises that sibling's own CheckedChanged handler, and those nested calls do
' nothing. A change to BCalcEditB37ZaplatenePreddavky splits its difference from
' BCalcEditB36CelkovaDan into B38 or B39.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data.Pu
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykaz_2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Restores the rule that one kind is checked: when all three boxes are clear, it checks
    ''' BCheckEditDruhDPpriznanie, which then runs that box's handler. If any box is still checked
    ''' it does nothing, so the nested calls raised while a handler clears siblings have no effect.
    ''' </summary>
    Private Sub NastavDruhPriznania()
        If Not BCheckEditDruhDPpriznanie.Checked AndAlso Not BCheckEditDruhDPdodatocne.Checked AndAlso Not BCheckEditDruhDPopravne.Checked Then _
            BCheckEditDruhDPpriznanie.Checked = True
    End Sub

    Private Sub BCheckEditDruhDPpriznanie_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhDPpriznanie.CheckedChanged
        ' Checking this box clears the other two, and each clear reaches NastavDruhPriznania,
        ' which finds this box checked and stops. If the user unchecks it, no box is checked, so
        ' NastavDruhPriznania checks it again at once.
        If BCheckEditDruhDPpriznanie.Checked Then
            BCheckEditDruhDPdodatocne.Checked = False
            BCheckEditDruhDPopravne.Checked = False
        Else
            NastavDruhPriznania()
        End If
    End Sub

    Private Sub BCheckEditDruhDPopravne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhDPopravne.CheckedChanged
        If BCheckEditDruhDPopravne.Checked Then
            BCheckEditDruhDPdodatocne.Checked = False
            BCheckEditDruhDPpriznanie.Checked = False
        Else
            ' When the user unchecks this box, the kind falls back to BCheckEditDruhDPpriznanie
            ' instead of staying empty.
            NastavDruhPriznania()
        End If
    End Sub

    Private Sub BCheckEditDruhDPdodatocne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhDPdodatocne.CheckedChanged
        If BCheckEditDruhDPdodatocne.Checked Then
            BCheckEditDruhDPopravne.Checked = False
            BCheckEditDruhDPpriznanie.Checked = False
        Else
            ' Same fallback to BCheckEditDruhDPpriznanie as in the other two handlers.
            NastavDruhPriznania()
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all six BCheckEditPodava boxes and finds the one that fired by comparing
    ''' its Name.
    ''' </summary>
    Private Sub BCheckEditPodavaZastupca_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodavaSpravca.CheckedChanged, BCheckEditPodavaDedic.CheckedChanged, BCheckEditPodavaZastupca.CheckedChanged, BCheckEditPodavaNastupca.CheckedChanged, BCheckEditPodavaStatutar.CheckedChanged, BCheckEditPodavaLikvidator.CheckedChanged
        ' Unchecking needs no action, so all six may be clear. This exit also ends the nested
        ' events raised when the branches below set siblings to False.
        If Not CType(sender, bCheckEdit).Checked Then Exit Sub
        If CType(sender, bCheckEdit).Name = BCheckEditPodavaDedic.Name AndAlso BCheckEditPodavaDedic.Checked Then
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False
        ElseIf CType(sender, bCheckEdit).Name = BCheckEditPodavaLikvidator.Name AndAlso BCheckEditPodavaLikvidator.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False
        ElseIf CType(sender, bCheckEdit).Name = BCheckEditPodavaNastupca.Name AndAlso BCheckEditPodavaNastupca.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False
        ElseIf CType(sender, bCheckEdit).Name = BCheckEditPodavaSpravca.Name AndAlso BCheckEditPodavaSpravca.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False
        ElseIf CType(sender, bCheckEdit).Name = BCheckEditPodavaStatutar.Name AndAlso BCheckEditPodavaStatutar.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaZastupca.Checked = False
        ElseIf CType(sender, bCheckEdit).Name = BCheckEditPodavaZastupca.Name AndAlso BCheckEditPodavaZastupca.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
        Else
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False
        End If
    End Sub

    Private Sub BCheckEditPostPoukazka_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPostPoukazka.CheckedChanged
        ' The two payment boxes exclude each other. Unchecking one does not check the other, so
        ' both may be clear.
        If BCheckEditPostPoukazka.Checked Then
            BCheckEditNaUcet.Checked = False
        End If
    End Sub

    Private Sub BCheckEditNaUcet_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNaUcet.CheckedChanged
        If BCheckEditNaUcet.Checked Then
            BCheckEditPostPoukazka.Checked = False
        End If
    End Sub

    Private Sub BCalcEditB37ZaplatenePreddavky_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditB37ZaplatenePreddavky.EditValueChanged
        ' Recomputes only when DataSpolFun.MaHodnotu accepts the new B37 value. Editing B36 alone
        ' does not run this.
        If DataSpolFun.MaHodnotu(BCalcEditB37ZaplatenePreddavky.EditValue) Then
            ' One of B38 and B39 gets the positive difference and the other gets 0. Example: B36
            ' 1200 and B37 1500 give -300, so B38 = 0 and B39 = 300. Equal amounts take the Else
            ' branch and set both to 0.
            If CDec(BCalcEditB36CelkovaDan.EditValue) - CDec(BCalcEditB37ZaplatenePreddavky.EditValue) > 0 Then
                BCalcEditB38DanNaUhradu.EditValue = CDec(BCalcEditB36CelkovaDan.EditValue) - CDec(BCalcEditB37ZaplatenePreddavky.EditValue)
                BCalcEditB39Preplatok.EditValue = 0
            Else
                BCalcEditB38DanNaUhradu.EditValue = 0
                BCalcEditB39Preplatok.EditValue = CDec(BCalcEditB37ZaplatenePreddavky.EditValue) - CDec(BCalcEditB36CelkovaDan.EditValue)
            End If
        End If
    End Sub

    Public Delegate Sub InvokeDelegate()

End Class
End Namespace
