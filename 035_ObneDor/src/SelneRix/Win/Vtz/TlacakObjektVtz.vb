' Supplies the VTZ application's print tree, deciding which print rows are offered for the grid
' panel on screen and how the records to print are gathered. NaplnZoznam checks the exact runtime
' type of Panel, registers one or more group rows and their leaf rows through the inherited
' pridajRiadok, and then hands over to the base NaplnZoznam. Each row is tied into the tree by its
' own index and its parent's index, and each carries the type of grid panel it belongs to.
' PripravKolekciuOznacenychZaznamov is a shared helper that takes a chosen tree item and builds an
' XPCollectionSun of tZariadenie. If the shown panel's type is exactly the item's
' PovolenyGridPanel, the collection comes from the grid's selected or focused rows; otherwise it
' comes from a criteria filter chosen by the item's Index.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.SelneRix.Data
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports ObneDor.SelneRix.Win
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

Namespace SelneRix.Win.Vtz
    ''' <summary>
    ''' Print object for the VTZ application. It keeps the constructor and the tree-building
    ''' machinery of TlacakObjekt and adds its own application type, name, row set and a shared
    ''' helper that builds the collection to print.
    ''' </summary>
    Public Class TlacakObjektVtz
        Inherits TlacakObjekt

        ''' <summary>
        ''' Reports this print object as belonging to the SelneRixVtz application type, in place of
        ''' the base value.
        ''' </summary>
        Public Overrides Function Aplikacia() As eAplikaciaTyp
            Return eAplikaciaTyp.SelneRixVtz
        End Function


        ''' <summary>
        ''' Fixed name string for this print object. It is a literal, so renaming the class does not
        ''' change it.
        ''' </summary>
        Public Overrides ReadOnly Property NazovObjektu As String
            Get
                Return "TlacakObjektVtz"
            End Get
        End Property


        ''' <summary>
        ''' Passes every argument unchanged to TlacakObjekt. No VTZ-specific state is set here, so
        ''' all setup lives in the base class and in the overrides below.
        ''' </summary>
        Public Sub New(lpTlacakParametreSelneRix As TlacakParametreSelneRix, kohoRozbalit As Integer, lAkuVlastnuZostavu As String, lAplikaciaWin As AplikaciaWin)
            MyBase.New(lpTlacakParametreSelneRix, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)
        End Sub


        ''' <summary>
        ''' Builds the list of prints for the current panel. A root row "Reporty " with index 1 and
        ''' parent 0 is always added first. Each If then compares the exact runtime type of Panel
        ''' with one grid panel class and adds that panel's groups and leaves. The compared types
        ''' are all different, so at most one block runs per call. That is why indices such as 9100
        ''' to 9104 can be reused in several blocks without clashing. With no panel, only the root
        ''' row is added.
        ''' </summary>
        Public Overrides Sub NaplnZoznam()
            ' This variable is never assigned after this line, so every leaf row below receives
            ' Nothing as its AkoZapnutGridove argument.
            Dim oAkoZapnutGridove As AkoZapnutGridove = Nothing
            Dim oDatoveObmedzenie As New AkoZapnutGridove(eAkeZaznamyGridu.poslednaVybranaKolekciaZaznamovSelneRix, True, True)

            '---------------------------------------------- report ----------------------------------------------
            MyBase.pridajRiadok("Reporty ", String.Empty, 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing)

            ' Panel?.GetType gives Nothing when Panel is Nothing, and If treats that as False, so
            ' the block is skipped when there is no panel. Equals tests the exact type, so a class
            ' derived from the panel class does not match.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadenie)) Then
                ' Group rows use TlacakBaseEmpty for both type arguments and pass Nothing for the
                ' grid option. Here the group index is 9 * 1000 = 9000, its parent is the root row
                ' 1, and 9000 is also the parent index of the leaf below.
                MyBase.pridajRiadok("Zariadenia", String.Empty, 9 * 1000, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenie))
                ' Leaf rows pair TlacakVtz1 with TlacakSelneRixZGridu, record the panel type they
                ' belong to, and pass False and 2 as the two trailing arguments, which group rows
                ' leave out.
                MyBase.pridajRiadok("QR zariadenia", String.Empty, 9001, 9000, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenie), False, 2)
            End If

            ' Group 930 gets leaves 9301 and 9302, numbered as the group index times ten plus a
            ' running number (930 * 10 + 1 = 9301).
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadenieDraha)) Then
                MyBase.pridajRiadok("Zariadenie dráha", String.Empty, 930, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieDraha))
                MyBase.pridajRiadok("Karta dráhy", String.Empty, 9301, 930, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieDraha), False, 2)
                MyBase.pridajRiadok("Zoznam VTZ", String.Empty, 9302, 930, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieDraha), False, 2)

                ' This second group is a sibling of 930 directly under the root. Its leaves 9101
                ' to 9104 name 9100 as their parent. The same five indices recur in most later
                ' blocks, which is safe only because one block runs at a time.
                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieDraha))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieDraha), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieDraha), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieDraha), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieDraha), False, 2)
            End If

            ' This is the only block that matches two panel types. It tests Panel for Nothing
            ' explicitly because it reads Panel.GetType twice. Rows added here record
            ' uPanelGridZariadenieElektricke as their panel type even when the shown panel is
            ' uPanelGridZariadenieElektrickeV3.
            If (Me.Panel IsNot Nothing AndAlso (Me.Panel.GetType.Equals(GetType(uPanelGridZariadenieElektricke)) OrElse Me.Panel.GetType.Equals(GetType(uPanelGridZariadenieElektrickeV3)))) Then
                ' Group 940 gets five leaves, 9401 to 9405, all with parent 940.
                MyBase.pridajRiadok("Zariadenie elektrické", String.Empty, 940, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieElektricke))
                MyBase.pridajRiadok("Evid. karta elektro", String.Empty, 9401, 940, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)
                MyBase.pridajRiadok("Evid. karta elektro rozšírená", String.Empty, 9402, 940, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)
                MyBase.pridajRiadok("Elektrické zariadenia a prehliadky", String.Empty, 9403, 940, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)
                MyBase.pridajRiadok("Zoznam VTZ", String.Empty, 9404, 940, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)
                MyBase.pridajRiadok("Fakturácia zariadenia a prehliadky", String.Empty, 9405, 940, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)

                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieElektricke))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 2)

                ' Group 9110 and its single leaf 9111 pass 4 as the last argument, where the other
                ' leaf rows in this method pass 2 and the other groups leave the argument out.
                MyBase.pridajRiadok("Revízne správy", String.Empty, 9110, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieElektricke), False, 4)
                MyBase.pridajRiadok("PDF revízne správy z posledných dokončených prehliadok", String.Empty, 9111, 9110, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieElektricke), False, 4)
            End If

            ' Group 970 holds leaves 9701 and 9702. A separate label group 9700 holds leaves 9703
            ' to 9706, which continue the 970x numbering instead of using the shared 9101 to 9104.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadeniePHP)) Then
                MyBase.pridajRiadok("Zariadenie PHP", String.Empty, 970, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadeniePHP))
                MyBase.pridajRiadok("Evid. karta PHP", String.Empty, 9701, 970, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePHP), False, 2)
                MyBase.pridajRiadok("Revízna správa PHP - hromadná", String.Empty, 9702, 970, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePHP), False, 2)

                MyBase.pridajRiadok("Štítky Zariadení PHP", String.Empty, 9700, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadeniePHP))
                MyBase.pridajRiadok("Štítky Zariadení PHP 38 x 25", String.Empty, 9703, 9700, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePHP), False, 2)
                MyBase.pridajRiadok("Štítky Zariadení PHP 51 x 30", String.Empty, 9704, 9700, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePHP), False, 2)
                MyBase.pridajRiadok("Štítky Zariadení PHP 100 x 39", String.Empty, 9705, 9700, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePHP), False, 2)
                MyBase.pridajRiadok("Štítky Zariadení PHP 100 x 50", String.Empty, 9706, 9700, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePHP), False, 2)
            End If

            ' Group 980 gets leaves 9801 to 9803. Some captions in this block and the next contain
            ' underscores, and those strings are passed to pridajRiadok exactly as written.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadeniePlynove)) Then
                MyBase.pridajRiadok("Zariadenie plynové", String.Empty, 980, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadeniePlynove))
                MyBase.pridajRiadok("Evid._karta_plynové", String.Empty, 9801, 980, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePlynove), False, 2)
                MyBase.pridajRiadok("Evid._karta_plynové_rozšírená", String.Empty, 9802, 980, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePlynove), False, 2)
                MyBase.pridajRiadok("Zoznam_VTZ", String.Empty, 9803, 980, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePlynove), False, 2)

                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadeniePlynove))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePlynove), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePlynove), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePlynove), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadeniePlynove), False, 2)
            End If

            ' Group 990 gets leaves 9901 to 9904, followed by the shared label group 9100 with
            ' leaves 9101 to 9104.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadenieTlakove)) Then
                MyBase.pridajRiadok("Zariadenie tlakové", String.Empty, 990, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieTlakove))
                MyBase.pridajRiadok("Evid._karta_tlakové", String.Empty, 9901, 990, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieTlakove), False, 2)
                MyBase.pridajRiadok("Evid._karta_tlakové_rozšírená", String.Empty, 9902, 990, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieTlakove), False, 2)
                MyBase.pridajRiadok("Tlakové_zariadenia_a_prehliadky", String.Empty, 9903, 990, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieTlakove), False, 2)
                MyBase.pridajRiadok("Zoznam_VTZ", String.Empty, 9904, 990, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieTlakove), False, 2)

                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieTlakove))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieTlakove), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieTlakove), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieTlakove), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieTlakove), False, 2)
            End If

            ' Group 992 gets leaves 9921 to 9926. Of these, 9923, 9924 and 9925 carry the same
            ' caption except for the SK, DE and EN suffix.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadenieZdvihacie)) Then
                MyBase.pridajRiadok("Zariadenie zdvihacie", String.Empty, 992, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieZdvihacie))
                MyBase.pridajRiadok("Evid. karta zdvíhacie", String.Empty, 9921, 992, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)
                MyBase.pridajRiadok("Evid. karta zdvíhacie rozšírená", String.Empty, 9922, 992, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)

                MyBase.pridajRiadok("Evid. list viazacieho prostriedku SK", String.Empty, 9923, 992, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)
                MyBase.pridajRiadok("Evid. list viazacieho prostriedku DE", String.Empty, 9924, 992, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)
                MyBase.pridajRiadok("Evid. list viazacieho prostriedku EN", String.Empty, 9925, 992, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)

                MyBase.pridajRiadok("Zoznam VTZ", String.Empty, 9926, 992, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)

                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieZdvihacie))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieZdvihacie), False, 2)
            End If

            ' This panel gets no group of its own, only the shared label group 9100 under the root
            ' with its four leaves.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridPoziarneUzavery)) Then
                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPoziarneUzavery))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPoziarneUzavery), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPoziarneUzavery), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPoziarneUzavery), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPoziarneUzavery), False, 2)
            End If

            ' This is the same label-only set as the previous block, registered for
            ' uPanelGridZariadenieHydrant.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadenieHydrant)) Then
                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieHydrant))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieHydrant), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieHydrant), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieHydrant), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieHydrant), False, 2)
            End If

            ' Group 960 gets leaves 9601 to 9603, followed by the shared label group 9100 with
            ' leaves 9101 to 9104.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadenieNezaradene)) Then
                MyBase.pridajRiadok("Zariadenie nezaradené", String.Empty, 960, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieNezaradene))
                MyBase.pridajRiadok("Karta nezaradené", String.Empty, 9601, 960, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieNezaradene), False, 2)
                MyBase.pridajRiadok("Nezaradené zariadenia a prehliadky", String.Empty, 9602, 960, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieNezaradene), False, 2)
                MyBase.pridajRiadok("Zoznam VTZ", String.Empty, 9603, 960, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieNezaradene), False, 2)

                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieNezaradene))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieNezaradene), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieNezaradene), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieNezaradene), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieNezaradene), False, 2)
            End If

            ' Group 950 gets leaves 9501 and 9502, followed by the shared label group 9100 with
            ' leaves 9101 to 9104.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadenieKalibracia)) Then
                MyBase.pridajRiadok("Zariadenie kalibrácia", String.Empty, 950, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieKalibracia))
                MyBase.pridajRiadok("Karta_nezaradené", String.Empty, 9501, 950, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieKalibracia), False, 2)
                MyBase.pridajRiadok("Zoznam VTZ", String.Empty, 9502, 950, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieKalibracia), False, 2)

                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieKalibracia))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieKalibracia), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieKalibracia), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieKalibracia), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 9100, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieKalibracia), False, 2)
            End If

            ' Group 991 has its own label leaves 9911 to 9914 directly beneath it. This block adds
            ' no 9100 group.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridZariadenieVTZ)) Then
                MyBase.pridajRiadok("Zariadenie VTZ", String.Empty, 991, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridZariadenieVTZ))
                MyBase.pridajRiadok("Štítky_Zariadení_38_x_25", String.Empty, 9911, 991, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieVTZ), False, 2)
                MyBase.pridajRiadok("Štítky_Zariadení_51_x_30", String.Empty, 9912, 991, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieVTZ), False, 2)
                MyBase.pridajRiadok("Štítky_Zariadení_100_x_39", String.Empty, 9913, 991, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieVTZ), False, 2)
                MyBase.pridajRiadok("Štítky_Zariadení_100_x_50", String.Empty, 9914, 991, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridZariadenieVTZ), False, 2)
            End If

            ' In this block the label leaves name 910 as their parent, so they appear under group
            ' 910. The 9100 group added beside it gets no children here.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridPolozkyZariadenia)) Then
                MyBase.pridajRiadok("Položky zariadení", String.Empty, 910, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPolozkyZariadenia))

                MyBase.pridajRiadok("Štítky zariadení", String.Empty, 9100, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPolozkyZariadenia))
                MyBase.pridajRiadok("Štítky zariadení 38 x 25", String.Empty, 9101, 910, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPolozkyZariadenia), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 51 x 30", String.Empty, 9102, 910, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPolozkyZariadenia), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 39", String.Empty, 9103, 910, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPolozkyZariadenia), False, 2)
                MyBase.pridajRiadok("Štítky zariadení 100 x 50", String.Empty, 9104, 910, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPolozkyZariadenia), False, 2)
            End If

            ' Group 920 gets six leaves, 9201 to 9206, all with parent 920.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridPrehliadky)) Then
                MyBase.pridajRiadok("Prehliadky", String.Empty, 920, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPrehliadky))
                MyBase.pridajRiadok("Prehliadka PHP", String.Empty, 9201, 920, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPrehliadky), False, 2)
                MyBase.pridajRiadok("Prehliadka hydrantu", String.Empty, 9202, 920, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPrehliadky), False, 2)
                MyBase.pridajRiadok("Prehliadka uzáveru", String.Empty, 9203, 920, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPrehliadky), False, 2)
                MyBase.pridajRiadok("Revízna správa PHP - pravidelná prehliadka", String.Empty, 9204, 920, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPrehliadky), False, 2)
                MyBase.pridajRiadok("Revízna správa PHP - tlaková skúška", String.Empty, 9205, 920, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPrehliadky), False, 2)
                MyBase.pridajRiadok("Záznamy merania", String.Empty, 9206, 920, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPrehliadky), False, 2)

            End If

            ' Group index 920 and leaf 9206 are reused from the previous block for
            ' uPanelGridPrehliadkyVsetky. Only one of the two blocks can match a given panel, so
            ' the indices do not collide.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridPrehliadkyVsetky)) Then
                MyBase.pridajRiadok("Prehliadky", String.Empty, 920, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPrehliadkyVsetky))
                MyBase.pridajRiadok("Záznamy merania", String.Empty, 9206, 920, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPrehliadkyVsetky), False, 2)

            End If

            ' Group 993 gets four leaves, 9931 to 9934, all with parent 993.
            If Me.Panel?.GetType.Equals(GetType(uPanelGridPraca)) Then
                MyBase.pridajRiadok("Práce", String.Empty, 993, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, GetType(uPanelGridPraca))
                MyBase.pridajRiadok("Výkaz práce po zamestnancoch", String.Empty, 9931, 993, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPraca), False, 2)
                MyBase.pridajRiadok("Výkaz práce po organizáciách", String.Empty, 9932, 993, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPraca), False, 2)
                MyBase.pridajRiadok("Výkaz práce po vozidlách", String.Empty, 9933, 993, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPraca), False, 2)
                MyBase.pridajRiadok("Výkaz práce po faktúrach", String.Empty, 9934, 993, GetType(TlacakVtz1), GetType(TlacakSelneRixZGridu), oAkoZapnutGridove, GetType(uPanelGridPraca), False, 2)
            End If


            ' The base NaplnZoznam runs last, after every row this override adds for the current
            ' panel is already in place.
            MyBase.NaplnZoznam()
        End Sub

        ''' <summary>
        ''' Returns the tZariadenie objects to print for a chosen tree item. In the grid branch it
        ''' collects the selected rows, or the focused row when nothing is selected, and reloads
        ''' each one by Oid inside Uow. In the other branch it builds a collection over tZariadenie
        ''' filtered by a criterion chosen from the item's Index. The result is returned by
        ''' assigning to the function name, which happens in both branches.
        ''' </summary>
        Public Shared Function PripravKolekciuOznacenychZaznamov(Uow As UnitOfWorkSelneRix, oTlacakParametreSelneRix As TlacakParametreSelneRix, oTlacakTree As TlacakForm.TlacakTreeItem) As XPCollectionSun
            Dim kFilter As CriteriaOperator = Nothing
            Dim aType As Type
            Dim kolekciaIdt As Integer()
            Dim oPZ As tZariadenie = Nothing
            Dim oZariadenie As tZariadenie = Nothing

            ' Is compares the Type objects by identity, so the shown panel must be exactly the
            ' item's PovolenyGridPanel type. If Panel or PovolenyGridPanel is Nothing, execution
            ' goes to the filter branch instead.
            If oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakTree.PovolenyGridPanel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel IsNot Nothing AndAlso oTlacakParametreSelneRix.Panel.[GetType]() Is oTlacakTree.PovolenyGridPanel Then
                aType = GetType(tZariadenie)
                ' This collection is built with False as its third argument and no criteria, and
                ' the loop below fills it one record at a time.
                PripravKolekciuOznacenychZaznamov = New XPCollectionSun(Uow, aType, False)
                ' The panel's GridView must be a ColumnView; otherwise TryCast gives Nothing and
                ' the method call throws. GetSelectedRows returns row handles, which GetRow below
                ' resolves to row objects.
                kolekciaIdt = TryCast(oTlacakParametreSelneRix.Panel.GridView, ColumnView).GetSelectedRows()

                ' With no selection the array is empty. It is grown to one element that holds the
                ' focused row handle. For example, three selected rows might give handles {0, 4,
                ' 7}; with none selected and row 5 focused, the array becomes {5}.
                If kolekciaIdt.Count = 0 Then
                    ReDim Preserve kolekciaIdt(0)
                    kolekciaIdt(0) = TryCast(oTlacakParametreSelneRix.Panel.GridView, ColumnView).FocusedRowHandle
                End If

                For Each lRowHandle As Integer In kolekciaIdt
                    ' CType is used rather than TryCast, so a row object of another type raises an
                    ' InvalidCastException instead of being skipped.
                    oPZ = CType(TryCast(oTlacakParametreSelneRix.Panel.GridView, ColumnView).GetRow(lRowHandle), tZariadenie)

                    ' Handles whose row object is Nothing add nothing, so the collection can end
                    ' up with fewer items than handles, or with none.
                    If oPZ IsNot Nothing Then
                        ' The record is looked up again by Oid through Uow, so the collection
                        ' holds the instance from this unit of work rather than the object shown
                        ' in the grid.
                        oZariadenie = Uow.FindObject(Of tZariadenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", oPZ.Oid))
                        PripravKolekciuOznacenychZaznamov.Add(oZariadenie)
                    End If
                Next
            Else
                ' Index 000 * 1000 + 2 * 100 + 1 = 201 sets no filter, so the collection covers
                ' every tZariadenie.
                If oTlacakTree.Index = 000 * 1000 + 2 * 100 + 1 Then
                    kFilter = Nothing
                ElseIf oTlacakTree.Index = 000 * 1000 + 2 * 100 + 2 Then
                    ' Index 202 filters on the property path Parametre.VynimkaStudent alone, which
                    ' the criteria language evaluates as a condition.
                    kFilter = DevExpress.Data.Filtering.CriteriaOperator.Parse("Parametre.VynimkaStudent")
                Else
                    ' Any other index also leaves the filter at Nothing. This includes every index
                    ' that NaplnZoznam registers (1, 9000 and the 9xx and 9xxx values).
                    kFilter = Nothing
                End If

                aType = GetType(tZariadenie)
                ' Unlike the grid branch, this collection takes the criterion directly, so it
                ' covers all matching tZariadenie in Uow no matter what is selected in the grid.
                PripravKolekciuOznacenychZaznamov = New XPCollectionSun(Uow, aType, kFilter)
            End If
        End Function
    End Class
End Namespace
