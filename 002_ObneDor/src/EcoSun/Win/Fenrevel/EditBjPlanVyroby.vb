' An edit form for a production plan record that binds its lookups, date and number editors, and
' results grid to the plan's fields. Both constructors call InitControls. When
' TorteVanVypocet.Zapnuty is true and a plan is loaded, the form also keeps a packaging-unit list
' in sync with the product's catalog. A Changed handler on the plan responds to product changes by
' prefilling resin and packaging, rebuilding that list and showing any warning from
' ChybaVyrobkuPrePlan.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace EcoSun.Win.Fenrevel
Public Class EditBjPlanVyroby
    Inherits _frmEditDetail
    ''' <summary>
    ''' Typed view of EditObject, which the packaging logic reads and writes.
    ''' </summary>
    Public ReadOnly Property plan As tBjPlanVyroby
        Get
            Return EditObject
        End Get
    End Property

    Public Sub New()

        InitializeComponent()
        ' InitControls must run after InitializeComponent because it binds the designer-created
        ' controls.
        InitControls()

    End Sub
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        InitControls()
    End Sub
    Private Sub InitControls()
        BindXpoGridLookup(BGridLookUpEditXnoOddelenie, NameOf(tStupenPravo.Nazov), New XPCollectionSun(EditUnitOfWork, GetType(tStupenPravo)),
                          NameOf(tPlanVyroby.Oddelenie) & "!", New String() _
                              {String.Format("{0}", NameOf(tStupenPravo.Nazov))}, 0)
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqVyrobok, GetType(tKarta), NameOf(tKarta.KatalogCisloNazov), New QueryHelper(
                                 New XPQuery(Of tKarta)(EditUnitOfWork), Nothing, "New(Oid)", "", ""), NameOf(tPlanVyroby.Vyrobok) & "!", New String() _
                                     {String.Format("{0}.{1}", NameOf(tKarta.Sklad), NameOf(tSklad.Cislo)),
                                      String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Cislo)),
                                      String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Nazov)),
                                      String.Format("{0}.{1}", NameOf(tKarta.Katalog), NameOf(tKatalog.Nazov2))},
                                 500, 0)

        BindSearchLookUpEditLinq(BSearchLookUpEditLinqForma, NameOf(tPopisUcastnikaPravo.Nazov), New QueryHelper(
                                 New XPQuery(Of tPopisUcastnikaPravo)(EditUnitOfWork), Nothing, "New(Oid)", "", ""), NameOf(tPlanVyroby.Forma) & "!", New String() _
                                     {String.Format("{0}",
                                                   NameOf(tPopisUcastnikaPravo.Nazov))},
                                 500, 0)

        BindSearchLookUpEditLinq(BSearchLookUpEditLinqStroj, NameOf(tZariadenie.CelyNazov), New QueryHelper(
                               New XPQuery(Of tZariadenie)(EditUnitOfWork), Nothing, "New(Oid)", "", ""), NameOf(tPlanVyroby.Stroj) & "!", New String() _
                                   {String.Format("{0}", NameOf(tZariadenie.CelyNazov)), String.Format("{0}.{1}", NameOf(tZariadenie.Organizacia), NameOf(tOrganizacia.Nazov))},
                               500, 0)

        BindXpoDateEdit(BDateEditDatum, NameOf(tPlanVyroby.Datum))
        BindXpoTextEdit(BCalcEditPlan, NameOf(tPlanVyroby.Plan))
        ' The query is only built here and runs when the resin lookup uses it.
        Dim ksp = New XPQuery(Of tKarta)(EditUnitOfWork)
        Dim zapnuty As Boolean = TorteVanVypocet.Zapnuty(EditUnitOfWork.AplikaciaData)
        ' With the feature off, resin choices are limited to cards whose store number is "8".
        ' Otherwise they are limited to the configured resin store.
        Dim cisloSkladu As String = If(zapnuty, TorteVanVypocet.SkladResinu(EditUnitOfWork.AplikaciaData), "8")
        Dim k = (From karta In ksp
                Where karta.Sklad.Cislo = cisloSkladu
                Select karta)
        BindXpoTextEdit(BTextEditLeader, NameOf(tPlanVyroby.Leader))
        BindXpoTextEdit(BTextEditOperator, NameOf(tPlanVyroby.OperatorPlanVyroby))
        BindSearchLookUpEditLinq(BSearchLookUpEditLinqResin, GetType(tKarta), NameOf(tKarta.KatalogCisloNazov), New QueryHelper(
                               k, Nothing, "New(Oid)", "", ""), NameOf(tPlanVyroby.Resin) & "!", New String() _
                                   {String.Format("{0}", NameOf(tKarta.KatalogCisloNazov))},
                               500, 0)
        ' The plan's Vysledky collection is edited in a child grid, and each row opens
        ' EditBjVysledokVyroby.
        UPanelGridVysledky.InitAsChildEdit(EditObject, NameOf(tPlanVyroby.Vysledky), GetType(EditBjVysledokVyroby), AplikaciaWin, True, Nothing, True)
        BSearchLookUpEditLinqVyrobok.VypniEditTlacitka = True
        ' The packaging field is shown only when the feature is on, matching the wiring below.
        BLayoutControlItemBalenie.Visibility = If(zapnuty, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)

        ' With the feature off or no plan, BaleniaPlanu stays Nothing, so BoxObnovBalenia returns
        ' at once.
        If zapnuty AndAlso plan IsNot Nothing Then
            BaleniaPlanu = New XPCollectionSun(EditUnitOfWork, GetType(tMjPV), False)
            BindXpoGridLookup(BGridLookUpEditXnoBalenie, NameOf(tMjPV.DefiniciaMJ), BaleniaPlanu, NameOf(tBjPlanVyroby.BjBalenie) & "!", New String() _
                                  {NameOf(tMjPV.DefiniciaMJ)}, 0)
            ' Together with ParentObject set in BoxObnovBalenia, this ties the packaging editor to
            ' the current catalog's VsetkyMJ.
            BGridLookUpEditXnoBalenie.DetailMember = NameOf(tKatalog.VsetkyMJ)
            AddHandler CType(plan, DevExpress.Xpo.XPBaseObject).Changed, AddressOf BoxPlanZmeneny
            ' Only a new record with no packaging yet is prefilled, so a saved choice is never
            ' replaced when an existing plan is opened.
            If plan.NovyZaznam AndAlso plan.BjBalenie Is Nothing Then _
                BoxPredvypln()
            BoxObnovBalenia()
        End If
    End Sub
    Private Sub BoxPlanZmeneny(sender As Object, e As DevExpress.Xpo.ObjectChangeEventArgs)
        ' Option Compare Text makes this name match case-insensitive. The IsLoading check keeps
        ' stored values from being overwritten while the object loads.
        If e.PropertyName = NameOf(tPlanVyroby.Vyrobok) AndAlso Not plan.IsLoading Then
            BoxPredvypln()
            BoxObnovBalenia()
            If plan.Vyrobok IsNot Nothing Then
                ' An empty or null result means the product has no problem, and the warning does
                ' not stop editing.
                Dim s = TorteVanVypocet.ChybaVyrobkuPrePlan(plan)
                If Not String.IsNullOrEmpty(s) Then
                    Info.Vystraha(s)
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Always clears the packaging first. Resin and packaging are set only when exactly one
    ''' candidate exists. For example, two distinct resin components leave Resin as Nothing. With no
    ''' product, the method exits before Resin is touched.
    ''' </summary>
    Private Sub BoxPredvypln()
        plan.BjBalenie = Nothing
        If plan.Vyrobok Is Nothing Then _
            Exit Sub
        Dim skladResinovy = TorteVanVypocet.SkladResinu(EditUnitOfWork.AplikaciaData)
        ' Distinct makes a component listed on several rows count once, so it can still be the
        ' single match.
        Dim q = (From k As tKomponentar In plan.Vyrobok.Komponenty Where k.Komponent IsNot Nothing AndAlso k.Komponent.Sklad IsNot Nothing AndAlso k.Komponent.Sklad.Cislo = skladResinovy).Select(Function(x) x.Komponent).Distinct.ToList
        plan.Resin = If(q.Count = 1, q(0), Nothing)

        If plan.Vyrobok.Katalog IsNot Nothing Then
            Dim q1 = (From m As tMjPV In plan.Vyrobok.Katalog.VsetkyMJ Where Not m.IsDeleted AndAlso m.Typ = eTypMJ.Balenie).ToList
            plan.BjBalenie = If(q1.Count = 1, q1(0), Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Holds the non-deleted Balenie units of the current product's catalog, filled by
    ''' BoxObnovBalenia.
    ''' </summary>
    Private BaleniaPlanu As XPCollectionSun

    ''' <summary>
    ''' Rebuilds the list from the current catalog, then writes the earlier selection back to both
    ''' the plan and the editor so the rebuild does not drop it.
    ''' </summary>
    Private Sub BoxObnovBalenia()
        If BaleniaPlanu Is Nothing Then _
            Exit Sub
        Dim old = plan.BjBalenie
        Dim kat = plan.Vyrobok?.Katalog
        BaleniaPlanu.Clear()
        If kat IsNot Nothing Then
            For Each m As tMjPV In kat.VsetkyMJ
                If Not m.IsDeleted AndAlso m.Typ = eTypMJ.Balenie Then _
                    BaleniaPlanu.Add(m)
            Next
        End If
        BGridLookUpEditXnoBalenie.ParentObject = kat
        ' Packaging can be chosen only when the product has a catalog.
        BGridLookUpEditXnoBalenie.Enabled = kat IsNot Nothing
        plan.BjBalenie = old
        BGridLookUpEditXnoBalenie.EditValue = old
    End Sub

    ''' <summary>
    ''' A unit created from the packaging editor defaults to type Balenie with function Krát and the
    ''' catalog's base unit as reference. This lets it pass the filter in BoxObnovBalenia and appear
    ''' in the list.
    ''' </summary>
    Private Sub Balenie_BeforeEditFormShowDialog(ByRef EditForm As _frmEditDetail) Handles BGridLookUpEditXnoBalenie.BeforeEditFormShowDialog
        Dim mjpv As tMjPV = TryCast(EditForm.EditObject, tMjPV)
        If mjpv IsNot Nothing AndAlso EditForm.EditMod = EditMod.cemNovy Then
            mjpv.Typ = eTypMJ.Balenie
            mjpv.Funkcia = eFunkciaMJ.Krát
            mjpv.ReferencnaMJ = mjpv.Katalog?.MJ
        End If
    End Sub

    ''' <summary>
    ''' After units are edited on the sub-form, the list is rebuilt and the product check runs
    ''' again, because the set of packaging units may have changed.
    ''' </summary>
    Private Sub Balenie_MenilNaFormulari() Handles BGridLookUpEditXnoBalenie.MenilNaFormulari
        BoxObnovBalenia()
        Dim s = TorteVanVypocet.ChybaVyrobkuPrePlan(plan)
        If Not String.IsNullOrEmpty(s) Then
            Info.Vystraha(s)
        End If
    End Sub
End Class
End Namespace
