' Edits one tPamRocneZD record in a detail form. InitProperties binds each editor to a property of
' EditObject through EditUnitOfWork, and the later handlers read and change that same object. The
' recalculate button defers Vypocet through BeginInvoke. Vypocet pushes pending edits, runs
' VypocetRZD for the year before the application year, stamps the execution date and flag, and
' commits the unit of work. Picking an employee rebinds the employment lookup to that employee's
' records, and leaving the spouse fields recomputes the spouse reduction.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports DevExpress.Utils

Namespace EcoSun.Win.Pam
Partial Public Class EditRZD2022
    Inherits ObneDor.Fw.Win._frmEditDetail

    ''' <summary>
    ''' Parameterless delegate used with BeginInvoke, so a calculation runs after the current event
    ''' has finished.
    ''' </summary>
    Public Delegate Sub InvokeDelegate()

    ''' <summary>
    ''' Binds the editors, then applies defaults that depend on EditMod and on the record's state;
    ''' the handlers below rely on these bindings to EditObject.
    ''' </summary>
    Private Sub InitProperties()

        'tPamRocneZD 
        BindXpoTextEdit(bTextEdit:=BTextEditRok, propertyName:="Rok")

        ' The trailing "!" is passed to BindXpoLookup as given. The list holds tPamKmen objects
        ' loaded in the same EditUnitOfWork as the edited record.
        BindXpoLookup(BLookUpEditBase:=BLookUpEditXpcZamestnanec, PropertyToolTip:="CeleMenoBezFunkcie", xpCollection:=New XPCollectionSun(session:=EditUnitOfWork, objectType:=GetType(tPamKmen)), propertyName:="Zamestnanec!", columnPosition:={"CeleMenoBezFunkcie", "RodneCislo"})
        BindXpoCheckEdit(bCheckEdit:=BCheckEditZiadostRZD, propertyName:="ZiadostNaRZD")
        BindXpoCheckEdit(bCheckEdit:=BCheckEditVykonaneRZD, propertyName:="VykonatRZD")
        BindXpoCheckEdit(bCheckEdit:=BCheckEditUzamkniNCZD, propertyName:="UzamkniNaDanovnika")
        BindXpoCheckEdit(bCheckEdit:=BCheckEditPosielaDvePercenta, propertyName:="Poukazuje2Percenta")
        BindXpoDateEdit(bDateEdit:=BDateEditDatumRZD, propertyName:="DatumVykonaniaRZD")
        BindXpoDateEdit(bDateEdit:=BDateEditDatumDoruceniaRZD, propertyName:="DatumDoruceniaRZD")
        BindXpoCheckEdit(bCheckEdit:=BCheckEditNarokNaDBzamok, propertyName:="NarokNaDBonusZamok")
        ' Calc editors are bound through BindXpoTextEdit like plain text boxes, one per amount
        ' that VypocetRZD can fill in.
        BindXpoTextEdit(bTextEdit:=BCalcEditUhrnPrijmov, propertyName:="UhrnPrijmov")
        BindXpoTextEdit(bTextEdit:=BCalcEditUhrnDohody, propertyName:="PrijemDohoda")
        BindXpoTextEdit(bTextEdit:=BCalcEditPoistne, propertyName:="Poistne")
        BindXpoTextEdit(bTextEdit:=BCalcEditSocialne, propertyName:="Socialne")
        BindXpoTextEdit(bTextEdit:=BCalcEditZdravotne, propertyName:="Zdravotne")
        BindXpoTextEdit(bTextEdit:=BCalcEditZakladDane01, propertyName:="ZakladDane01")
        BindXpoTextEdit(bTextEdit:=BCalcEditSumaZdravPracovnika, propertyName:="SumaNaZdravotnika")
        BindXpoTextEdit(bTextEdit:=BCalcEditZakladDane, propertyName:="ZakladDane")
        BindXpoTextEdit(bTextEdit:=BCalcEditNaDanovnika, propertyName:="ZnizenieNaDanovnika")
        BindXpoTextEdit(bTextEdit:=BCalcEditNaManzelku, propertyName:="ZnizenieNaManzelku")
        BindXpoTextEdit(bTextEdit:=BCalcEditPrijemManzelky, propertyName:="PrijemNaManzelku")
        BindXpoTextEdit(bTextEdit:=BCalcEditPocetMesManzel, propertyName:="PocetMesManzelOdpoc")
        BindXpoTextEdit(bTextEdit:=BCalcEditPrispevkySDS, propertyName:="StarobneDochSpor")
        BindXpoTextEdit(bTextEdit:=BCalcEditPrispevkyDDS, propertyName:="DoplnkoveDochSpor")
        BindXpoTextEdit(bTextEdit:=BCalcEditZnizenieSpolu, propertyName:="ZnizenieDaneSpolu")
        BindXpoTextEdit(bTextEdit:=BCalcEditZdanitelneMzda, propertyName:="ZdanitelnaMzda")
        BindXpoTextEdit(bTextEdit:=BCalcEditDan, propertyName:="Dan")
        BindXpoTextEdit(bTextEdit:=BCalcEditZDNaZamesPremiu, propertyName:="ZakladDanePreZamPremiu")
        BindXpoTextEdit(bTextEdit:=BCalcEditPocetMesPreZamPremiu, propertyName:="PocetMesPreZamPremiu")
        BindXpoTextEdit(bTextEdit:=BCalcEditZamestnaneckaPremia, propertyName:="ZamestnaneckaPremia")
        BindXpoTextEdit(bTextEdit:=BCalcEditSumaNesprVyplZamPremie, propertyName:="ZamPremiaNesprVyplatena")
        BindXpoTextEdit(bTextEdit:=BCalcEditNarokNaDB, propertyName:="NarokNaDBonus")
        BindXpoTextEdit(bTextEdit:=BCalcEditNarokDbPovodny, propertyName:="NarokNaDbPovodny")
        BindXpoTextEdit(bTextEdit:=BCalcEditNarokDbNovy, propertyName:="NarokNaDbNovy")
        BindXpoTextEdit(bTextEdit:=BCalcEditPocetDeti, propertyName:="PocetDeti")
        BindXpoTextEdit(bTextEdit:=BCalcEditPocetMesiacovDB, propertyName:="PocetMesiacovDetiBonus")
        BindXpoTextEdit(bTextEdit:=BCalcEditDBVyplateny, propertyName:="DBonusVyplateny")
        BindXpoTextEdit(bTextEdit:=BCalcEditDBNaVyplatenie, propertyName:="DBonusNaVyplatenie")
        BindXpoTextEdit(bTextEdit:=BCalcEditDBNaVyplZnizODan, propertyName:="DBonusNaVyplZnizODan")
        BindXpoTextEdit(bTextEdit:=BCalcEditDBNaVybratie, propertyName:="DBonusNaVybratie")
        BindXpoTextEdit(bTextEdit:=BCalcEditUhrnPreddavkov, propertyName:="UhrnPreddavkovNaDan")

        BindXpoTextEdit(bTextEdit:=BCalcEditDanZnizODanBonus, propertyName:="DanZnizenaODanBonus")
        BindXpoTextEdit(bTextEdit:=BCalcEditNarokNaBonusNaUroky, propertyName:="NarokNaBonusNaUroky")
        BindXpoTextEdit(bTextEdit:=BCalcEditBonusNaZaplUroky, propertyName:="BonusNaZaplUroky")
        BindXpoTextEdit(bTextEdit:=BCalcEditDanZnizenaOBonusy, propertyName:="DanZnizOBonusy")
        BindXpoTextEdit(bTextEdit:=BCalcEditNedoplatokDane, propertyName:="NedoplatokDane")
        BindXpoTextEdit(bTextEdit:=BCalcEditPreplatokDane, propertyName:="PreplatokDane")
        BindXpoTextEdit(bTextEdit:=BCalcEditDanNaUhradu, propertyName:="DanNaUhradu")
        BindXpoTextEdit(bTextEdit:=BCalcEditDanovyPreplatok, propertyName:="DanovyPreplatok")
        BindXpoTextEdit(bTextEdit:=BCalcEditZamtelVyberie, propertyName:="ZamtelVyberieSumu")
        BindXpoTextEdit(bTextEdit:=BCalcEditZamtelVyplati, propertyName:="ZamtelVyplatiSumu")

        ' Runs after binding, so the cleared flag also shows in the bound checkbox.
        ZrusVykonatRZD()
        ' New records default to the year before the application year: with application year Y,
        ' both the editor and the object get Y - 1, the same year later passed to VypocetRZD.
        If EditMod = EditMod.New Then
            BTextEditRok.EditValue = CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
            CType(EditObject, tPamRocneZD).Rok = CInt(CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok) - 1
        End If

        ' The label item is shown only when OdoslPotvrdenie is set and is hidden otherwise.
        If CType(EditObject, tPamRocneZD).OdoslPotvrdenie Then
            lciLabelOdoslanePotvrdenie.Visibility = LayoutVisibility.Always
        Else
            lciLabelOdoslanePotvrdenie.Visibility = LayoutVisibility.Never
        End If

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPrepocitaj.Click
        ' Deferred with BeginInvoke so the click finishes, and the focused editor is validated,
        ' before the calculation reads the object.
        BeginInvoke(New InvokeDelegate(AddressOf Vypocet))
    End Sub
    Private Sub Vypocet()
        ' Pushes the value still held in the active editor into EditObject; without it, the last
        ' typed value could be missed by the calculation.
        BindingContext(EditCollection).EndCurrentEdit()
        Dim zd As tPamRocneZD = CType(EditObject, tPamRocneZD)
        Dim vypoctoveSetavaciePole As New VypocetRZD()
        vypoctoveSetavaciePole.VypocitajRZD(EditUnitOfWork, zd, CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok - 1)
        ' The date becomes Now when it is empty, or when its year is before Y - 1. For example, a
        ' date in year Y - 2 is replaced, while one in Y - 1 or later is kept.
        If IsNothing(zd.DatumVykonaniaRZD) OrElse IsDBNull(zd.DatumVykonaniaRZD) Then
            zd.DatumVykonaniaRZD = Now
        Else
            If zd.DatumVykonaniaRZD.Year < CType(EditUnitOfWork.AplikaciaData, AplikaciaBase).ROT.AppRok.Rok - 1 Then zd.DatumVykonaniaRZD = Now
        End If
        ' Setting the flag together with a non-empty date means ZrusVykonatRZD will not clear it
        ' later.
        zd.VykonatRZD = True
        ' Commits at once, so the recalculated values are written to the data store as soon as the
        ' calculation ends.
        EditUnitOfWork.CommitChanges()
        Refresh()
    End Sub

    ''' <summary>
    ''' Turns VykonatRZD off on both the object and the checkbox when the execution date is empty;
    ''' the flag is left alone when a date is present.
    ''' </summary>
    Private Sub ZrusVykonatRZD()
        If CType(EditObject, tPamRocneZD).DatumVykonaniaRZD = Nothing AndAlso CType(EditObject, tPamRocneZD).VykonatRZD Then
            CType(EditObject, tPamRocneZD).VykonatRZD = False
            BCheckEditVykonaneRZD.Checked = False
        End If
    End Sub

    Private Sub BLookUpEditXpcZamestnanec_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXpcZamestnanec.EditValueChanged
        If IsNothing(CType(EditObject, tPamRocneZD).Zamestnanec) = False Then
            ' Old bindings are cleared first, so repeated employee changes do not stack bindings
            ' on the same control.
            BLookUpEditXpcPracPomer.DataBindings.Clear()
            ' The criteria "Zamestnanec.Oid=?" with the chosen employee's Oid limits the list to
            ' that employee's tPamPracovnyPomer records.
            BindXpoLookup(BLookUpEditBase:=BLookUpEditXpcPracPomer, PropertyToolTip:="CelyNazovPP", xpCollection:=New XPCollectionSun(session:=EditUnitOfWork, objectType:=GetType(tPamPracovnyPomer), filterCriteria:=DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}.{1}=?", NameOf(tPamPracovnyPomer.Zamestnanec), "Oid"), CType(EditObject, tPamRocneZD).Zamestnanec.Oid)), propertyName:="VyrovnatDanNaPP!", columnPosition:={"CelyNazovPP", "Zaciatok", "Koniec"})
        End If
        ' Runs after the lookup is rebound; DatoveFunkciePAM fills in the employment on the
        ' record. Nothing happens while no employee is chosen.
        If IsNothing(CType(EditObject, tPamRocneZD).Zamestnanec) = False Then DatoveFunkciePAM.DoplnPracovnyPomerNaRZD(CType(EditObject, tPamRocneZD))
    End Sub

    Private Sub EditRZD_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' New records start on the employee lookup, because the employment list depends on it.
        If EditMod = EditMod.New Then BLookUpEditXpcZamestnanec.Focus()
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Wired to Validating, so the spouse reduction is recomputed when the income editor is left,
    ''' after its value has reached the object.
    ''' </summary>
    Private Sub BCalcEditPrijemManzelky_EditValueChanged(sender As Object, e As EventArgs) Handles BCalcEditPrijemManzelky.Validating
        BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    Private Sub BCalcEditPocetMesManzel_Validating(sender As Object, e As ComponentModel.CancelEventArgs) Handles BCalcEditPocetMesManzel.Validating
        BeginInvoke(New InvokeDelegate(AddressOf VypocitajOdpocetNaManzelku))
    End Sub

    ''' <summary>
    ''' When both the spouse income and the month count are zero, the reduction is set to zero
    ''' without building VypocetRZD. Otherwise DajOdpocetNaManzelku computes it from the record.
    ''' </summary>
    Private Sub VypocitajOdpocetNaManzelku()
        Dim rzd As tPamRocneZD = CType(EditObject, tPamRocneZD)
        If rzd.PrijemNaManzelku = 0 AndAlso rzd.PocetMesManzelOdpoc = 0 Then
            rzd.ZnizenieNaManzelku = 0
            BCalcEditNaManzelku.EditValue = CDec(0)
        Else
            Dim rz As New VypocetRZD()
            Dim vysl As Decimal = rz.DajOdpocetNaManzelku(rzd)
            rzd.ZnizenieNaManzelku = vysl
            ' The editor is set and refreshed directly, in addition to the property, so the new
            ' amount shows at once.
            BCalcEditNaManzelku.EditValue = vysl   'nasilu kvoli refresnu
            BCalcEditNaManzelku.RefreshEditValue() 'nasilu kvoli refresnu aj tu
            rz.Dispose
        End If
    End Sub

    Private Sub BDateEditDatumRZD_EditValueChanged(sender As Object, e As EventArgs) Handles BDateEditDatumRZD.Leave
        ' An empty date editor sets the property to Nothing explicitly, so ZrusVykonatRZD then
        ' sees no date and turns the executed flag off.
        If Not DataSpolFun.MaHodnotu(BDateEditDatumRZD.EditValue) Then
            CType(EditObject, tPamRocneZD).DatumVykonaniaRZD = Nothing
        End If
        ZrusVykonatRZD()
    End Sub
End Class
End Namespace
