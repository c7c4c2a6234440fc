' Hosts a category tree beside a grid of the items linked to the selected tree node. Dragging grid
' rows onto the kos control deletes their links to that node. StartujPanely must run first,
' because the later steps read the linked grid panel and the data type that it stores. The focused
' node is written to an XML file when the control is disposed and restored on load. The file path
' is built from the parent form's layout folder and the data type name. ZobrazPanel toggles the
' grid part and widens the linked category layout to make room for it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports System.IO
Imports System.Xml.Serialization
Imports System.Xml


Public Class MainPanelKategorieStrom
    ''' <summary>
    ''' Last filter object written to or read from the settings file.
    ''' </summary>
    Dim lKategoriaFilter As KategoriaFilter = Nothing
    ''' <summary>
    ''' Whether the grid part is shown; flipped by ZobrazPanel and mirrored to the tree panel.
    ''' </summary>
    Dim MamZobrazenyPanel As Boolean = False

    Private AkyTypDat As Type

    ''' <summary>
    ''' Width of the linked category layout, remembered before widening and restored when the grid
    ''' part is hidden; it is 200 until the part is first shown.
    ''' </summary>
    Dim widthMeKategorie As Integer = 200
    Private panelOdkaz As uPanelGrid
    Private AplikaciaWin As AplikaciaWin

    Private _lSubor As FileInfo = Nothing
    Private _CestaSerial As String

    ''' <summary>
    ''' Node the drop and save logic work on; it is never assigned within this class.
    ''' </summary>
    Public AktualnyStromPolozka As tKategorieStrom

    Public Class KategoriaFilterTree
        ''' <summary>
        ''' Holds the Guid as text, so an empty string means no node was selected.
        ''' </summary>
        Public Oid As String = String.Empty
        Public Nazov As String = String.Empty

    End Class

    ''' <summary>
    ''' Root element of the settings file; the nodes are written as an array under an Items element.
    ''' </summary>
    <XmlRoot("Kategoria", Namespace:="http://www.vendor.example", IsNullable:=False)>
    Public Class KategoriaFilter

        <XmlArray("Items")>
        Public Polozky() As KategoriaFilterTree
    End Class


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        UpanelgridQualityPolozky1.parentPanelMainKategorie = Me
        ' The back-references can only be set after InitializeComponent has created both child
        ' panels.
        UPanelQualityTree1.parentPanelMainKategorie = Me

    End Sub

    Public Sub NastavParamPreTyp(ZobrazovanyStlpec As String)

        UPanelQualityTree1.ZobrazovanyStlpec = ZobrazovanyStlpec

    End Sub

    Public Sub ZobrazPanel()
        ' Each call flips the state, so two calls restore the original layout.
        MamZobrazenyPanel = Not MamZobrazenyPanel
        UPanelQualityTree1.MamZobrazenyPanel = MamZobrazenyPanel

        ZobrazPanelExtracted()

    End Sub

    Public Sub ZobrazPanelExtracted()


        If MamZobrazenyPanel = False Then
            LayoutControlGroupPanel.Visibility = LayoutVisibility.Never
            panelOdkaz.ObjektKategorieHelper.LayControlKategorie.Width = widthMeKategorie
        Else
            ' Example: a saved width of 300 with a grid 150 wide gives 350 >= 300, so the layout
            ' grows to 450; a grid 50 wide gives 250 < 300 and the width is left unchanged.
            widthMeKategorie = DirectCast(panelOdkaz.ObjektKategorieHelper, ObjektKategorie).LayControlKategorie.Width
            If UpanelgridQualityPolozky1.Width + 200 >= widthMeKategorie Then
                panelOdkaz.ObjektKategorieHelper.LayControlKategorie.Width = widthMeKategorie + UpanelgridQualityPolozky1.Width
            End If

            LayoutControlGroupPanel.Visibility = LayoutVisibility.Always
            SplitterItem1.Visibility = LayoutVisibility.Always

        End If



    End Sub


    Public Sub StartujPanely(lAplikaciaWin As AplikaciaWin, lAkyTypDat As Type, akoZobrazit As Integer, lpanelOdkaz As uPanelGrid, lPostfix As String)

        ' The application is stored first because InicializujPanely passes it to the tree's
        ' initPanel.
        Me.AplikaciaWin = lAplikaciaWin
        InicializujPanely(lAkyTypDat, akoZobrazit, lpanelOdkaz, lPostfix)

    End Sub

    Private Sub InicializujPanely(lAkyTypDat As Type, akoZobrazit As Integer, lpanelOdkaz As uPanelGrid, lPostfix As String)

        panelOdkaz = lpanelOdkaz

        ' Rows of any tKarta subclass are grouped under tKarta itself; without a linked panel, the
        ' type passed by the caller is used.
        If lpanelOdkaz IsNot Nothing Then
            If lpanelOdkaz.ObjectType.IsSubclassOf(GetType(tKarta)) Then
                AkyTypDat = GetType(tKarta)
            Else
                AkyTypDat = lpanelOdkaz.ObjectType
            End If
        Else
            AkyTypDat = lAkyTypDat
        End If

        Me.Text = "Strom kategórií " & AkyTypDat.Name

        UpanelgridQualityPolozky1.Rezim = ePanelRezim.Rez_Krok_12mesiacov

        ' to je vzdy povolene, nakolko je vzdy mozné vybrat z hviezdicku
        UpanelgridQualityPolozky1.PovolDragDropNaPaneli = True
        UpanelgridQualityPolozky1.NechcemNovyDvojklik = True

        ' zakaz zobrazenie ziadneho buttonu
        UpanelgridQualityPolozky1.NovyDisabled = True
        UpanelgridQualityPolozky1.OpravaDisabled = True

        ' AktuálnyTyp je špecifikovaný v tomto PanelQuality tam kde ho vytváram 
        ' tam sa nastavuje and riadim sa podla neho 
        UpanelgridQualityPolozky1.KategorieType = AkyTypDat

        ' The tree needs the grid before initPanel runs, and the grid gets the tree back only
        ' afterwards.
        UPanelQualityTree1.UpanelgridQualityPolozky1 = UpanelgridQualityPolozky1

        UPanelQualityTree1.initPanel(AplikaciaWin, GetType(tKategorieStromPolozky), akoZobrazit, lpanelOdkaz, lPostfix)
        UpanelgridQualityPolozky1.ouPanelKategorieStrom = UPanelQualityTree1

    End Sub


    Private Sub bLayoutControl_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed

        If Me.IsDisposed = True Then Return

        UlozAktualny()
        If panelOdkaz IsNot Nothing Then
            ' Clears the helper's reference to this panel.
            DirectCast(panelOdkaz.ObjektKategorieHelper, ObjektKategorie).KategoriePanel = Nothing
        End If

    End Sub

    Private Sub me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' In the designer there is no parent form to give the settings folder.
        If Systemove.IsDesignMode Then Return


        NacitajAktualny()

    End Sub


    Private Sub kos_DragOver(sender As Object, e As DragEventArgs) Handles kos.DragOver
        If e.Data.GetDataPresent(GetType(DragSelectedRow)) Then
            Dim lEvent As DragSelectedRow

            lEvent = TryCast(e.Data.GetData(GetType(DragSelectedRow)), DragSelectedRow)
            If lEvent IsNot Nothing AndAlso TypeOf lEvent Is DragSelectedRow Then


                ' VB's And binds tighter than Or, so tree items are always accepted, while rows of
                ' the data type are accepted only when the current node is not the main one.
                If lEvent.TypTriedy Is GetType(tKategorieStromPolozky) Or lEvent.TypTriedy Is AkyTypDat And AktualnyStromPolozka.Hlavny = False Then
                    e.Effect = DragDropEffects.All
                Else
                    e.Effect = DragDropEffects.None
                End If
            Else
                e.Effect = DragDropEffects.None
            End If

        Else
            e.Effect = DragDropEffects.None
        End If

    End Sub

    Private Sub kos_DragDrop(sender As Object, e As DragEventArgs) Handles kos.DragDrop

        If e.Data.GetDataPresent(GetType(DragSelectedRow)) Then
            Dim lEvent As DragSelectedRow

            lEvent = TryCast(e.Data.GetData(GetType(DragSelectedRow)), DragSelectedRow)
            If lEvent IsNot Nothing AndAlso TypeOf lEvent Is DragSelectedRow Then

                Dim xIds = lEvent.xDragRowID.ToList
                Dim all = xIds

                ' Card IDs are mapped to their Katalog Oid, queried 2000 at a time to keep each
                ' Contains list bounded. With 4500 IDs, the chunks are 0–1999, 2000–3999 and
                ' 4000–4499, and the fourth pass finds nothing and exits.
                If AkyTypDat.IsSubclassOf(GetType(tKarta)) Then

                    all = New List(Of Guid)
                    Const chunk As Integer = 2000

                    Dim i As Integer = 1
                    Do
                        Dim zIds = (From o In xIds Select o).Skip((i - 1) * chunk).Take(chunk).ToList
                        If zIds.Count = 0 Then Exit Do
                        Dim kartyVstrome = (From k In UPanelQualityTree1.panelOdkaz.Uow.Query(Of tKarta) Where zIds.Contains(k.Oid) Select k.Katalog.Oid).ToList
                        all.AddRange(kartyVstrome)
                        i = i + 1
                        ' Hard cap on the number of passes.
                        If i > 10000000 Then Exit Do
                    Loop

                End If


                For Each lId In all

                    ' Finds the link record tying this ID to the current node.
                    Dim lCrit = CriteriaOperator.Parse("Strom =? and ID = ? ", AktualnyStromPolozka.Oid, lId)
                    Dim pol = DirectCast(UPanelQualityTree1.panelOdkaz.Uow.FindObject(GetType(tKategorieStromPolozky), lCrit), tKategorieStromPolozky)
                    If pol IsNot Nothing Then

                        ' Descendant links are removed before this node's own link is detached and
                        ' deleted.
                        VymazPolozkuRekurzia(AktualnyStromPolozka, lId)
                        ' The references are cleared and saved before Delete, so the deleted
                        ' record no longer points at the node or the ID.
                        pol.ID = Guid.Empty
                        pol.Strom = Nothing
                        pol.Save()

                        pol.Delete()
                    End If


                Next

                ' One commit covers every deletion in the drop, then the grid is reloaded.
                UPanelQualityTree1.panelOdkaz.Uow.CommitChanges()

                UPanelQualityTree1.panelOdkaz.RefreshGrid()

            End If

        End If

    End Sub

    ''' <summary>
    ''' Deletes the link records for lGuid under each direct child, recursing into that child first,
    ''' but only when some direct child's Oid equals lGuid.
    ''' </summary>
    Private Sub VymazPolozkuRekurzia(lQualityTree As tKategorieStrom, lGuid As Guid)

        Do While lQualityTree.Deti.Count > 0

            If lQualityTree.Deti.Any(Function(item) item.Oid = lGuid) Then


                For Each DieTa In lQualityTree.Deti
                    VymazPolozkuRekurzia(DieTa, lGuid)

                    Dim lCrit = CriteriaOperator.Parse("Strom =? and ID = ? ", DieTa.Oid, lGuid)
                    Dim pol = DirectCast(panelOdkaz.Uow.FindObject(GetType(tKategorieStromPolozky), lCrit), tKategorieStromPolozky)
                    If pol IsNot Nothing Then
                        pol.ID = Guid.Empty
                        pol.Strom = Nothing
                        pol.Save()
                        pol.Delete()
                    End If

                Next
            End If
            ' Because of Exit Sub, the loop body runs at most once and serves only as a non-empty
            ' check.
            Exit Sub

        Loop

    End Sub

    Private Sub UlozAktualny()
        If lSubor Is Nothing Then Exit Sub

        lKategoriaFilter = New KategoriaFilter
        ' Upper bound 1 gives two slots; only index 0 is filled and read back.
        Dim lKategoriaFilterTree(1) As KategoriaFilterTree
        Dim lKategoriaFilterTree1 = New KategoriaFilterTree

        If AktualnyStromPolozka IsNot Nothing Then
            ' With no current node, Oid and Nazov stay empty strings.
            lKategoriaFilterTree1.Oid = AktualnyStromPolozka?.Oid.ToString
            lKategoriaFilterTree1.Nazov = AktualnyStromPolozka?.Nazov
        End If

        lKategoriaFilterTree(0) = lKategoriaFilterTree1
        lKategoriaFilter.Polozky = lKategoriaFilterTree

        Dim serial = New XmlSerializer(GetType(KategoriaFilter))
        Try
            ' FileMode.Create overwrites any earlier file, and any exception during writing is
            ' caught and discarded.
            Dim fs = New FileStream(lSubor.FullName, FileMode.Create)
            Dim writer = New XmlTextWriter(fs, Nothing)
            serial.Serialize(writer, lKategoriaFilter)
            writer.Close()
            fs.Close()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub NacitajAktualny()

        If lSubor Is Nothing Then Exit Sub

        If lSubor.Exists Then

            Dim nApp As tKategorieStrom = Nothing

            Dim serial = New XmlSerializer(GetType(KategoriaFilter))
            Using reader As XmlReader = XmlReader.Create(lSubor.FullName)
                lKategoriaFilter = serial.Deserialize(reader)
            End Using

            ' Only the first saved item is used; an empty Oid leaves the tree focus as it is.
            If lKategoriaFilter.Polozky(0).Oid.IsEmpty = False Then
                Dim lGuid As Guid = Guid.Parse(lKategoriaFilter.Polozky(0).Oid.ToString)
                UPanelQualityTree1.SetGetFocusedNode(False, Nothing, lGuid)


            End If
        Else
            ' With no settings file yet, the tree is asked to focus Guid.Empty.
            UPanelQualityTree1.SetGetFocusedNode(False, Nothing, Guid.Empty)

        End If
    End Sub

    Public Sub filtrujPanel(filtrujma As Boolean)

        ' The flag is set before filtering runs, so the tree filters with the new value.
        UPanelQualityTree1.Filtruj = filtrujma
        UPanelQualityTree1.filtrujPanel()

    End Sub


    Private ReadOnly Property CestaSerial As String
        Get
            ' The path stays empty while there is no parent form, and it is retried on the next
            ' access. Example: with data type tKarta, the file is named KategorieStrom_tKarta.xml.
            If String.IsNullOrEmpty(_CestaSerial) Then
                If ParentForm IsNot Nothing Then
                    _CestaSerial = System.IO.Path.Combine(DirectCast(Me.ParentForm, bXtraForm).LayNew.Cesta, "KategorieStrom_" + AkyTypDat.Name + ".xml")
                End If
            End If
            Return _CestaSerial
        End Get

    End Property

    Private ReadOnly Property lSubor As System.IO.FileInfo
        Get
            ' Stays Nothing until a path is known, and while it is Nothing, saving and loading do
            ' nothing.
            If _lSubor Is Nothing Then
                Dim nComputerSaved As String = CestaSerial
                If Not String.IsNullOrEmpty(nComputerSaved) Then
                    _lSubor = New System.IO.FileInfo(nComputerSaved)
                End If
            End If
            Return _lSubor
        End Get
    End Property

End Class
