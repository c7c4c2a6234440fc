' Edit form for one Data.tPamRocneZD record. InitProperties binds the editors to the record's
' properties and, for a new record, sets Rok to the application year minus one. The Prepocitaj
' button queues Vypocet, which runs VypocetRZD on the record, stamps DatumVykonaniaRZD, sets
' VykonatRZD and commits EditUnitOfWork. Choosing a Zamestnanec rebinds the
' BLookUpEditXpcPracPomer lookup to that Zamestnanec's tPamPracovnyPomer rows and fills the
' record's VyrovnatDanNaPP. Editing PrijemNaManzelku or PocetMesManzelOdpoc recomputes
' ZnizenieNaManzelku, and clearing the date clears VykonatRZD. All handlers read and write the
' same EditObject and EditUnitOfWork.
Imports Fw = ObneDor.Fw
Imports PU = ObneDor.EcoSun.Win.Pu
Imports Base = ObneDor.Fw.Base
Imports BaseWin = ObneDor.Fw.Win
Imports Win = ObneDor.EcoSun.Win
Imports Data = ObneDor.EcoSun.Data
Imports System.ComponentModel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.Data.Filtering
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2026
    Inherits Fw.Win._frmEditDetail

    ''' <summary>
    ''' Binds every editor first and only then calls ZrusVykonatRZD, so an unchecked VykonatRZD also
    ''' reaches the already bound checkbox.
    ''' </summary>
    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditRok, "Rok")
        ' Offers every tPamKmen in EditUnitOfWork, shows CeleMenoBezFunkcie in the box and
        ' CeleMenoBezFunkcie and RodneCislo in the popup.
        BindXpoLookup(BLookUpEditXpcZamestnanec, "CeleMenoBezFunkcie", New XPCollectionSun(EditUnitOfWork, GetType(Data.tPamKmen)), "Zamestnanec!", New String() {"CeleMenoBezFunkcie", "RodneCislo"})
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
        ZrusVykonatRZD()
        If EditMod = Fw.Win.EditMod.Novy Then
            ' The editor and the object are both set, so the display and the record agree before
            ' any binding pushes a value. With application year N, Rok becomes N-1.
            BTextEditRok.EditValue = CInt(CType(EditUnitOfWork.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok) - 1
            CType(EditObject, Data.tPamRocneZD).Rok = CInt(CType(EditUnitOfWork.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok) - 1
        End If
        ' The label shows only when OdoslPotvrdenie is True and is hidden otherwise.
        If CType(EditObject, Data.tPamRocneZD).OdoslPotvrdenie = True Then
            lciLabelOdoslanePotvrdenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            lciLabelOdoslanePotvrdenie.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocitaj.Click
        ' BeginInvoke queues Vypocet on the form's message loop, so it runs after the click
        ' handler has returned.
        Me.BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub

    Public Delegate Sub InvokeDelegate()
    Private Sub Vypocet()
        ' Pushes pending editor values into EditObject so the calculation does not work on stale
        ' values.
        BindingContext(EditCollection).EndCurrentEdit()
        Dim xrzd As Data.tPamRocneZD = CType(EditObject, Data.tPamRocneZD)
        Dim VRZD As New Data.VypocetRZD
        ' The calculation year is the application year minus one, the same year that a new record
        ' gets as its Rok default.
        VRZD.VypocitajRZD(EditUnitOfWork, xrzd, CInt(CType(EditUnitOfWork.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok) - 1)
        ' Keeps an existing date unless it falls before the calculation year. With application
        ' year N, a date in N-2 is replaced with Now, and a date in N-1 is kept.
        If IsNothing(xrzd.DatumVykonaniaRZD) OrElse IsDBNull(xrzd.DatumVykonaniaRZD) Then
            xrzd.DatumVykonaniaRZD = Now
        Else
            If xrzd.DatumVykonaniaRZD.Year < CInt(CType(EditUnitOfWork.AplikaciaData, Base.AplikaciaBase).ROT.AppRok.Rok) - 1 Then
                xrzd.DatumVykonaniaRZD = Now
            End If
        End If
        xrzd.VykonatRZD = True
        ' Commits the calculated values, the date and the flag together; Refresh then repaints the
        ' form.
        EditUnitOfWork.CommitChanges()
        Refresh()
    End Sub

    ''' <summary>
    ''' Holds the rule that VykonatRZD may stay True only while DatumVykonaniaRZD has a value. The
    ''' checkbox is cleared as well, so the binding cannot write True back.
    ''' </summary>
    Private Sub ZrusVykonatRZD()
        If CType(EditObject, Data.tPamRocneZD).DatumVykonaniaRZD = Nothing AndAlso CType(EditObject, Data.tPamRocneZD).VykonatRZD = True Then
            CType(EditObject, Data.tPamRocneZD).VykonatRZD = False
            BCheckEditVykonaneRZD.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Runs on Validated of the lookup. Both steps need a Zamestnanec, because BindujPracovnyPomer
    ''' reads its Oid.
    ''' </summary>
    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcZamestnanec.Validated
        Dim tpamroczd As Data.tPamRocneZD = CType(EditObject, Data.tPamRocneZD)
        If IsNothing(CType(EditObject, Data.tPamRocneZD).Zamestnanec) = False Then
            BindujPracovnyPomer()
        End If
        If IsNothing(CType(EditObject, Data.tPamRocneZD).Zamestnanec) = False Then
            ' Runs after the lookup has been rebound to this Zamestnanec's rows.
            Data.DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(tpamroczd)
        End If
    End Sub

    Private Sub BindujPracovnyPomer()
        ' Clears the old binding first, because WinForms throws when a second binding targets the
        ' same control property.
        BLookUpEditXpcPracPomer.DataBindings.Clear()
        Dim xmt As New XPCollectionSun(EditUnitOfWork, GetType(Data.tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}=?", "Zamestnanec"), CType(EditObject, Data.tPamRocneZD).Zamestnanec.Oid))
        Dim c As Integer = xmt.Count
        ' Filters tPamPracovnyPomer by Zamestnanec.Oid and binds the lookup to VyrovnatDanNaPP,
        ' showing CelyNazovPP, Zaciatok and Koniec.
        BindXpoLookup(BLookUpEditXpcPracPomer, "CelyNazovPP", New XPCollectionSun(EditUnitOfWork, GetType(Data.tPamPracovnyPomer), CriteriaOperator.Parse(String.Format("{0}.{1}=?", "Zamestnanec", "Oid"), CType(EditObject, Data.tPamRocneZD).Zamestnanec.Oid)), "VyrovnatDanNaPP!", New String() {"CelyNazovPP", "Zaciatok", "Koniec"})
    End Sub

    ''' <summary>
    ''' For an opened record no lookup validation has run, so Shown fills and binds the missing
    ''' VyrovnatDanNaPP when a Zamestnanec is already chosen.
    ''' </summary>
    Private Sub EditRZD_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If EditMod = Fw.Win.EditMod.Novy Then
            BLookUpEditXpcZamestnanec.Focus()
        End If
        If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditXpcPracPomer.EditValue) = False Then
            If ObneDor.Fw.Data.DataSpolFun.MaHodnotu(BLookUpEditXpcZamestnanec.EditValue) Then
                Dim tpamroczd As Data.tPamRocneZD = CType(EditObject, Data.tPamRocneZD)
                Data.DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(tpamroczd)
                ' A binding count of zero means the lookup has not yet been bound in this form
                ' instance.
                If BLookUpEditXpcPracPomer.DataBindings.Count = 0 Then
                    BindujPracovnyPomer()
                End If
            End If
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BCalcEditPrijemManzelky_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPrijemManzelky.Validating
        ' Deferred via BeginInvoke, so the recomputation runs after the Validating handler
        ' returns, once the binding has had the chance to write the edited value into the record.
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    Private Sub BCalcEditPocetMesManzel_Validating(sender As Object, e As CancelEventArgs) Handles BCalcEditPocetMesManzel.Validating
        Me.BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    ''' <summary>
    ''' When PrijemNaManzelku and PocetMesManzelOdpoc are both zero, the reduction is set to 0
    ''' without calling VypocetRZD. Otherwise it is computed from ZakladDane and written to both the
    ''' record and the editor.
    ''' </summary>
    Private Sub VypocitajOdpocetNaManzelku()
        Dim xEditObject As Data.tPamRocneZD = CType(EditObject, Data.tPamRocneZD)
        If xEditObject.PrijemNaManzelku = 0 AndAlso xEditObject.PocetMesManzelOdpoc = 0 Then
            xEditObject.ZnizenieNaManzelku = 0
            BCalcEditNaManzelku.EditValue = 0D
        Else
            Dim VRZD As New Data.VypocetRZD
            ' ZakladDane is read from the editor, not from the record; an empty (Nothing) editor
            ' value converts to 0. The four fixed amounts are passed to DajOdpocetNaManzelkuOd2023
            ' as they stand.
            Dim manzelka As Decimal = VRZD.DajOdpocetNaManzelkuOd2023(xEditObject, CDec(BCalcEditZakladDane.EditValue) _
                                                                      , 48441.43D, 69483.86D, 5260.61D, 17370.97D)
            xEditObject.ZnizenieNaManzelku = manzelka
            BCalcEditNaManzelku.EditValue = manzelka
            BCalcEditNaManzelku.RefreshEditValue()
            ' VRZD is disposed only in this branch; the zero branch never creates one.
            VRZD.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Runs when focus leaves the date editor. An empty editor clears DatumVykonaniaRZD, and
    ''' ZrusVykonatRZD then unchecks VykonatRZD. For example, clearing the date of a calculated
    ''' record leaves VykonatRZD False.
    ''' </summary>
    Private Sub BDateEditDatumRZD_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumRZD.Leave
        If Fw.Data.DataSpolFun.MaHodnotu(BDateEditDatumRZD.EditValue) = False Then
            CType(EditObject, Data.tPamRocneZD).DatumVykonaniaRZD = Nothing
        End If
        ZrusVykonatRZD()
    End Sub

End Class
End Namespace
