' Edits one tPamRocneZD record in a detail form: its editors are bound to the record's properties,
' and a button runs the VypocetRZD calculation for the year before the application year, then
' commits the unit of work. Choosing an employee rebinds the employment-relation lookup to that
' employee's relations and, if none is set yet, picks a default one. Changing the spouse income or
' spouse month count recomputes only the spouse deduction. Calculations are queued with
' BeginInvoke, so they run after the triggering event has finished.
Imports ObneDor.Fw
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2021
    Inherits _frmEditDetail

    ''' <summary>
    ''' Binds each editor to one tPamRocneZD property by name, so renaming a property must also
    ''' rename its NameOf here. The employee lookup lists tPamKmen objects from the edit unit of
    ''' work and shows the name and RodneCislo columns.
    ''' </summary>
    Private Sub InitProperties()
        Me.BindXpoTextEdit(Me.BTextEditRok, NameOf(tPamRocneZD.Rok))
        Me.BindXpoLookup(Me.BLookUpEditXpcZamestnanec, NameOf(tPamKmen.CeleMenoBezFunkcie), New XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)), $"{NameOf(tPamRocneZD.Zamestnanec)}!",
                         {NameOf(tPamKmen.CeleMenoBezFunkcie), NameOf(tPamKmen.RodneCislo)})
        Me.BindXpoCheckEdit(Me.BCheckEditZiadostRZD, NameOf(tPamRocneZD.ZiadostNaRZD))
        Me.BindXpoCheckEdit(Me.BCheckEditVykonaneRZD, NameOf(tPamRocneZD.VykonatRZD))
        Me.BindXpoCheckEdit(Me.BCheckEditUzamkniNCZD, NameOf(tPamRocneZD.UzamkniNaDanovnika))
        Me.BindXpoCheckEdit(Me.BCheckEditPosielaDvePercenta, NameOf(tPamRocneZD.Poukazuje2Percenta))
        Me.BindXpoDateEdit(Me.BDateEditDatumRZD, NameOf(tPamRocneZD.DatumVykonaniaRZD))
        Me.BindXpoDateEdit(Me.BDateEditDatumDoruceniaRZD, NameOf(tPamRocneZD.DatumDoruceniaRZD))
        Me.BindXpoTextEdit(Me.BCalcEditUhrnPrijmov, NameOf(tPamRocneZD.UhrnPrijmov))
        Me.BindXpoTextEdit(Me.BCalcEditUhrnDohody, NameOf(tPamRocneZD.PrijemDohoda))
        Me.BindXpoTextEdit(Me.BCalcEditPoistne, NameOf(tPamRocneZD.Poistne))
        Me.BindXpoTextEdit(Me.BCalcEditSocialne, NameOf(tPamRocneZD.Socialne))
        Me.BindXpoTextEdit(Me.BCalcEditZdravotne, NameOf(tPamRocneZD.Zdravotne))
        Me.BindXpoTextEdit(Me.BCalcEditZakladDane01, NameOf(tPamRocneZD.ZakladDane01))
        Me.BindXpoTextEdit(Me.BCalcEditSumaZdravPracovnika, NameOf(tPamRocneZD.SumaNaZdravotnika))
        Me.BindXpoTextEdit(Me.BCalcEditZakladDane, NameOf(tPamRocneZD.ZakladDane))
        Me.BindXpoTextEdit(Me.BCalcEditNaDanovnika, NameOf(tPamRocneZD.ZnizenieNaDanovnika))
        Me.BindXpoTextEdit(Me.BCalcEditNaManzelku, NameOf(tPamRocneZD.ZnizenieNaManzelku))
        Me.BindXpoTextEdit(Me.BCalcEditPrijemManzelky, NameOf(tPamRocneZD.PrijemNaManzelku))
        Me.BindXpoTextEdit(Me.BCalcEditPocetMesManzel, NameOf(tPamRocneZD.PocetMesManzelOdpoc))
        Me.BindXpoTextEdit(Me.BCalcEditPrispevkySDS, NameOf(tPamRocneZD.StarobneDochSpor))
        Me.BindXpoTextEdit(Me.BCalcEditPrispevkyDDS, NameOf(tPamRocneZD.DoplnkoveDochSpor))
        Me.BindXpoTextEdit(Me.BCalcEditZnizenieSpolu, NameOf(tPamRocneZD.ZnizenieDaneSpolu))
        Me.BindXpoTextEdit(Me.BCalcEditZdanitelneMzda, NameOf(tPamRocneZD.ZdanitelnaMzda))
        Me.BindXpoTextEdit(Me.BCalcEditDan, NameOf(tPamRocneZD.Dan))
        Me.BindXpoTextEdit(Me.BCalcEditZDNaZamesPremiu, NameOf(tPamRocneZD.ZakladDanePreZamPremiu))
        Me.BindXpoTextEdit(Me.BCalcEditPocetMesPreZamPremiu, NameOf(tPamRocneZD.PocetMesPreZamPremiu))
        Me.BindXpoTextEdit(Me.BCalcEditZamestnaneckaPremia, NameOf(tPamRocneZD.ZamestnaneckaPremia))
        Me.BindXpoTextEdit(Me.BCalcEditSumaNesprVyplZamPremie, NameOf(tPamRocneZD.ZamPremiaNesprVyplatena))
        Me.BindXpoTextEdit(Me.BCalcEditNarokNaDB, NameOf(tPamRocneZD.NarokNaDBonus))
        Me.BindXpoTextEdit(Me.BCalcEditPocetDeti, NameOf(tPamRocneZD.PocetDeti))
        Me.BindXpoTextEdit(Me.BCalcEditPocetMesiacovDB, NameOf(tPamRocneZD.PocetMesiacovDetiBonus))
        Me.BindXpoTextEdit(Me.BCalcEditDBVyplateny, NameOf(tPamRocneZD.DBonusVyplateny))
        Me.BindXpoTextEdit(Me.BCalcEditDBNaVyplatenie, NameOf(tPamRocneZD.DBonusNaVyplatenie))
        Me.BindXpoTextEdit(Me.BCalcEditDBNaVyplZnizODan, NameOf(tPamRocneZD.DBonusNaVyplZnizODan))
        Me.BindXpoTextEdit(Me.BCalcEditDBNaVybratie, NameOf(tPamRocneZD.DBonusNaVybratie))
        Me.BindXpoTextEdit(Me.BCalcEditUhrnPreddavkov, NameOf(tPamRocneZD.UhrnPreddavkovNaDan))
        Me.BindXpoTextEdit(Me.BCalcEditDanZnizODanBonus, NameOf(tPamRocneZD.DanZnizenaODanBonus))
        Me.BindXpoTextEdit(Me.BCalcEditNarokNaBonusNaUroky, NameOf(tPamRocneZD.NarokNaBonusNaUroky))
        Me.BindXpoTextEdit(Me.BCalcEditBonusNaZaplUroky, NameOf(tPamRocneZD.BonusNaZaplUroky))
        Me.BindXpoTextEdit(Me.BCalcEditDanZnizenaOBonusy, NameOf(tPamRocneZD.DanZnizOBonusy))
        Me.BindXpoTextEdit(Me.BCalcEditNedoplatokDane, NameOf(tPamRocneZD.NedoplatokDane))
        Me.BindXpoTextEdit(Me.BCalcEditPreplatokDane, NameOf(tPamRocneZD.PreplatokDane))
        Me.BindXpoTextEdit(Me.BCalcEditDanNaUhradu, NameOf(tPamRocneZD.DanNaUhradu))
        Me.BindXpoTextEdit(Me.BCalcEditDanovyPreplatok, NameOf(tPamRocneZD.DanovyPreplatok))
        Me.BindXpoTextEdit(Me.BCalcEditZamtelVyberie, NameOf(tPamRocneZD.ZamtelVyberieSumu))
        Me.BindXpoTextEdit(Me.BCalcEditZamtelVyplati, NameOf(tPamRocneZD.ZamtelVyplatiSumu))

        ' A new record defaults to the year before the application year (application year N gives
        ' N-1). The value is written to both the editor and the object, so the record is correct
        ' even before binding pushes the editor value.
        If Me.EditMod = EditMod.Vloz Then
            Me.BTextEditRok.EditValue = CInt(CType(Me.EditUnitOfWork.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok) - 1
            CType(Me.EditObject, tPamRocneZD).Rok = CInt(CType(Me.EditUnitOfWork.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok) - 1
        End If
    End Sub

#Region "Calculation of RZD"
    ''' <summary>
    ''' BeginInvoke queues Vypocet to run after the click has been handled, instead of running it
    ''' inside the handler.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocitaj.Click
        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub

    Delegate Sub InvokeDelegate()
    ''' <summary>
    ''' Recalculates the record for application year minus one, stamps the execution date, marks the
    ''' record as executed and saves. The calculation year comes from the application, not from the
    ''' record's Rok field.
    ''' </summary>
    Private Sub Vypocet()
        ' Pushes pending editor input into the record first. Without this, a value still being
        ' typed would be left out of the calculation.
        Me.BindingContext(Me.EditCollection).EndCurrentEdit()
        Dim collRZDZam As tPamRocneZD = CType(Me.EditObject, tPamRocneZD)
        Dim Vypocet As New VypocetRZD
        Vypocet.VypocitajRZD(CType(Me.EditUnitOfWork, UnitOfWorkEcoSun), collRZDZam, CInt(CType(Me.EditUnitOfWork.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok) - 1)

        ' Keeps an existing execution date unless it is empty or falls before the settled year.
        If IsNothing(collRZDZam.DatumVykonaniaRZD) OrElse IsDBNull(collRZDZam.DatumVykonaniaRZD) Then
            collRZDZam.DatumVykonaniaRZD = Now
        Else
            ' Example with application year Y: the settled year is Y-1. A stored date in Y-2 is
            ' replaced with Now, while a date in Y-1 or Y is kept.
            If collRZDZam.DatumVykonaniaRZD.Year < CInt(CType(Me.EditUnitOfWork.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok) - 1 Then collRZDZam.DatumVykonaniaRZD = Now
        End If
        collRZDZam.VykonatRZD = True

        ' Commits the calculated fields, the date and the flag together. Refresh then repaints the
        ' form with the new values.
        Me.EditUnitOfWork.CommitChanges()
        Me.Refresh()
    End Sub

#End Region '"Calculation of RZD"

    ''' <summary>
    ''' When the employee changes, the employment-relation lookup is rebuilt so it lists only
    ''' relations whose employee Oid matches. It shows Cislo, Zaciatok and Koniec.
    ''' </summary>
    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcZamestnanec.EditValueChanged
        If CType(Me.EditObject, tPamRocneZD).Zamestnanec IsNot Nothing Then
            Me.BindXpoLookup(CType(Me.BLookUpEditXpcPracPomer, bLookUpEditBase), NameOf(tPamPracovnyPomer.Cislo),
                             New XPCollectionSun(Me.EditUnitOfWork, GetType(tPamPracovnyPomer), CriteriaOperator.Parse($"{NameOf(tPamRocneZD.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=?",
                                                                                CType(Me.EditObject, tPamRocneZD).Zamestnanec.Oid)),
                             $"{NameOf(tPamRocneZD.VyrovnatDanNaPP)}!", {NameOf(tPamPracovnyPomer.Cislo), NameOf(tPamPracovnyPomer.Zaciatok), NameOf(tPamPracovnyPomer.Koniec)})
        End If

        ' A default relation is assigned only when none is already set, so a choice made earlier
        ' is not overwritten.
        If CType(Me.EditObject, tPamRocneZD).Zamestnanec IsNot Nothing Then
            If CType(Me.EditObject, tPamRocneZD).VyrovnatDanNaPP Is Nothing Then
                ' With exactly one relation, that one is used. Otherwise the search first looks
                ' for an open relation (Koniec is null) whose TypZamestnancaSP equals "ZEC". If
                ' there is none, it takes any open relation.
                If CType(Me.EditObject, tPamRocneZD).Zamestnanec.PracovnePomery.Count = 1 Then
                    CType(Me.EditObject, tPamRocneZD).VyrovnatDanNaPP = CType(Me.EditObject, tPamRocneZD).Zamestnanec.PracovnePomery(0)
                Else
                    Dim PP As tPamPracovnyPomer
                    PP = CType(Me.EditObject, tPamRocneZD).Session.FindObject(GetType(tPamPracovnyPomer),
                                                                              CriteriaOperator.Parse($"{NameOf(tPamRocneZD.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And Parametre.DruhRLFO.TypZamestnancaSP=? And {NameOf(tPamPracovnyPomer.Koniec)} IS NULL", CType(Me.EditObject, tPamRocneZD).Zamestnanec.Oid, "ZEC"))
                    If PP Is Nothing Then
                        PP = CType(Me.EditObject, tPamRocneZD).Session.FindObject(GetType(tPamPracovnyPomer),
                                                                              CriteriaOperator.Parse($"{NameOf(tPamRocneZD.Zamestnanec)}.{NameOf(tPamKmen.Oid)}=? And {NameOf(tPamPracovnyPomer.Koniec)} IS NULL", CType(Me.EditObject, tPamRocneZD).Zamestnanec.Oid))
                    End If
                    ' PP can still be Nothing, for example when every relation has ended. The
                    ' record then keeps no default and the user must choose one.
                    CType(Me.EditObject, tPamRocneZD).VyrovnatDanNaPP = PP
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' In insert mode the employee lookup gets focus first, because the relation lookup and its
    ''' default depend on it.
    ''' </summary>
    Private Sub EditRZD_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If Me.EditMod = EditMod.Vloz Then Me.BLookUpEditXpcZamestnanec.Focus()
    End Sub

    ''' <summary>
    ''' Layout upgrades are handled by the shared LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Wired to Validating despite its name. The recalculation is queued so it runs after
    ''' validation has committed the new spouse income.
    ''' </summary>
    Private Sub BCalcEditPrijemManzelky_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPrijemManzelky.Validating
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    ''' <summary>
    ''' Same queued recalculation as for the spouse income, triggered by the month count.
    ''' </summary>
    Private Sub BCalcEditPocetMesManzel_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BCalcEditPocetMesManzel.Validating
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub
    ''' <summary>
    ''' Recomputes only the spouse deduction and writes it to both the record and its editor. When
    ''' spouse income and month count are both zero, the deduction is set to zero without calling
    ''' the calculator.
    ''' </summary>
    Private Sub VypocitajOdpocetNaManzelku()
        Dim collRZDZam As tPamRocneZD = CType(Me.EditObject, tPamRocneZD)
        If collRZDZam.PrijemNaManzelku = 0 AndAlso collRZDZam.PocetMesManzelOdpoc = 0 Then
            collRZDZam.ZnizenieNaManzelku = 0
            Me.BCalcEditNaManzelku.EditValue = 0D
            Exit Sub
        End If

        Dim Vypocet As New VypocetRZD
        Dim Odpocet As Decimal
        ' In every other case DajOdpocetNaManzelku derives the amount from the record's current
        ' values. That includes a nonzero month count with zero income.
        Odpocet = Vypocet.DajOdpocetNaManzelku(collRZDZam)
        collRZDZam.ZnizenieNaManzelku = Odpocet
        Me.BCalcEditNaManzelku.EditValue = Odpocet
        ' RefreshEditValue makes the editor show the new amount at once. The calculator is
        ' disposed afterwards.
        Me.BCalcEditNaManzelku.RefreshEditValue()
        Vypocet.Dispose()
    End Sub
End Class
End Namespace
