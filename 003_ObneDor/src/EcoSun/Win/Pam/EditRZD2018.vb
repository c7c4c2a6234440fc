' Edits one tPamRocneZD record held in EditObject within EditUnitOfWork. Choosing an employee
' rebinds the employment-relationship lookup to that employee's relationships and, if none is set
' yet, picks one automatically. The recalculate button queues Vypocet, which pushes pending
' control values into the object and runs VypocetRZD for the year before the application year.
' Vypocet then sets the execution date if needed and commits the unit of work.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2018
    Inherits ObneDor.Fw.Win._frmEditDetail

    Public Delegate Sub InvokeDelegate()

    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BLookUpEditXpcZamestnanec.EditValueChanged
        If CType(EditObject, tPamRocneZD).Zamestnanec Is Nothing Then
        Else

            ' Only the selected employee's relationships are offered, unsorted, with Cislo,
            ' Zaciatok and Koniec as display columns.
            BindXpoLookup(BLookUpEditXpcPracPomer, "Cislo", New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer),
                                                                                           CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zamestnanec", "Oid"),
                                                                                                                  CType(EditObject, tPamRocneZD).Zamestnanec.Oid),
                                                                                           New DevExpress.Xpo.SortProperty() {}), "VyrovnatDanNaPP!", New String() {"Cislo", "Zaciatok", "Koniec"})

        End If

        If CType(EditObject, tPamRocneZD).Zamestnanec Is Nothing Then
        Else
            ' Automatic selection runs only while VyrovnatDanNaPP is empty, so an existing choice
            ' is kept when the employee changes.
            If CType(EditObject, tPamRocneZD).VyrovnatDanNaPP Is Nothing Then
                If CType(EditObject, tPamRocneZD).Zamestnanec.PracovnePomery.Count = 1 Then
                    CType(EditObject, tPamRocneZD).VyrovnatDanNaPP = CType(CType(EditObject, tPamRocneZD).Zamestnanec.PracovnePomery(0), tPamPracovnyPomer)
                Else

                    ' With zero or several relationships, an open one (Koniec null) whose
                    ' parameters have TypZamestnancaSP "ZEC" is preferred.
                    Dim CriteriaTypPPOK = CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2}.{3}.{4}=? And {5} IS NULL",
                                                                               "Zamestnanec", "Oid", "Parametre", "DruhRLFO", "TypZamestnancaSP", "Koniec"),
                                                                 CType(EditObject, tPamRocneZD).Zamestnanec.Oid, "ZEC")
                    Dim TmpPP As tPamPracovnyPomer = CType(CType(EditObject, tPamRocneZD).Session.FindObject(GetType(tPamPracovnyPomer), CriteriaTypPPOK), tPamPracovnyPomer)
                    If TmpPP Is Nothing Then

                        ' Fallback: any open relationship of the employee; with several matches
                        ' these criteria do not decide which is returned.
                        Dim CriteriaTypPP = CriteriaOperator.Parse(String.Format("{0}.{1}=? And {2} IS NULL",
                                                                                   "Zamestnanec", "Oid", "Koniec"),
                                                                     CType(EditObject, tPamRocneZD).Zamestnanec.Oid)
                        TmpPP = CType(CType(EditObject, tPamRocneZD).Session.FindObject(GetType(tPamPracovnyPomer), CriteriaTypPP), tPamPracovnyPomer)
                    End If

                    ' If neither search matches, VyrovnatDanNaPP stays Nothing.
                    CType(EditObject, tPamRocneZD).VyrovnatDanNaPP = TmpPP
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' A new record starts with the employee lookup focused, since the relationship lookup depends
    ''' on it.
    ''' </summary>
    Private Sub EditRZD_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        If EditMod = ObneDor.Fw.Win.EditMod.Insert Then
            BLookUpEditXpcZamestnanec.Focus()
        End If

    End Sub

    Private Sub BSimpleButtonPrepocitaj_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BSimpleButtonPrepocitaj.Click
        ' BeginInvoke runs the calculation on the UI thread after the click handler has returned.
        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub

    Private Sub Vypocet()
        ' Without this, values still being typed into bound controls would not reach the object
        ' before calculation.
        Me.BindingContext.Item(EditCollection).EndCurrentEdit()
        Dim RZD As tPamRocneZD = CType(EditObject, tPamRocneZD)
        ' The calculation year is the application year minus one, e.g. Rok 2020 gives 2019.
        Call New VypocetRZD().VypocitajRZD(CType(EditUnitOfWork, UnitOfWorkEcoSun), RZD, CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1)
        ' A date already in the calculation year or later is kept; a missing or older one becomes
        ' now.
        If IsNothing(RZD.DatumVykonaniaRZD) OrElse IsDBNull(RZD.DatumVykonaniaRZD) OrElse RZD.DatumVykonaniaRZD.Year < CInt(EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1 Then RZD.DatumVykonaniaRZD = Now
        ' Commits the computed values and the date together.
        Me.EditUnitOfWork.CommitChanges()
        Me.Refresh()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub
End Class
End Namespace
