' Edit form for one record of type tPokladna: it binds each editor to a property of EditObject,
' either directly or through lookups filtered by criteria. One check box enables or hides the
' whole foreign-currency group of editors and clears it when unchecked. VAT editors are hidden
' when AplikaciaData.PlatcaDPH is false. Picking a document type in either of the two
' document-type lookups also fills the matching number-series lookup. The form is shown only after
' InitProperties has bound everything, and the visibility rules are applied when it is shown.
Option Strict On

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Pu
Partial Public Class EditPokladna
    Inherits ObneDor.Fw.Win._frmEditDetail


    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Exposes the edited object under this name but adds nothing to EditObject.
    ''' </summary>
    Public ReadOnly Property BindingColDoklad As Object
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' InitializeComponent must run before InitProperties, because the binding calls work on the
    ''' designer-created controls. The parameterless constructor skips both the base parameters and
    ''' the bindings.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitProperties()
    End Sub

    Private Sub InitProperties()
        BindXpoTextEdit(BTextEditCislo, "Cislo")
        BindXpoTextEdit(BTextEditNazov, "Nazov")

        BindXpoCheckEdit(BCheckEditDevizova, "Devizova")
        ' The currency list is a collection loaded in EditUnitOfWork, the same unit of work that
        ' owns the edited object, and it shows the KodMeny and Nazov columns.
        BindXpoLookup(BLookUpEditMena, "KodMeny", New XPCollectionSun(EditUnitOfWork, GetType(tMena)),
                      "Mena!", New String() {"KodMeny", "Nazov"})

        ' Account lookups all use the analytic account criteria from DataSpolfunSelneRix.
        BindXpoLookupView(BLookUpEditXpcUcet, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunSelneRix.DajCriteriaAnalytUcet(), Nothing),
                          "Ucet!", New String() {"Ucet", "Nazov"}, 0)

        BindXpoLookupView(BLookUpEditXpcHS, "Cislo", GetView(Of tHS)(Nothing, Nothing),
                          "HS!", New String() {"Cislo", "Nazov"}, 0)

        ' These four VAT lookups share one query shape and differ only in two positional
        ' parameters: PV (FakturovanaPrijem or FakturovanaVydaj) and TypDph (Nulová or Zakladna),
        ' one combination per editor.
        BindXpoLookupView(BLookUpEditNulovaP, "Kod", GetView(Of tDphPlnenie)(CriteriaOperator.Parse("PV=? and TypDph=?", eDphPV.FakturovanaPrijem, eDphTyp1.Nulová), Nothing),
                          "DphPlnenieNulovaPrijem!", New String() {"Kod", "Nazov", "TypDph"}, 0)
        BindXpoLookupView(BLookUpEditZakladnaP, "Kod", GetView(Of tDphPlnenie)(CriteriaOperator.Parse("PV=? and TypDph=?", eDphPV.FakturovanaPrijem, eDphTyp1.Zakladna), Nothing),
                          "DphPlneniePrijem!", New String() {"Kod", "Nazov", "TypDph"}, 0)


        BindXpoLookupView(BLookUpEditNulovaV, "Kod", GetView(Of tDphPlnenie)(CriteriaOperator.Parse("PV=? and TypDph=?", eDphPV.FakturovanaVydaj, eDphTyp1.Nulová), Nothing),
                          "DphPlnenieNulovaVydaj!", New String() {"Kod", "Nazov", "TypDph"}, 0)
        BindXpoLookupView(BLookUpEditZakladnaV, "Kod", GetView(Of tDphPlnenie)(CriteriaOperator.Parse("PV=? and TypDph=?", eDphPV.FakturovanaVydaj, eDphTyp1.Zakladna), Nothing),
                          "DphPlnenieVydaj!", New String() {"Kod", "Nazov", "TypDph"}, 0)

        ' The criterion Neplatny=False leaves out document types flagged Neplatny, both here and
        ' in the other two document-type lookups.
        BindXpoLookupView(BLookUpEditDruhDok, "Druh", GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing),
                          "PrijemDruhDokladu!", New String() {"Druh", "Nazov"}, 0)

        BindXpoLookupView(BLookUpEditXpcDruhDokV, "Druh", GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing),
                          "VydajDruhDokladu!", New String() {"Druh", "Nazov"}, 0)

        ' The number-series lookups are unfiltered; the Validated handlers below usually set them
        ' automatically from the chosen document type.
        BindXpoLookupView(BLookUpEditXpcCisRad, "OdDo", GetView(Of tCiselnyRad)(Nothing, Nothing),
                          "PrijemCiselnyRad!", New String() {"OdDo", "Nazov"}, 0)

        BindXpoLookupView(BLookUpEditXpcCisRadV, "OdDo", GetView(Of tCiselnyRad)(Nothing, Nothing),
                          "VydajCiselnyRad!", New String() {"OdDo", "Nazov"}, 0)

        BindXpoTextEdit(BDateEditPocStavDat, "PocStavDatum")
        BindXpoTextEdit(BCalcEditPocStav, "PocStav")
        BindXpoTextEdit(BCalcEditPocStavCM, "PocStavCM")

        BindXpoTextEdit(BDateEditZavKurzDat, "ZavKurzDatum")
        BindXpoTextEdit(BCalcEditZavKurzEur, "ZavKurzEur")
        BindXpoLookupView(BLookUpEditXpcZavKurzZisk, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunSelneRix.DajCriteriaAnalytUcet(), Nothing),
                          "ZavKurzUcetZisk!", New String() {"Ucet", "Nazov"}, 0)
        BindXpoLookupView(BLookUpEditXpcZavKurzStrata, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunSelneRix.DajCriteriaAnalytUcet(), Nothing),
                          "ZavKurzUcetStrata!", New String() {"Ucet", "Nazov"}, 0)

        BindXpoLookupView(BLookUpEditZavKurzDruhDokladu, "Druh", GetView(Of tDruhUctDokladu)(CriteriaOperator.Parse("Neplatny=False"), Nothing),
                          "ZavKurzDruhDokladu!", New String() {"Druh", "Nazov"}, 0)


        BindXpoLookupView(BLookUpEditXpcUcetNakladovy, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunSelneRix.DajCriteriaAnalytUcet(), Nothing),
                          "UcetNakladovy!", New String() {"Ucet", "Nazov"}, 0)

        BindXpoLookupView(BLookUpEditXpcUcetVynosovy, "Ucet", GetView(Of tUcetAnalytika)(DataSpolfunSelneRix.DajCriteriaAnalytUcet(), Nothing),
                          "UcetVynosovy!", New String() {"Ucet", "Nazov"}, 0)

        ' Runs after every editor is bound.
        InitPanels()
    End Sub

    Private Sub BCheckEditDevizova_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles BCheckEditDevizova.CheckedChanged
        CheckDevizova()

    End Sub

    ''' <summary>
    ''' Sets the Enabled and ContentVisible state of the currency group from the check box. Every
    ''' call recomputes all of it, so it gives the same result whether a user toggles the box or the
    ''' form is first shown.
    ''' </summary>
    Private Sub CheckDevizova()
        BLookUpEditMena.Enabled = BCheckEditDevizova.Checked
        BCalcEditPocStavCM.Enabled = BCheckEditDevizova.Checked
        BDateEditZavKurzDat.Enabled = BCheckEditDevizova.Checked
        BCalcEditZavKurzEur.Enabled = BCheckEditDevizova.Checked
        BLookUpEditXpcZavKurzStrata.Enabled = BCheckEditDevizova.Checked
        BLookUpEditXpcZavKurzZisk.Enabled = BCheckEditDevizova.Checked

        layMena.ContentVisible = BCheckEditDevizova.Checked
        lblKR.ContentVisible = BCheckEditDevizova.Checked
        layKRdatum.ContentVisible = BCheckEditDevizova.Checked
        layKRrozdiel.ContentVisible = BCheckEditDevizova.Checked
        layKRucetStrata.ContentVisible = BCheckEditDevizova.Checked
        layKRucetZisk.ContentVisible = BCheckEditDevizova.Checked
        layKRdruhDokladu.ContentVisible = BCheckEditDevizova.Checked

        layPocstavCM.ContentVisible = BCheckEditDevizova.Checked

        ' Clearing the editors writes Nothing to the bound properties, so a record without the box
        ' checked does not keep stale currency, opening-balance or rate-difference values.
        ' BLookUpEditZavKurzDruhDokladu is cleared here as well, although it is not in the Enabled
        ' list above.
        If Not BCheckEditDevizova.Checked Then
            Me.BLookUpEditMena.EditValue = Nothing
            Me.BCalcEditPocStavCM.EditValue = Nothing
            Me.BDateEditZavKurzDat.EditValue = Nothing
            Me.BCalcEditZavKurzEur.EditValue = Nothing
            Me.BLookUpEditXpcZavKurzStrata.EditValue = Nothing
            Me.BLookUpEditXpcZavKurzZisk.EditValue = Nothing
            Me.BLookUpEditZavKurzDruhDokladu.EditValue = Nothing

        End If
    End Sub

    ' Priprav pre platcov DPH udaje do formulara 
    Private Sub EditBanka_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' Runs here as well, because CheckedChanged reacts only to changes and the loaded value
        ' would otherwise leave the controls in their designer state.
        CheckDevizova()

        ' Only ContentVisible is set, so the values behind these five items stay as they are.
        If Not AplikaciaData.PlatcaDPH Then
            Me.SimpleLabelItem2.ContentVisible = False
            Me.LayoutControlItem5.ContentVisible = False
            Me.LayoutControlItem26.ContentVisible = False
            Me.LayoutControlItem25.ContentVisible = False
            Me.LayoutControlItem27.ContentVisible = False
        End If
    End Sub

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        ' Passes layout upgrade handling to the shared LayoutUpgradeReset routine.
        LayoutUpgradeReset(sender, e)
    End Sub

    ''' <summary>
    ''' Acts only when the user changed the value. It looks up a tCiselnyRad whose Maska equals the
    ''' chosen type's Maska in EditUnitOfWork and puts that series' Oid into BLookUpEditXpcCisRadV.
    ''' For example, a type with mask M selects the series whose Maska is M. If no series has that
    ''' mask, the series editor is cleared.
    ''' </summary>
    Private Sub BLookUpEditXpcDruhDokV_Validated(sender As Object, e As EventArgs) Handles BLookUpEditXpcDruhDokV.Validated
        If Me.BLookUpEditXpcDruhDokV.IsModified Then

            Dim obj = TryCast(Me.EditObject, tPokladna)

            ' Stops silently when the edited object is not a tPokladna.
            If obj Is Nothing Then Return
            Dim vyb = TryCast(BLookUpEditXpcDruhDokV.EditValueObject, tDruhUctDokladu)

            ' A cleared document type leaves the series selection unchanged.
            If vyb IsNot Nothing Then
                Dim MaskaX = vyb.Maska
                Dim CR = EditUnitOfWork.FindObject(Of tCiselnyRad)(CriteriaOperator.Parse("Maska = ?", MaskaX))
                If CR IsNot Nothing Then
                    BLookUpEditXpcCisRadV.EditValue = CR.Oid
                Else
                    BLookUpEditXpcCisRadV.EditValue = Nothing
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the handler above for the other document-type lookup: the mask of the chosen type
    ''' selects the series shown in BLookUpEditXpcCisRad, or clears it when nothing matches.
    ''' </summary>
    Private Sub BLookUpEditDruhDok_Validated(sender As Object, e As EventArgs) Handles BLookUpEditDruhDok.Validated
        If Me.BLookUpEditDruhDok.IsModified Then

            Dim obj = TryCast(Me.EditObject, tPokladna)

            If obj Is Nothing Then Return
            Dim vyb = TryCast(BLookUpEditDruhDok.EditValueObject, tDruhUctDokladu)

            If vyb IsNot Nothing Then
                Dim MaskaX = vyb.Maska
                Dim CR = EditUnitOfWork.FindObject(Of tCiselnyRad)(CriteriaOperator.Parse("Maska = ?", MaskaX))
                If CR IsNot Nothing Then
                    BLookUpEditXpcCisRad.EditValue = CR.Oid
                Else
                    BLookUpEditXpcCisRad.EditValue = Nothing
                End If
            End If
        End If
    End Sub
End Class
End Namespace
