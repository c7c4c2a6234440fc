' Edits one tPamRocneZD record. InitProperties binds the form's editors to its fields, sets the
' year on new records and shows the sent-confirmation label. The recalculate button queues
' Vypocet, which runs VypocetRZD, stamps the execution date, sets VykonatRZD and commits the unit
' of work. Choosing an employee rebinds the employment lookup to that employee's tPamPracovnyPomer
' rows and fills the employment on the record. The spouse income and month editors queue a
' recalculation of ZnizenieNaManzelku, and leaving the date editor empty clears both the date and
' the done flag.
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2025
    Inherits ObneDor.Fw.Win._frmEditDetail

    Private Sub InitProperties()

        '---Väzby datasource controls------------------------------------------------------------------------

        'Obecne
        BindXpoTextEdit(Me.BTextEditRok, "Rok")
        ' The employee lookup lists all tPamKmen objects of the edit unit of work, displays
        ' CeleMenoBezFunkcie, writes to "Zamestnanec!" and shows the name and RodneCislo columns.
        BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMenoBezFunkcie", New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(tPamKmen)), "Zamestnanec!", New String() {"CeleMenoBezFunkcie", "RodneCislo"})
        BindXpoCheckEdit(Me.BCheckEditZiadostRZD, "ZiadostNaRZD")
        BindXpoCheckEdit(Me.BCheckEditVykonaneRZD, "VykonatRZD")

        BindXpoCheckEdit(Me.BCheckEditUzamkniNCZD, "UzamkniNaDanovnika")
        BindXpoCheckEdit(Me.BCheckEditPosielaDvePercenta, "Poukazuje2Percenta")

        'Datum
        BindXpoDateEdit(Me.BDateEditDatumRZD, "DatumVykonaniaRZD")
        BindXpoDateEdit(Me.BDateEditDatumDoruceniaRZD, "DatumDoruceniaRZD")

        'Nárok na daňový bonus
        BindXpoCheckEdit(Me.BCheckEditNarokNaDBzamok, "NarokNaDBonusZamok")
        'Hrubé mzdy a príjmy a poistenie
        BindXpoTextEdit(Me.BCalcEditUhrnPrijmov, "UhrnPrijmov")
        BindXpoTextEdit(Me.BCalcEditUhrnDohody, "PrijemDohoda")
        BindXpoTextEdit(Me.BCalcEditPoistne, "Poistne")
        BindXpoTextEdit(Me.BCalcEditSocialne, "Socialne")
        BindXpoTextEdit(Me.BCalcEditZdravotne, "Zdravotne")
        'Základ dane a dane
        BindXpoTextEdit(Me.BCalcEditZakladDane01, "ZakladDane01")
        BindXpoTextEdit(Me.BCalcEditSumaZdravPracovnika, "SumaNaZdravotnika")
        BindXpoTextEdit(Me.BCalcEditZakladDane, "ZakladDane")

        BindXpoTextEdit(Me.BCalcEditNaDanovnika, "ZnizenieNaDanovnika")

        BindXpoTextEdit(Me.BCalcEditNaManzelku, "ZnizenieNaManzelku")
        BindXpoTextEdit(Me.BCalcEditPrijemManzelky, "PrijemNaManzelku")
        BindXpoTextEdit(Me.BCalcEditPocetMesManzel, "PocetMesManzelOdpoc")

        BindXpoTextEdit(Me.BCalcEditPrispevkySDS, "StarobneDochSpor")
        BindXpoTextEdit(Me.BCalcEditPrispevkyDDS, "DoplnkoveDochSpor")

        BindXpoTextEdit(Me.BCalcEditZnizenieSpolu, "ZnizenieDaneSpolu")
        BindXpoTextEdit(Me.BCalcEditZdanitelneMzda, "ZdanitelnaMzda")
        BindXpoTextEdit(Me.BCalcEditDan, "Dan")
        'Zamestnanecká prémia
        BindXpoTextEdit(Me.BCalcEditZDNaZamesPremiu, "ZakladDanePreZamPremiu")
        BindXpoTextEdit(Me.BCalcEditPocetMesPreZamPremiu, "PocetMesPreZamPremiu")
        BindXpoTextEdit(Me.BCalcEditZamestnaneckaPremia, "ZamestnaneckaPremia")
        BindXpoTextEdit(Me.BCalcEditSumaNesprVyplZamPremie, "ZamPremiaNesprVyplatena")
        'Daňový bonus
        BindXpoTextEdit(Me.BCalcEditNarokNaDB, "NarokNaDBonus")
        BindXpoTextEdit(Me.BCalcEditPocetDeti, "PocetDeti")
        BindXpoTextEdit(Me.BCalcEditPocetMesiacovDB, "PocetMesiacovDetiBonus")

        BindXpoTextEdit(Me.BCalcEditDBVyplateny, "DBonusVyplateny")
        BindXpoTextEdit(Me.BCalcEditDBNaVyplatenie, "DBonusNaVyplatenie")
        BindXpoTextEdit(Me.BCalcEditDBNaVyplZnizODan, "DBonusNaVyplZnizODan")
        BindXpoTextEdit(Me.BCalcEditDBNaVybratie, "DBonusNaVybratie")
        BindXpoTextEdit(Me.BCalcEditUhrnPreddavkov, "UhrnPreddavkovNaDan")
        BindXpoTextEdit(Me.BCalcEditDanZnizODanBonus, "DanZnizenaODanBonus")
        BindXpoTextEdit(Me.BCalcEditNarokNaBonusNaUroky, "NarokNaBonusNaUroky")
        BindXpoTextEdit(Me.BCalcEditBonusNaZaplUroky, "BonusNaZaplUroky")
        BindXpoTextEdit(Me.BCalcEditDanZnizenaOBonusy, "DanZnizOBonusy")
        BindXpoTextEdit(Me.BCalcEditNedoplatokDane, "NedoplatokDane")
        BindXpoTextEdit(Me.BCalcEditPreplatokDane, "PreplatokDane")
        'Suma na vyplatenie alebo vybratie
        BindXpoTextEdit(Me.BCalcEditDanNaUhradu, "DanNaUhradu")
        BindXpoTextEdit(Me.BCalcEditDanovyPreplatok, "DanovyPreplatok")
        BindXpoTextEdit(Me.BCalcEditZamtelVyberie, "ZamtelVyberieSumu")
        BindXpoTextEdit(Me.BCalcEditZamtelVyplati, "ZamtelVyplatiSumu")

        'Ak je položka zaškrtnutá a nemá nastavený dátum (nebol vykonaný RZD) zruš vykonanie
        ZrusVykonatRZD()

        ' A new record defaults to the year before the application year, for example 2025 gives
        ' 2024. The editor and the object are both set so they agree before any save.
        If Me.EditMod = Fw.Win.EditMod.EditNew Then
            Me.BTextEditRok.EditValue = CInt(Me.EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
            CType(Me.EditObject, tPamRocneZD).Rok = CInt(Me.EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1
        End If
        ' The confirmation label is shown only when OdoslPotvrdenie is set on the loaded record,
        ' and it is decided once, here.
        If CType(Me.EditObject, tPamRocneZD).OdoslPotvrdenie Then
            Me.lciLabelOdoslanePotvrdenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            Me.lciLabelOdoslanePotvrdenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    ''' <summary>
    ''' Signature shared by the handlers that queue work with BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' BeginInvoke queues Vypocet, so it runs only after this click handler and any messages
    ''' already queued have finished.
    ''' </summary>
    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocitaj.Click
        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub

    Private Sub Vypocet()

        ' Pushes values still held in editors into the bound object, so the calculation reads what
        ' the user typed rather than the last committed value.
        Me.BindingContext(Me.EditCollection).EndCurrentEdit()

        Dim mRZD As tPamRocneZD = CType(Me.EditObject, tPamRocneZD)
        Dim x As New VypocetRZD
        ' The settlement year passed here is the same application year minus one used as the
        ' default in InitProperties.
        x.VypocitajRZD(CType(Me.EditUnitOfWork, UnitOfWorkEcoSun), mRZD, CInt(Me.EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1)

        ' The date is stamped with Now when it is empty or falls before the settlement year. With
        ' application year 2025 the settlement year is 2024, so a stored date in 2023 is replaced
        ' and one in 2024 or 2025 is kept.
        If IsNothing(mRZD.DatumVykonaniaRZD) OrElse IsDBNull(mRZD.DatumVykonaniaRZD) Then
            mRZD.DatumVykonaniaRZD = Now
        Else
            If mRZD.DatumVykonaniaRZD.Year < (CInt(Me.EditUnitOfWork.AplikaciaData.ROT.AppRok.Rok) - 1) Then mRZD.DatumVykonaniaRZD = Now
        End If

        ' The record is marked done, then the whole unit of work is committed. That saves the
        ' calculated fields, the date and every other pending change in it together.
        mRZD.VykonatRZD = True
        Me.EditUnitOfWork.CommitChanges()

        Me.Refresh()

    End Sub

    ''' <summary>
    ''' A record flagged done but with no date (it equals Nothing, the type's default) loses the
    ''' flag on both the object and its checkbox. InitProperties calls this on load and the date
    ''' editor's Leave handler calls it after edits.
    ''' </summary>
    Private Sub ZrusVykonatRZD()
        If CType(Me.EditObject, tPamRocneZD).DatumVykonaniaRZD = Nothing AndAlso CType(Me.EditObject, tPamRocneZD).VykonatRZD Then
            CType(Me.EditObject, tPamRocneZD).VykonatRZD = False
            Me.BCheckEditVykonaneRZD.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on Validated, not on every value change. The lookup is rebound before DatoveFunkciePAM
    ''' fills the employment, and both steps are skipped while no employee is set.
    ''' </summary>
    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcZamestnanec.Validated
        If CType(EditObject, tPamRocneZD).Zamestnanec IsNot Nothing Then
            BindujPracovnyPomer()
        End If
        If CType(EditObject, tPamRocneZD).Zamestnanec IsNot Nothing Then
            DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(CType(EditObject, tPamRocneZD))
        End If
    End Sub

    Private Sub BindujPracovnyPomer()

        ' Existing bindings are cleared so the lookup is bound afresh to the collection of the
        ' current employee.
        Me.BLookUpEditXpcPracPomer.DataBindings.Clear()
        Dim xpcPP As Fw.Data.XPCollectionSun = New Fw.Data.XPCollectionSun(Me.EditUnitOfWork,
                                                                         GetType(tPamPracovnyPomer),
                                                                         DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}=?",
                                                                                                                                        "Zamestnanec"),
                                                                                                                          CType(Me.EditObject, tPamRocneZD).Zamestnanec.Oid))
        Dim i As Integer = xpcPP.Count
        ' Employments are filtered by Zamestnanec.Oid equal to the selected employee's Oid. The
        ' choice is written to "VyrovnatDanNaPP!" and the list shows the name, start and end
        ' columns.
        Me.BindXpoLookup(Me.BLookUpEditXpcPracPomer,
                         "CelyNazovPP",
                         New Fw.Data.XPCollectionSun(Me.EditUnitOfWork,
                                                      GetType(tPamPracovnyPomer),
                                                      DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?",
                                                                                                                                        "Zamestnanec", "Oid"),
                                                                                                                          CType(Me.EditObject, tPamRocneZD).Zamestnanec.Oid)), "VyrovnatDanNaPP!",
                         New String() {"CelyNazovPP", "Zaciatok", "Koniec"})

    End Sub

    ''' <summary>
    ''' On show, a new record gets focus on the employee. If an employee is set but no employment
    ''' is, the employment is filled in. The lookup is bound only when it has no bindings yet, so
    ''' existing bindings are not added twice.
    ''' </summary>
    Private Sub EditRZD_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If Me.EditMod = Fw.Win.EditMod.EditNew Then
            Me.BLookUpEditXpcZamestnanec.Focus()
        End If
        If Not Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXpcPracPomer.EditValue) AndAlso Fw.Data.DataSpolFun.MaHodnotu(Me.BLookUpEditXpcZamestnanec.EditValue) Then
            DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(CType(EditObject, tPamRocneZD))
            If Me.BLookUpEditXpcPracPomer.DataBindings.Count = 0 Then
                BindujPracovnyPomer()
            End If


        End If
    End Sub

    ''' <summary>
    ''' Layout upgrades are handed to the base form's reset logic.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        MyBase.LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Handles Validating. Deferring with BeginInvoke lets the validated value reach the bound
    ''' object before VypocitajOdpocetNaManzelku reads it.
    ''' </summary>
    Private Sub BCalcEditPrijemManzelky_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPrijemManzelky.Validating
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    ''' <summary>
    ''' Same deferred recalculation, started when the month count is validated.
    ''' </summary>
    Private Sub BCalcEditPocetMesManzel_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles BCalcEditPocetMesManzel.Validating
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))


    End Sub

    ''' <summary>
    ''' With zero spouse income and zero months the reduction is zero and no calculation runs.
    ''' Otherwise DajOdpocetNaManzelkuOd2023 computes it from the record and the tax base.
    ''' </summary>
    Private Sub VypocitajOdpocetNaManzelku()
        Dim mRZD As tPamRocneZD = CType(Me.EditObject, tPamRocneZD)

        If mRZD.PrijemNaManzelku = 0 AndAlso mRZD.PocetMesManzelOdpoc = 0 Then
            mRZD.ZnizenieNaManzelku = 0
            Me.BCalcEditNaManzelku.EditValue = 0D
        Else
            Dim x As New VypocetRZD
            ' The tax base comes from the ZakladDane editor, not from the object, together with
            ' four fixed amounts passed unchanged.
            Dim odpoc As Decimal = x.DajOdpocetNaManzelkuOd2023(mRZD, CDec(Me.BCalcEditZakladDane.EditValue), 48441.43D, 69483.86D, 5260.61D, 17370.97D)
            mRZD.ZnizenieNaManzelku = odpoc
            ' The result goes to both the object and the editor, and RefreshEditValue redisplays
            ' it immediately.
            Me.BCalcEditNaManzelku.EditValue = odpoc
            Me.BCalcEditNaManzelku.RefreshEditValue()
            x.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Handles Leave. An empty editor sets the date to Nothing, so ZrusVykonatRZD then clears
    ''' VykonatRZD and its checkbox.
    ''' </summary>
    Private Sub BDateEditDatumRZD_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumRZD.Leave
        If Not Fw.Data.DataSpolFun.MaHodnotu(BDateEditDatumRZD.EditValue) Then
            CType(EditObject, tPamRocneZD).DatumVykonaniaRZD = Nothing
        End If
        ZrusVykonatRZD()

    End Sub

End Class
End Namespace
