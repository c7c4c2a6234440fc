' Keeps the form's check-box groups mutually exclusive and derives B38 and B39 from B36 and B37.
' Each group depends on CheckedChanged cascades. When a handler sets a sibling's Checked to False,
' that sibling's handler runs in turn, so each handler has to settle after one extra pass. The
' DruhDP group always keeps one box ticked, while the Podava and payment groups allow every box to
' be clear.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pu
Partial Public Class EditDmvVykaz
    Inherits _frmEditDetail

    Public Delegate Sub InvokeDelegate()

#Region "Druh priznania"

    ''' <summary>
    ''' Falls back to BCheckEditDruhDPpriznanie whenever none of the three boxes is ticked, so the
    ''' group never ends with all three clear. It is called from the unchecked branch of each of the
    ''' three handlers.
    ''' </summary>
    Private Sub NastavDruhPriznania()

        If Not BCheckEditDruhDPpriznanie.Checked AndAlso
           Not BCheckEditDruhDPdodatocne.Checked AndAlso
           Not BCheckEditDruhDPopravne.Checked Then

            BCheckEditDruhDPpriznanie.Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Unticking the other two boxes fires their handlers, which call NastavDruhPriznania. This box
    ''' is already ticked, so that call changes nothing and the cascade stops. If the user unticks
    ''' this box itself, NastavDruhPriznania ticks it again and this handler re-runs with Checked
    ''' True.
    ''' </summary>
    Private Sub BCheckEditDruhDPpriznanie_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhDPpriznanie.CheckedChanged
        If BCheckEditDruhDPpriznanie.Checked = True Then
            BCheckEditDruhDPdodatocne.Checked = False
            BCheckEditDruhDPopravne.Checked = False
        Else
            NastavDruhPriznania()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same exclusion as the other two handlers. Unticking this box when it was the only
    ''' one ticked makes NastavDruhPriznania tick BCheckEditDruhDPpriznanie instead.
    ''' </summary>
    Private Sub BCheckEditDruhDPopravne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhDPopravne.CheckedChanged
        If BCheckEditDruhDPopravne.Checked = True Then
            BCheckEditDruhDPdodatocne.Checked = False
            BCheckEditDruhDPpriznanie.Checked = False
        Else
            NastavDruhPriznania()
        End If

    End Sub

    Private Sub BCheckEditDruhDPdodatocne_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditDruhDPdodatocne.CheckedChanged
        If BCheckEditDruhDPdodatocne.Checked = True Then
            BCheckEditDruhDPopravne.Checked = False
            BCheckEditDruhDPpriznanie.Checked = False
        Else
            NastavDruhPriznania()
        End If
    End Sub

#End Region

#Region "Podava"

    ''' <summary>
    ''' One handler serves all six Podava boxes. It compares the sender by Name to decide which five
    ''' boxes to clear.
    ''' </summary>
    Private Sub BCheckEditPodavaZastupca_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPodavaSpravca.CheckedChanged, BCheckEditPodavaDedic.CheckedChanged, BCheckEditPodavaZastupca.CheckedChanged, BCheckEditPodavaNastupca.CheckedChanged, BCheckEditPodavaStatutar.CheckedChanged, BCheckEditPodavaLikvidator.CheckedChanged
        ' Returning on unticks is what stops the cascade: each box this handler clears re-enters
        ' it with Checked False and exits here. It also means the user may untick a box, so all
        ' six can end up clear.
        If Not DirectCast(sender, bCheckEdit).Checked Then
            Exit Sub
        End If

        If DirectCast(sender, bCheckEdit).Name = BCheckEditPodavaDedic.Name AndAlso
           BCheckEditPodavaDedic.Checked Then
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False


        ElseIf DirectCast(sender, bCheckEdit).Name = BCheckEditPodavaLikvidator.Name AndAlso
           BCheckEditPodavaLikvidator.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False

        ElseIf DirectCast(sender, bCheckEdit).Name = BCheckEditPodavaNastupca.Name AndAlso
           BCheckEditPodavaNastupca.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False

        ElseIf DirectCast(sender, bCheckEdit).Name = BCheckEditPodavaSpravca.Name AndAlso
           BCheckEditPodavaSpravca.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaStatutar.Checked = False
            BCheckEditPodavaZastupca.Checked = False

        ElseIf DirectCast(sender, bCheckEdit).Name = BCheckEditPodavaStatutar.Name AndAlso
           BCheckEditPodavaStatutar.Checked Then
            BCheckEditPodavaDedic.Checked = False
            BCheckEditPodavaLikvidator.Checked = False
            BCheckEditPodavaNastupca.Checked = False
            BCheckEditPodavaSpravca.Checked = False
            BCheckEditPodavaZastupca.Checked = False


        ElseIf DirectCast(sender, bCheckEdit).Name = BCheckEditPodavaZastupca.Name AndAlso
           BCheckEditPodavaZastupca.Checked Then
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

#End Region

#Region "Spôsob poukazky"

    ''' <summary>
    ''' Only a tick clears the other box. Unticking leaves both clear, so neither payment option is
    ''' required.
    ''' </summary>
    Private Sub BCheckEditPostPoukazka_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditPostPoukazka.CheckedChanged
        If BCheckEditPostPoukazka.Checked Then
            BCheckEditNaUcet.Checked = False
        End If
    End Sub
    Private Sub BCheckEditNaUcet_CheckedChanged(sender As Object, e As EventArgs) Handles BCheckEditNaUcet.CheckedChanged
        If BCheckEditNaUcet.Checked Then
            BCheckEditPostPoukazka.Checked = False
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Recomputes B38 and B39 only when B37 changes, and only when DataSpolFun.MaHodnotu accepts
    ''' B37's value; editing B36 alone does not run this. Example: B36 = 1000 and B37 = 300 give B38
    ''' = 700 and B39 = 0, while B37 = 1200 gives B38 = 0 and B39 = 200.
    ''' </summary>
    Private Sub BCalcEditB37ZaplatenePreddavky_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditB37ZaplatenePreddavky.EditValueChanged
        If (DataSpolFun.MaHodnotu(BCalcEditB37ZaplatenePreddavky.EditValue)) Then
            ' A difference of exactly zero takes the Else branch, which sets both B38 and B39 to
            ' 0.
            If CDec(BCalcEditB36CelkovaDan.EditValue) - CDec(BCalcEditB37ZaplatenePreddavky.EditValue) > 0 Then
                BCalcEditB38DanNaUhradu.EditValue = CDec(BCalcEditB36CelkovaDan.EditValue) - CDec(BCalcEditB37ZaplatenePreddavky.EditValue)
                BCalcEditB39Preplatok.EditValue = 0
            Else
                BCalcEditB38DanNaUhradu.EditValue = 0
                BCalcEditB39Preplatok.EditValue = CDec(BCalcEditB37ZaplatenePreddavky.EditValue) - CDec(BCalcEditB36CelkovaDan.EditValue)
            End If
        End If
    End Sub

#Region "Windows Form Designer generated code"

#End Region

End Class
End Namespace
