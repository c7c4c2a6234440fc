' Edits a saved spreadsheet-import definition (tImportXls) and runs that import. Choosing a type
' in ComboBoxEdit1 loads its XML mapping into lxmldoc, either from a template file or from the
' record's stored XmlDefinicia. UPanelXMLTree1 shows the mapping, and column documentation is
' cached in dokumentaciaStlpcov and used to relabel the tree nodes. Importuj, the save handler,
' the template merge and the description button all read lxmldoc, so a type must be loaded first.
' InitProperties runs from the parameterised constructor before Load. Option Compare Text makes
' every string "=" and Select Case in this file case-insensitive.
Option Compare Text
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraTreeList
Imports System.Xml

Public Class EditImportXLS2
    Inherits _frmEditDetail

    ''' <summary>
    ''' CType throws if EditObject holds an object that is not a tImportXls, so this form works only
    ''' with such records.
    ''' </summary>
    Public ReadOnly Property EditTImportXLS As tImportXls
        Get
            Return CType(EditObject, tImportXls)
        End Get
    End Property


    ''' <summary>
    ''' Returns True only when the current user's "ImportSXLS" right has access level Vsetko. Any
    ''' lower level gives False, which later locks the tree and the buttons.
    ''' </summary>
    Public Shared Function PovolitImportovatXLS(ByVal oAplikaciaData As Fw.Data.AplikaciaData) As Boolean
        Dim lbool As Boolean = False
        If oAplikaciaData.AktualnyUzivatel.AktualneOpravnenia.Item("ImportSXLS").Pristup = Fw.Data.ePristup.Vsetko Then
            lbool = True
        End If
        Return lbool
    End Function


    ''' <summary>
    ''' Stays True under the parameterless constructor, because only InitProperties overwrites it
    ''' with the real right.
    ''' </summary>
    Private MamOpravnenie As Boolean = True

    ''' <summary>
    ''' InicializujDokumentacnePrvky attaches handlers to designer controls, so it must follow
    ''' InitializeComponent. InitProperties then needs both the controls and EDP.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()
        InicializujDokumentacnePrvky()
        ' Add any initialization after the InitializeComponent() call.
        Me.InitProperties()
    End Sub

    ''' <summary>
    ''' Designer path: InitProperties is not called, so ImportXLSObject, the file paths and the
    ''' bindings stay unset.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        InicializujDokumentacnePrvky()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public typImportu As Integer = 0
    ''' <summary>
    ''' Template file paths filled in InitProperties. xmlFIle picks one through novySubor, which
    ''' LayoutControlItem4_Click toggles in insert mode.
    ''' </summary>
    Private xmlFIleNew As String
    Private xmlFIleOld As String
    Private novySubor As Boolean = True


    Public ImportXLSObject As ImportXLSObject
    ''' <summary>
    ''' TypExcelImportu, as an integer, of the type last loaded into the tree.
    ''' </summary>
    Private coJeVybrane As Integer = 0
    ''' <summary>
    ''' Current mapping document, holding the XML declaration plus an ImportXLS-style root with one
    ''' type branch. It is replaced whole on each load, never edited in place.
    ''' </summary>
    Private lxmldoc As XmlDocument
    ''' <summary>
    ''' Column documentation elements keyed by element name, case-insensitively, so "ICO" and "ico"
    ''' share one entry. NastavDokumentaciuImportu fills it and DajDokumentacnyUzolStlpca reads it.
    ''' </summary>
    Private ReadOnly dokumentaciaStlpcov As New Dictionary(Of String, XmlElement)(StringComparer.OrdinalIgnoreCase)

    Private OpenFileDialog As OpenFileDialog = Nothing
    ''' <summary>
    ''' Backing field. Write it through lXLSFileName so the tree panel gets the same path.
    ''' </summary>
    Private _lXLSFileName As String = String.Empty
    ''' <summary>
    ''' Start folder for the file dialog when no existing file is remembered, based on the user's
    ''' documents folder.
    ''' </summary>
    Private defdir As String = Retazce.AddBs(My.Computer.FileSystem.SpecialDirectories.MyDocuments)
    Private Adresar As String
    ''' <summary>
    ''' Order matters. The right, the helper object and the panel wiring come first, then the
    ''' template paths, then the combo contents and the type selection (which can load the XML), and
    ''' finally the file path and the panels.
    ''' </summary>
    Private Sub InitProperties()
        MamOpravnenie = EditImportXLS2.PovolitImportovatXLS(Me.AplikaciaData)
        ' The helper object is taken from EDP only when it really is an ImportXLSObject.
        If Me.EDP.PomocnyObjekt IsNot Nothing AndAlso TypeOf Me.EDP.PomocnyObjekt Is ImportXLSObject Then
            Me.ImportXLSObject = CType(Me.EDP.PomocnyObjekt, ImportXLSObject)
        End If
        UPanelXMLTree1.oImportXLSObject = Me.ImportXLSObject

        Me.BindXpoTextEdit(Me.BTextEdit1, NameOf(tImportXls.Nazov))
        Me.BindXpoCheckEdit(Me.BCheckEdit1, NameOf(tImportXls.Rozsireny))
        Me.BindImageComboBoxEditEnum(Me.BImageComboBoxEditSposobImportu, GetType(eSposobImportu), NameOf(tImportXls.SposobImportu), False)

        UPanelXMLTree1.AplikaciaWin = Me.AplikaciaWin
        UPanelXMLTree1.AplikaciaData = Me.AplikaciaData
        ' New-format template in the customization folder. The old format sits in the application
        ' folder.
        xmlFIleNew = IO.Path.Combine(Me.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Def, EnumDefDir.Customization), "ImportXLS.XML")
        xmlFIleOld = IO.Path.Combine(Me.AplikaciaData.Cesty.Adresar, "ImportXLS.cfg")

        Me.OpenFileDialog = New OpenFileDialog()

        Me.BTextEditXLSFile.Text = Me.EditTImportXLS.XlsSubor
        Me.lXLSFileName = Me.EditTImportXLS.XlsSubor
        ComboBoxEdit1.Properties.Items.AddRange(Me.ImportXLSObject.ItemTypyImportov)
        ' New record: it gets the helper's application type, and a single available import type is
        ' preselected, which fires EditValueChanged and loads the template. Any other mode fixes
        ' the type to the record's Typ, which loads the stored definition.
        If Me.EditMod = EditMod.Insert And Not (Me.EDP.EditMod = EditMod.NieEditDetail) Then
            Me.EditTImportXLS.Aplikacia = ImportXLSObject.aplikaciaTyp
            If ImportXLSObject.ItemTypyImportov.Count = 1 Then
                ComboBoxEdit1.EditValue = ImportXLSObject.ItemTypyImportov.FirstOrDefault
            End If
            Me.NastavPrazdne()
        Else
            ComboBoxEdit1.Properties.ReadOnly = True
            ComboBoxEdit1.EditValue = ImportXLSObject.ItemTypyImportov.FirstOrDefault(Function(x) x.TypExcelImportu = Me.EditTImportXLS.Typ)
        End If
        UPanelXMLTree1.schovajToolbar(False)
        Me.Nacitaj()
        Me.InitPanels()
    End Sub
    ''' <summary>
    ''' Runs after InitProperties. It applies the extended columns and the file label first, then
    ''' locks editing for View mode or a missing right, then sets the default mode and the update
    ''' button visibility.
    ''' </summary>
    Private Sub EditHS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        If Me.DesignMode Then Return
        Me.NastavRozsirene()
        NastavOtvaratko()
        If Me.EditMod = EditMod.View Or MamOpravnenie = False Then
            UPanelXMLTree1.jezamknuty = True
            Me.UPanelXMLTree1.bTreeList1.OptionsBehavior.ReadOnly = True
            Me.BSimpleButton2.Enabled = False
            Me.BSimpleButton1.Enabled = False
            SimpleButton3.Enabled = False
        Else
            Me.UPanelXMLTree1.bTreeList1.OptionsBehavior.ReadOnly = False
        End If
        NastavDefaultSposobImportu()
        ViditelnostAktualizacie()
    End Sub
    ''' <summary>
    ''' Clears the remembered file for a new record, so the dialog and the text field start empty.
    ''' </summary>
    Private Sub NastavPrazdne()
        Me.lXLSFileName = String.Empty
        Me.OpenFileDialog.FileName = String.Empty
        Me.OpenFileDialog.InitialDirectory = Me.Adresar
        Me.BTextEditXLSFile.Text = Me.lXLSFileName
    End Sub
    ''' <summary>
    ''' Points the dialog at the remembered file only if it still exists. A missing file leaves
    ''' Adresar and the dialog as they were.
    ''' </summary>
    Private Sub Nacitaj()
        If Not String.IsNullOrEmpty(Me.lXLSFileName) Then
            If My.Computer.FileSystem.FileExists(Me.lXLSFileName) Then
                Me.BTextEditXLSFile.Text = Me.lXLSFileName
                'vyberieme adresár a súbor display XLS Name
                Adresar = IO.Path.GetDirectoryName(Me.lXLSFileName)
                OpenFileDialog.FileName = Me.lXLSFileName
                OpenFileDialog.InitialDirectory = Me.Adresar
                Me.BTextEditXLSFile.Text = Me.lXLSFileName
            End If
        End If
    End Sub

    ''' <summary>
    ''' Chooses the template file: the new XML while novySubor is True, otherwise the old CFG.
    ''' </summary>
    Private ReadOnly Property xmlFIle() As String
        Get
            If novySubor Then
                Return xmlFIleNew
            End If
            Return xmlFIleOld
        End Get
    End Property

    ''' <summary>
    ''' Bound to EditValueChanged despite its name. Clearing the combo, as LayoutControlItem4_Click
    ''' does, only wipes the documentation.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBoxEdit1.EditValueChanged
        If ComboBoxEdit1.EditValue IsNot Nothing Then
            NacitajTypXML()
            Nacitaj()
        Else
            VymazDokumentaciuImportu()
        End If
    End Sub
    ''' <summary>
    ''' Builds lxmldoc for the chosen type, shows it in the tree and then rebuilds the
    ''' documentation. The template is used for a new record, or whenever the record has no stored
    ''' definition; otherwise the stored XmlDefinicia is loaded unchanged.
    ''' </summary>
    Private Sub NacitajTypXML()
        VymazDokumentaciuImportu()
        If lxmldoc IsNot Nothing Then
            lxmldoc = Nothing
        End If
        lxmldoc = New XmlDocument
        Dim templatefile As XmlDocument
        Dim node As XmlNode
        Dim tempstr As String = String.Empty
        ' "And"/"Or" here evaluate both sides, so the whole condition is always computed.
        If (Me.EditMod = EditMod.Insert And Not (Me.EDP.EditMod = EditMod.NieEditDetail)) Or String.IsNullOrEmpty(Me.EditTImportXLS.XmlDefinicia) Then
            templatefile = New XmlDocument

            Dim coComboBuje As String = CType(ComboBoxEdit1.EditValue, ZoznamComba).IDNazov
            ' A missing template shows a message and returns, leaving lxmldoc as an empty document
            ' and the tree as it was.
            If Not IO.File.Exists(xmlFIle) Then
                Info.Oznam("Neexistuje súbor ", xmlFIle)
                Return
            End If
            lxmldoc.Load(xmlFIle)

            ' ChildNodes(1) assumes the file's second top-level node, after the XML declaration,
            ' is the root element. Only a direct child named after IDNazov is searched.
            node = NajdiVetvu(coComboBuje, lxmldoc.ChildNodes(1))
            Dim toStr As String = String.Empty


            If node IsNot Nothing Then
                toStr = node.OuterXml
            Else
                ' A missing branch only warns, so the new document ends up as an empty ImportXLS
                ' root.
                Info.Vystraha("Nenašiel som vetvu " & coComboBuje & " v súbore " & xmlFIle)
            End If

            ' Wraps the found branch in a fresh ImportXLS root behind a declaration. This keeps
            ' the declaration-then-root layout that later ChildNodes(1) lookups rely on.
            tempstr = "<?xml version=""1.0"" encoding=""windows-1250""?>
                 <ImportXLS>"
            tempstr += string.Format("{0}", toStr)
            tempstr += "</ImportXLS>"
            lxmldoc.LoadXml(tempstr)
            templatefile = Nothing
        Else
            tempstr = Me.EditTImportXLS.XmlDefinicia
            lxmldoc.LoadXml(tempstr)
        End If
        ' The documentation pass below rewrites the node captions that InitPanel creates, so it
        ' must come after it.
        UPanelXMLTree1.InitPanel(lxmldoc, CType(ComboBoxEdit1.EditValue, ZoznamComba))

        NastavDokumentaciuImportu()

        coJeVybrane = CInt(CType(ComboBoxEdit1.EditValue, ZoznamComba).TypExcelImportu)


    End Sub
    ''' <summary>
    ''' Shares the documentation tooltip controller with the tree and updates the column detail each
    ''' time focus moves.
    ''' </summary>
    Private Sub InicializujDokumentacnePrvky()
        UPanelXMLTree1.bTreeList1.ToolTipController = Me.ToolTipControllerDokumentacia
        AddHandler UPanelXMLTree1.bTreeList1.FocusedNodeChanged, AddressOf TreeList_FocusedNodeChanged
    End Sub
    ''' <summary>
    ''' Clears the cache, then fills the description memo and the column dictionary from the type's
    ''' documentation section. The tree is relabelled even when no section exists, so its captions
    ''' fall back to the definition's own attributes.
    ''' </summary>
    Private Sub NastavDokumentaciuImportu()
        Me.VymazDokumentaciuImportu()

        If (Me.ComboBoxEdit1.EditValue Is Nothing) Then Return
        Dim idnazov As String = CType(Me.ComboBoxEdit1.EditValue, ZoznamComba).IDNazov
        Dim dokumentaciaImportu As XmlNode = Me.NacitajSekciuDokumentacie(idnazov)
        If (dokumentaciaImportu Is Nothing) Then
            Me.BMemoEditPopisImportu.Text = "Popis importu nie je k dispozícii."
            Me.UpravTreeListPodlaDokumentacie()
            Return
        End If

        Dim popisImportu As XmlNode = dokumentaciaImportu.SelectSingleNode("PopisImportu")
        If (popisImportu IsNot Nothing) Then
            Me.BMemoEditPopisImportu.Text = popisImportu.InnerText.Trim()
        Else
            Me.BMemoEditPopisImportu.Text = "Popis importu nie je k dispozícii."
        End If
        Dim stlpce As XmlNode = dokumentaciaImportu.SelectSingleNode("Stlpce")
        If (stlpce IsNot Nothing) Then
            ' Only element children are cached. A later element with the same name replaces an
            ' earlier one.
            For Each child As XmlNode In stlpce.ChildNodes
                Dim stlpecElement As XmlElement = TryCast(child, XmlElement)
                If (stlpecElement IsNot Nothing) Then
                    Me.dokumentaciaStlpcov(stlpecElement.Name) = stlpecElement
                End If
            Next
        End If
        Me.UpravTreeListPodlaDokumentacie()
    End Sub
    ''' <summary>
    ''' Prefers the new template file whatever novySubor says. Read, access and parse errors are
    ''' swallowed and the loaded definition is searched instead. Example: IDNazov "Partneri" returns
    ''' a &lt;Partneri&gt; element directly under the root.
    ''' </summary>
    Private Function NacitajSekciuDokumentacie(ByVal iDNazov As String) As XmlNode
        If (IO.File.Exists(xmlFIleNew)) Then
            Try
                Dim novyXml As New XmlDocument
                novyXml.Load(xmlFIleNew)
                Dim novaVetva As XmlNode = Me.NajdiVetvu(iDNazov, novyXml.DocumentElement)
                If (novaVetva IsNot Nothing) Then Return novaVetva
            Catch ioex As IOException
            Catch unauthorizedEx As UnauthorizedAccessException
            Catch xmlEx As XmlException
            End Try
        End If
        If (Me.lxmldoc IsNot Nothing AndAlso Me.lxmldoc.DocumentElement IsNot Nothing) Then
            Return Me.NajdiVetvu(iDNazov, Me.lxmldoc.DocumentElement)
        End If
        Return Nothing
    End Function
    Private Sub VymazDokumentaciuImportu()
        Me.dokumentaciaStlpcov.Clear()
        Me.BMemoEditPopisImportu.Text = String.Empty
        Me.BMemoEditDetailStlpca.Text = String.Empty
    End Sub
    ''' <summary>
    ''' The top-level nodes are copied first, and the nodes to delete are only collected during the
    ''' walk and removed afterwards, so no node collection changes while it is being iterated.
    ''' EndUpdate sits in Finally so the tree is not left in update mode after an exception.
    ''' </summary>
    Private Sub UpravTreeListPodlaDokumentacie()
        Dim strom As TreeList = UPanelXMLTree1.bTreeList1
        Dim uzlyNaZmazanie As New List(Of DevExpress.XtraTreeList.Nodes.TreeListNode)
        Dim pociatocneUzly As New List(Of DevExpress.XtraTreeList.Nodes.TreeListNode)
        For i As Integer = 0 To strom.Nodes.Count - 1
            pociatocneUzly.Add(strom.Nodes(i))
        Next

        strom.BeginUpdate()
        Try
            For Each uzol As DevExpress.XtraTreeList.Nodes.TreeListNode In pociatocneUzly
                Me.UpravTreeListUzol(uzol, uzlyNaZmazanie)
            Next
            For Each uzol As DevExpress.XtraTreeList.Nodes.TreeListNode In uzlyNaZmazanie
                strom.DeleteNode(uzol)
            Next
        Finally
            strom.EndUpdate()

        End Try
        ' Refreshes the detail memo, since captions changed and the focused node may have been
        ' deleted.
        Me.ZobrazDetailStlpca(strom.FocusedNode)
    End Sub
    ''' <summary>
    ''' Walks one tree node and its subtree. Nodes backed by a PopisImportu element are queued for
    ''' deletion and their children are skipped. Column nodes get the caption "name (Nazov)" plus
    ''' the mandatory mark. Example: element ICO with Nazov="IČO" and Povinnost="1" becomes "ICO
    ''' (IČO) *".
    ''' </summary>
    Private Sub UpravTreeListUzol(ByVal uzol As DevExpress.XtraTreeList.Nodes.TreeListNode, ByVal uzlyNaOdstranenie As List(Of DevExpress.XtraTreeList.Nodes.TreeListNode))
        Dim xmlUzol As XmlNode = TryCast(uzol.Tag, XmlNode)
        If (xmlUzol IsNot Nothing) Then
            If (String.Equals(xmlUzol.Name, "PopisImportu", StringComparison.OrdinalIgnoreCase)) Then
                uzlyNaOdstranenie.Add(uzol)
                Return
            End If

            If Me.JeStlpecImportu(xmlUzol) Then
                Dim dokumentacnyUzolStlpca As XmlElement = Me.DajDokumentacnyUzolStlpca(xmlUzol)
                Dim nazovStlpca As String = Me.DajAtribut(dokumentacnyUzolStlpca, "Nazov")
                ' The caption is rebuilt from the element name each time, so repeated passes do
                ' not pile up suffixes.
                Dim zobrazovanyNazov As String = xmlUzol.Name
                If (Not String.IsNullOrWhiteSpace(nazovStlpca)) Then
                    zobrazovanyNazov &= String.Format(" ({0})", nazovStlpca)
                End If
                zobrazovanyNazov &= Me.DajOznaceniePovinnosti(dokumentacnyUzolStlpca)
                uzol.SetValue(Me.UPanelXMLTree1.bTreeList1.Columns("Nazov"), zobrazovanyNazov)
            End If
        End If

        Dim pociatocneDetskeUzly As New List(Of DevExpress.XtraTreeList.Nodes.TreeListNode)
        For i As Integer = 0 To uzol.Nodes.Count - 1
            pociatocneDetskeUzly.Add(uzol.Nodes(i))
        Next
        For Each detskyUzol As DevExpress.XtraTreeList.Nodes.TreeListNode In pociatocneDetskeUzly
            Me.UpravTreeListUzol(detskyUzol, uzlyNaOdstranenie)
        Next
    End Sub
    ''' <summary>
    ''' A column is any XML node whose direct parent is named Stlpce, in any letter case.
    ''' </summary>
    Private Function JeStlpecImportu(ByVal xmlUzol As XmlNode) As Boolean
        Return xmlUzol IsNot Nothing AndAlso xmlUzol.ParentNode IsNot Nothing AndAlso String.Equals(xmlUzol.ParentNode.Name, "Stlpce", StringComparison.OrdinalIgnoreCase)
    End Function
    ''' <summary>
    ''' Uses the cached documentation element when one exists. Otherwise it falls back to the
    ''' definition element itself, so attributes written on it still count. Returns Nothing for a
    ''' non-element node.
    ''' </summary>
    Private Function DajDokumentacnyUzolStlpca(ByVal xmlUzol As XmlNode) As XmlElement
        Dim dokumentacnyUzol As XmlElement = Nothing
        If (xmlUzol IsNot Nothing AndAlso Me.dokumentaciaStlpcov.TryGetValue(xmlUzol.Name, dokumentacnyUzol)) Then
            Return dokumentacnyUzol
        End If
        Return TryCast(xmlUzol, XmlElement)
    End Function
    ''' <summary>
    ''' A missing element or attribute yields an empty string, and values are trimmed.
    ''' </summary>
    Private Function DajAtribut(ByVal xmlUzol As XmlElement, ByVal nazovAtributu As String) As String
        If (xmlUzol Is Nothing OrElse Not xmlUzol.HasAttribute(nazovAtributu)) Then Return String.Empty
        Return xmlUzol.GetAttribute(nazovAtributu).Trim()
    End Function
    ''' <summary>
    ''' Povinnost "1" gives " *" and "2" gives " **". Any other value, including "0" or an empty
    ''' one, gives no mark.
    ''' </summary>
    Private Function DajOznaceniePovinnosti(ByVal xmlUzol As XmlElement) As String
        Dim povinnost As String = Me.DajAtribut(xmlUzol, "Povinnost")
        Select Case povinnost
            Case "1"
                Return " *"
            Case "2"
                Return " **"
        End Select
        Return String.Empty
    End Function
    Private Sub TreeList_FocusedNodeChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs)
        Me.ZobrazDetailStlpca(e.Node)
    End Sub
    ''' <summary>
    ''' The memo is cleared first, so focusing a non-column node leaves it empty. Unknown Povinnost
    ''' values are shown raw and an empty one shows "Neuvedená". The last section uses Append, so
    ''' the text ends without a trailing newline.
    ''' </summary>
    Private Sub ZobrazDetailStlpca(ByVal uzol As DevExpress.XtraTreeList.Nodes.TreeListNode)
        Me.BMemoEditDetailStlpca.Text = String.Empty
        If (uzol Is Nothing) Then Return
        Dim xmlUzol As XmlNode = TryCast(uzol.Tag, XmlNode)
        If (Not Me.JeStlpecImportu(xmlUzol)) Then Return

        Dim dokumentacnyUzolStlpca As XmlElement = Me.DajDokumentacnyUzolStlpca(xmlUzol)
        ' Reached only when the node is not an element and has no cached documentation.
        If (dokumentacnyUzolStlpca Is Nothing) Then
            Me.BMemoEditDetailStlpca.Text = "Dokumentácia stĺpca nie je k dispozícii."
            Return
        End If

        Dim nazovStlpca As String = Me.DajAtribut(dokumentacnyUzolStlpca, "Nazov")
        If (String.IsNullOrWhiteSpace(nazovStlpca)) Then
            nazovStlpca = xmlUzol.Name
        End If
        Dim rawPovinnost As String = Me.DajAtribut(dokumentacnyUzolStlpca, "Povinnost")
        Dim lblPovinnost As String
        Select Case rawPovinnost
            Case "0"
                lblPovinnost = "Nepovinný"
            Case "1"
                lblPovinnost = "Povinný (*)"
            Case "2"
                lblPovinnost = "Podmienečne povinný (**)"
            Case Else
                lblPovinnost = If(String.IsNullOrWhiteSpace(rawPovinnost), "Neuvedená", rawPovinnost)
        End Select

        Dim detail As New Text.StringBuilder()
        detail.AppendLine(String.Format("Stĺpec: {0} ({1})", xmlUzol.Name, nazovStlpca))
        detail.AppendLine(lblPovinnost)
        detail.AppendLine()
        detail.AppendLine("Popis :")
        detail.AppendLine(Me.DajAtribut(dokumentacnyUzolStlpca, "PopisStlpca"))
        detail.AppendLine()
        detail.AppendLine("Možné vstupné hodnoty a formát:")
        detail.AppendLine(Me.DajAtribut(dokumentacnyUzolStlpca, "VstupneHodnoty"))
        detail.AppendLine()
        detail.AppendLine("Databázové mapovanie:")
        detail.Append(Me.DajAtribut(dokumentacnyUzolStlpca, "MapovanieXPO"))
        Me.BMemoEditDetailStlpca.Text = detail.ToString()
    End Sub
    Private Sub ToolTipControllerDokumentacia_GetActiveObjectInfo(ByVal sender As Object, ByVal e As DevExpress.Utils.ToolTipControllerGetActiveObjectInfoEventArgs) Handles ToolTipControllerDokumentacia.GetActiveObjectInfo
        Dim treelist1 As TreeList
        Dim treelistHitInfo1 As TreeListHitInfo
        Dim xmlUzol As XmlNode
        Dim textToolTipInfo As DevExpress.XtraTreeList.ViewInfo.TreeListCellToolTipInfo
        Dim columnToolTipCondition As Boolean
        Dim jeIdNazovYZmyslnaHodnota As Boolean
        Dim jeVzorec As Boolean
    End Sub
    ''' <summary>
    ''' Searches only the direct children for the first name equal to lCoChcem, ignoring case (via
    ''' ToUpper). Example: "partneri" matches &lt;PARTNERI&gt;. An empty search name or a childless
    ''' node returns Nothing.
    ''' </summary>
    Private Function NajdiVetvu(ByVal lCoChcem As String, ByVal xmlnode As XmlNode) As XmlNode
        Dim lnode As XmlNode
        Dim nodes As XmlNodeList
        Dim vetvnajdena As Boolean = False

        If xmlnode.HasChildNodes Then
            nodes = xmlnode.ChildNodes
            For i = 0 To nodes.Count - 1
                lnode = xmlnode.ChildNodes(i)
                If Not String.IsNullOrEmpty(lCoChcem) Then
                    If lnode.Name.ToUpper.Equals(lCoChcem.ToUpper) Then
                        xmlnode = lnode
                        vetvnajdena = True
                        Exit For
                    End If
                End If
            Next
        End If

        If vetvnajdena = True Then
            Return xmlnode
        Else
            Return Nothing
        End If


    End Function
    Private Sub SimpleButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton3.Click
        Me.Importuj()
    End Sub

    ''' <summary>
    ''' Warns the user when the right is missing and returns the flag, so callers can stop with a
    ''' single check.
    ''' </summary>
    Private Function MamOpravnenieHlaska() As Boolean
        If MamOpravnenie = False Then
            Info.Vystraha("Nemáte oprávnenie na import z Excelu.")
        End If
        Return MamOpravnenie
    End Function

    ''' <summary>
    ''' Requires the right, a loaded definition and a defined import type. Without an existing file
    ''' it only opens the file dialog and returns, so the user must start the import again after
    ''' choosing the file.
    ''' </summary>
    Private Sub Importuj()
        If MamOpravnenieHlaska() = False Then Return
        If lxmldoc IsNot Nothing Then
            If Me.ComboBoxEdit1.EditValue Is Nothing Then Exit Sub
            Dim typXmlImportuNazov As ZoznamComba = Me.ComboBoxEdit1.EditValue
            If typXmlImportuNazov.TypExcelImportu = TypExcelImportu.Nedefinovany Then Exit Sub
            Dim vyberamSubor As Boolean = False
            If String.IsNullOrEmpty(Me.lXLSFileName) Then
                vyberamSubor = True
            Else
                If My.Computer.FileSystem.FileExists(Me.lXLSFileName) Then
                Else
                    vyberamSubor = True
                End If

            End If
            If vyberamSubor Then
                Me.VyberSubor()
                Return
            End If

            ' The confirmation shows OpenFileDialog.FileName, which Nacitaj or VyberSubor set to
            ' the remembered file. ImportXLS also receives the dialog itself.
            If Info.Yn("Spustiť import " & typXmlImportuNazov.Nazov & "?", "Súbor: " & OpenFileDialog.FileName) Then

                ' The importer reads the in-memory definition through XmlText rather than a file.
                ' The text is cleared afterwards, but only if ImportXLS returns normally.
                Me.ImportXLSObject.oImportExcel.ImportFromXmlText = True
                ImportXLSObject.oImportExcel.XmlText = lxmldoc.OuterXml
                Dim lSposobImportu As eSposobImportu = 0
                ' An empty mode (DBNull) falls back to 0.
                If Not IsDBNull(BImageComboBoxEditSposobImportu.EditValue) Then
                    lSposobImportu = CType(BImageComboBoxEditSposobImportu.EditValue, Integer)
                End If
                Me.ImportXLSObject.oImportExcel.ImportXLS(typXmlImportuNazov.TypExcelImportu, Me.OpenFileDialog, lSposobImportu)
                Me.ImportXLSObject.oImportExcel.XmlText = String.Empty
                Me.EditTImportXLS.XlsSubor = OpenFileDialog.FileName
                ' Stores the time and the user's login as "time - login", then commits the
                ' record's session right away, independent of the form's save.
                Me.EditTImportXLS.KedyKtoImportoval = Now.ToString & " - " & Me.AplikaciaData.AktualnyUzivatel.LoginMeno
                CType(Me.EditTImportXLS.Session, Fw.Data.UnitOfWorkSun).CommitChanges()
            End If
        End If
    End Sub


    Private Sub BSimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BSimpleButton1.Click
        Me.VyberSubor()
    End Sub

    ''' <summary>
    ''' Every write also sets the tree panel's file name, so both always refer to the same
    ''' spreadsheet.
    ''' </summary>
    Private Property lXLSFileName As String
        Get
            Return _lXLSFileName
        End Get
        Set(value As String)
            _lXLSFileName = value
            UPanelXMLTree1.lXLSFileName = _lXLSFileName
        End Set
    End Property
    ''' <summary>
    ''' Starts in the documents folder, or in the folder of the remembered file if it still exists.
    ''' A remembered path that no longer exists is forgotten. Cancelling the dialog changes nothing.
    ''' </summary>
    Private Sub VyberSubor()
        Adresar = defdir
        If Not String.IsNullOrEmpty(Me.lXLSFileName) Then
            If My.Computer.FileSystem.FileExists(Me.lXLSFileName) Then
                'vyberieme adresár a súbor display XLS Name
                Adresar = IO.Path.GetDirectoryName(Me.lXLSFileName)
                OpenFileDialog.FileName = Me.lXLSFileName
            Else
                lXLSFileName = String.Empty
            End If
        End If

        OpenFileDialog.InitialDirectory = Adresar
        OpenFileDialog.Filter = "Excelové súbory (*.xls?)|*.xls?"
        OpenFileDialog.FilterIndex = 1
        OpenFileDialog.RestoreDirectory = True
        If OpenFileDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            Me.lXLSFileName = Me.OpenFileDialog.FileName
            Me.BTextEditXLSFile.Text = Me.lXLSFileName
            NastavOtvaratko()
        End If
    End Sub

    ''' <summary>
    ''' True while a file is being opened or when the field holds no existing file. It blocks both
    ''' open handlers.
    ''' </summary>
    Dim otvaram As Boolean
    ''' <summary>
    ''' An existing file gives the caption its link styling, enables the viewer button and clears
    ''' otvaram. An empty or missing path turns the text red, disables the button and sets otvaram.
    ''' </summary>
    Private Sub NastavOtvaratko()
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BTextEditXLSFile.EditValue) Then
            Dim lExcelSubor As String = Me.BTextEditXLSFile.EditValue.ToString
            If Not String.IsNullOrEmpty(lExcelSubor) AndAlso My.Computer.FileSystem.FileExists(lExcelSubor) Then

                LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
                LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
                otvaram = False
                BSimpleButtonOpenSpreedSheet.Enabled = True
                BTextEditXLSFile.Properties.AppearanceReadOnly.Options.UseForeColor = False
            Else
                LayoutControlItem6.AppearanceItemCaption.Options.UseFont = False
                LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = False
                BTextEditXLSFile.Properties.AppearanceReadOnly.ForeColor = Color.Red
                BTextEditXLSFile.Properties.AppearanceReadOnly.Options.UseForeColor = True
                BSimpleButtonOpenSpreedSheet.Enabled = False
                otvaram = True
            End If
        Else
            LayoutControlItem6.AppearanceItemCaption.Options.UseFont = False
            LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = False
            BTextEditXLSFile.Properties.AppearanceReadOnly.ForeColor = Color.Red
            BTextEditXLSFile.Properties.AppearanceReadOnly.Options.UseForeColor = True
            otvaram = True
            BSimpleButtonOpenSpreedSheet.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Opens the file with its shell-associated application. The styling and the button come back
    ''' only when Process.Start succeeds. Errors are swallowed, and otvaram is reset either way.
    ''' </summary>
    Private Sub LayoutControlItem6_Click(sender As Object, e As EventArgs) Handles LayoutControlItem6.Click

        If otvaram Then Exit Sub
        If Fw.Data.DataSpolFun.MaHodnotu(Me.BTextEditXLSFile.EditValue) Then
            LayoutControlItem6.AppearanceItemCaption.Options.UseFont = False
            LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = False
            BSimpleButtonOpenSpreedSheet.Enabled = False
            Dim lExcelSubor As String = Me.BTextEditXLSFile.EditValue.ToString
            If Not String.IsNullOrEmpty(lExcelSubor) Then
                If My.Computer.FileSystem.FileExists(lExcelSubor) Then
                    otvaram = True
                    Info.Wait(Me, "Otváram súbor " & lExcelSubor)
                    Try
                        Process.Start(lExcelSubor)
                        Info.Oznam("Pozor, pred importom nezabudnite zavrieť importovaný súbor.")
                        LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
                        LayoutControlItem6.AppearanceItemCaption.Options.UseForeColor = True
                        BSimpleButtonOpenSpreedSheet.Enabled = True

                    Catch ex As Exception

                    End Try
                    otvaram = False
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Copies the form state into the record just before it is saved: the serialized lxmldoc, the
    ''' type and its name, the file path and the import mode, which is 0 when empty.
    ''' </summary>
    Private Sub EditImportXLS2_BeforeEditObjectSave() Handles Me.BeforeEditObjectSave
        EditTImportXLS.XmlDefinicia = lxmldoc.OuterXml
        EditTImportXLS.Typ = CType(ComboBoxEdit1.EditValue, ZoznamComba).TypExcelImportu
        EditTImportXLS.XlsSubor = Me.lXLSFileName
        EditTImportXLS.TypNazov = CType(ComboBoxEdit1.EditValue, ZoznamComba).Nazov

        If IsDBNull(BImageComboBoxEditSposobImportu.EditValue) Then
            EditTImportXLS.SposobImportu = 0
        Else
            EditTImportXLS.SposobImportu = CType(BImageComboBoxEditSposobImportu.EditValue, Integer)
        End If

    End Sub
    ''' <summary>
    ''' Merges the template into the current definition. Elements that exist only in the template
    ''' branch are added empty, while existing settings stay. The result is written into
    ''' XmlDefinicia and reparsed into a new lxmldoc, and the tree and documentation are rebuilt
    ''' from it.
    ''' </summary>
    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click

        Dim node As XmlNode
        Dim templatefile As XmlDocument = New XmlDocument

        Dim coComboBuje As String = CType(ComboBoxEdit1.EditValue, ZoznamComba).IDNazov
        Dim sourceNode As XmlNode = NajdiVetvu(coComboBuje, lxmldoc.ChildNodes(1))
        templatefile.Load(xmlFIle)
        node = NajdiVetvu(coComboBuje, templatefile.ChildNodes(1))
        PrehladavajNod(node, sourceNode)

        EditTImportXLS.XmlDefinicia = lxmldoc.OuterXml
        templatefile = Nothing

        If lxmldoc IsNot Nothing Then
            lxmldoc = Nothing
        End If
        lxmldoc = New XmlDocument
        Dim tempstr As String = String.Empty
        tempstr = EditTImportXLS.XmlDefinicia

        lxmldoc.LoadXml(tempstr)
        UPanelXMLTree1.InitPanel(lxmldoc, CType(ComboBoxEdit1.EditValue, ZoznamComba))

        NastavDokumentaciuImportu()
        coJeVybrane = CInt(CType(ComboBoxEdit1.EditValue, ZoznamComba).TypExcelImportu)
    End Sub
    ''' <summary>
    ''' Walks the template node. A child with at most one child node, such as a text-only element,
    ''' is treated as a leaf and added to the source only if no element of that name exists there.
    ''' Deeper children recurse into the same-named source branch. Example: template Stlpce has ICO,
    ''' Nazov and Mesto while the source has ICO and Nazov, so &lt;Mesto/&gt; is appended.
    ''' </summary>
    Private Sub PrehladavajNod(ByVal inXmlNode As XmlNode, ByVal SourceXmlNode As XmlNode)
        Dim node, extNode As XmlNode
        Dim nodes As XmlNodeList
        Dim menoNodu As String
        If inXmlNode Is Nothing Then Return

        If inXmlNode.HasChildNodes Then
            nodes = inXmlNode.ChildNodes
            For i = 0 To nodes.Count - 1
                node = inXmlNode.ChildNodes(i)
                menoNodu = node.Name
                If node.ChildNodes.Count <= 1 Then
                    If Not jeNod(SourceXmlNode, menoNodu) Then
                        ' The new element is created by lxmldoc because the source node belongs to
                        ' that document, and AppendChild needs a node from the same document.
                        extNode = lxmldoc.CreateElement(menoNodu)
                        SourceXmlNode.AppendChild(extNode)
                    End If
                Else
                    PrehladavajNod(node, NajdiVetvu(menoNodu, SourceXmlNode))
                End If
            Next
        End If


    End Sub

    ''' <summary>
    ''' The "=" comparison is case-insensitive under Option Compare Text, so "ico" matches
    ''' &lt;ICO&gt;.
    ''' </summary>
    Private Function jeNod(ByVal inXmlNode As XmlNode, ByVal menoNodu As String) As Boolean
        Dim node As XmlNode
        Dim nodes As XmlNodeList
        If inXmlNode.HasChildNodes Then
            nodes = inXmlNode.ChildNodes
            For i = 0 To nodes.Count - 1
                node = inXmlNode.ChildNodes(i)
                If node IsNot Nothing Then
                    If menoNodu = node.Name Then Return True
                End If

            Next
        End If
        Return False
    End Function

    Private Sub BCheckEdit1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BCheckEdit1.CheckedChanged
        NastavRozsirene()
    End Sub

    'Zobraz rozšírene
    Private Sub NastavRozsirene()
        VypniZapnistlpec("Typ", EditTImportXLS.Rozsireny)
        VypniZapnistlpec("Format", EditTImportXLS.Rozsireny)
        VypniZapnistlpec("Default", EditTImportXLS.Rozsireny)
        VypniZapnistlpec("Funkcia", EditTImportXLS.Rozsireny)
     End Sub

    Private Sub VypniZapnistlpec(ByVal str As String, ByVal cobool As Boolean)
        Dim col As DevExpress.XtraTreeList.Columns.TreeListColumn = UPanelXMLTree1.bTreeList1.Columns(str)
        If col IsNot Nothing Then col.Visible = cobool
    End Sub

    ''' <summary>
    ''' Insert mode only. Switches the template source between the new XML and the old CFG, then
    ''' empties the tree and the type. The user must pick the type again, which then loads from the
    ''' other file. nehlas is set True only around the clearing.
    ''' </summary>
    Private Sub LayoutControlItem4_Click(sender As Object, e As EventArgs) Handles LayoutControlItem4.Click
        If Me.EditMod = EditMod.Insert Then
            novySubor = Not novySubor
            UPanelXMLTree1.nehlas = True
            UPanelXMLTree1.bTreeList1?.Nodes.Clear()
            ComboBoxEdit1.EditValue = Nothing
            UPanelXMLTree1.nehlas = False
            Info.Oznam($"Použijeme prednastavený súbor [{IIf(novySubor, "NOVÝ XML", "STARÝ CFG").ToString}].", "Vyberte nastavenie znova", xmlFIle)
        End If
    End Sub


    ''' <summary>
    ''' Runs when the saved layout version differs from the control's version. Each version makes
    ''' its newer items visible: "2" the viewer button, "3" also the description and the column
    ''' detail, and "4" additionally hides the detail's caption.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Dim ver As String = CType(sender, Fw.Win.bLayoutControl).LayoutVersion
        If e.PreviousVersion = ver Then Exit Sub
        Select Case ver
            Case "2"
                LayoutControlItemOpenDxVersion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Case "3"
                LayoutControlItemOpenDxVersion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemPopisImportu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemDetailStlpca.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

            Case "4"
                LayoutControlItemOpenDxVersion.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemPopisImportu.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemDetailStlpca.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                LayoutControlItemDetailStlpca.TextVisible = False

        End Select
    End Sub

    Private lformexcel As Fw.Win.FormExcel
    ''' <summary>
    ''' Keeps one viewer form. If showing the existing form throws, for example because it was
    ''' disposed, the reference is dropped and a new form opens the file.
    ''' </summary>
    Private Sub BSimpleButtonOpenSpreedSheet_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOpenSpreedSheet.Click
        If otvaram Then Exit Sub

        If lformexcel IsNot Nothing Then
            lformexcel.Activate()
            Try
                lformexcel.Show()
                Exit Sub
            Catch ex As Exception
                lformexcel = Nothing
            End Try
        End If

        If Fw.Data.DataSpolFun.MaHodnotu(Me.BTextEditXLSFile.EditValue) Then

            BSimpleButtonOpenSpreedSheet.Enabled = False
            Dim lExcelSubor As String = Me.BTextEditXLSFile.EditValue.ToString
            If Not String.IsNullOrEmpty(lExcelSubor) Then
                If My.Computer.FileSystem.FileExists(lExcelSubor) Then
                    otvaram = True
                    Info.Wait(Me, "Otváram súbor " & lExcelSubor)
                    If lformexcel Is Nothing Then
                        lformexcel = New FormExcel(Me.AplikaciaWin)
                        lformexcel.OpenXlsFile(lExcelSubor)
                        lformexcel.Show()
                    End If
                    BSimpleButtonOpenSpreedSheet.Enabled = True
                    otvaram = False
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Delete clears the field, the record's path and the remembered file, which also clears the
    ''' tree panel's copy.
    ''' </summary>
    Private Sub BTextEditXLSFile_KeyDown(sender As Object, e As KeyEventArgs) Handles BTextEditXLSFile.KeyDown
        If e.KeyCode = Keys.Delete Then
            BTextEditXLSFile.EditValue = Nothing
            EditTImportXLS.XlsSubor = Nothing
            lXLSFileName = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Only new records get IbaPridavat as their default mode. A null EditObject leaves the mode
    ''' unchanged.
    ''' </summary>
    Private Sub NastavDefaultSposobImportu()
        If EditObject?.NovyZaznam Then
            BImageComboBoxEditSposobImportu.EditValue = eSposobImportu.IbaPridavat
        End If
    End Sub

    ''' <summary>
    ''' The update of the definition from the template (BSimpleButton2) needs a chosen import type and its loaded
    ''' definition, so its layout item shows only then. View mode and a missing right disable it (EditHS_Load).
    ''' </summary>
    Private Sub ViditelnostAktualizacie()
        LayoutControlItem2.Visibility = If(ComboBoxEdit1.EditValue IsNot Nothing AndAlso lxmldoc IsNot Nothing, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

    ''' <summary>
    ''' A separate handler from EditValueChanged. It refreshes the default mode and the update
    ''' button's visibility.
    ''' </summary>
    Private Sub ComboBoxEdit1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles ComboBoxEdit1.SelectedIndexChanged
        NastavDefaultSposobImportu()
        ViditelnostAktualizacie()
    End Sub

    ''' <summary>
    ''' The description file path is built from the first branch of the definition's root plus
    ''' ".XLS". Example: &lt;ImportXLS&gt;&lt;Partneri&gt; gives "Partneri.XLS" in the import
    ''' folder. An existing file is opened; otherwise only developer mode generates one, with a
    ''' "Struktura" sheet listing the column names in row 0 and a "Popis" sheet listing them down
    ''' column 0 under its headers.
    ''' </summary>
    Private Sub BSimpleButtonXLSPopis_Click(sender As Object, e As EventArgs) Handles BSimpleButtonXLSPopis.Click
        Dim vystupSubor As String = IO.Path.Combine(Me.AplikaciaData.Cesty.DefaultDir(Cesty.eTypDefault.Import, EnumDefDir.Customization), lxmldoc.DocumentElement.FirstChild.Name) & ".XLS"
        Dim fileInfo As IO.FileInfo = Nothing
        If IO.File.Exists(vystupSubor) Then
            fileInfo = New IO.FileInfo(vystupSubor)
        Else
            If Systemove.VyvojarskyMod Then

                ' NASLEPUJUCI KOD NATVRDO ZAPISE SUBOR ...

                Dim oXLworkbook As New Workbook
                Dim oXLworksheet As DevExpress.Spreadsheet.WorksheetCollection = oXLworkbook.Worksheets
                Dim oXLactiveWorksheet As DevExpress.Spreadsheet.Worksheet = oXLworkbook.Worksheets(0)
                oXLactiveWorksheet.Name = "Struktura"
                Dim i As Integer = 0
                ' The column list must sit directly under the type branch. Without it nothing is
                ' written.
                Dim ListStlpcov As XmlNode = lxmldoc.DocumentElement.FirstChild.SelectSingleNode("Stlpce")
                If ListStlpcov Is Nothing Then
                    Info.Oznam("Definícia importu neobsahuje zoznam stĺpcov.")
                    Exit Sub
                End If
                For Each stlpec As XmlNode In ListStlpcov.ChildNodes
                    oXLactiveWorksheet.Cells(0, i).Value = stlpec.Name
                    i += 1
                Next
                ' Adds the second sheet, reachable at index 1.
                oXLworksheet.Add()
                Dim oXLactiveWorksheetEXPLAIN As Worksheet = oXLworkbook.Worksheets(1)

                Dim y As Integer = 1
                oXLactiveWorksheetEXPLAIN.Cells(0, 0).Value = "Položka"
                oXLactiveWorksheetEXPLAIN.Cells(0, 0).ColumnWidth = Math.Ceiling(593.1198102016608)
                oXLactiveWorksheetEXPLAIN.Cells(0, 1).Value = "Popis"
                oXLactiveWorksheetEXPLAIN.Cells(0, 1).ColumnWidth = Math.Ceiling(1660.73546856465)
                oXLactiveWorksheetEXPLAIN.Cells(0, 2).Value = "Pole"
                oXLactiveWorksheetEXPLAIN.Cells(0, 2).ColumnWidth = Math.Ceiling(1091.3404507710559)

                oXLactiveWorksheetEXPLAIN.Cells(0, 3).Value = "Povinný"
                oXLactiveWorksheetEXPLAIN.Cells(0, 3).ColumnWidth = Math.Ceiling(237.24792408066432)

                oXLactiveWorksheetEXPLAIN.Cells(0, 4).Value = "Číselníková hodnota / Vytvára nový záznam"
                oXLactiveWorksheetEXPLAIN.Cells(0, 4).ColumnWidth = Math.Ceiling(521.9454329774615)

                oXLactiveWorksheetEXPLAIN.Cells(0, 5).Value = "Poznámka"
                oXLactiveWorksheetEXPLAIN.Cells(0, 5).ColumnWidth = Math.Ceiling(711.7437722419929)

                For Each stlpec As XmlNode In ListStlpcov.ChildNodes
                    oXLactiveWorksheetEXPLAIN.Cells(y, 0).Value = stlpec.Name
                    y += 1
                Next
                oXLactiveWorksheetEXPLAIN.Name = "Popis"
                oXLworkbook.SaveDocument(vystupSubor, DevExpress.Spreadsheet.DocumentFormat.Xls)
                fileInfo = New IO.FileInfo(vystupSubor)
            Else
                Info.Oznam("Popis štruktúry XLS nie je vytvorený!")
                Exit Sub
            End If
        End If


        ' Opens the file through the shell so its associated application shows it.
        Dim Proces As New Process
        Proces.StartInfo.UseShellExecute = True

        Proces.StartInfo.FileName = fileInfo.FullName
        Proces.Start()


    End Sub
End Class
