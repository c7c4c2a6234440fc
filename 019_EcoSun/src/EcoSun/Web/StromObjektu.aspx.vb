' Builds a read-only tree of the records related to one record, picked by the query parameters Oid
' (a Guid) and Member (a class name in ObneDor.EcoSun.Data). On load, AddNodeParent looks up the
' class and loads the record. It then climbs from the record to its organization and builds that
' organization's whole subtree. Tasks and cases with no organization are handed to
' AddNodeParentUlohy instead. Every node is made by createNodes, which writes Oid, IconName,
' Object, Popis, Notes and Href cells. After each record node is created, zistiStaryFocusedNodu
' focuses it if its Oid is the requested one. The page templates then render those cells through
' GetIconUrl, GetHref, GetPopis, GetNotes and the HtmlRowPrepared handler. The unit of work, node
' key counter and task counters are instance fields shared by all builder methods, so
' AddNodeParent must run first.
Imports DevExpress.Web.ASPxTreeList
Imports DevExpress.Web.ASPxEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Utils
Imports ObneDor.EcoSun.Data
Imports System.Web
Imports System.Web.UI.WebControls
Imports DevExpress.XtraScheduler
Imports System.Drawing
Imports ObneDor.Fw.Data

Namespace EcoSun.Web
Public Class StromObjectu
    Inherits bAspPageDetail
    ''' <summary>
    ''' Created in AddNodeParent and used by every collection query below, so no builder method may
    ''' run before AddNodeParent.
    ''' </summary>
    Private uow As UnitOfWorkEcoSun
    Private _FocusedGuid As Guid
    Private _focusedTyp As Type
    ''' <summary>
    ''' When True, a focused task skips the organization lookup and is shown only through
    ''' AddNodeParentUlohy.
    ''' </summary>
    Private LenUlohy As Boolean = False
    Private lRequestTyp As String
    ''' <summary>
    ''' Kept as the raw query string so GetHref can compare it with each node's Oid cell text.
    ''' </summary>
    Private lRequestGuid As String
    Public Nadips As String = ""
    ''' <summary>
    ''' Left as Nothing so the top-level nodes become tree roots.
    ''' </summary>
    Dim parentForRootNodes As TreeListNode = Nothing
    Public akutalnyNodes As TreeListNode
    Public odkazTreeList1 As ASPxTreeList
    ''' <summary>
    ''' Oid of the node to focus. dajObjektXPO sets it to the loaded record, and Guid.Empty turns
    ''' focusing off in zistiStaryFocusedNodu.
    ''' </summary>
    Public ktoBolFocused As Guid = New Guid
    Public oAplikaciaData As AplikaciaDataEcosun
    Dim VyslednyTypTabulky As Type = Nothing
    Dim myClassInfo As XPClassInfo
    ''' <summary>
    ''' Used both as the assembly name and as the namespace prefix, e.g. Member "tOsoba" looks up
    ''' class "ObneDor.EcoSun.Data.tOsoba".
    ''' </summary>
    Dim myAssemblyStr As String = "ObneDor.EcoSun.Data"

    'zratanie pocitadiel uloh
    Dim PocUlohCelkom As Integer = 0
    Dim PocUlohDokoncenych As Integer = 0
    Dim PocUlohNeDokoncenych As Integer = 0
    ''' <summary>
    ''' Running node key, incremented before each AppendNode, so the first node gets key 1.
    ''' AddNodeParent does not reset it, so keys stay unique while one page instance builds the
    ''' tree.
    ''' </summary>
    Dim keys As Integer = 0
    ''' <summary>
    ''' Icon index for contact-number nodes. AddNodePripady declares a local of the same name, so
    ''' that method does not touch this field.
    ''' </summary>
    Dim lStateImageIndex As Integer = 0

    ''' <summary>
    ''' The obrazok argument is ignored. The icon name comes from the class info, falling back to
    ''' "BO_Note" when there is no class info or no name for it.
    ''' </summary>
    Private Function VratIdObrazku(obrazok As Integer, classInfo As XPClassInfo) As String
        Dim tmpretur = ""
        If (Not classInfo Is Nothing) Then
            tmpretur = AplikaciaData.GetNazovObrazku(classInfo)
        End If
        If (String.IsNullOrEmpty(tmpretur)) Then tmpretur = "BO_Note"
        Return tmpretur
    End Function

    ''' <param name="sender">objekt volajuci udalost</param>
    ''' <param name="e">parametre udalosti</param>
    Private Sub StromObjectu_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Dim lRequesObjektXPO As XPObject
        Dim lFocusedGuid As Guid
        lRequestGuid = Request.Params("Oid")
        lRequestTyp = Request.Params("Member")
        If (Not lRequestTyp Is Nothing) Then
            lFocusedGuid = Guid.Parse(lRequestGuid)
            _FocusedGuid = lFocusedGuid

            AddNodeParent()
        End If
    End Sub
    ''' <summary>
    ''' Requires _focusedTyp and _FocusedGuid from AddNodeParent. As a side effect it points
    ''' ktoBolFocused at the loaded record. Reading .Oid throws if no record matches the key.
    ''' </summary>
    Private Function dajObjektXPO() As XPObjectObneDor
        dajObjektXPO = Nothing
        dajObjektXPO = uow.GetObjectByKey(_focusedTyp, _FocusedGuid)
        ktoBolFocused = dajObjektXPO.Oid
    End Function
    ''' <summary>
    ''' Vytvorenie prveho uzla
    ''' </summary>
    Private Sub AddNodeParent()
        Dim lorganizacia As tOrganizacia
        oAplikaciaData = SessionEcoSun.Aktualna.AplikaciaData
        uow = New UnitOfWorkEcoSun(oAplikaciaData)
        ' Resolves the Member class name to XPO class info, which sets _focusedTyp and so which
        ' branch below runs.
        myClassInfo = uow.GetClassInfo(myAssemblyStr, myAssemblyStr & "." & lRequestTyp)
        Dim nazovtab As String = myClassInfo.ClassType.Name
        AplikaciaData.NazovTabulkyXPClassInfo(eTypSlova.Sin, myClassInfo, nazovtab)

        _focusedTyp = myClassInfo.ClassType
        ' Only seeds the focus target when none is set yet, so an earlier focus value is kept.
        If ktoBolFocused.Equals(Guid.Empty) Then ktoBolFocused = _FocusedGuid
        PocUlohCelkom = 0
        PocUlohDokoncenych = 0
        PocUlohNeDokoncenych = 0
        Dim litem As XPObjectObneDor
        lorganizacia = Nothing
        ' Clears the tree first so a rebuild does not append a second copy of the nodes.
        ASPxTreeList1.ClearNodes()

        'prva uroven podľa ID
        If _focusedTyp.Equals(GetType(tPrevadzka)) Then
            Dim lprevadzka As tPrevadzka = dajObjektXPO()
            lorganizacia = lprevadzka.Organizacia
            Nadips = "prevádzke " & lprevadzka.Nazov
        ElseIf _focusedTyp.Equals(GetType(tOrganizacia)) Then
            lorganizacia = dajObjektXPO()
            Nadips = SessionEcoSun.Aktualna.DajTextPravnik("organizácii ", "klientovi ") & lorganizacia.Nazov
        ElseIf _focusedTyp.Equals(GetType(tOsoba)) Then
            Dim lOsoba As tOsoba = dajObjektXPO()
            ' A person or device with neither an organization nor a branch leaves lorganizacia
            ' Nothing, so only the label is set and no tree is built.
            If (Not lOsoba.Organizacia Is Nothing) Then
                lorganizacia = lOsoba.Organizacia
            ElseIf (Not lOsoba.Prevadzka Is Nothing) Then
                lorganizacia = lOsoba.Prevadzka.Organizacia
            End If
            Nadips = "osobe " & CType(dajObjektXPO(), tOsoba).CeleMeno
        ElseIf _focusedTyp.Equals(GetType(tPripad)) Then
            ' Lookup order for a case: its own organization, then its branch's organization, then
            ' its person's organization, then the person's branch's organization.
            Dim lPripad As tPripad = dajObjektXPO()
            If (Not lPripad.Organizacia Is Nothing) Then
                lorganizacia = lPripad.Organizacia
            ElseIf (Not lPripad.Prevadzka Is Nothing) Then
                lorganizacia = lPripad.Prevadzka.Organizacia
            ElseIf (Not lPripad.Osoba Is Nothing) Then
                If (Not lPripad.Osoba.Organizacia Is Nothing) Then
                    lorganizacia = lPripad.Osoba.Organizacia
                ElseIf (Not lPripad.Osoba.Prevadzka Is Nothing) Then
                    lorganizacia = lPripad.Osoba.Prevadzka.Organizacia
                End If
            End If
            ' A case that reaches no organization is shown as a tree rooted at the case itself.
            If lorganizacia Is Nothing Then
                AddNodeParentUlohy()
            End If
            Nadips = SessionEcoSun.Aktualna.DajTextPravnik("prípadu ", "spisu ") & CType(dajObjektXPO(), tPripad).Popis

        ElseIf _focusedTyp.Equals(GetType(tZariadenie)) Then
            Dim lzariadenie As tZariadenie = dajObjektXPO()
            If (Not lzariadenie.Organizacia Is Nothing) Then
                lorganizacia = lzariadenie.Organizacia
            ElseIf (Not lzariadenie.Prevadzka Is Nothing) Then
                lorganizacia = lzariadenie.Prevadzka.Organizacia
            End If
            Nadips = "zariadeniu " & lzariadenie.CelyNazov
        ElseIf _focusedTyp.Equals(GetType(tUloha)) Then
            ' A task with an organization gets the full organization tree. Otherwise
            ' AddNodeParentUlohy builds the tree from its case or its task group.
            If LenUlohy Then
                AddNodeParentUlohy()
            Else
                lorganizacia = Nothing
                If Not (CType(dajObjektXPO(), tUloha).Organizacia Is Nothing) Then
                    lorganizacia = CType(dajObjektXPO(), tUloha).Organizacia
                Else
                    AddNodeParentUlohy()
                End If
            End If
            Dim luloha As tUloha = CType(dajObjektXPO(), tUloha)

            ' Uloha = False marks an activity record, which is labeled with LogStringAktivita
            ' rather than LogString.
            If luloha.Uloha = False Then
                Nadips = "úlohe " & luloha.LogStringAktivita()
            Else
                Nadips = "úlohe " & luloha.LogString
            End If

        End If
        ' Builds the organization subtree. For a task or case handled by AddNodeParentUlohy this
        ' is skipped, because lorganizacia is still Nothing there.
        If Not lorganizacia Is Nothing Then
            Me.AddNodeOrganizacia(parentForRootNodes, lorganizacia)
        End If

        ' All nodes are expanded so the focused node is visible wherever it sits in the tree.
        ASPxTreeList1.ExpandAll()

        Dim zistiStaryFocusedNodu As Boolean

        zistiStaryFocusedNodu = True

        bASPxLabel1.Text = "Strom k " & Nadips
    End Sub

    ''' <summary>
    ''' pred prvym uzlom  sub uloha
    ''' </summary>
    Private Sub AddNodeParentUlohy()
        Dim lpripad As tPripad = Nothing
        If (_focusedTyp.Equals(GetType(tUloha))) Then
            Dim lcurrentObject As tUloha = dajObjektXPO()
            Dim lSpolocnaUloha As tUloha

            lpripad = lcurrentObject.Pripad
            ' A task without a case is shown through its top-level ancestor. The tree lists that
            ' ancestor and the other top-level tasks sharing the same SpolocnaUloha.
            If (lpripad Is Nothing) Then
                lSpolocnaUloha = lcurrentObject
                If (Not lcurrentObject.NadUloha Is Nothing) Then
                    lSpolocnaUloha = najdiNadriadenuUlohu(lcurrentObject)
                End If

                ' The first parameter matches the ancestor itself. The second matches the
                ' top-level tasks of its SpolocnaUloha group.
                Dim criteria As CriteriaOperator = CriteriaOperator.Parse("Oid = ? or ( SpolocnaUloha = ? and isnull(NadUloha) )", lSpolocnaUloha, lSpolocnaUloha.SpolocnaUloha)
                AddNodePrilohy(parentForRootNodes, CriteriaOperator.Parse("Pripad = ?", lpripad))
                ' podulohy False means the tasks hang directly at the root without an "Úlohy"
                ' group node.
                AddNodeUlohy(parentForRootNodes, criteria, False, False)
            End If
            Nadips = "úlohy " & CType(lcurrentObject, tUloha).Zadanie
        ElseIf (_focusedTyp.Equals(GetType(tPripad))) Then
            lpripad = dajObjektXPO()
            Nadips = SessionEcoSun.Aktualna.DajTextPravnik("prípadu ", "spisu ") & CType(lpripad, tPripad).Popis
        End If
        ' A task with a case, or a focused case, is shown as the subtree of that single case.
        If Not lpripad Is Nothing Then
            Dim lcriteria1 As CriteriaOperator = CriteriaOperator.Parse("Oid = ? ", lpripad)
            AddNodePripady(parentForRootNodes, lcriteria1)
        End If
        bASPxLabel1.Text = "Strom k " & Nadips
    End Sub
    ''' <summary>
    ''' Walks NadUloha links up to the top, e.g. task C with parent B whose parent is A returns A. A
    ''' task with no parent returns itself.
    ''' </summary>
    Private Function najdiNadriadenuUlohu(ByVal luloha As tUloha) As tUloha
        najdiNadriadenuUlohu = luloha
        If Not luloha.NadUloha Is Nothing Then
            najdiNadriadenuUlohu = uow.GetLoadedObjectByKey(Of tUloha)(luloha.NadUloha.Oid)
            If Not najdiNadriadenuUlohu.NadUloha Is Nothing Then
                najdiNadriadenuUlohu = Me.najdiNadriadenuUlohu(najdiNadriadenuUlohu)
            End If
        End If

    End Function
    ''' <summary>
    ''' create nodes
    ''' </summary>
    Private Function createNodes(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal obrazok As Integer, _
                                 ByVal parentNode As TreeListNode, ByVal objekt As XPObjectObneDor, ByVal classinfosObje As XPClassInfo) As TreeListNode
        Dim newNode As TreeListNode
        Dim lidObrazku As String
        keys += 1
        newNode = ASPxTreeList1.AppendNode(keys, parentNode)
        lidObrazku = ""
        Dim lhrefpole As String = ""
        Dim classInfo As XPClassInfo = Nothing
        If Not classinfosObje Is Nothing Then
            classInfo = classinfosObje
        ElseIf Not (objekt Is Nothing) Then
            classInfo = objekt.ClassInfo
        End If
        ' -1 takes the icon from the class info, preferring classinfosObje over the record's own.
        ' Any other value uses the fixed table in caseIdObrazku.
        If obrazok = -1 Then
            lidObrazku = VratIdObrazku(obrazok, classInfo)
        Else
            lidObrazku = caseIdObrazku(obrazok)
        End If

        If Not (objekt Is Nothing) Then
            classInfo = objekt.ClassInfo
            Dim ltabulkaEDIT As String = AplikaciaData.GetAspEditPage(classInfo)
            If Not (String.IsNullOrEmpty(ltabulkaEDIT)) Then
                ' Href is set only for records whose class has an edit page, e.g.
                ' "<page>?Oid=<guid>". Nodes without one render as plain text in GetHref.
                lhrefpole = String.Format("{0}?Oid={1}", ltabulkaEDIT.Trim(), objekt.Oid)
            End If
            newNode("Oid") = objekt.Oid.ToString
        End If
        newNode("IconName") = lidObrazku
        ' Empty texts leave the cell Nothing. For Notes this matters, because HtmlRowPrepared
        ' hides the preview row when Notes is Nothing.
        If Not String.IsNullOrEmpty(text1) Then
            newNode("Object") = text1.Trim()
        End If
        If Not String.IsNullOrEmpty(text2) Then
            newNode("Popis") = text2.Trim()
        End If
        newNode("Href") = lhrefpole
        If Not String.IsNullOrEmpty(text3) Then
            newNode("Notes") = text3.Trim()
        End If
        Return newNode
    End Function
    ''' <summary>
    ''' Maps the fixed icon indexes used by the builders to image names. Contact numbers use 4 and
    ''' 11, case types use 5 to 7, and activities use 10. Any other index yields "BO_Note".
    ''' </summary>
    Private Function caseIdObrazku(ByVal idObrazku As Integer) As String
        Dim lidObrazku = ""
        Select Case idObrazku
            Case 4
                lidObrazku = "Telephone"
            Case 11
                lidObrazku = "Mail1"
            Case 7
                lidObrazku = "BO_servis"
            Case 6
                lidObrazku = "BO_Lead"
            Case 5
                lidObrazku = "Projekt"
            Case 10
                lidObrazku = "document_text-ok"
            Case 8
                lidObrazku = "BO_Task"
            Case Else
                lidObrazku = "BO_Note"
        End Select
        Return lidObrazku
    End Function

    Public Function GetIconUrl(ByVal container As TreeListDataCellTemplateContainer) As String
        ' E.g. IconName "BO_Task" gives "~/Images/BO_Task.png".
        Return String.Format("~/Images/{0}.png", container.GetValue("IconName"))
    End Function
    Public Function GetPopis(ByVal container As TreeListDataCellTemplateContainer) As String
        ' String.Format turns a missing Popis into an empty string before trimming and encoding.
        Return HttpUtility.HtmlEncode(String.Format("{0}", container.GetValue("Popis")).Trim)
    End Function

    ''' <summary>
    ''' Nodes with an Href render as a link that opens the edit form through the client function
    ''' OpenWindowForm. The row of the requested record gets a highlight style.
    ''' </summary>
    Public Function GetHref(ByVal container As TreeListDataCellTemplateContainer) As String
        Dim lvysledok As String = ""
        lvysledok = container.GetValue("Href")
        Dim lstringstyle As String
        If Not String.IsNullOrEmpty(lvysledok) Then
            lstringstyle = ""
            ' Oid is always set when Href is, because createNodes writes both from the same
            ' record. The match is a plain string comparison with the raw query parameter.
            If container.GetValue("Oid").Equals(Me.lRequestGuid) Then lstringstyle = "style=""background-color: #CCFFFF"""
            Return String.Format("<a href='javascript:OpenWindowForm(""{0}"");'{2}>{1}</a>", container.GetValue("Href"), HttpUtility.HtmlEncode(String.Format("{0}", container.Text)), lstringstyle).Trim

        Else
            ' Group nodes and records without an edit page show only their encoded text.
            Return HttpUtility.HtmlEncode(String.Format("{0}", container.Text).Trim)
        End If

    End Function

    Protected Sub ASPxTreeList1_HtmlRowPrepared(sender As Object, e As TreeListHtmlRowEventArgs) Handles ASPxTreeList1.HtmlRowPrepared
        'zobrazuje poznamky pod nazvom pripadu alebo ulohy

        If e.RowKind = TreeListRowKind.Preview Then
            ' Notes is filled only from the text3 argument of createNodes, which is the case date,
            ' the activity description or the task description.
            Dim ltext As String = CType(e.GetValue("Notes"), String)
            If ltext Is Nothing Then
                ' Rows without notes hide their preview row so no empty line appears under the
                ' node.
                e.Row.Style("display") = "none"
            Else
                Dim div = New bASPxLabel
                div.Text = ltext.ToString()
                div.ForeColor = Color.Gray
                ' The gray label goes into the preview template control with ID "DIV".
                ASPxTreeList1.FindPreviewTemplateControl(e.NodeKey, "DIV").Controls.Add(div)
            End If
        End If
    End Sub
    Public Function GetNotes(ByVal container As TreeListDataCellTemplateContainer) As String
        Return HttpUtility.HtmlEncode(String.Format("{0}", container.GetValue("Notes")).Trim)
    End Function

    ''' <summary>
    ''' Vytvorenie pod uzla organizacie
    ''' </summary>
    ''' <param name="parentForRootNodes">uzol v strome</param>
    ''' <param name="lorganizacia"> nacitavama organizacia</param>
    Private Sub AddNodeOrganizacia(ByVal parentForRootNodes As TreeListNode, ByVal lorganizacia As tOrganizacia)
        Dim rootOrganizacia As TreeListNode

        rootOrganizacia = createNodes(lorganizacia.Nazov, GetAdresu(lorganizacia.PostovaAdresa), "", -1, parentForRootNodes, lorganizacia, Nothing)

        zistiStaryFocusedNodu(lorganizacia, rootOrganizacia, ktoBolFocused, ASPxTreeList1)

        Me.AddNodeAdresy(rootOrganizacia, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))
        Me.AddNodeKontaktCisla(rootOrganizacia, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))
        Me.AddNodePrevadzky(rootOrganizacia, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))
        Me.AddNodeOsoby(rootOrganizacia, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))
        Me.AddNodePripady(rootOrganizacia, CriteriaOperator.Parse("Organizacia = ? and isnull(Zariadenie) and isnull(Pripad)", lorganizacia))
        Me.AddNodeUlohy(rootOrganizacia, CriteriaOperator.Parse("Organizacia = ? and isnull(Pripad) and isnull(Zariadenie) and isnull(NadUloha)", lorganizacia), True)
        Me.AddNodeZariadenia(rootOrganizacia, CriteriaOperator.Parse("Organizacia = ? and isnull(Prevadzka)", lorganizacia))
        Me.AddNodePrilohy(rootOrganizacia, CriteriaOperator.Parse("Organizacia = ?", lorganizacia))

    End Sub

    ''' <summary>
    ''' **********************************vyhladavanie uzla v TREE**************************************************************************
    ''' </summary>
    Private Sub AddNodePrevadzky(ByVal rootNode As TreeListNode, ByVal lCriteriaOperatorParse As CriteriaOperator)
        Dim itemePrevadzky As XPCollectionSun
        itemePrevadzky = New XPCollectionSun(uow, GetType(tPrevadzka), lCriteriaOperatorParse)
        If Not (itemePrevadzky Is Nothing) Then
            Dim rootNodeItem As TreeListNode
            Dim parentItemy As TreeListNode


            If itemePrevadzky.Count > 1 Then
                parentItemy = createNodes("Prevádzky", "", "", -1, rootNode, Nothing, dajClasinfo(GetType(tPrevadzka)))
            Else
                parentItemy = rootNode
            End If

            For Each itemPrevadzky As tPrevadzka In itemePrevadzky


                rootNodeItem = createNodes(itemPrevadzky.Nazov, GetAdresu(itemPrevadzky.PostovaAdresa), "", -1, parentItemy, itemPrevadzky, Nothing)

                zistiStaryFocusedNodu(itemPrevadzky, rootNodeItem, ktoBolFocused, ASPxTreeList1)

                ' Each branch gets its own addresses, contact numbers, persons, devices and
                ' attachments.
                Me.AddNodeAdresy(rootNodeItem, CriteriaOperator.Parse("Prevadzka = ?", itemPrevadzky))
                Me.AddNodeKontaktCisla(rootNodeItem, CriteriaOperator.Parse("Prevadzka = ?", itemPrevadzky))
                Me.AddNodeOsoby(rootNodeItem, CriteriaOperator.Parse("Prevadzka = ?", itemPrevadzky))
                Me.AddNodeZariadenia(rootNodeItem, CriteriaOperator.Parse("Prevadzka = ? ", itemPrevadzky))
                Me.AddNodePrilohy(rootNodeItem, CriteriaOperator.Parse("Prevadzka = ?", itemPrevadzky))
            Next
        End If
    End Sub


    ''' <summary>
    ''' **********************************vyhladavanie uzla v TREE**************************************************************************
    ''' </summary>
    Private Sub AddNodeOsoby(ByVal rootNode As TreeListNode, ByVal lCriteriaOperatorParse As CriteriaOperator)

        Dim itemeOsoby As XPCollectionSun
        itemeOsoby = New XPCollectionSun(uow, GetType(tOsoba), lCriteriaOperatorParse)
        If Not (itemeOsoby Is Nothing) Then
            Dim rootNodeItem As TreeListNode
            Dim parentItemy As TreeListNode


            If itemeOsoby.Count > 1 Then
                parentItemy = createNodes("Osoby", "", "", -1, rootNode, Nothing, dajClasinfo(GetType(tOsoba)))
            Else
                parentItemy = rootNode
            End If

            For Each itemOsoby As tOsoba In itemeOsoby

                rootNodeItem = createNodes(itemOsoby.CeleMeno, GetAdresu(itemOsoby.PostovaAdresa), "", -1, parentItemy, itemOsoby, Nothing)

                zistiStaryFocusedNodu(itemOsoby, rootNodeItem, ktoBolFocused, ASPxTreeList1)

                Me.AddNodeAdresy(rootNodeItem, CriteriaOperator.Parse("Osoba = ?", itemOsoby))
                Me.AddNodeKontaktCisla(rootNodeItem, CriteriaOperator.Parse("Osoba = ?", itemOsoby))
                Me.AddNodePrilohy(rootNodeItem, CriteriaOperator.Parse("Osoba = ?", itemOsoby))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Returns an empty string when there is no address, so createNodes leaves the Popis cell
    ''' unset.
    ''' </summary>
    Private Shared Function GetAdresu(ByVal itemadresy As tAdresa) As String
        GetAdresu = ""
        If Not (itemadresy Is Nothing) Then
            GetAdresu = itemadresy.CelaAdresa
        End If
    End Function
    ''' <summary>
    ''' Builds a single ascending sort on the given property name.
    ''' </summary>
    Public Shared Function TriedenieKolekcie(ByVal PropertyName As String) As DevExpress.Xpo.SortingCollection
        TriedenieKolekcie = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty(PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending)})
    End Function
    ''' <summary>
    ''' Contact numbers are sorted by type ID. They never get a group node, because both branches
    ''' below attach to rootNode.
    ''' </summary>
    Private Sub AddNodeKontaktCisla(ByVal rootNode As TreeListNode, ByVal lCriteriaOperatorParse As CriteriaOperator)

        Dim itemeoanbk As XPCollectionSun
        itemeoanbk = New XPCollectionSun(uow, GetType(tKomunikacneCislo), lCriteriaOperatorParse)
        itemeoanbk.Sorting = TriedenieKolekcie(tKomunikacneCislo.Fields.TypCisla.TypID.PropertyName)
        If Not (itemeoanbk Is Nothing) Then
            Dim rootNodeItem As TreeListNode
            Dim parentItemy As TreeListNode
            Dim lobrazok As Integer
            If itemeoanbk.Count > 1 Then
                parentItemy = rootNode
            Else
                parentItemy = rootNode
            End If
            For Each itemoanbk As tKomunikacneCislo In itemeoanbk
                ' Type ID 4 takes icon index 11 ("Mail1"). Every other type takes index 4
                ' ("Telephone").
                If itemoanbk.TypCisla.TypID = 4 Then
                    lStateImageIndex = 11
                Else
                    lStateImageIndex = 4
                End If
                rootNodeItem = createNodes(itemoanbk.Cislo, itemoanbk.Popis, "", lStateImageIndex, parentItemy, itemoanbk, Nothing)

                zistiStaryFocusedNodu(itemoanbk, rootNodeItem, ktoBolFocused, ASPxTreeList1)

            Next
        End If

    End Sub
    ''' <summary>
    ''' Each device gets its cases, the tasks not tied to a case, and its attachments. The focus
    ''' check runs after its children are added, which does not change which node ends up focused.
    ''' </summary>
    Private Sub AddNodeZariadenia(ByVal rootNode As TreeListNode, ByVal lCriteriaOperatorParse As CriteriaOperator)

        Dim itemeZariadenia As XPCollectionSun
        itemeZariadenia = New XPCollectionSun(uow, GetType(tZariadenie), lCriteriaOperatorParse)
        If Not (itemeZariadenia Is Nothing) Then
            Dim rootNodeItem As TreeListNode
            Dim parentItemy As TreeListNode

            If itemeZariadenia.Count > 1 Then
                parentItemy = createNodes("Zariadenia", "", "", -1, rootNode, Nothing, dajClasinfo(GetType(tZariadenie)))
            Else
                parentItemy = rootNode
            End If

            For Each itemZariadenia As tZariadenie In itemeZariadenia

                rootNodeItem = createNodes(itemZariadenia.Popis, itemZariadenia.CelyNazov, "", -1, parentItemy, itemZariadenia, Nothing)

                Me.AddNodePripady(rootNodeItem, CriteriaOperator.Parse("Zariadenie = ? ", itemZariadenia))
                Me.AddNodeUlohy(rootNodeItem, CriteriaOperator.Parse("Zariadenie = ? and isnull(Pripad)", itemZariadenia), True)
                Me.AddNodePrilohy(rootNodeItem, CriteriaOperator.Parse("Zariadenie = ?", itemZariadenia))

                zistiStaryFocusedNodu(itemZariadenia, rootNodeItem, ktoBolFocused, ASPxTreeList1)

            Next
        End If
    End Sub

    ''' <summary>
    ''' Same grouping rule under an "Adresy" group node. Each address is a leaf labeled with its
    ''' full address text.
    ''' </summary>
    Private Sub AddNodeAdresy(ByVal rootNode As TreeListNode, ByVal lCriteriaOperatorParse As CriteriaOperator)
        Dim itemeAdresy As XPCollectionSun
        itemeAdresy = New XPCollectionSun(uow, GetType(tAdresa), lCriteriaOperatorParse)
        If Not (itemeAdresy Is Nothing) Then
            Dim rootNodeItem As TreeListNode
            Dim parentItemy As TreeListNode

            If itemeAdresy.Count > 1 Then
                parentItemy = createNodes("Adresy", "", "", -1, rootNode, Nothing, dajClasinfo(GetType(tAdresa)))
            Else
                parentItemy = rootNode
            End If
            For Each itemAdresy As tAdresa In itemeAdresy

                rootNodeItem = createNodes(itemAdresy.CelaAdresa, "", "", -1, parentItemy, itemAdresy, Nothing)

                zistiStaryFocusedNodu(itemAdresy, rootNodeItem, ktoBolFocused, ASPxTreeList1)

            Next
        End If
    End Sub

    ''' <summary>
    ''' Attachments are leaves labeled with their file name and grouped under "Prílohy" when there
    ''' is more than one.
    ''' </summary>
    Private Sub AddNodePrilohy(ByVal rootNode As TreeListNode, ByVal lCriteriaOperatorParse As CriteriaOperator)
        Dim itemePrilohy As XPCollectionSun
        itemePrilohy = New XPCollectionSun(uow, GetType(tPriloha), lCriteriaOperatorParse)
        If Not (itemePrilohy Is Nothing) Then
            Dim rootNodeItem As TreeListNode
            Dim parentItemy As TreeListNode

            If itemePrilohy.Count > 1 Then
                parentItemy = createNodes("Prílohy", "", "", -1, rootNode, Nothing, dajClasinfo(GetType(tPriloha)))
            Else
                parentItemy = rootNode
            End If
            For Each itemPriloha As tPriloha In itemePrilohy

                rootNodeItem = createNodes(itemPriloha.NazovSuboru, "", "", -1, parentItemy, itemPriloha, Nothing)
                zistiStaryFocusedNodu(itemPriloha, rootNodeItem, ktoBolFocused, ASPxTreeList1)

            Next
        End If
    End Sub
    ''' <summary>
    ''' **********************************vyhladavanie uzla v TREE**************************************************************************
    ''' </summary>
    ''' <param name="rootNode">uzol v strome</param>
    ''' <param name="lCriteriaOperatorParse">filter pre vybrany objekt</param>
    Private Sub AddNodeUlohy(ByVal rootNode As TreeListNode, ByVal lCriteriaOperatorParse As CriteriaOperator, ByVal podulohy As Boolean, Optional ByVal zPripadov As Boolean = False)
        Dim itemeUlohy As XPCollectionSun
        itemeUlohy = New XPCollectionSun(uow, GetType(tUloha), lCriteriaOperatorParse)

        Dim lsort As New DevExpress.Xpo.SortingCollection
        ' Sorting by SpolocnaUloha first keeps tasks of one common task adjacent, which the
        ' grouping below relies on. E.g. A1(S1), A2(S1), B1(S2) give one S1 node with A1 and A2
        ' and one S2 node with B1. Unsorted S1, S2, S1 would create two S1 nodes.
        If Not zPripadov Then lsort.Add(New DevExpress.Xpo.SortProperty("SpolocnaUloha", DevExpress.Xpo.DB.SortingDirection.Ascending))
        lsort.Add(New DevExpress.Xpo.SortProperty(tUloha.Fields.Poradie.PropertyName, DevExpress.Xpo.DB.SortingDirection.Ascending))

        itemeUlohy.Sorting = lsort
        If Not (itemeUlohy Is Nothing) Then
            Dim rootNodeItem As TreeListNode
            Dim parentItemy As TreeListNode
            Dim rootNodeItemAktivita As TreeListNode
            Dim rootNodeItemSpolocnaUloha As TreeListNode
            If podulohy = True Then
                If itemeUlohy.Count > 1 Then
                    parentItemy = createNodes("Úlohy", "", "", -1, rootNode, Nothing, dajClasinfo(GetType(tUloha)))
                Else
                    parentItemy = rootNode
                End If
            Else
                parentItemy = rootNode
            End If
            Dim losobaNeUloha As System.Web.UI.WebControls.Image = Nothing
            Dim spolocnaUloha As tUloha = Nothing
            ' The current group node carries over between iterations and changes only when a task
            ' with a different common task appears.
            rootNodeItemSpolocnaUloha = parentItemy

            For Each itemUloha As tUloha In itemeUlohy

                ' Tasks belonging to a case skip the grouping and go under the current group node.
                If itemUloha.Pripad Is Nothing Then

                    If Not (itemUloha.SpolocnaUloha Is Nothing) Then
                        If Not itemUloha.SpolocnaUloha.Equals(spolocnaUloha) Then
                            If itemUloha.Uloha = False Then
                                rootNodeItemSpolocnaUloha = createNodes(itemUloha.SpolocnaUloha.PopisAktivity, "", "", -1, parentItemy, itemUloha.SpolocnaUloha, Nothing)
                            Else
                                rootNodeItemSpolocnaUloha = createNodes(itemUloha.SpolocnaUloha.Zadanie, "", "", -1, parentItemy, itemUloha.SpolocnaUloha, Nothing)
                            End If
                            spolocnaUloha = itemUloha.SpolocnaUloha
                        End If
                    End If
                End If

                ' Each listed task, including subtasks reached by recursion, adds to the totals
                ' that AddNodeParent reset.
                PocUlohCelkom += 1
                If itemUloha.Dokoncene = True Then
                    PocUlohDokoncenych += 1
                Else
                    PocUlohNeDokoncenych += 1
                End If

                ' Activities use icon 10, their Datum and PopisAktivity. Tasks use the class icon,
                ' their Termin and PopisUlohy.
                If itemUloha.Uloha = False Then
                    rootNodeItem = createNodes(itemUloha.LogStringAktivita, itemUloha.Datum.ToShortDateString, itemUloha.PopisAktivity, 10, rootNodeItemSpolocnaUloha, itemUloha, Nothing)
                Else
                    rootNodeItem = createNodes(itemUloha.LogString, itemUloha.Termin.ToShortDateString, itemUloha.PopisUlohy, -1, rootNodeItemSpolocnaUloha, itemUloha, Nothing)
                End If
                zistiStaryFocusedNodu(itemUloha, rootNodeItem, ktoBolFocused, ASPxTreeList1)

                ' A completed task gets a child node for its Aktivita record, built like an
                ' activity node.
                If (itemUloha.Uloha() = True) Then
                    If (itemUloha.Dokoncene()) Then
                        rootNodeItemAktivita = createNodes(itemUloha.LogStringAktivita, itemUloha.Datum.ToShortDateString, itemUloha.PopisAktivity, 10, rootNodeItem, itemUloha.Aktivita, Nothing)
                    End If
                End If
                Me.AddNodePrilohy(rootNodeItem, CriteriaOperator.Parse("Uloha = ?", itemUloha))
                ' Recurses into direct subtasks with no group node. Recursion stops at tasks that
                ' have no subtasks.
                Me.AddNodeUlohy(rootNodeItem, CriteriaOperator.Parse("NadUloha = ? ", itemUloha), False)
            Next
        End If
    End Sub

    ''' <summary>
    ''' E.g. GetType(tOsoba) looks up "ObneDor.EcoSun.Data.tOsoba". The group nodes use this class
    ''' info to get the type's icon.
    ''' </summary>
    Private Function dajClasinfo(ByVal ltyp As Type) As XPClassInfo
        Return uow.GetClassInfo(myAssemblyStr, myAssemblyStr & "." & ltyp.Name)

    End Function


    ''' <param name="rootNode">aktualny uzol v strome</param>
    ''' <param name="lCriteriaOperatorParse">aplikovaný kriteriálny jazyk</param>
    ''' <param name="podpripady">boolean  príznak či  bude dobieraný aj riadok pripadu, alebo iba podpripady</param>
    Private Sub AddNodePripady(ByVal rootNode As TreeListNode, ByVal lCriteriaOperatorParse As CriteriaOperator, Optional ByVal podpripady As Boolean = False)
        Dim itemePripady As XPCollectionSun
        itemePripady = New XPCollectionSun(uow, GetType(tPripad), lCriteriaOperatorParse)
        itemePripady.Sorting = TriedenieKolekcie(tPripad.Fields.Datum.PropertyName)
        If Not (itemePripady Is Nothing) Then
            Dim rootNodeItem As TreeListNode
            Dim parentItemy As TreeListNode
            If (podpripady = False) Then
                If itemePripady.Count > 1 Then
                    parentItemy = createNodes(SessionEcoSun.Aktualna.DajTextPravnik("Prípady", ObneDor.EcoSun.Data.Konstanty.STR_Spisy), "", "", -1, rootNode, Nothing, dajClasinfo(GetType(tPripad)))
                Else
                    parentItemy = rootNode
                End If
            Else
                parentItemy = rootNode
            End If
            Dim typPripadu As String = "Prípad"
            ' Starts at 5 ("Projekt"). A Typ outside the three listed values keeps the index left
            ' by the previous case.
            Dim lStateImageIndex As Integer = 5
            For Each itemPripad As tPripad In itemePripady
                Select Case itemPripad.Typ
                    Case eTypPripadu.Servis
                        typPripadu = "Servis"
                        lStateImageIndex = 7
                    Case eTypPripadu.Obchod
                        typPripadu = "Obchod"
                        lStateImageIndex = 6
                    Case eTypPripadu.Projekt
                        typPripadu = "Projekt"
                        lStateImageIndex = 5
                End Select
                ' The case date goes to Notes, so it shows in the preview row under the case.
                rootNodeItem = createNodes(itemPripad.Popis, "", itemPripad.Datum.ToShortDateString, lStateImageIndex, parentItemy, itemPripad, Nothing)

                zistiStaryFocusedNodu(itemPripad, rootNodeItem, ktoBolFocused, ASPxTreeList1)
                ' Adds the case's top-level tasks sorted only by Poradie, then its subcases
                ' recursively, then its attachments.
                Me.AddNodeUlohy(rootNodeItem, CriteriaOperator.Parse("Pripad = ? and isnull(NadUloha)", itemPripad), True, True)
                Me.AddNodePripady(rootNodeItem, CriteriaOperator.Parse("Pripad = ?", itemPripad), True)
                Me.AddNodePrilohy(rootNodeItem, CriteriaOperator.Parse("Pripad = ?", itemPripad))
            Next
        End If
    End Sub
    ''' <summary>
    ''' Focuses rootNode1 when the record's Oid equals lKtoBolFocused. Guid.Empty or a Nothing
    ''' record leaves focus unchanged. The tree argument is not used.
    ''' </summary>
    Public Shared Sub zistiStaryFocusedNodu(ByVal itemXpObjct As XPObjectObneDor, ByVal rootNode1 As TreeListNode, ByVal lKtoBolFocused As Guid, ByVal lOdkazTreeList1 As ASPxTreeList)
        If Not lKtoBolFocused.Equals(Guid.Empty) And itemXpObjct Is Nothing = False Then
            If lKtoBolFocused.Equals(itemXpObjct.Oid) Then
                rootNode1.Focus()
                itemXpObjct = Nothing
            End If
        End If
    End Sub
End Class
End Namespace
