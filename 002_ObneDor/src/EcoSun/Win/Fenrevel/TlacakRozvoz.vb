' Prints delivery-route reports chosen by the node of the print tree. Nodes 204 and 205 print one
' route picked in a grid lookup. Node 206 builds a summary from the route focused in the route
' panel. The base Tlac and PripravMainKolekciu run first, and this class then sets TypCollection
' and MainCollection before PripravReport is called. PoShowGroup creates the unit of work and
' binds the lookup that PripravMainKolekciu and Validator later read.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Fenrevel
Public Class TlacakRozvoz : Inherits TlacakEcoSun

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    ''' <summary>
    ''' Holds Nothing when the parameters' panel is not a uPanelGridRozvozy; in that case
    ''' DajFocusedRozvoz finds no route.
    ''' </summary>
    Dim panelRozvozy As uPanelGridRozvozy


    Public Sub New(ByVal lParamParEcoSun As TlacakParametreEcoSun, ByVal lstruTlacakTree As TlacakForm.TlacakTreeItem, ByVal lAplikaciaWinEcoSun As AplikaciaWinEcoSun)

        MyBase.New(lParamParEcoSun, lstruTlacakTree, lAplikaciaWinEcoSun)

        ' TryCast gives Nothing instead of throwing when the panel is missing or of another type.
        panelRozvozy = TryCast(lParamParEcoSun.Panel, uPanelGridRozvozy)

        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Picks the report by ParentIndex and returns True whichever branch runs.
    ''' </summary>
    Public Overrides Function Tlac(odkial As eGroupNastavenieTlace, cotlacim As eTypTlace) As Boolean

        If MyBase.Tlac(odkial, cotlacim) Then
            Select Case oTlacakTree.ParentIndex
                Case 204 'rozvoz trasa
                    If PripravMainKolekciu(odkial) Then
                        PripravReport("rptRozvoz", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If
                Case 205 'rozvoz detailny list(po polozke)
                    If PripravMainKolekciu(odkial) Then
                        PripravReport("rptRozvozDL", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
                    End If

                Case 206
                    PripravMainKolekciuValbevik()
                    ' Node 206 fixes OdkialTlacim to _15_Vstupne rather than using the odkial
                    ' argument.
                    OdkialTlacim = eGroupNastavenieTlace._15_Vstupne
                    PripravReport("rptRozvozSumar", oTlacakTree.NodeNazov, Nothing, Nothing, Nothing, Nothing, False)
            End Select
        End If

        Return True

    End Function



    ''' <summary>
    ''' Registers a custom report only for custom-type nodes, using the same index-to-report mapping
    ''' as Tlac.
    ''' </summary>
    Public Overrides Sub ChcemPridatVlastne()
        If oTlacakTree.TypStav = eTypStav.VlastnyTyp Then
            Select Case oTlacakTree.ParentIndex
                Case 204
                    MyBase.PridajVlastne(oTlacakTree, "rptRozvoz")
                Case 205
                    MyBase.PridajVlastne(oTlacakTree, "rptRozvozDL")
                Case 206
                    MyBase.PridajVlastne(oTlacakTree, "rptRozvozSumar")
            End Select
        End If
    End Sub

    Public Overrides Function PripravMainKolekciu(odkial As Integer) As Boolean


        Dim OK = MyBase.PripravMainKolekciu(odkial)
        ' If the lookup is empty, the collection prepared by the base class is kept and True is
        ' returned.
        If OK Then
            If BGridLookUpEditRegistracnyList.EditValue IsNot Nothing Then
                ' DirectCast throws if the lookup value is not an XPObjectObneDor.
                Dim param = DirectCast(BGridLookUpEditRegistracnyList.EditValue, XPObjectObneDor)
                If param IsNot Nothing Then
                    Dim kriterium As CriteriaOperator
                    kriterium = CriteriaOperator.Parse("Oid = ?   ", param.Oid)
                    ' For other nodes, TypCollection keeps the value set by the base class.
                    If oTlacakTree.Index = 204 Or oTlacakTree.Index = 205 Then
                        TypCollection = GetType(tRozvoz)
                    End If

                    ' The criterion narrows the collection to the single object whose Oid matches
                    ' the one chosen in the lookup.
                    MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, kriterium)
                Else
                    OK = False
                End If
            End If
        Else
            OK = True
        End If

        Return OK

    End Function


    ''' <summary>
    ''' Builds one in-memory summary object with grouped items for the focused route and puts it
    ''' into MainCollection.
    ''' </summary>
    Private Function PripravMainKolekciuValbevik()

        Dim Rozvoz = DajFocusedRozvoz()
        If Rozvoz Is Nothing Then
            Info.Vystraha("Nie je vybraný rozvoz.")
            Return False
        End If

        ' This local Uow shadows the class field and is built on the route's own application data.
        Dim Uow = New UnitOfWorkEcoSun(Rozvoz.AplikaciaDataEcoSun)
        TypCollection = GetType(tTlacakRozvozValbevik)
        MainCollection = New XPCollectionSunDisplay(Uow, TypCollection, False)

        ' Cast throws if any document of the route is not a tDokladFS.
        Dim dokladyFS = Rozvoz.Doklady.Cast(Of tDokladFS).ToList()

        ' Items without a stock card are skipped. Items are grouped by card number. For example,
        ' card 100 with Vydaj_mj 3 on one item and 2 on another gives Mnozstvo 5. Name, unit and
        ' weight come from the first item in the group, and a missing unit becomes an empty
        ' string.
        Dim polozky = (From doklad As tDoklad In Rozvoz.Doklady, pol As tPol In doklad.PolozkyBase
                   Where pol.SkladKarta IsNot Nothing
                   Group pol By pol.SkladKarta.Cislo Into grp = Group
                   Select New tTlacakRozvozValbevikPol(Uow) With {.CisloKarty = Cislo,
                       .NazovKarty = grp.First.SkladKarta.Nazov,
                       .Mj = If(grp.First.MJ?.Kod Is Nothing, String.Empty, grp.First.MJ.Kod),
                       .Hmotnost = grp.First.Katalog.Hmotnost,
                       .Mnozstvo = grp.Sum(Function(p) p.Vydaj_mj + p.Prijem_mj)}
                       ).ToList()

        'zakladny objekt tlaca
        Dim TlacRozvoz = New tTlacakRozvozValbevik(Uow)
        TlacRozvoz.Polozky = polozky

        ' Repeated numbers collapse, so documents 12, 12 and 15 give "12, 15".
        TlacRozvoz.DodacieListy = String.Join(", ", dokladyFS.[Select](Function(doklad As tDokladFS) doklad.Cislo.ToString()).Distinct())
        TlacRozvoz.Datum = Rozvoz.DatumRozvoz
        TlacRozvoz.Odkial = Rozvoz.Odkial
        TlacRozvoz.Kam = Rozvoz.Kam
        ' A route with no vehicle leaves VozidloSPZ as Nothing.
        TlacRozvoz.VozidloSPZ = Rozvoz.Vozidlo?.SpzNazov


        DirectCast(MainCollection, XPCollection).Add(TlacRozvoz)

        Return True

    End Function

    Private Function DajFocusedRozvoz() As tRozvoz
        Dim Rozvoz As tRozvoz = Nothing

        If panelRozvozy IsNot Nothing Then
            Rozvoz = panelRozvozy.EditRozvoz
        End If
        Return Rozvoz

    End Function


    ''' <summary>
    ''' Only nodes 204 and 205 need a route chosen in the lookup. Other nodes always pass.
    ''' </summary>
    Public Overrides Function Validator() As Boolean

        If oTlacakTree.Index = 204 Or oTlacakTree.Index = 205 Then
            If Not DataSpolFun.MaHodnotu(BGridLookUpEditRegistracnyList.EditValue) Then
                Info.Vystraha("Vyberte rozvoz, pre ktorý sa bude generovať výstupný súbor.")
                Return False
            End If
        End If

        Return True

    End Function

    Public Overrides Sub PoShowGroup()

        MyBase.PoShowGroup()

        ' Replaces the unit of work with one on the application's data. PripravMainKolekciu later
        ' uses it for the filtered collection.
        Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)

        If oTlacakTree.Index = 205 Or oTlacakTree.Index = 204 Then

            Dim gridLookUpDataSource = New XPServerCollectionSourceSun(Uow, GetType(tRozvoz))

            ' Binds the lookup to a server-side tRozvoz source. It displays Kam and lists Kam,
            ' Odkial and DatumRozvoz.
            SpolFun.BindXpoGridLookup(BGridLookUpEditRegistracnyList, "Kam", gridLookUpDataSource, "", New String() {"Kam", "Odkial", "DatumRozvoz"}, Nothing, 0, "")

        End If

    End Sub

End Class
End Namespace
