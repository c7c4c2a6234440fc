' Builds the catalogue of print and export entries that a print tree offers for a grid panel, in
' three views: every entry, the entries that fit the current panel, and favourites. Each entry
' goes through PridajDoZoznamu, which stores it in an item dictionary keyed by index, reserves a
' slot in the matching node dictionary, and records the first index and the node to expand. The
' constructor creates the dictionaries and then calls the overridable NaplnZoznam, so subclasses
' fill the catalogue during construction. Entries marked as having custom variants load rows from
' tZoznamRepX through a lazily created unit of work and add them as children of their main entry.
' Option Compare Text makes every string "=" here case-insensitive, including grid ids and custom
' report names.
Option Compare Text

Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data


''' <summary>
''' Pomocny pre tlacak pre TreeList
''' </summary>
Public Class TlacakNodeHelper
    ''' <summary>
    ''' Groups a tree list's parameters with a node dictionary and an item dictionary keyed by entry
    ''' index, plus the first and to-be-opened indexes, matching the per-list fields kept on
    ''' TlacakObjekt.
    ''' </summary>
    Public TreeList As bTreeListSimpleParametre
    Public ZoznamNode As Dictionary(Of Integer, DevExpress.XtraTreeList.Nodes.TreeListNode)
    Public ZoznamTlacakTree As Dictionary(Of Integer, TlacakForm.TlacakTreeItem)
    Public OtvorNodeCislo As Integer
    Public NastaveniePoStarte As Integer

    Public PrvyVzozname As Integer
    Public VolnyAktualnyNode As Integer

End Class




