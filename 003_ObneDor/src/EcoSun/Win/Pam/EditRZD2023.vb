' Binds a form's editors to a tPamRocneZD record and recalculates it on request. InitProperties
' wires each editor to one record property; for a new record it also presets Rok to the
' application year minus one. The recalculate button, and edits to two of the inputs, queue work
' with BeginInvoke, so the calculation runs after the current event has finished. Choosing a value
' in BLookUpEditXpcZamestnanec rebinds BLookUpEditXpcPracPomer to records filtered by that choice.
' VykonatRZD is kept consistent with DatumVykonaniaRZD: the flag is cleared whenever the date
' holds the default Date value.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Imports DevExpress.Utils

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2023
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Runs the binding calls before the checks below, because ZrusVykonatRZD and the Rok preset
    ''' rely on the editors already being tied to EditObject.
    ''' </summary>
    Private Sub InitProperties()

        BindXpoTextEdit(BTextEditRok, "Rok")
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

        ' Runs after BCheckEditVykonaneRZD is bound, so clearing the flag also unticks the bound
        ' checkbox.
        ZrusVykonatRZD()

        ' Rok is set on both the editor and the object, so the value is in place whichever one is
        ' read first. For example, an application year of 2024 gives 2023.
        If EditMod = EditMod.Added Then
            BTextEditRok.EditValue = CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
            CType(EditObject, tPamRocneZD).Rok = CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
        End If

        ' The label only appears for records where OdoslPotvrdenie is True.
        If CType(EditObject, tPamRocneZD).OdoslPotvrdenie = True Then
            lciLabelOdoslanePotvrdenie.Visibility = LayoutVisibility.Always
        Else
            lciLabelOdoslanePotvrdenie.Visibility = LayoutVisibility.Never
        End If

    End Sub

    Private Sub BSimpleButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BSimpleButtonPrepocitaj.Click
        ' asynchrónne kvôli focusu
        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub

    Private Sub Vypocet()

        ' Pushes any value still pending in the focused editor into EditObject, so VypocitajRZD
        ' works from the latest input.
        Me.BindingContext(EditCollection).EndCurrentEdit()

        Dim aTXRZD As tPamRocneZD = EditObject

        Dim aRZD As New VypocetRZD
        ' The calculation year matches the default Rok for new records: the application year minus
        ' one.
        aRZD.VypocitajRZD(CType(EditUnitOfWork, UnitOfWorkEcoSun), aTXRZD, CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1)

        ' Worked case with an application year of 2024, so the reference year is 2023. An empty
        ' date becomes Now. A date in 2022 is also replaced, since 2022 < 2023. A date in 2023 is
        ' kept.
        If IsNothing(aTXRZD.DatumVykonaniaRZD) OrElse IsDBNull(aTXRZD.DatumVykonaniaRZD) Then
            aTXRZD.DatumVykonaniaRZD = Now
        Else
            'ak nema datum alebo je nastaveny predoslym rokom tak mu priradime datum z tohto roka
            If aTXRZD.DatumVykonaniaRZD.Year < CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1 Then
                aTXRZD.DatumVykonaniaRZD = Now
            End If
        End If
        ' Setting the flag together with a date keeps ZrusVykonatRZD from clearing it later.
        aTXRZD.VykonatRZD = True

        ' Commits the whole EditUnitOfWork, so other pending changes made in this form are saved
        ' too.
        EditUnitOfWork.CommitChanges()

        Me.Refresh()
    End Sub

    ''' <summary>
    ''' CDate(Nothing) is the default Date (1/1/0001), which is the value used here to mean no date.
    ''' The flag is cleared only when it is set and the date is that default. Both the object and
    ''' the checkbox are updated.
    ''' </summary>
    Private Sub ZrusVykonatRZD()
        If CType(EditObject, tPamRocneZD).DatumVykonaniaRZD = CDate(Nothing) AndAlso CType(EditObject, tPamRocneZD).VykonatRZD = True Then
            CType(EditObject, tPamRocneZD).VykonatRZD = False
            BCheckEditVykonaneRZD.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on Validated, after the new lookup value has reached EditObject. The employment lookup
    ''' is rebound first, and only then is DoplnPracovnyPomerNaRZD called on the record. Both steps
    ''' are skipped while Zamestnanec is Nothing.
    ''' </summary>
    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BLookUpEditXpcZamestnanec.Validated

        If Not CType(EditObject, tPamRocneZD).Zamestnanec Is Nothing Then

            BindujPracovnyPomer()
        End If

        If Not CType(EditObject, tPamRocneZD).Zamestnanec Is Nothing Then

            DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(CType(EditObject, tPamRocneZD))
        End If

    End Sub

    ''' <summary>
    ''' Clears the old binding first, so binding to the newly selected record's list does not stack
    ''' a second binding onto the same editor property.
    ''' </summary>
    Private Sub BindujPracovnyPomer()

        BLookUpEditXpcPracPomer.DataBindings.Clear()

        Dim aPP As New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Zamestnanec=?", CType(EditObject, tPamRocneZD).Zamestnanec.Oid))
        Dim a As Integer = aPP.Count
        ' Lists only tPamPracovnyPomer rows whose Zamestnanec.Oid equals the current record's
        ' Zamestnanec Oid. The columns shown are CelyNazovPP, Zaciatok and Koniec.
        BindXpoLookup(BLookUpEditXpcPracPomer, "CelyNazovPP", New XPCollectionSun(EditUnitOfWork, GetType(tPamPracovnyPomer), CriteriaOperator.Parse("Zamestnanec.Oid=?", CType(EditObject, tPamRocneZD).Zamestnanec.Oid)), "VyrovnatDanNaPP!", New String() {"CelyNazovPP", "Zaciatok", "Koniec"})

    End Sub

    ''' <summary>
    ''' Covers a record that opens with a Zamestnanec but no employment value, a case that Validated
    ''' has not handled yet.
    ''' </summary>
    Private Sub EditRZD_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        If EditMod = EditMod.Added Then
            BLookUpEditXpcZamestnanec.Focus()
        End If

        If Not DataSpolFun.MaHodnotu(BLookUpEditXpcPracPomer.EditValue) _
       AndAlso DataSpolFun.MaHodnotu(BLookUpEditXpcZamestnanec.EditValue) Then

            DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(CType(EditObject, tPamRocneZD))

            ' bind pracovny pomer
            If BLookUpEditXpcPracPomer.DataBindings.Count = 0 Then
                BindujPracovnyPomer()
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Hands the layout upgrade to the base form's LayoutUpgradeReset.
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Bound to Validating even though its name says EditValueChanged. The deferred call reads the
    ''' value after the editor has committed it.
    ''' </summary>
    Private Sub BCalcEditPrijemManzelky_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCalcEditPrijemManzelky.Validating
        ' asynchrónne kvôli focusu
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    Private Sub BCalcEditPocetMesManzel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles BCalcEditPocetMesManzel.Validating
        ' asynchrónne kvôli focusu
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub


    ''' <summary>
    ''' When both inputs are zero, the deduction is set to 0 without calling VypocetRZD. Otherwise
    ''' the base is read from the BCalcEditZakladDane editor rather than from the record, and four
    ''' fixed amounts are passed along.
    ''' </summary>
    Private Sub VypocitajOdpocetNaManzelku()
        Dim aRZD As tPamRocneZD = CType(EditObject, tPamRocneZD)
        If aRZD.PrijemNaManzelku = 0 AndAlso aRZD.PocetMesManzelOdpoc = 0 Then
            aRZD.ZnizenieNaManzelku = 0
            Me.BCalcEditNaManzelku.EditValue = 0D
        Else
            Dim aVypocet As New VypocetRZD
            Dim aZnizenieNaManzelku As Decimal

            aZnizenieNaManzelku = aVypocet.DajOdpocetNaManzelkuOd2023(aRZD, CType(BCalcEditZakladDane.EditValue, Decimal), 41445.46D, 59448.91D, 4500.86D, 14862.23D)

            aRZD.ZnizenieNaManzelku = aZnizenieNaManzelku
            Me.BCalcEditNaManzelku.EditValue = aZnizenieNaManzelku
            ' Forces the editor to show the new value at once, since it was written directly
            ' rather than only through the bound object.
            Me.BCalcEditNaManzelku.RefreshEditValue()
            ' Dispose is reached only on this branch, because the zero branch creates no
            ' VypocetRZD.
            aVypocet.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Runs on Leave. An emptied date editor resets DatumVykonaniaRZD to the default Date.
    ''' ZrusVykonatRZD then sees that default and clears VykonatRZD if it was set.
    ''' </summary>
    Private Sub BDateEditDatumRZD_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BDateEditDatumRZD.Leave
        If Not DataSpolFun.MaHodnotu(BDateEditDatumRZD.EditValue) Then
            CType(EditObject, tPamRocneZD).DatumVykonaniaRZD = CDate(Nothing)
        End If
        ZrusVykonatRZD()
    End Sub

    ''' <summary>
    ''' A parameterless delegate, so that Vypocet and VypocitajOdpocetNaManzelku can be passed to
    ''' BeginInvoke.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()


End Class
End Namespace
