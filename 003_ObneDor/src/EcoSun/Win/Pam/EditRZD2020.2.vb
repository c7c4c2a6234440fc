' Code-behind for a detail edit form whose edited object is a tPamRocneZD. Choosing an employee
' rebinds the employment lookup to that employee's employments and, if none is set yet, fills
' VyrovnatDanNaPP with a default employment. Leaving either spouse-related editor queues a
' recomputation through BeginInvoke. That recomputation asks VypocetRZD for the spouse deduction
' and writes the result to both the object and its display editor.
Option Strict On
Option Explicit On
Option Infer Off

Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2020
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Parameterless signature so BeginInvoke can queue VypocitajOdpocetNaManzelku on the form's
    ''' message loop.
    ''' </summary>
    Delegate Sub InvokeDelegate()

    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditXpcZamestnanec.EditValueChanged
        If ctype(EditObject, tPamRocneZD).Zamestnanec IsNot Nothing Then
            ' Lookup source is queried in EditUnitOfWork and filtered by the selected employee's
            ' Oid, showing number, start and end columns.
            BindXpoLookup(BLookUpEditXpcPracPomer, "Cislo", _
                  new XPCollectionSun(EditUnitOfWork, getType(tPamPracovnyPomer), _
                  CriteriaOperator.Parse($"{nameof(tPamPracovnyPomer.Zamestnanec)}.{NameOf(tZamestnanec.Oid)}=?", ctype(EditObject, tPamRocneZD).Zamestnanec.Oid)), _
                  $"{NameOf (tPamRocneZD.VyrovnatDanNaPP)}!", NameOf(tPamPracovnyPomer.Cislo), NameOf(tPamPracovnyPomer.Zaciatok), NameOf(tPamPracovnyPomer.Koniec))
        End If


        ' Defaulting runs only while no employment is chosen, so a user's earlier pick is never
        ' overwritten.
        If ctype(EditObject, tPamRocneZD).Zamestnanec IsNot Nothing AndAlso Ctype(EditObject, tPamRocneZD).VyrovnatDanNaPP Is Nothing Then
            ' With exactly one employment there is nothing to choose, so it is taken directly.
            If ctype(EditObject, tPamRocneZD).Zamestnanec.PracovnePomery.Count = 1 Then
                ctype(EditObject, tPamRocneZD).VyrovnatDanNaPP = CType(ctype(EditObject, tPamRocneZD).Zamestnanec.PracovnePomery(0), tPamPracovnyPomer)
            Else
                'vyhladaj uplne posledny prac. pomer kde DruhRLFO = ZEC a Koniec PP je Null
                Dim tpp as tPamPracovnyPomer = CType(EditObject.Session.FindObject(GetType(tPamPracovnyPomer), 
                          CriteriaOperator.Parse($"{NameOf (tPamPracovnyPomer.Zamestnanec)}.{NameOf(tZamestnanec.Oid)}=? And {NameOf(tPamPracovnyPomer.Parametre)}.{NameOf(tPamPracovnyPomerParametre.DruhRLFO)}.{NameOf(tcisDruhRLFO.TypZamestnancaSP)}=? And {nameof (tPamPracovnyPomer.Koniec)} IS NULL",
                                            ctype(EditObject, tPamRocneZD).Zamestnanec.Oid, "ZEC")), tPamPracovnyPomer)
                ' Fallback drops the ZEC condition and accepts any employment of this employee
                ' with no end date.
                If tpp is NOTHING Then tpp = CType(EditObject.Session.FindObject(GetType(tPamPracovnyPomer), 
                          CriteriaOperator.Parse($"{NameOf (tPamPracovnyPomer.Zamestnanec)}.{NameOf(tZamestnanec.Oid)}=? And {nameof (tPamPracovnyPomer.Koniec)} IS NULL",
                                            ctype(EditObject, tPamRocneZD).Zamestnanec.Oid)), tPamPracovnyPomer)
                ' If neither query matched, tpp is Nothing and the field stays empty.
                ctype(EditObject, tPamRocneZD).VyrovnatDanNaPP=tpp
            End If
        End If

    End Sub

    Private Sub EditRZD_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Only new records start on the employee lookup, since the employment defaulting depends
        ' on it.
        If Me.EditMod = fw.Win.EditMod.Newly Then BLookUpEditXpcZamestnanec.Focus()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As System.Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to Validating, like the next one.
    ''' </summary>
    Private Sub BCalcEditPrijemManzelky_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPrijemManzelky.Validating
        ' BeginInvoke defers the calculation until after this Validating handler has returned,
        ' instead of running inside it.
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    Private Sub BCalcEditPocetMesManzel_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles BCalcEditPocetMesManzel.Validating
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub
    
    Private Sub VypocitajOdpocetNaManzelku()
        '  odpočet za manželku
        Dim rzd As tPamRocneZD = CType(EditObject, tPamRocneZD)
        ' When both inputs are zero, the deduction is set to zero without calling the calculator.
        If rzd.PrijemNaManzelku = 0 AndAlso rzd.PocetMesManzelOdpoc = 0 Then
            rzd.ZnizenieNaManzelku = 0
            BCalcEditNaManzelku.EditValue = 0.0D
        Else
            ' Using disposes the calculator after each single computation.
            Using vposobinDane as new ObneDor.EcoSun.Data.VypocetRZD
                Dim znizenieManzelka As Decimal = vposobinDane.DajOdpocetNaManzelku(rzd)
                rzd.ZnizenieNaManzelku=znizenieManzelka
                BCalcEditNaManzelku.EditValue = znizenieManzelka
                ' Forces the editor to redisplay the value just assigned.
                BCalcEditNaManzelku.RefreshEditValue()
            End Using
        End If
        
    End Sub
End Class
End Namespace
