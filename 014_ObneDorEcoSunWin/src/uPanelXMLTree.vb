' Shows one named branch of an XML settings document as an editable DevExpress tree and writes
' every edit straight back into that document. Either InitPanel overload fills the tree: one takes
' a loaded document, the other loads a file path that ulozxml later saves to. AddNode walks the
' branch recursively. Group elements become bold parent rows. Leaf elements become rows whose Tag
' holds their XmlNode, and the edit handlers rely on that Tag. CustomNodeCellEdit gives each cell
' an editor with a numeric code in its Tag, and the button and validation handlers branch on that
' code. With Option Compare Text, every "=" string test below, such as "List", "Enum" or "Popis",
' ignores case.
Option Compare Text
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraBars
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTreeList.Columns
Imports DevExpress.XtraTreeList.Nodes
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList.Data
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils.Extensions
Imports ObneDor.Fw.Win.uPanelTreeStlpce
Imports System.Xml
Imports System.Windows.Forms
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Public Class uPanelXMLTree
    Inherits uPanelFreeTree
    ''' <summary>
    ''' When True, all edit handlers return before touching the tree or the XML.
    ''' </summary>
    Public jezamknuty As Boolean = False
    Public Nadpis As String = String.Empty
    ''' <summary>
    ''' Name of the element searched for among the root's children; it becomes the displayed branch.
    ''' </summary>
    Dim CoChcem As String
    ''' <summary>
    ''' Nesting depth counter; AddNode raises it on entry and lowers it after each recursive call
    ''' returns.
    ''' </summary>
    Dim uroven As Integer = 0
    ''' <summary>
    ''' Document edited in place: leaf rows hold references to its nodes, so edits change it
    ''' directly.
    ''' </summary>
    Dim xmldoc As xml.XmlDocument
    Dim oZoznamComba As ZoznamComba
    Dim xmlFIle As String
    ''' <summary>
    ''' Set to True to stop the file-based NaplnTree from warning when the branch is missing.
    ''' </summary>
    Public nehlas As Boolean
    ''' <summary>
    ''' Set by every edit that reaches the XML and cleared only by ulozxml.
    ''' </summary>
    Public trebaUkladat As Boolean = False
    ''' <summary>
    ''' Supplies the value list that zadajAtribDefault offers for Enum-typed elements.
    ''' </summary>
    Public oImportXLSObject As ImportXLSObject
    ''' <summary>
    ''' Workbook whose sheet names are offered when editing the "List" element.
    ''' </summary>
    Public lXLSFileName As String
    ''' <summary>
    ''' HlavnyTreeList must be assigned before NaplnTree, because NajdiVetvu clears its nodes.
    ''' xmlFIle stays unset here, so ulozxml has no path when this overload is used.
    ''' </summary>
    Public Sub InitPanel(lxmldoc As xml.XmlDocument, lZoznamComba As ZoznamComba)
        oZoznamComba = lZoznamComba
        CoChcem = oZoznamComba.IDNazov
        HlavnyTreeList = bTreeList1
        NaplnTree(lxmldoc)
        bTreeList1.ExpandAll()
    End Sub
    ''' <summary>
    ''' Shows the toolbar only when p1 is True.
    ''' </summary>
    Sub schovajToolbar(p1 As Boolean)
        If p1 = False Then
            Me.Bar2.Visible = False
        Else
            Me.Bar2.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Takes the branch name from CoChcem, which InitPanel sets from oZoznamComba.IDNazov.
    ''' NajdiVetvu clears the tree first. A top node with that name is added, and the found branch
    ''' goes under the first node, with AddNode filling its descendants. If no branch is found, the
    ''' tree stays empty apart from the top node and a warning names the document.
    ''' </summary>
    Private Sub NaplnTree(lxmldoc As xml.XmlDocument)
        Dim oTreeViewNode As System.Windows.Forms.TreeNode
        xmldoc = lxmldoc
        Dim oTreeListNode As DevExpress.XtraTreeList.Nodes.TreeListNode

        Dim NazovXmlNodeNode As XmlNode = NajdiVetvu(CoChcem, lxmldoc)
        oTreeViewNode = New System.Windows.Forms.TreeNode(xmldoc.DocumentElement.Name)
        oTreeViewNode.Text = CoChcem
        HlavnyTreeList.Nodes.Add(oTreeViewNode)
        If NazovXmlNodeNode IsNot Nothing Then
            oTreeListNode = Me.bTreeList1.AppendNode(New Object() {NazovXmlNodeNode.Name, String.Empty}, HlavnyTreeList.Nodes(0))
            AddNode(NazovXmlNodeNode, oTreeListNode)
        Else
            ObneDor.Fw.Win.Info.Vystraha(String.Format(My.Resources.Pro_UPanelGridImportXls_NenasielSomVetvu0VSubore1, CoChcem, lxmldoc.Name))
        End If
    End Sub

    ''' <summary>
    ''' Loads the XML from lxmlFIle and remembers the path, so ulozxml saves back to the same file.
    ''' </summary>
    Public Sub InitPanel(lxmlFIle As String, lCoChcem As String, lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
        xmlFIle = lxmlFIle
        CoChcem = lCoChcem
        Me.oAplikaciaWin = lAplikaciaWin
        HlavnyTreeList = bTreeList1
        NaplnTree()
        bTreeList1.ExpandAll()
    End Sub
    ''' <summary>
    ''' Overwrites the file given to the file-based InitPanel with the current in-memory document,
    ''' then clears the dirty flag.
    ''' </summary>
    Sub ulozxml()
        xmldoc.Save(xmlFIle)
        trebaUkladat = False
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Recursively appends one row per child node of inXmlNode under inTreeNode. A child with zero
    ''' or one child node is a leaf: its text, plus the optional Typ, Format, Default and Funkcia
    ''' attributes, fill the row, and the XmlNode is stored as the row's Tag. A child with two or
    ''' more child nodes becomes an untagged group row and is recursed into. For example,
    ''' &lt;Hlavicka&gt;&lt;List&gt;Data&lt;/List&gt;&lt;PrvyRiadokDat&gt;2&lt;/PrvyRiadokDat&gt;&lt;/Hlavicka&gt;
    ''' gives a group row "Hlavicka" with leaves "List" = "Data" and "PrvyRiadokDat" = "2".
    ''' </summary>
    Private Sub AddNode(inXmlNode As XmlNode, inTreeNode As DevExpress.XtraTreeList.Nodes.TreeListNode)

        Dim thisXmlNode As xmlNode
        Dim i As Integer = 0
        Dim bJeMladat As Boolean = False
        Dim NField, value, faka, fformat, fdefault, ffunkcia As String
        Dim nTreeNode As TreeListNode
        Dim id As Integer = -1
        uroven = uroven + 1
        If inXmlNode.HasChildNodes Then
            Dim nodes As xml.XmlNodeList = inXmlNode.ChildNodes
            For i = 0 To nodes.Count - 1

                thisXmlNode = inXmlNode.ChildNodes(i)
                bJeMladat = False
                id += 1
                NField = thisXmlNode.Name
                value = Nothing
                faka = Nothing
                fformat = Nothing
                fdefault = Nothing
                ffunkcia = Nothing
                ' One child usually means a single text node. An element holding exactly one child
                ' element is also treated as a leaf, and its value is the combined text of its
                ' descendants.
                If thisXmlNode.ChildNodes.Count <= 1 Then
                    value = thisXmlNode.InnerText
                    NField = NField
                    bJeMladat = True
                    If thisXmlNode.Attributes.Count > 0 Then
                        If thisXmlNode.Attributes.Count > 0 Then
                            Dim xAtributTyp As XmlAttribute = thisXmlNode.Attributes("Typ")
                            If xAtributTyp IsNot Nothing Then
                                faka = xAtributTyp.Value
                            End If
                            Dim xAtributFormat As XmlAttribute = thisXmlNode.Attributes("Format")
                            If xAtributFormat IsNot Nothing Then
                                fformat = xAtributFormat.Value
                            End If
                            Dim xAtributDefault As XmlAttribute = thisXmlNode.Attributes("Default")
                            If xAtributDefault IsNot Nothing Then
                                fdefault = xAtributDefault.Value
                            End If

                            Dim xAtributFunkcia As XmlAttribute = thisXmlNode.Attributes("Funkcia")
                            If xAtributFunkcia IsNot Nothing Then
                                ffunkcia = xAtributFunkcia.Value
                            End If
                        End If
                    End If
                End If


                If Not bJeMladat Then
                    ' Group rows get no Tag, so editors and handlers can tell them apart from
                    ' leaves by a Nothing Tag.
                    nTreeNode = Me.bTreeList1.AppendNode(New Object() {NField, value, faka, fformat, fdefault, ffunkcia}, inTreeNode)
                    nTreeNode.StateImageIndex = 0
                    AddNode(thisXmlNode, nTreeNode)
                    ' Undoes the increment the recursive call made on entry, so uroven again
                    ' reflects this level.
                    uroven = uroven - 1

                Else
                    ' The third argument becomes the row's Tag. Later edits cast that Tag back to
                    ' XmlNode to write the element text and attributes.
                    nTreeNode = Me.bTreeList1.AppendNode(New Object() {NField, value, faka, fformat, fdefault, ffunkcia}, inTreeNode, thisXmlNode)
                    nTreeNode.StateImageIndex = 0
                End If
            Next i
        Else

        End If
    End Sub
    ''' <summary>
    ''' A missing file only shows a notice and returns, leaving the current tree and document
    ''' untouched because NajdiVetvu is never reached. Load replaces the contents of any existing
    ''' document object.
    ''' </summary>
    Private Sub NaplnTree()
        If xmldoc Is Nothing Then xmldoc = New System.Xml.XmlDocument
        If File.Exists(xmlFIle) = False Then
            ObneDor.Fw.Win.Info.Oznam(My.Resources.Pro_UPanelGridImportXls_NeexistujeSubor, xmlFIle)
            Exit Sub
        End If
        Dim oTreeViewNode As System.Windows.Forms.TreeNode
        xmldoc.Load(xmlFIle)
        Dim oTreeListNode As DevExpress.XtraTreeList.Nodes.TreeListNode

        Dim NazovXmlNodeNode As XmlNode = NajdiVetvu(CoChcem, xmldoc)
        If NazovXmlNodeNode IsNot Nothing Then
            oTreeViewNode = New System.Windows.Forms.TreeNode(xmldoc.DocumentElement.Name)
            oTreeViewNode.Text = CoChcem
            HlavnyTreeList.Nodes.Add(oTreeViewNode)
            oTreeListNode = Me.bTreeList1.AppendNode(New Object() {NazovXmlNodeNode.Name, String.Empty}, HlavnyTreeList.Nodes(0))
            AddNode(NazovXmlNodeNode, oTreeListNode)
        Else
            If Not nehlas Then ObneDor.Fw.Win.Info.Vystraha(String.Format(My.Resources.Pro_UPanelGridImportXls_NenasielSomVetvu0VSubore1, CoChcem, xmlFIle))
            ' Drops the document when the branch is absent, so a later document is created fresh
            ' on the next call.
            If xmldoc IsNot Nothing Then xmldoc = Nothing
            Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' Searches only the direct children of the document's child at index 1. With a leading XML
    ''' declaration that child is the root element, for example &lt;Import&gt; in "&lt;?xml
    ''' ...?&gt;&lt;Import&gt;&lt;Excel/&gt;&lt;/Import&gt;". Names are compared upper-cased, so
    ''' "excel" finds &lt;Excel&gt;, and the first match wins. An empty lCoChcem, or no match,
    ''' returns Nothing. The tree is cleared here as a side effect, before any search.
    ''' </summary>
    Private Function NajdiVetvu(lCoChcem As String, lxmldoc As xml.XmlDocument) As XmlNode
        Me.HlavnyTreeList.Nodes.Clear()
        Dim LevelVetva As XmlNode = lxmldoc.ChildNodes(1)
        Dim VetvaKuKopirovaniu As XmlNode
        Dim elements As XmlNodeList
        Dim nasielSom As Boolean = False
        If LevelVetva.HasChildNodes Then
            elements = LevelVetva.ChildNodes

            For i = 0 To elements.Count - 1
                VetvaKuKopirovaniu = LevelVetva.ChildNodes(i)
                If Not String.IsNullOrEmpty(lCoChcem) Then
                    If VetvaKuKopirovaniu.Name.ToUpper.Equals(lCoChcem.ToUpper) Then
                        LevelVetva = VetvaKuKopirovaniu
                        nasielSom = True
                        Exit For

                    End If
                Else

                End If
            Next
        Else
        End If

        If nasielSom Then
            Return LevelVetva
        Else
            Return Nothing
        End If

    End Function
    ''' <summary>
    ''' Group rows are drawn bold and leaf values in the Popis column dark blue. Handled stays False
    ''' so default drawing uses the changed appearance. Afterwards, if the user setting asks for it,
    ''' every cell's text colour is adjusted against its background.
    ''' </summary>
    Private Sub Treelist1_CustomDrawNodeCell(sender As Object, e As DevExpress.XtraTreeList.CustomDrawNodeCellEventArgs) Handles bTreeList1.CustomDrawNodeCell
        If e.Node.HasChildren Then
            e.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
            e.Handled = False
        Else
            If e.Column.FieldName = "Popis" Then
                e.Appearance.ForeColor = System.Drawing.Color.DarkBlue
                e.Handled = False
            Else
            End If

        End If
        If oAplikaciaData.NastaveniaFw.Uzivatel.GridOdlisitFarby Then e.Appearance.ForeColor = SpolFun.UpravKontrast(e.Appearance.ForeColor, e.Appearance.BackColor, 0)
    End Sub

    ''' <summary>
    ''' Ctrl+Shift+P opens a property form for the tree list.
    ''' </summary>
    Private Sub TileView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles bTreeList1.KeyDown
        If e.Control And e.Shift And e.KeyCode = Keys.P Then
            Dim oPropertyFormSun As ObneDor.Fw.Win.PropertyFormSun = New ObneDor.Fw.Win.PropertyFormSun(oAplikaciaWin, bTreeList1)
            oPropertyFormSun.Show()
        Else
        End If

    End Sub

    ''' <summary>
    ''' Picks an editor per cell and stamps it with a code that later handlers read. Popis on leaf
    ''' rows gets 1 for "List" (sheet picker), 2 for the numeric rows MaxPocetZaznamov and
    ''' PrvyRiadokDat (calculator), and 3 for other leaves (text with button). Group rows get code
    ''' 0, a progress bar. The attribute columns get 10, 20, 30 and 40.
    ''' </summary>
    Private Sub Treelist1_CustomNodeCellEdit(sender As Object, e As DevExpress.XtraTreeList.GetCustomNodeCellEditEventArgs) Handles bTreeList1.CustomNodeCellEdit
        If e.Column.FieldName = "Popis" Then
            If Not e.Node.Tag Is Nothing Then
                If e.Node.GetDisplayText(0) = "List" Then
                    e.RepositoryItem = Me.RepositoryItemButtonEditZosit
                    e.RepositoryItem.Tag = 1

                ElseIf e.Node?.GetDisplayText(0) = "MaxPocetZaznamov" Or e.Node?.GetDisplayText(0) = "PrvyRiadokDat" Then
                    e.RepositoryItem = RepositoryItemCalcEdit1
                    e.RepositoryItem.Tag = 2
                Else
                    e.RepositoryItem = RepositoryItemTextEdit3
                    e.RepositoryItem.Tag = 3
                End If
            Else

                e.RepositoryItem = RepositoryItemProgressBar2
                e.RepositoryItem.Tag = 0
            End If
        ElseIf e.Column.FieldName = "Typ" Then
            e.RepositoryItem = RepositoryItemButtonEditTyp
            e.RepositoryItem.Tag = 10
        ElseIf e.Column.FieldName = "Format" Then
            e.RepositoryItem = RepositoryItemButtonEditFormat
            e.RepositoryItem.Tag = 20
        ElseIf e.Column.FieldName = "Default" Then
            e.RepositoryItem = RepositoryItemButtonEditDefault
            e.RepositoryItem.Tag = 30
        ElseIf e.Column.FieldName = "Funkcia" Then
            e.RepositoryItem = RepositoryItemButtonEditFunkcia
            e.RepositoryItem.Tag = 40

        End If


    End Sub
    ''' <summary>
    ''' Shared end point of the Validating handlers. It puts the value into the focused row's Popis
    ''' cell. For leaf rows it also replaces the element's text and marks the document dirty. The
    ''' code is read through the editor control's Tag, cast to the repository item that carries the
    ''' code set in CustomNodeCellEdit.
    ''' </summary>
    Private Sub ZmeniloHodnotu(sender As Object, ehodnota As String)
        Dim oControl As DevExpress.XtraEditors.BaseControl
        ' A locked panel discards the edit before any cell or XML change.
        If jezamknuty Then Exit Sub
        oControl = CType(sender, DevExpress.XtraEditors.BaseControl)
        If Not oControl.Tag Is Nothing Then

            Dim nodetype As Integer = CType(oControl.Tag, DevExpress.XtraEditors.Repository.RepositoryItem).Tag

            If nodetype >= 1 Or nodetype <= 3 Then
                Dim noid As TreeListNode = bTreeList1.FocusedNode
                Me.bTreeList1.SetRowCellValue(noid, Me.bTreeList1.Columns("Popis"), ehodnota)
                ' Group rows have no XmlNode in their Tag, so only the grid cell changes for them.
                If Not bTreeList1.FocusedNode.Tag Is Nothing Then
                    trebaUkladat = True
                    Dim xnode As XmlNode
                    Dim bJeMladat As Boolean = False
                    Dim bjetah As String = Nothing
                    xnode = bTreeList1.FocusedNode.Tag
                    If ehodnota IsNot Nothing Then
                        bjetah = ehodnota
                    Else
                        bjetah = Nothing
                    End If
                    xnode.InnerText = bjetah
                End If

            Else

            End If
        End If

    End Sub
    ''' <summary>
    ''' Edits one of the four attribute columns of the focused leaf through a dialog. The attribute
    ''' name comes from the editor code, 10 to 40. A missing attribute is created empty and attached
    ''' right away, and the document is marked dirty before the dialog opens, so cancelling still
    ''' leaves the empty attribute in the XML. An existing attribute's XML value, not the cell text,
    ''' becomes the dialog's starting value.
    ''' </summary>
    Private Sub RepositoryItemTextEdit_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditFormat.ButtonClick, RepositoryItemButtonEditDefault.ButtonClick, RepositoryItemButtonEditFunkcia.ButtonClick, RepositoryItemButtonEditTyp.ButtonClick
        If e.Button.Index = 0 Then
            If jezamknuty Then Exit Sub
            Dim saktHodnota As String = CType(CType(sender, DevExpress.XtraEditors.ButtonEdit).EditValue, String)
            If Not bTreeList1.FocusedNode.Tag Is Nothing Then
                trebaUkladat = True
                Dim xnode As XmlNode
                Dim bJeMladat As Boolean = False
                Dim bjetah As String = Nothing
                xnode = bTreeList1.FocusedNode.Tag
                Dim xAtribut As xml.XmlAttribute = Nothing
                Dim cAtribut As String = String.Empty
                Select Case CType(CType(sender, Object).Tag, DevExpress.XtraEditors.Repository.RepositoryItem).Tag
                    Case 10
                        cAtribut = "Typ"
                    Case 20
                        cAtribut = "Format"
                    Case 30
                        cAtribut = "Default"
                    Case 40
                        cAtribut = "Funkcia"
                End Select
                xAtribut = xnode.Attributes(cAtribut)
                If xAtribut Is Nothing Then
                    xAtribut = xmldoc.CreateAttribute(cAtribut)
                    xAtribut.Value = String.Empty
                    xnode.Attributes.SetNamedItem(xAtribut)
                Else
                    saktHodnota = xAtribut.Value
                End If
                Dim btrebametodat As Boolean = False
                Select Case CType(CType(sender, Object).Tag, DevExpress.XtraEditors.Repository.RepositoryItem).Tag
                    Case 10
                        ' Typ is chosen from a fixed list, and its value decides what the Format
                        ' and Default dialogs offer.
                        If zadajAtribTyp(String.Format("Zadajte hodnotu '{0}' - '{1}'", xnode.Name, cAtribut), saktHodnota) Then
                            btrebametodat = True
                        End If
                    Case 20
                        ' Format and Default depend on the element's Typ, which counts as "String"
                        ' when the attribute is absent.
                        Dim xAtributTyp As XmlAttribute = xnode.Attributes("Typ")
                        Dim xTyp As String = "String"
                        If xAtributTyp IsNot Nothing Then
                            xTyp = xAtributTyp.Value
                        End If
                        If zadajAtribFormat(String.Format("Zadajte hodnotu '{0}' - '{1}'", xnode.Name, cAtribut), saktHodnota, xTyp) Then
                            btrebametodat = True
                        End If
                    Case 30
                        Dim xAtributTyp As XmlAttribute = xnode.Attributes("Typ")
                        Dim xTyp As String = "String"
                        If xAtributTyp IsNot Nothing Then
                            xTyp = xAtributTyp.Value
                        End If
                        If zadajAtribDefault(String.Format("Zadajte hodnotu '{0}' - '{1}'", xnode.Name, cAtribut), saktHodnota, xTyp, xnode.Name) Then
                            btrebametodat = True
                        End If
                    Case Else

                        ' Funkcia, code 40, is entered as free text.
                        If ObneDor.Fw.Win.Info.ZadajText(String.Format(My.Resources.Pro_uPanelXMLTree_ZadajteHodnotu01, xnode.Name, cAtribut), My.Resources.Pro_uPanelXMLTree_Hodnota, saktHodnota, saktHodnota, False) Then btrebametodat = True
                End Select
                ' The XML attribute and the grid cell are updated together, and only when the
                ' dialog was confirmed.
                If btrebametodat Then
                    xAtribut.Value = saktHodnota
                    Me.bTreeList1.SetRowCellValue(bTreeList1.FocusedNode, Me.bTreeList1.Columns(cAtribut), saktHodnota)
                Else
                End If

            Else

            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' For an "Enum" Typ, the choices come from oImportXLSObject for this element name and
    ''' oZoznamComba's import type, so both must be set. An empty or missing list, or any other
    ''' type, falls back to a free-text prompt. Returns True only when the user confirms, and
    ''' AkaHodnota then holds the new value.
    ''' </summary>
    Private Function zadajAtribDefault(Nadpis As String, ByRef AkaHodnota As String, typatr As String, XmlNodeName As String) As Boolean
        Dim listTypov As List(Of DialogZadajCombo.ZadajComboPolozka)
        listTypov = Nothing

        If typatr = "Enum" Then
            listTypov = oImportXLSObject.dajZoznamPreTyp(XmlNodeName, oZoznamComba.TypExcelImportu)

        End If
        If listTypov IsNot Nothing AndAlso listTypov.Count > 0 Then
            If ZadajTextComba(Nadpis, "Hodnota", AkaHodnota, listTypov) Then
                Return True

            Else
                Return False
            End If
        Else
            If ObneDor.Fw.Win.Info.ZadajText(Nadpis, My.Resources.Pro_uPanelXMLTree_Hodnota, AkaHodnota, "", False) Then
                Return True
            Else

                Return False
            End If

        End If

    End Function
    ''' <summary>
    ''' "DateTime" offers the date format list, while "Integer" and "Decimal" share the numeric
    ''' list. Any other type returns early through a free-text prompt and never reaches the combo
    ''' dialog.
    ''' </summary>
    Private Function zadajAtribFormat(Nadpis As String, ByRef AkaHodnota As String, typatr As String) As Boolean
        Dim listTypov As List(Of DialogZadajCombo.ZadajComboPolozka)
        listTypov = Nothing
        listTypov = New List(Of DialogZadajCombo.ZadajComboPolozka)
        If typatr = "DateTime" Then
            Dim lformaty As System.Object()
            lformaty = GetFormatDatetime()
            For Each lFormat In lformaty
                listTypov.Add(New DialogZadajCombo.ZadajComboPolozka(lFormat.ToString))
            Next
        ElseIf typatr = "Integer" Then
            Dim lformaty As System.Object()
            lformaty = GetFormatNumeric()
            For Each lFormat In lformaty
                listTypov.Add(New DialogZadajCombo.ZadajComboPolozka(lFormat.ToString))
            Next
        ElseIf typatr = "Decimal" Then
            Dim lformaty As System.Object()
            lformaty = GetFormatNumeric()
            For Each lFormat In lformaty
                listTypov.Add(New DialogZadajCombo.ZadajComboPolozka(lFormat.ToString))
            Next
        Else
            If ObneDor.Fw.Win.Info.ZadajText(Nadpis, My.Resources.Pro_uPanelXMLTree_Hodnota, AkaHodnota, "", False) Then
                Return True
            Else

                Return False
            End If

        End If
        If ZadajTextComba(Nadpis, "Hodnota", AkaHodnota, listTypov) Then
            Return True


        Else
            Return False

        End If



    End Function
    ''' <summary>
    ''' Offers the six type names that zadajAtribFormat and zadajAtribDefault test for, so a new
    ''' type here needs matching branches there.
    ''' </summary>
    Private Function zadajAtribTyp(Nadpis As String, ByRef AkaHodnota As String) As Boolean
        Dim listTypov As List(Of DialogZadajCombo.ZadajComboPolozka)
        listTypov = Nothing
        listTypov = New List(Of DialogZadajCombo.ZadajComboPolozka)

        listTypov.Add(New DialogZadajCombo.ZadajComboPolozka("String"))
        listTypov.Add(New DialogZadajCombo.ZadajComboPolozka("DateTime"))
        listTypov.Add(New DialogZadajCombo.ZadajComboPolozka("Decimal"))
        listTypov.Add(New DialogZadajCombo.ZadajComboPolozka("Integer"))
        listTypov.Add(New DialogZadajCombo.ZadajComboPolozka("Boolean"))
        listTypov.Add(New DialogZadajCombo.ZadajComboPolozka("Enum"))

        If ZadajTextComba(Nadpis, "Hodnota", AkaHodnota, listTypov) Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sheet picker for the "List" element. All of it runs only when lXLSFileName names an existing
    ''' file; otherwise the button does nothing. Sheet names are read by loading the workbook into a
    ''' throwaway SpreadsheetControl.
    ''' </summary>
    Private Sub RepositoryItemTextEdit2_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemButtonEditZosit.ButtonClick
        If e.Button.Index = 0 Then
            If jezamknuty Then Exit Sub
            Dim xFI As IO.FileInfo = Nothing
            If Not String.IsNullOrEmpty(lXLSFileName) Then
                xFI = New IO.FileInfo(lXLSFileName)
            End If

            Dim zSheetName As List(Of DialogZadajCombo.ZadajComboPolozka) = Nothing
            If xFI IsNot Nothing AndAlso xFI.Exists Then
                Using control As New DevExpress.XtraSpreadsheet.SpreadsheetControl()
                    ' A load or read error is swallowed. A failed load leaves the list Nothing,
                    ' and a failure while listing can leave it partly filled.
                    Try

                        control.LoadDocument(xFI.FullName)
                        Dim workbook As DevExpress.Spreadsheet.IWorkbook = control.Document
                        zSheetName = New List(Of DialogZadajCombo.ZadajComboPolozka)
                        For Each workSheet As DevExpress.Spreadsheet.Worksheet In workbook.Worksheets
                            zSheetName.Add(New DialogZadajCombo.ZadajComboPolozka(workSheet.Name))
                        Next
                    Catch ex As Exception

                    End Try

                End Using

                Dim saktHodnota As String = CType(CType(sender, DevExpress.XtraEditors.ButtonEdit).EditValue, String)
                Dim btrebametodat As Boolean = False
                If Not bTreeList1.FocusedNode.Tag Is Nothing Then
                    trebaUkladat = True
                    Dim xnode As XmlNode
                    Dim bJeMladat As Boolean = False
                    Dim bjetah As String = Nothing
                    xnode = bTreeList1.FocusedNode.Tag
                    ' With no sheet names available, the value is typed in instead of picked.
                    If zSheetName IsNot Nothing AndAlso zSheetName.Count > 0 Then
                        If ZadajTextComba(My.Resources.Pro_uPanelXMLTree_VyberteNazovZosita, "Hodnota", saktHodnota, zSheetName) Then
                            btrebametodat = True
                        End If
                    Else
                        If ObneDor.Fw.Win.Info.ZadajText(String.Format(My.Resources.Pro_uPanelXMLTree_ZadajteHodnotu0, xnode.Name), "Hodnota", saktHodnota, saktHodnota, False) Then btrebametodat = True
                    End If
                    If btrebametodat Then
                        Me.bTreeList1.SetRowCellValue(bTreeList1.FocusedNode, Me.bTreeList1.Columns("Popis"), saktHodnota)
                        xnode.InnerText = saktHodnota
                    Else
                    End If
                End If

            End If

        End If
    End Sub
    ''' <summary>
    ''' Free-text prompt for ordinary leaf values. A confirmed value updates both the Popis cell and
    ''' the element text.
    ''' </summary>
    Private Sub RepositoryItemTextEdit3_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles RepositoryItemTextEdit3.ButtonClick
        If e.Button.Index = 0 Then
            If jezamknuty Then Exit Sub
            Dim saktHodnota As String = CType(CType(sender, DevExpress.XtraEditors.ButtonEdit).EditValue, String)
            If Not bTreeList1.FocusedNode.Tag Is Nothing Then
                trebaUkladat = True
                Dim xnode As XmlNode
                Dim bJeMladat As Boolean = False
                Dim bjetah As String = Nothing
                xnode = bTreeList1.FocusedNode.Tag
                If ObneDor.Fw.Win.Info.ZadajText(String.Format(My.Resources.Pro_uPanelXMLTree_ZadajteHodnotu0, xnode.Name), "Hodnota", saktHodnota, saktHodnota, False) Then
                    Me.bTreeList1.SetRowCellValue(bTreeList1.FocusedNode, Me.bTreeList1.Columns("Popis"), saktHodnota)
                    xnode.InnerText = saktHodnota
                Else
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Returns True only when the dialog closes with OK, and then replaces VratenyTextID with the
    ''' chosen item's ID. On any other result it returns the default False and leaves VratenyTextID
    ''' unchanged. The current value is passed in so the dialog can start from it.
    ''' </summary>
    Public Function ZadajTextComba(NadpisOkna As String, Popis As String, ByRef VratenyTextID As String, lTypyNastaveni As List(Of DialogZadajCombo.ZadajComboPolozka)) As Boolean


        Dim cis As New DialogZadajCombo(NadpisOkna, Popis, lTypyNastaveni, VratenyTextID)
        If cis.ShowDialog = DialogResult.OK Then
            ZadajTextComba = True
            VratenyTextID = cis.NavratID
        End If
    End Function

    ''' <summary>
    ''' Although named after EditValueChanged, this runs on Validating. It sends the calculator
    ''' value, converted to String, to ZmeniloHodnotu.
    ''' </summary>
    Private Sub RepositoryItemCalcEdit1_EditValueChanged(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryItemCalcEdit1.Validating
        Dim saktHodnota As String = CType(CType(sender, DevExpress.XtraEditors.CalcEdit).EditValue, String)
        ZmeniloHodnotu(sender, saktHodnota)

    End Sub
    ''' <summary>
    ''' Validating of the text and sheet editors commits the typed value through ZmeniloHodnotu, as
    ''' the calculator handler does.
    ''' </summary>
    Private Sub RepositoryItemTextEdit3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles RepositoryItemTextEdit2.Validating, RepositoryItemTextEdit3.Validating, RepositoryItemButtonEditZosit.Validating
        Dim saktHodnota As String = CType(CType(sender, DevExpress.XtraEditors.ButtonEdit).EditValue, String)
        ZmeniloHodnotu(sender, saktHodnota)
    End Sub

End Class
