''' <summary>
''' Keeps a complaint's total cost field in step with five price editors, covering customer and
''' internal prices. Every change to one of those editors calls one shared routine, which rebuilds
''' the total from all five and writes it to the sum editor.
''' </summary>
Public Class PanelReklamacieNaklady

    ''' <summary>
    ''' Each of the five handlers below does the same thing, so any edit rebuilds the whole sum
    ''' instead of adjusting it.
    ''' </summary>
    Private Sub BCalcEditCenaMaterialuZakaznik_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditCenaMaterialuZakaznik.EditValueChanged
        PrepocetCien()
    End Sub

    Private Sub BCalcEditCenaTriedeniaZakaznik_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditCenaTriedeniaZakaznik.EditValueChanged
        PrepocetCien()
    End Sub

    Private Sub BCalcEditCenaReklPausaluZakaznik_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditCenaReklPausaluZakaznik.EditValueChanged
        PrepocetCien()
    End Sub

    Private Sub BCalcEditCenaMaterialuInterna_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditCenaMaterialuInterna.EditValueChanged
        PrepocetCien()
    End Sub

    Private Sub BCalcEditCenaTriedeniaInterna_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditCenaTriedeniaInterna.EditValueChanged
        PrepocetCien()
    End Sub

    Private Sub PrepocetCien()
        ' Decimal starts at zero, so if no editor passes the check the total shown is 0.
        Dim lcSuma As Decimal
        ' Editors failing the MaHodnotu check are skipped; for example, 10 and 5 with the other
        ' three skipped gives 15.
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BCalcEditCenaMaterialuZakaznik.EditValue) Then
            lcSuma += CDec(BCalcEditCenaMaterialuZakaznik.EditValue)
        End If
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BCalcEditCenaTriedeniaZakaznik.EditValue) Then
            lcSuma += CDec(BCalcEditCenaTriedeniaZakaznik.EditValue)
        End If
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BCalcEditCenaReklPausaluZakaznik.EditValue) Then
            lcSuma += CDec(BCalcEditCenaReklPausaluZakaznik.EditValue)
        End If
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BCalcEditCenaMaterialuInterna.EditValue) Then
            lcSuma += CDec(BCalcEditCenaMaterialuInterna.EditValue)
        End If
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BCalcEditCenaTriedeniaInterna.EditValue) Then
            lcSuma += CDec(BCalcEditCenaTriedeniaInterna.EditValue)
        End If
        ' The sum editor has no handler here, so writing it does not loop back.
        BCalcEditSumaCienReklamacie.EditValue = lcSuma
    End Sub

End Class