Partial Public MustInherit Class TlacakObjekt

    ''' <summary>
    ''' Index of the "Moje obľúbené" group in favourites. Because it is negative,
    ''' pridajRiadokOblubene builds it as a new group item instead of looking it up in ZoznamVsetky.
    ''' </summary>
    Public Const INT_MojeOblubene As Integer = -900
    Public oTlacakParametreEcoSun As TlacakParametreEcoSun


    ''' <summary>
    ''' Ak chceme rozbalit nejake chceme tu dat hodnotu 
    ''' </summary>
    Public KohoChcemRozbalit As Integer = 0


    ''' <summary>
    ''' Item dictionaries are keyed by entry index, and an existing key is never replaced, so the
    ''' first entry added with an index wins.
    ''' </summary>
    Public ZoznamVsetky As Dictionary(Of Integer, TlacakForm.TlacakTreeItem)
    Public ZoznamAktualne As Dictionary(Of Integer, TlacakForm.TlacakTreeItem)
    Public ZoznamOblubene As Dictionary(Of Integer, TlacakForm.TlacakTreeItem)

    Public oAplikaciaWin As AplikaciaWin
    ''' <summary>
    ''' Keys match the item dictionaries above; PridajDoZoznamu adds each key with Nothing as its
    ''' value.
    ''' </summary>
    Public ZoznamNodeVsetky As Dictionary(Of Integer, DevExpress.XtraTreeList.Nodes.TreeListNode)
    Public ZoznamNodeAktualne As Dictionary(Of Integer, DevExpress.XtraTreeList.Nodes.TreeListNode)
    Public ZoznamNodeOblubene As Dictionary(Of Integer, DevExpress.XtraTreeList.Nodes.TreeListNode)


    ''' <summary>
    ''' -1 means nothing has been added yet, and PridajDoZoznamu then stores the first index it
    ''' receives. The OtvorNodeCislo fields stay 0 unless an entry matches KohoChcemRozbalit.
    ''' </summary>
    Public PrvyVzoznameVsetky As Integer = -1
    Public OtvorNodeCisloVsetky As Integer = 0

    ''' <summary>
    ''' For entries 100000–100100, PridajDoZoznamu receives a literal 0 instead of this field, so
    ''' only entries added through pridajRiadokDoDictionary can set it.
    ''' </summary>
    Public PrvyVzoznameAktualne As Integer = -1
    Public OtvorNodeCisloAktualne As Integer = 0

    Public PrvyVzoznameOblubene As Integer = -1
    Public OtvorNodeCisloOblubene As Integer = 0
    Public AkuVlastnuZostavu As String

    Public MustOverride Function Aplikacia() As eAplikaciaTyp


    Public ReadOnly Property Panel As uPanelGrid
        Get
            ' The null-conditional access returns Nothing when no parameters were passed, instead
            ' of throwing.
            Dim CasovyPanel = oTlacakParametreEcoSun?.Panel
            Return CasovyPanel
        End Get
    End Property

    Public Overridable ReadOnly Property NazovObjektu As String
        Get
            '' Naplni sa podla nazvu Objektu vo forme text napr =PLATOBNY_ROZKAZ alebo plan_cinnosti
            Return String.Empty
        End Get
    End Property

    Public ReadOnly Property ADE() As ObneDor.EcoSun.Data.AplikaciaDataEcosun
        Get
            ' CType throws InvalidCastException if oAplikaciaWin is some other AplikaciaWin type.
            Return CType(oAplikaciaWin, AplikaciaWinEcoSun).AplikaciaDataEcoSun
        End Get
    End Property

    Public Sub New(ByVal lpTlacakParametreEcoSun As TlacakParametreEcoSun,
                   ByVal lkohoRozbalit As Integer,
                   ByVal lAkuVlastnuZostavu As String,
                   ByVal lAplikaciaWin As AplikaciaWin)


        oTlacakParametreEcoSun = lpTlacakParametreEcoSun
        oAplikaciaWin = lAplikaciaWin
        KohoChcemRozbalit = lkohoRozbalit
        AkuVlastnuZostavu = lAkuVlastnuZostavu
        ZoznamVsetky = New Dictionary(Of Integer, TlacakForm.TlacakTreeItem)
        ZoznamAktualne = New Dictionary(Of Integer, TlacakForm.TlacakTreeItem)
        ZoznamOblubene = New Dictionary(Of Integer, TlacakForm.TlacakTreeItem)


        ZoznamNodeVsetky = New Dictionary(Of Integer, DevExpress.XtraTreeList.Nodes.TreeListNode)
        ZoznamNodeAktualne = New Dictionary(Of Integer, DevExpress.XtraTreeList.Nodes.TreeListNode)
        ZoznamNodeOblubene = New Dictionary(Of Integer, DevExpress.XtraTreeList.Nodes.TreeListNode)

        ' This must come last because every add writes into the dictionaries created above. A
        ' subclass override runs here, before that subclass's own constructor body.
        NaplnZoznam()

    End Sub

    Public Overridable Sub NaplnZoznam()

        ' Generic entries appear only when a grid panel is known. The root 100000 hangs under
        ' parent 1, and its children 100001–100006 hang under 100000.
        If oTlacakParametreEcoSun?.Panel IsNot Nothing Then
            Dim pAZHlavne As New AkoZapnutGridove(CType(-1, eAkeZaznamyGridu), True, False)
            Dim pAZBocne As New AkoZapnutGridove(CType(-1, eAkeZaznamyGridu), False, False)


            Call pridajRiadok("Ďalšie tlače a výstupy", "", 100000, 1, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1)

            Call pridajRiadok("Opis tabuľky", "", 100001, 100000, GetType(TlacakEcoSunZGriduVolnyRPT), GetType(TlacakBaseEmpty), pAZHlavne, GetType(uPanelGrid), False, 2)

            Call pridajRiadok("Vlastná tlačová zostava", "", 100002, 100000, GetType(TlacakEcoSunZGriduVolnyRPT), GetType(TlacakBaseEmpty), pAZHlavne, GetType(uPanelGrid), False, 2)
            Call pridajRiadok("Zostava vo formáte Word", "", 100003, 100000, GetType(TlacakEcoSunZGriduVolnyRPT), GetType(TlacakBaseEmpty), pAZHlavne, GetType(uPanelGrid), False, 3)

            ' Excel export is listed only when the "ExportDoExcelu" access is exactly
            ' ReadWriteDelete; any other level hides the entry.
            If oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Pristup("ExportDoExcelu") = ePristup.ReadWriteDelete Then
                Call pridajRiadok("Export do Excelu", "", 100004, 100000, GetType(TlacakEcoSunZGriduExportExcel), GetType(TlacakBaseEmpty), pAZHlavne, GetType(uPanelGrid), False, 8)
            End If


            ' Analysis and Dashboard get their own grid setting, eAkeZaznamyGridu.Empty with both
            ' flags True, instead of pAZHlavne.
            Dim pAZHlavneAnalytic = New AkoZapnutGridove(eAkeZaznamyGridu.Empty, True, True)

            Call pridajRiadok("Analýza dát", "", 100005, 100000, GetType(TlacakEcoSunZGriduVolnyRPT), GetType(TlacakBaseEmpty), pAZHlavneAnalytic, GetType(uPanelGrid), False, 9)

            Call pridajRiadok("Dashboard", "", 100006, 100000, GetType(TlacakEcoSunZGriduVolnyRPT), GetType(TlacakBaseEmpty), pAZHlavneAnalytic, GetType(uPanelGrid), False, 10)

        End If
    End Sub




    ''' <summary>
    ''' Naplni default obľúbené
    ''' </summary>
    Public Overridable Sub NaplnDefaultOblubene(Optional force As Boolean = False)

        '' Vzdy naplni prvu zalozku na Mojeoblubene - s neexistujucim indexom
        pridajRiadokOblubene(INT_MojeOblubene, 0, "Moje obľúbené")

    End Sub

    ''' <summary>
    ''' Pridaj riadok do Zoznamu Oblubene
    ''' </summary>
    ''' <param name="lIndex">Hladi nody ktore maju index v Zozname</param>
    ''' <param name="lRodicIndex">Hlada  rodicovsky cisteo podla indexu </param>
    ''' <remarks>pridajRiadokOblubene dohlada prvok v Zozname podla indexu a rodica a pridava uz existujuci objekt</remarks>
    Public Sub pridajRiadokOblubene(ByVal lIndex As Integer, ByVal lRodicIndex As Integer, Optional ByVal NazovGrupy As String = "")

        ' Prekopirujeme prvok Indexu z vsetko zoznamu s nastavenym RodicIndex a len Pridame ho do zoznamu OBLUBENE
        Dim ite = New TlacakForm.TlacakTreeItem

        ' A negative index builds a group header with the given name and image 1, with no lookup.
        If lIndex < 0 Then
            ite = New TlacakForm.TlacakTreeItem
            ite.NodeNazov = NazovGrupy
            ite.Index = lIndex
            ite.RodicIndex = lRodicIndex
            ite.ImageIndex = 1
        Else
            ' When the index is missing from ZoznamVsetky, ite stays the blank item created above.
            If ZoznamVsetky.ContainsKey(lIndex) = True Then ''Dohladame prvok v ZozamVsetko
                ite = ZoznamVsetky(lIndex)
                ite.RodicIndex = lRodicIndex ''Zmenime mu rodica
            End If
        End If

        ' An item whose Index is 0 is not added. The -900 group passes because only zero is
        ' rejected.
        If ite.Index <> 0 Then
            ite.Defaultny = eOblubeneStav.Viditelny
            PridajDoZoznamu(ite, PrvyVzoznameOblubene, OtvorNodeCisloOblubene, ZoznamNodeOblubene, ZoznamOblubene)
        End If


    End Sub

    ''' <summary>
    ''' Builds one entry with ParentIndex equal to its own index. Custom variants later keep that
    ''' value to find their main entry and to decide which node to expand.
    ''' </summary>
    Public Sub pridajRiadok(ByVal lTreeNazov As String,
                            ByVal lOknoNadpis As String,
                            ByVal lIndexReportu As Integer,
                            ByVal lRodicIndex As Integer,
                            ByVal lTypEditor As Type,
                            ByVal lTypGridEditor As Type,
                            ByVal lAkoZapnutGridove As AkoZapnutGridove,
                            ByVal lTypPovolenyPanel As Type,
                            ByVal lParamTlace As Boolean,
                            ByVal ImageIndex As Integer,
                            Optional ByVal lTypParametrov As Type = Nothing,
                            Optional ByVal leTypStav As eTypStav = eTypStav.Nic,
                            Optional ByVal lGridID As String = "")

        Dim ite = New TlacakForm.TlacakTreeItem
        ite.OknoNadpis = lOknoNadpis
        ite.NodeNazov = lTreeNazov
        ite.Index = lIndexReportu
        ite.ParentIndex = lIndexReportu
        ite.RodicIndex = lRodicIndex ''Zmenime mu rodica
        ite.Editor = lTypEditor
        ite.GridEditor = lTypGridEditor
        ite.GridoveParametre = lAkoZapnutGridove
        ite.PovolenyGridPanel = lTypPovolenyPanel
        ite.ParamTlace = lParamTlace
        ite.ImageIndex = ImageIndex
        ite.TypParametrov = lTypParametrov
        ite.TypStav = leTypStav
        ite.GridID = lGridID


        ' Range check, inclusive. For example, 100004 goes only to ZoznamAktualne and never to
        ' ZoznamVsetky. Index 500 goes to ZoznamVsetky, and also to ZoznamAktualne if the panel
        ' checks pass.
        If lIndexReportu >= 100000 And lIndexReportu <= 100100 Then
            ''Rozbalovacia 
            PridajDoZoznamu(ite, 0, OtvorNodeCisloAktualne, ZoznamNodeAktualne, ZoznamAktualne)
        Else
            pridajRiadokDoDictionary(lIndexReportu, ite)
        End If

        ' This runs after the entry is stored, so PridajtZoznamRepX can find it in ZoznamVsetky.
        ' Entries in the 100000–100100 range are not there, so they get no custom variants.
        If ite.TypStav = eTypStav.MaVlastne Then
            NacitajZoZoznamVlastne(ite)
        End If
    End Sub


    Private Sub pridajRiadokDoDictionary(ByVal lIndex As Integer, ByVal ite As TlacakForm.TlacakTreeItem)


        ' Every entry reaches ZoznamVsetky; the checks below decide only whether it also appears
        ' in ZoznamAktualne.
        PridajDoZoznamu(ite, PrvyVzoznameVsetky, OtvorNodeCisloVsetky, ZoznamNodeVsetky, ZoznamVsetky)

        '' Do Aktulnych dame only take ktore mozu byt len aktualne.. 
        If oTlacakParametreEcoSun IsNot Nothing Then
            ' The entry fits when the panel's NahradnyTypPreTlacak equals the allowed type's Name,
            ' or the panel's exact runtime type is the allowed type. A subclass of the allowed
            ' panel type does not match through GetType.
            If (ite.PovolenyGridPanel IsNot Nothing) AndAlso (oTlacakParametreEcoSun.Panel IsNot Nothing) AndAlso (oTlacakParametreEcoSun.Panel.NahradnyTypPreTlacak?.Equals(ite.PovolenyGridPanel.Name) = True _
            OrElse oTlacakParametreEcoSun.Panel.GetType() = ite.PovolenyGridPanel) Then
                Dim pridaj = False
                ' A panel with a GridID accepts only entries with the same GridID
                ' (case-insensitive here). A panel without one accepts every entry that passed the
                ' type check.
                If Not String.IsNullOrEmpty(oTlacakParametreEcoSun.Panel.GridID) Then
                    If oTlacakParametreEcoSun.Panel.GridID = ite.GridID Then
                        pridaj = True
                    End If
                Else
                    pridaj = True
                End If
                If pridaj Then
                    PridajDoZoznamu(ite, PrvyVzoznameAktualne, OtvorNodeCisloAktualne, ZoznamNodeAktualne, ZoznamAktualne)
                End If
            End If
        End If

    End Sub

    Public Sub PridajDoZoznamu(ByVal ite As TlacakForm.TlacakTreeItem, ByRef PrvyVzozname As Integer, ByRef OtvorNode As Integer,
                                   ByRef ZoznamNodes As Dictionary(Of Integer, DevExpress.XtraTreeList.Nodes.TreeListNode),
                                   ByVal ZoznamTreeItems As Dictionary(Of Integer, TlacakForm.TlacakTreeItem))

        ' The list arguments are ByRef, so the caller's fields change. The first-index and expand
        ' markers are updated even when the key turns out to be a duplicate below.
        If PrvyVzozname = -1 Then
            PrvyVzozname = ite.Index
        End If

        ' Example: with KohoChcemRozbalit = 500 and AkuVlastnuZostavu = "X", entry 500 sets
        ' OtvorNode to 500. A later custom entry 501, with ParentIndex 500 and NazovRepxVlastne
        ' "X", then overrides it to 501, because the last match wins.
        If KohoChcemRozbalit > 0 Then
            If ite.Index = KohoChcemRozbalit Then
                OtvorNode = ite.Index
            End If
            If Not AkuVlastnuZostavu.IsEmpty Then
                ''Ak je aku vlastnu zostavu rozbaluj jej parenta 
                If ite.ParentIndex = KohoChcemRozbalit Then
                    ''Kedze VLASTNE ZOSTAVY VZDY ZALOZENE NA TEJ ZALOZKE
                    If ite.NazovRepxVlastne = AkuVlastnuZostavu Then
                        OtvorNode = ite.Index
                    End If

                End If
            End If
        End If


        ' Duplicates are ignored silently, so both dictionaries always hold the same keys.
        If ZoznamNodes.ContainsKey(ite.Index) = False Then
            ZoznamNodes.Add(ite.Index, Nothing)
            ZoznamTreeItems.Add(ite.Index, ite)
        End If
    End Sub

    Private _Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
    Private ReadOnly Property Uow As ObneDor.EcoSun.Data.UnitOfWorkEcoSun
        Get
            ' Created on first use and reused, so deletes and loads in this object share one unit
            ' of work.
            If _Uow Is Nothing Then
                _Uow = New ObneDor.EcoSun.Data.UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
            End If
            Return _Uow
        End Get
    End Property

    Public Sub OdstranVlastne(ByVal ite As TlacakForm.TlacakTreeItem)

        ' Guid.Parse throws FormatException when OidZoznamRepX is not a GUID string, such as for
        ' entries that are not custom variants.
        Dim vs = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ? ", Guid.Parse(ite.OidZoznamRepX))
        Dim t = New XPCollectionSun(Uow, GetType(ObneDor.EcoSun.Data.tZoznamRepX), vs)

        ' Only the first matching row is deleted, and the change is committed at once. The entry
        ' stays in the in-memory dictionaries.
        If t.Count > 0 Then
            t.Object(0).delete()
            Uow.CommitChanges()
        End If
    End Sub


    Public Sub NacitajZoZoznamVlastne(ByVal ite As TlacakForm.TlacakTreeItem)
        ' Selects custom rows for this main entry and this object's upper-cased name. Rows with an
        ' empty user Oid are shared with all users; the rest must belong to the current user.
        Dim vs = DevExpress.Data.Filtering.CriteriaOperator.Parse("Index = ? and TlacakObjekt = ? and ( UizvatelOid = ? or UizvatelOid = ? )", ite.ParentIndex, NazovObjektu.ToUpper(), Guid.Empty, oAplikaciaWin.AplikaciaData.AktualnyUzivatel.Oid)

        Dim t = New XPCollectionSun(Uow, GetType(ObneDor.EcoSun.Data.tZoznamRepX), vs)

        If t.Count > 0 Then

            For Each item As ObneDor.EcoSun.Data.tZoznamRepX In t
                '' Nájdi "pre Vlastne Zoznamy" v Hlavnom Repx-e 
                PridajtZoznamRepX(item, ite.ParentIndex)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Clones the main entry's editor, grid and panel settings into a new child entry under the
    ''' row's NovyIndex. Example: row Index 500, NovyIndex 501 gives entry 501 with RodicIndex 500,
    ''' ParentIndex 500 and TypStav jeVlastny. The presence check uses item.Index but the read uses
    ''' pParentIndex; from NacitajZoZoznamVlastne they are equal because the query filters Index on
    ''' ParentIndex.
    ''' </summary>
    Public Function PridajtZoznamRepX(ByVal item As ObneDor.EcoSun.Data.tZoznamRepX, ByVal pParentIndex As Integer) As TlacakForm.TlacakTreeItem
        Dim Hlavny = New TlacakForm.TlacakTreeItem
        Dim vlastny = New TlacakForm.TlacakTreeItem
        If ZoznamVsetky.ContainsKey(item.Index) = True Then
            Hlavny = ZoznamVsetky(pParentIndex)
            vlastny = New TlacakForm.TlacakTreeItem
            vlastny.OidZoznamRepX = item.Oid.ToString
            vlastny.OknoNadpis = Hlavny.OknoNadpis
            vlastny.NodeNazov = Hlavny.NodeNazov
            vlastny.Index = item.NovyIndex
            vlastny.ParentIndex = pParentIndex
            vlastny.popis = item.Popis
            vlastny.RodicIndex = Hlavny.Index

            vlastny.Editor = Hlavny.Editor
            vlastny.GridEditor = Hlavny.GridEditor
            vlastny.GridoveParametre = Hlavny.GridoveParametre

            vlastny.PovolenyGridPanel = Hlavny.PovolenyGridPanel
            vlastny.ParamTlace = Hlavny.ParamTlace
            vlastny.ImageIndex = Hlavny.ImageIndex
            vlastny.TypParametrov = Hlavny.TypParametrov
            vlastny.TypStav = eTypStav.jeVlastny
            vlastny.GridID = Hlavny.GridID

            vlastny.NazovRepxVlastne = item.Nazov
            vlastny.TypRepx = item.TypRepx

            ' The variant goes through the same path as its main entry, so it reaches
            ' ZoznamAktualne under the same panel and GridID rules. A missing main entry instead
            ' returns the blank item without adding anything.
            pridajRiadokDoDictionary(vlastny.Index, vlastny)
        End If

        Return vlastny
    End Function
End Class


Public Class TlacakParametreEcoSun
    ''' <summary>
    ''' Of these fields, TlacakObjekt reads only Panel; the Boolean flags default to False.
    ''' </summary>
    Public Panel As uPanelGrid
    Public ReadOnlySet As Boolean = False
    Public oAplikaciaWin As AplikaciaWin
    Public BezVsetkychZalozky As Boolean = False
    Public RefreshGridu As Boolean = False

    Public Sub New(lPanel As uPanelGrid, lAplikaciaWin As AplikaciaWin)
        Panel = lPanel
        oAplikaciaWin = lAplikaciaWin
    End Sub
End Class
