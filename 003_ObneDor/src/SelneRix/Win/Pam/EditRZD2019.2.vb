' Keeps dependent fields of the edited tPamRocneZD record in step with user input on a detail edit
' form. Choosing an employee rebinds the employment lookup to that employee's records and, when
' none is set, picks a default for VyrovnatDanNaPP. Edits to the two spouse fields queue a
' recalculation through VypocetRZD, which writes ZnizenieNaManzelku to the record and shows it in
' BCalcEditNaManzelku.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2019
    Inherits ObneDor.Fw.Win._frmEditDetail


#Region "Ovladanie"
    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcZamestnanec.EditValueChanged
        Dim Zamestnanec As tPEZamestnanec = CType(EditObject, tPamRocneZD).Zamestnanec

        If Zamestnanec IsNot Nothing Then
            ' Rebinds the employment lookup to records whose Zamestnanec Oid equals the chosen
            ' employee, showing Cislo, Zaciatok and Koniec.
            BindXpoLookup(BLookUpEditXpcPracPomer, "Cislo", New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}.{1}=?", propNameStore.Zamestnanec, propNameStore.Oid), Zamestnanec.Oid)), propNameStore.VyrovnatDanNaPP & "!", propNameStore.Cislo, propNameStore.Zaciatok, propNameStore.Koniec)
        End If

        If Zamestnanec IsNot Nothing Then
            ' A default is filled only while the field is empty, so a value already chosen is
            ' never overwritten.
            If CType(EditObject, tPamRocneZD).VyrovnatDanNaPP Is Nothing Then
                ' With exactly one employment, it is taken whatever its Koniec.
                If Zamestnanec.PracovnePomery.Count = 1 Then
                    CType(EditObject, tPamRocneZD).VyrovnatDanNaPP = CType(Zamestnanec.PracovnePomery(0), tPamPracovnyPomer)
                Else
                    Dim PracPomer As tPamPracovnyPomer

                    ' Prefers an open employment (Koniec null) of type ZEC, then any open one; if
                    ' every employment has ended, the field stays Nothing.
                    PracPomer = EditObject.Session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3}.{4}=? And {5} IS NULL", propNameStore.Zamestnanec, propNameStore.Oid, propNameStore.Parametre, propNameStore.DruhRLFO, propNameStore.TypZamestnancaSP, propNameStore.Koniec), Zamestnanec.Oid, EnumSP.TypZam.ZEC))
                    If PracPomer Is Nothing Then
                        PracPomer = EditObject.Session.FindObject(Of tPamPracovnyPomer)(CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2} IS NULL", propNameStore.Zamestnanec, propNameStore.Oid, propNameStore.Koniec), Zamestnanec.Oid))
                    End If
                    CType(EditObject, tPamRocneZD).VyrovnatDanNaPP = PracPomer
                End If
            End If
        End If
    End Sub

    Private Sub EditRZD_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If EditMod = EditMod.Create Then
            BLookUpEditXpcZamestnanec.Focus()
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade

        LayoutUpgradeReset(sender, e)
    End Sub

    Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Despite its name, this handles Validating; BeginInvoke queues the recalculation to run after
    ''' the current handlers return.
    ''' </summary>
    Private Sub BCalcEditPrijemManzelky_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPrijemManzelky.Validating
        BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    Private Sub BCalcEditPocetMesManzel_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BCalcEditPocetMesManzel.Validating
        BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub
#End Region
#Region "Private"
    Private Sub VypocitajOdpocetNaManzelku()

        Dim RocneZD As tPamRocneZD = CType(EditObject, tPamRocneZD)
        Dim Vypoc As ObneDor.EcoSun.Data.VypocetRZD
        Dim Odpocet As Decimal

        ' When both inputs are zero, the reduction is cleared to 0 without running the calculator.
        If RocneZD.PrijemNaManzelku = 0 AndAlso RocneZD.PocetMesManzelOdpoc = 0 Then
            RocneZD.ZnizenieNaManzelku = 0
            BCalcEditNaManzelku.EditValue = 0D
            Exit Sub
        End If

        Vypoc = New ObneDor.EcoSun.Data.VypocetRZD
        Odpocet = Vypoc.DajOdpocetNaManzelku(RocneZD)

        RocneZD.ZnizenieNaManzelku = Odpocet

        BCalcEditNaManzelku.EditValue = Odpocet
        ' Forces the editor to redraw the new value.
        BCalcEditNaManzelku.RefreshEditValue()

        Vypoc.Dispose()
    End Sub
#End Region
End Class
End Namespace
