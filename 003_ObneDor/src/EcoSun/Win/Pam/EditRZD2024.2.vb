' Edits one tPamRocneZD record held in EditObject and EditUnitOfWork. It binds its check, date and
' amount editors to the record's properties, offers an employee lookup, and shows a second lookup
' of tPamPracovnyPomer rows filtered to the chosen employee. The recalculate button and the two
' spouse fields queue their work with BeginInvoke, so it runs after the current event finishes. A
' full recalculation writes its results into the record, marks it executed and commits at once.
' The year used throughout is the application year minus one.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base


Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2024
	Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Parameterless signature that lets the handlers below post Vypocet or
    ''' VypocitajOdpocetNaManzelku to the form's message queue with BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

	Private Sub InitProperties()
		BindXpoTextEdit(BTextEditRok, "Rok")
		' The lookup lists every tPamKmen in the same unit of work. It shows name and RodneCislo
		' columns, and the selected object is bound to Zamestnanec.
		BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMenoBezFunkcie", New XPCollectionSun(EditUnitOfWork, GetType(tPamKmen)), "Zamestnanec!", New String() {"CeleMenoBezFunkcie", "RodneCislo"})
        BindXpoCheckEdit(BCheckEditZiadostRZD, "ZiadostNaRZD")
        BindXpoCheckEdit(BCheckEditVykonaneRZD, "VykonatRZD")
        BindXpoCheckEdit(BCheckEditUzamkniNCZD, "UzamkniNaDanovnika")
        BindXpoCheckEdit(BCheckEditPosielaDvePercenta, "Poukazuje2Percenta")
        BindXpoDateEdit(BDateEditDatumRZD, "DatumVykonaniaRZD")
        BindXpoDateEdit(BDateEditDatumDoruceniaRZD, "DatumDoruceniaRZD")
        BindXpoCheckEdit(BCheckEditNarokNaDBzamok, "NarokNaDBonusZamok")
        BindXpoTextEdit(BCalcEditUhrnPrijmov, "UhrnPrijmov")
        BindXpoTextEdit(BCalcEditUhrnDohody, "PrijemDohoda")
        BindXpoTextEdit(BCalcEditPoistne, "Poistne")
        BindXpoTextEdit(BCalcEditSocialne, "Socialne")
        BindXpoTextEdit(BCalcEditZdravotne, "Zdravotne")
        BindXpoTextEdit(BCalcEditZakladDane01, "ZakladDane01")
        BindXpoTextEdit(BCalcEditSumaZdravPracovnika, "SumaNaZdravotnika")
        BindXpoTextEdit(BCalcEditZakladDane, "ZakladDane")
        BindXpoTextEdit(BCalcEditNaDanovnika, "ZnizenieNaDanovnika")
        BindXpoTextEdit(BCalcEditNaManzelku, "ZnizenieNaManzelku")
        BindXpoTextEdit(BCalcEditPrijemManzelky, "PrijemNaManzelku")
        BindXpoTextEdit(BCalcEditPocetMesManzel, "PocetMesManzelOdpoc")
        BindXpoTextEdit(BCalcEditPrispevkySDS, "StarobneDochSpor")
        BindXpoTextEdit(BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")
        BindXpoTextEdit(BCalcEditZnizenieSpolu, "ZnizenieDaneSpolu")
        BindXpoTextEdit(BCalcEditZdanitelneMzda, "ZdanitelnaMzda")
        BindXpoTextEdit(BCalcEditDan, "Dan")
        BindXpoTextEdit(BCalcEditZDNaZamesPremiu, "ZakladDanePreZamPremiu")
        BindXpoTextEdit(BCalcEditPocetMesPreZamPremiu, "PocetMesPreZamPremiu")
        BindXpoTextEdit(BCalcEditZamestnaneckaPremia, "ZamestnaneckaPremia")
        BindXpoTextEdit(BCalcEditSumaNesprVyplZamPremie, "ZamPremiaNesprVyplatena")
        BindXpoTextEdit(BCalcEditNarokNaDB, "NarokNaDBonus")
        BindXpoTextEdit(BCalcEditPocetDeti, "PocetDeti")
        BindXpoTextEdit(BCalcEditPocetMesiacovDB, "PocetMesiacovDetiBonus")
        BindXpoTextEdit(BCalcEditDBVyplateny, "DBonusVyplateny")
        BindXpoTextEdit(BCalcEditDBNaVyplatenie, "DBonusNaVyplatenie")
        BindXpoTextEdit(BCalcEditDBNaVyplZnizODan, "DBonusNaVyplZnizODan")
        BindXpoTextEdit(BCalcEditDBNaVybratie, "DBonusNaVybratie")
        BindXpoTextEdit(BCalcEditUhrnPreddavkov, "UhrnPreddavkovNaDan")
        BindXpoTextEdit(BCalcEditDanZnizODanBonus, "DanZnizenaODanBonus")
        BindXpoTextEdit(BCalcEditNarokNaBonusNaUroky, "NarokNaBonusNaUroky")
        BindXpoTextEdit(BCalcEditBonusNaZaplUroky, "BonusNaZaplUroky")
        BindXpoTextEdit(BCalcEditDanZnizenaOBonusy, "DanZnizOBonusy")
        BindXpoTextEdit(BCalcEditNedoplatokDane, "NedoplatokDane")
        BindXpoTextEdit(BCalcEditPreplatokDane, "PreplatokDane")
        BindXpoTextEdit(BCalcEditDanNaUhradu, "DanNaUhradu")
        BindXpoTextEdit(BCalcEditDanovyPreplatok, "DanovyPreplatok")
        BindXpoTextEdit(BCalcEditZamtelVyberie, "ZamtelVyberieSumu")
        BindXpoTextEdit(BCalcEditZamtelVyplati, "ZamtelVyplatiSumu")

        ' Runs after the bindings exist, so unchecking the editor matches the record state it
        ' corrects.
        ZrusVykonatRZD()

        If EditMod = EditMod.New_ Then
            ' Both the editor and the object get the year, so they agree without waiting for the
            ' binding to write back. For example, an application year of 2024 gives 2023.
            BTextEditRok.EditValue = CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
            CType(EditObject, tPamRocneZD).Rok = CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
        End If

        ' The sent-confirmation label shows only when OdoslPotvrdenie is set on the loaded record.
        If CType(EditObject, tPamRocneZD).OdoslPotvrdenie Then
            lciLabelOdoslanePotvrdenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciLabelOdoslanePotvrdenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrepocitaj.Click


        ' Deferring lets the click event finish before Vypocet reads and overwrites the bound
        ' values.
        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))

    End Sub

    Private Sub Vypocet()

        ' Pushes any value still sitting in an editor into the record, so the calculation does not
        ' work with a stale field.
        BindingContext(EditCollection).EndCurrentEdit()

        Dim rzd As tPamRocneZD = CType(EditObject, tPamRocneZD)

        Dim vyp As New VypocetRZD
        ' Uses the same year, application year minus one, that new records get as their default.
        vyp.VypocitajRZD(CType(EditUnitOfWork, UnitOfWorkEcoSun), rzd, CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1)

        If IsNothing(rzd.DatumVykonaniaRZD) OrElse IsDBNull(rzd.DatumVykonaniaRZD) Then
            rzd.DatumVykonaniaRZD = Now
        Else
            ' A date from before the settlement year is replaced. With application year 2024, a
            ' date in 2022 becomes Now, while a date in 2023 is kept.
            If rzd.DatumVykonaniaRZD.Year < CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1 Then
                rzd.DatumVykonaniaRZD = Now
            End If
        End If

        ' Setting the flag only after a date is assured keeps the rule enforced by ZrusVykonatRZD.
        rzd.VykonatRZD = True


        ' Commits immediately, so the recalculated figures are stored without a separate save.
        EditUnitOfWork.CommitChanges()
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Comparing a Date with Nothing tests for the default Date value, which is what the date
    ''' editor's Leave handler stores when the field is emptied.
    ''' </summary>
    Private Sub ZrusVykonatRZD()
        'ak BRZD vykonane ale datum vykonania je prazdny, tak nemozeme dovolit, aby bol stav tlaoidla Vykonat RZD zaskrtnuty
        If CType(EditObject, tPamRocneZD).DatumVykonaniaRZD = Nothing AndAlso CType(EditObject, tPamRocneZD).VykonatRZD Then
            CType(EditObject, tPamRocneZD).VykonatRZD = False
            ' The editor is unchecked too, so the form shows the reset state right away.
            BCheckEditVykonaneRZD.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on Validated. That means the relation lookup is rebuilt
    ''' only after a chosen employee has passed validation.
    ''' </summary>
    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(sender As Object, e As System.EventArgs) Handles BLookUpEditXpcZamestnanec.Validated
        If Not CType(EditObject, tPamRocneZD).Zamestnanec Is Nothing Then BindujPracovnyPomer()

        If Not CType(EditObject, tPamRocneZD).Zamestnanec Is Nothing Then
            ' With an employee set, DatoveFunkciePAM fills the record's employment relation.
            Call DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(CType(EditObject, tPamRocneZD))
        End If

    End Sub

    Private Sub BindujPracovnyPomer()

        ' Old bindings are removed first, so repeated employee changes never leave two bindings on
        ' VyrovnatDanNaPP.
        BLookUpEditXpcPracPomer.DataBindings.Clear()
        Dim col As New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}=?", "Zamestnanec"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid))
        Dim pocet = col.Count
        ' The list shows only employment relations whose Zamestnanec.Oid equals the selected
        ' employee's Oid, with name, start and end columns.
        BindXpoLookup(BLookUpEditXpcPracPomer, "CelyNazovPP", New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zamestnanec", "Oid"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid)), "VyrovnatDanNaPP!", New String() {"CelyNazovPP", "Zaciatok", "Koniec"})

    End Sub

    ''' <summary>
    ''' On first display, new records put focus on the employee. A record that has an employee but
    ''' no relation gets one filled in.
    ''' </summary>
    Private Sub EditRZD_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown


        If EditMod = EditMod.New_ Then BLookUpEditXpcZamestnanec.Focus()


        If Not DataSpolFun.MaHodnotu(BLookUpEditXpcPracPomer.EditValue) AndAlso DataSpolFun.MaHodnotu(BLookUpEditXpcZamestnanec.EditValue) Then
            Call DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(CType(EditObject, tPamRocneZD))
            ' Binds only when no binding exists yet, so one made earlier by the employee handler
            ' is not replaced.
            If BLookUpEditXpcPracPomer.DataBindings.Count = 0 Then BindujPracovnyPomer()
        End If

    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Layout upgrades are handed to the shared reset routine.
        Call LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCalcEditPrijemManzelky_EditValueChanged(sender As Object, e As System.EventArgs) Handles BCalcEditPrijemManzelky.Validating
        ' Triggered on Validating, not EditValueChanged. Queuing lets validation complete before
        ' the reduction is recomputed.
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    Private Sub BCalcEditPocetMesManzel_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BCalcEditPocetMesManzel.Validating
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    ''' <summary>
    ''' If both spouse income and month count are zero, the reduction is 0 and no calculation is
    ''' made. If either is nonzero, VypocetRZD computes it from the tax base currently in the editor
    ''' plus four fixed amounts. The result is written to both the record and its editor.
    ''' </summary>
    Private Sub VypocitajOdpocetNaManzelku()
        Dim rzd As tPamRocneZD = CType(EditObject, tPamRocneZD)

        If rzd.PrijemNaManzelku = 0 AndAlso rzd.PocetMesManzelOdpoc = 0 Then
            rzd.ZnizenieNaManzelku = 0
            BCalcEditNaManzelku.EditValue = 0D
        Else
            Dim vyp As New VypocetRZD
            Dim odp As Decimal = vyp.DajOdpocetNaManzelkuOd2023(rzd, CType(BCalcEditZakladDane.EditValue, Decimal), 47537.98D, 68187.96D, 5162.5D, 17046.99D)
            rzd.ZnizenieNaManzelku = odp
            BCalcEditNaManzelku.EditValue = odp
            ' Forces the editor to repaint the new value, since the value was set while the form
            ' was outside the user's edit.
            BCalcEditNaManzelku.RefreshEditValue()
            vyp.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Runs on Leave. An emptied date editor resets the stored date to the default Date, and
    ''' ZrusVykonatRZD then clears VykonatRZD, because an executed settlement must carry a date.
    ''' </summary>
    Private Sub BDateEditDatumRZD_EditValueChanged(sender As Object, e As System.EventArgs) Handles BDateEditDatumRZD.Leave
        If Not DataSpolFun.MaHodnotu(BDateEditDatumRZD.EditValue) Then
            CType(EditObject, tPamRocneZD).DatumVykonaniaRZD = CDate(Nothing)
        End If

        Call ZrusVykonatRZD()
    End Sub


End Class
End Namespace
