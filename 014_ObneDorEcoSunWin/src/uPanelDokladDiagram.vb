' Builds a read-only DevExpress diagram of one document and the records linked to it. The panel
' gets its object from the focused grid row or from InitAsForm, runs a one-time initialisation
' that creates the element list and fills the layout and display toolbars, then RefreshDiagram
' draws the graph. For a tDokladVE, ZobrazitDoklad wraps the document, its ODPFV orders, payments,
' PDF and CP documents, warehouses and items in clsPrvok elements linked to parents in clsZoznam,
' puts shapes and connectors on the canvas and applies the chosen layout. A double click opens the
' element's edit form and then rebuilds the graph.
Option Compare Text

#Region " Imports suborov "
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Diagram.Core
Imports DevExpress.XtraDiagram
Imports DevExpress.XtraEditors.Controls
Imports System.ComponentModel
Imports ObneDor.EcoSun.Data
Imports DevExpress.Data.Filtering
#End Region

Public Class uPanelDokladDiagram


#Region " Enumy "
    ''' <summary>
    ''' Direction of the connector made by clsZoznam.Pridat: PrvokRodic starts at the new element
    ''' and ends at its parent, RodicPrvok does the reverse, and Nedefinovane adds the element with
    ''' no connector.
    ''' </summary>
    Private Enum eSmerSpojenia
        Nedefinovane
        PrvokRodic
        RodicPrvok
    End Enum

    Private Enum eTypSpojenia
        Nedefinovane
        Obycajne
    End Enum

    ''' <summary>
    ''' Kind reported by each clsPrvok subclass through its Typ property; members are grouped in
    ''' hundreds by family (documents, warehouse, items, payments).
    ''' </summary>
    Private Enum eTypPrvok
        Nedefinovany

        ''' <summary>
        ''' Doklady
        ''' </summary>
        ''' <remarks></remarks>
        DokladVE = 101
        DokladPE = 102
        DokladODPFV = 103
        DokladOVPFD = 104
        DokladCP = 105
        DokladCD = 106
        DokladPDF = 107

        ''' <summary>
        ''' Sklady
        ''' </summary>
        ''' <remarks></remarks>
        Sklad = 201

        ''' <summary>
        ''' Polozky
        ''' </summary>
        ''' <remarks></remarks>
        PolozkaFS = 301
        PolozkaOPF = 302
        PolozkaCPCD = 303

        ''' <summary>
        ''' Predpisy a Uhrady
        ''' </summary>
        ''' <remarks></remarks>
        Predpis = 401
        Uhrada = 402
    End Enum
#End Region


#Region " Premenne na inicializaciu "
    ''' <summary>
    ''' Guards Inicializacia so the element list and the toolbar items are built once per panel, and
    ''' keeps the toolbar EditValueChanged handlers idle until that has happened.
    ''' </summary>
    Private BolaInicializacia As Boolean


    ''' <summary>
    ''' Holds the elements and connections of the graph now on screen; it is created in
    ''' InicializaciaData and emptied by Reset before each rebuild.
    ''' </summary>
    Private ZoznamPrvky As clsZoznam


    ''' <summary>
    ''' Object the diagram is built for; it is set through its backing field _Objekt by InitAsForm
    ''' and ConnectPanelDataSource, before any initialisation or drawing reads it.
    ''' </summary>
    Private ReadOnly Property Objekt As XPObjectObneDor
#End Region

#Region " Pripojenie na AWE "
    Private _AWE As AplikaciaWinEcoSun
    ''' <summary>
    ''' Prefers the application object of the parent grid panel and falls back to the one passed to
    ''' InitAsForm, so both hosting modes give the edit forms an application object.
    ''' </summary>
    Private ReadOnly Property AWE As AplikaciaWinEcoSun
        Get
            If ParentPanel?.oAplikaciaWin IsNot Nothing Then
                Return ParentPanel.oAplikaciaWin
            End If

            Return _AWE
        End Get
    End Property
#End Region


#Region " Pomocne property "
    Private Enum eTypObjektu
        Nedefinovany
        Doklad
    End Enum

    ''' <summary>
    ''' Sorts the current object into a kind; when it is neither Nothing nor a tDoklad, the getter
    ''' ends without a Return and VB yields the default value, which is Nedefinovany.
    ''' </summary>
    Private ReadOnly Property TypObjektu As eTypObjektu
        Get
            If Objekt Is Nothing Then
                Return eTypObjektu.Nedefinovany
            End If

            If TypeOf (Objekt) Is tDoklad Then
                Return eTypObjektu.Doklad
            End If
        End Get
    End Property

    ''' <summary>
    ''' Picks the enum whose described members form the display checklist for the current kind of
    ''' object; eTypZobrazeniaDoklady for a document, Nothing for anything else.
    ''' </summary>
    Private ReadOnly Property TypObjektuEnum As Type
        Get
            Dim oType As Type = Nothing


            If Objekt Is Nothing Then
                Return Nothing
            End If

            Select Case TypObjektu
                Case eTypObjektu.Doklad
                    oType = GetType(eTypZobrazeniaDoklady)
            End Select

            Return oType
        End Get
    End Property
#End Region


#Region " Konstruktor a Init "
    Public Sub New()
        InitializeComponent()


        'prenastavim priznak
        BLayoutControlMain.NemenitBielePozadieDevExpressStyle = True

        'skryjem hranicu
        BLayoutControlMain.Root.GroupBordersVisible = False
    End Sub


    ''' <summary>
    ''' Registers this panel as a child of the grid panel, adding it to ChildPanels only if it is
    ''' not there yet, so repeated calls do not add duplicates.
    ''' </summary>
    Public Sub InitAsGridChild(ByVal pParentPanel As uPanelGrid)
        'pripojim sa na rodicovsky panel
        ParentPanel = pParentPanel
        If ParentPanel.ChildPanels.Contains(Me) = False Then
            ParentPanel.ChildPanels.Add(Me)
        End If
    End Sub


    ''' <summary>
    ''' Standalone entry: the application and object must be set before Inicializacia, because the
    ''' display checklist is filled from the object's type and RefreshDiagram needs the element
    ''' list.
    ''' </summary>
    Public Sub InitAsForm(ByVal pAWE As AplikaciaWinEcoSun, ByVal pObjekt As XPObjectObneDor)
        'pripojim sa k aplikacii
        _AWE = pAWE

        'nastavim objekt
        _Objekt = pObjekt

        'inicializacia
        Inicializacia()

        'refresh diagramu
        RefreshDiagram()
    End Sub

    ''' <summary>
    ''' Nastavenie zdoja dat a design po nacitani zaznamu na gride
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ConnectPanelDataSource(ByVal pPanelGrid As uPanelGrid)
        'urcim, aka data budu zobrazene v editacnej casti
        _Objekt = pPanelGrid.Data.GetFocusedDataObject(pPanelGrid.GridView)

        '
        If Objekt Is Nothing Then Exit Sub

        'Inicializacia
        Inicializacia()

        'refresh diagramu
        RefreshDiagram()
    End Sub
#End Region

#Region " Pomocne procedury na generovanie diagramu "
    ''' <summary>
    ''' Rebuilds the whole graph for one invoice-type document: the main element first, then ODPFV
    ''' orders with their payments, PDF and CP documents, then a CP tied to the invoice itself, its
    ''' own payments and finally warehouses and items, before shapes and connectors are placed.
    ''' </summary>
    Private Sub ZobrazitDoklad(ByVal pDoklad As tDokladVE)
        ' The element list exists only after Inicializacia, so a call before it, or with no
        ' document, draws nothing.
        If ZoznamPrvky Is Nothing OrElse pDoklad Is Nothing Then Exit Sub


        '==> Resetujem zoznamy 
        Reset()


        '==> Hlavny doklad
        Dim HlavnyPrvok As New clsPrvokDokladVE(pDoklad, True)
        ' The main element is built with pHlavny True, so the base Velkost scales it by 1.5, and
        ' it has no parent, so no connector is made for it.
        ZoznamPrvky.Pridat(HlavnyPrvok, Nothing, eSmerSpojenia.Nedefinovane)


        '==> OdberatelskePrijateFaktury
        Dim PrvokOdberatelskaPrijatyFaktura As clsPrvok
        Dim PrvokUhrada As clsPrvok
        Dim PrvokPDF As clsPrvok
        Dim CP As tDokladCP

        ' Each order link of the document is visited; links whose Objednavka is not a tDokladODPFV
        ' are skipped and add nothing.
        For Each Netreba As tDokladOPF2FS In pDoklad.Objednavky
            If TypeOf (Netreba.Objednavka) Is tDokladODPFV Then
                Dim Doklad As tDokladODPFV = Netreba.Objednavka
                PrvokOdberatelskaPrijatyFaktura = New clsPrvokDokladODPFV(Doklad, False)
                ZoznamPrvky.Pridat(PrvokOdberatelskaPrijatyFaktura, HlavnyPrvok, eSmerSpojenia.PrvokRodic)


                '==> Predpisy a Uhrady
                For Each UhradaOdberatelskaPrijataFaktura As tSaldoPol In Doklad.Uhrady
                    ' Every payment of the order is drawn and linked to the order, whatever the
                    ' Uhrady option says; that option only gates the main document's own payments
                    ' further down.
                    PrvokUhrada = New clsPrvokUhrada(UhradaOdberatelskaPrijataFaktura, False)
                    ZoznamPrvky.Pridat(PrvokUhrada, PrvokOdberatelskaPrijatyFaktura, eSmerSpojenia.PrvokRodic)

                    '=> PDF
                    If UhradaOdberatelskaPrijataFaktura.DokladPDF IsNot Nothing Then
                        ' A payment that has a PDF document gets it as a child, with the connector
                        ' running from the payment to the PDF.
                        PrvokPDF = New clsPrvokDokladPDF(UhradaOdberatelskaPrijataFaktura.DokladPDF, False)
                        ZoznamPrvky.Pridat(PrvokPDF, PrvokUhrada, eSmerSpojenia.RodicPrvok)
                    End If
                Next

                '==> Ciselny Pohyb
                CP = pDoklad.Uow.FindObject(Of tDokladCP)(CriteriaOperator.Parse(String.Format("{0} = ?", "SuvisiacaODPF"), Doklad.Oid))

                ' The CP is looked up by its SuvisiacaODPF reference equal to this order's Oid;
                ' FindObject yields one object or Nothing, so at most one CP is drawn per order.
                If CP IsNot Nothing Then
                    PrvokUhrada = New clsPrvokDokladCP(CP, False)
                    ZoznamPrvky.Pridat(PrvokUhrada, PrvokOdberatelskaPrijatyFaktura, eSmerSpojenia.PrvokRodic)
                End If
            End If
        Next

        '=> Ciselny Pohyb - cez FAKTURU - lebo nie je nastaveny na ODPFV
        CP = pDoklad.Uow.FindObject(Of tDokladCP)(CriteriaOperator.Parse(String.Format("{0} = ?", "SuvisiacaFA"), pDoklad.Oid))
        ' A CP whose SuvisiacaFA points at the main document is attached to the main element;
        ' again only one such object is looked up.
        If CP IsNot Nothing Then
            PrvokOdberatelskaPrijatyFaktura = New clsPrvokDokladCP(CP, False)
            ZoznamPrvky.Pridat(PrvokOdberatelskaPrijatyFaktura, HlavnyPrvok, eSmerSpojenia.PrvokRodic)
        End If

        '==> Uhrady Faktury
        If VratZobrazenieHodnota(eTypZobrazeniaDoklady.Uhrady) = True Then
            ' The invoice's own payments appear only when the Úhrady entry is checked in the
            ' display checklist.
            For Each UhradaFaktury As tSaldoPol In pDoklad.Uhrady
                PrvokUhrada = New clsPrvokUhrada(UhradaFaktury, False)
                ZoznamPrvky.Pridat(PrvokUhrada, HlavnyPrvok, eSmerSpojenia.PrvokRodic)
            Next
        End If


        '==> Sklady a Polozky
        ZobrazitDoklad_Polozky(HlavnyPrvok)


        '==> DESIGN
        ZobrazitDoklad_Design()
    End Sub


    ''' <summary>
    ''' Adds warehouses and items of the main document according to the two checklist options: both
    ''' on gives main, warehouse, items; only warehouses gives main, warehouse; only items links
    ''' items straight to the main element.
    ''' </summary>
    Private Sub ZobrazitDoklad_Polozky(ByVal pHlavny As clsPrvokDokladVE)
        Dim zobrazitSkladkyBool As Boolean = VratZobrazenieHodnota(eTypZobrazeniaDoklady.Sklady)
        Dim zobrazitPolozkyBool As Boolean = VratZobrazenieHodnota(eTypZobrazeniaDoklady.Polozky)

        ' With both options off, nothing below would be drawn, so the grouping work is skipped.
        If zobrazitSkladkyBool = False AndAlso zobrazitPolozkyBool = False Then Exit Sub


        '==>
        Dim ZoznamSkladkaPolozky As New Dictionary(Of tSklad, List(Of tPolFS))


        ' Groups the document's FS items by the warehouse of their stock card, so each warehouse
        ' is drawn once even when many items point to it.
        For Each Polozka As tPolFS In pHlavny.Doklad.Polozky.OfType(Of tPolFS)
            ' Items without a stock card or whose card has no warehouse cannot be grouped and are
            ' left out of the diagram in every mode.
            If Polozka.SkladKarta?.Sklad Is Nothing Then Continue For

            If ZoznamSkladkaPolozky.ContainsKey(Polozka.SkladKarta.Sklad) = False Then
                ZoznamSkladkaPolozky.Add(Polozka.SkladKarta.Sklad, New List(Of tPolFS))
            End If

            ZoznamSkladkaPolozky(Polozka.SkladKarta.Sklad).Add(Polozka)
        Next


        '==> Sklady a Polozky
        Dim PrvokSklad As clsPrvok
        Dim PrvokPolozka As clsPrvok

        ' For example two items on warehouse A and one on B give two warehouse elements, with two
        ' and one item children when both options are on.
        For Each Sklad As tSklad In ZoznamSkladkaPolozky.Keys
            ' Exactly one of the three branches runs for each warehouse, as the case with both
            ' options off has already returned.
            If zobrazitSkladkyBool = True AndAlso zobrazitPolozkyBool = True Then
                PrvokSklad = New clsPrvokSklad(Sklad, False)
                ZoznamPrvky.Pridat(PrvokSklad, pHlavny, eSmerSpojenia.RodicPrvok)

                '==> Polozky
                For Each Polozka As tPolFS In ZoznamSkladkaPolozky(Sklad)
                    PrvokPolozka = New clsPrvokPolozkaFS(Polozka, False)
                    ZoznamPrvky.Pridat(PrvokPolozka, PrvokSklad, eSmerSpojenia.RodicPrvok)
                Next
            ElseIf zobrazitSkladkyBool = True AndAlso zobrazitPolozkyBool = False Then
                ' Only warehouses are wanted, so each group's items are not drawn at all.
                PrvokSklad = New clsPrvokSklad(Sklad, False)
                ZoznamPrvky.Pridat(PrvokSklad, pHlavny, eSmerSpojenia.RodicPrvok)
            ElseIf zobrazitSkladkyBool = False AndAlso zobrazitPolozkyBool = True Then
                '==> Polozky
                For Each Polozka As tPolFS In ZoznamSkladkaPolozky(Sklad)
                    ' Without warehouse elements, each item is hung directly on the main document.
                    PrvokPolozka = New clsPrvokPolozkaFS(Polozka, False)
                    ZoznamPrvky.Pridat(PrvokPolozka, pHlavny, eSmerSpojenia.RodicPrvok)
                Next
            End If
        Next
    End Sub


    ''' <summary>
    ''' Moves the built graph onto the canvas: all shapes first, then one curved connector per
    ''' stored connection, then a layout pass, since the shapes are created without positions.
    ''' </summary>
    Private Sub ZobrazitDoklad_Design()
        '==> DESIGN Diagramu
        Dim ObjekNaZobrazeni As DiagramConnector

        ' Shape is built lazily on first access, so this loop creates every DiagramShape; the
        ' connections stored earlier already hold those same cached instances.
        For Each Prvok As clsPrvok In ZoznamPrvky
            DiagramControlMain.Items.Add(Prvok.Shape)
        Next


        '==> DESIGN spojeni
        For Each Spojenie In ZoznamPrvky.Spojenia()
            ' Item1 and Item2 of the yielded tuple are the Start and Ciel shapes stored by Pridat,
            ' which sets the arrow direction.
            Dim oConnector As New DevExpress.XtraDiagram.DiagramConnector()
            oConnector.BeginItem = Spojenie.Item1
            oConnector.EndItem = Spojenie.Item2

            oConnector.Type = DevExpress.Diagram.Core.ConnectorType.Curved

            ObjekNaZobrazeni = oConnector
            DiagramControlMain.Items.Add(ObjekNaZobrazeni)
        Next


        '==> 
        StylPrepni()
    End Sub

    ''' <summary>
    ''' Empties both the element and connection lists and the canvas, so a rebuild never doubles
    ''' shapes from the previous object.
    ''' </summary>
    Private Sub Reset()
        ZoznamPrvky.Reset()
        DiagramControlMain.Items.Clear()
    End Sub

    ''' <summary>
    ''' Dispatches on the object's exact runtime type; for any type other than tDokladVE the canvas
    ''' is left as it is.
    ''' </summary>
    Private Sub RefreshDiagram()
        If Objekt Is Nothing Then Exit Sub

        ' Select Case on Type compares for equality, so an object of a class derived from
        ' tDokladVE does not match this case.
        Select Case Objekt.GetType
            Case GetType(tDokladVE)
                ZobrazitDoklad(DirectCast(Objekt, tDokladVE))
        End Select
    End Sub

    ''' <summary>
    ''' Re-applies the layout named in the style combo, which InicializaciaDesign sets to Sugiyama.
    ''' </summary>
    Private Sub StylPrepni()
        StylPrepni(BarEditItemStyl.EditValue.ToString)
    End Sub

    ''' <summary>
    ''' Applies one of the six layout algorithms listed in the style combo to the current shapes and
    ''' connectors, then fits the result to the visible area.
    ''' </summary>
    Private Sub StylPrepni(ByVal pAlgoritmus As String)
        ' With no algorithm name nothing is changed, not even the zoom.
        If pAlgoritmus.IsEmpty Then Exit Sub

        'Circular
        'MindMapTree
        'OrgChart
        'Sugiyama
        'TipOverTree
        'Tree

        Select Case pAlgoritmus
            ' Names must match the combo items added in InicializaciaDesign exactly; an unknown
            ' name applies no layout but still reaches FitToPage.
            Case "Circular"
                DiagramControlMain.ApplyCircularLayout(Nothing)
            Case "MindMapTree"
                DiagramControlMain.ApplyMindMapTreeLayout(Nothing)
            Case "OrgChart"
                DiagramControlMain.ApplyOrgChartLayout(Nothing)
            Case "Sugiyama"
                ' Sugiyama is the only layout built with explicit settings; the values passed here
                ' are used as they stand.
                Dim settings As New DevExpress.Diagram.Core.Layout.SugiyamaLayoutSettings(20, 100, CType(2, DevExpress.Diagram.Core.Layout.LayoutDirection))
                DiagramControlMain.ApplySugiyamaLayout(settings, Nothing)
            Case "TipOverTree"
                DiagramControlMain.ApplyTipOverTreeLayout(Nothing)
            Case "Tree"
                DiagramControlMain.ApplyTreeLayout(Nothing)
        End Select

        ' Runs after every layout so the whole graph stays visible once positions change.
        DiagramControlMain.FitToPage()
    End Sub

    ''' <summary>
    ''' Tells whether a display option is checked in the checklist, by looking for its enum
    ''' Description among the comma-separated checked texts.
    ''' </summary>
    Private Function VratZobrazenieHodnota(pEnum As [Enum]) As Boolean
        ' The option must belong to the enum of the current object kind; for an object that is not
        ' a document TypObjektuEnum is Nothing, so every option reads as off.
        If pEnum Is Nothing OrElse pEnum.GetType IsNot TypObjektuEnum Then Return False

        ' The checked combo stores its selection as one string, in the form written by
        ' InicializaciaDesign_Zobrazenie.
        Dim oVyber As String = BarEditItemZobrazenie.EditValue?.ToString
        Dim oKluc As String = EnumHelper.GetDescription(pEnum)

        If oVyber.IsEmpty OrElse oKluc.IsEmpty Then Return False


        ' Splitting on commas and trimming turns "Sklady, Položky" into {"Sklady", "Položky"}; for
        ' Uhrady the key "Úhrady" is then not found and the result is False.
        Dim hm As New HashSet(Of String)(oVyber.Split(","c).Select(Function(x As String) x.Trim))
        Return hm.Contains(oKluc)
    End Function
#End Region

#Region " Init procedury "
    ''' <summary>
    ''' Runs data and design setup once; later objects reuse the same element list and toolbar
    ''' items.
    ''' </summary>
    Private Sub Inicializacia()
        'kontrola, ci uz nebola spustena inicializacia
        If BolaInicializacia = True Then Exit Sub

        '
        InicializaciaData()
        ' The display checklist is filled from the object present at this first call, so an object
        ' of another kind arriving later does not change its entries.
        InicializaciaDesign()

        '
        BolaInicializacia = True
    End Sub


    ''' <summary>
    ''' A fresh list with its own empty connection list, shared by every later rebuild.
    ''' </summary>
    Private Sub InicializaciaData()
        ZoznamPrvky = New clsZoznam
    End Sub


    ''' <summary>
    ''' Shows the toolbar, offers the layout names and the display checklist, and makes the canvas
    ''' read-only so users can browse but not move or change shapes.
    ''' </summary>
    Private Sub InicializaciaDesign()
        '
        BarDiagram.Visible = True

        ' These texts are matched one to one by the Select Case in StylPrepni.
        RepositoryItemComboBoxStyl.Items.Add("Circular")
        RepositoryItemComboBoxStyl.Items.Add("MindMapTree")
        RepositoryItemComboBoxStyl.Items.Add("OrgChart")
        RepositoryItemComboBoxStyl.Items.Add("Sugiyama")
        RepositoryItemComboBoxStyl.Items.Add("TipOverTree")
        RepositoryItemComboBoxStyl.Items.Add("Tree")

        ' Setting the value here raises EditValueChanged, which does nothing yet because
        ' BolaInicializacia is still False.
        BarEditItemStyl.EditValue = "Sugiyama"


        InicializaciaDesign_Zobrazenie()


        ' Read-only protection keeps the drawn graph a view only; editing happens through the
        ' forms opened on double click.
        DiagramControlMain.OptionsProtection.IsReadOnly = True
    End Sub

    ''' <summary>
    ''' Adds one checked entry per described member of the object kind's enum and starts with all of
    ''' them selected.
    ''' </summary>
    Private Sub InicializaciaDesign_Zobrazenie()
        ' Without an enum for the object kind the checklist stays empty, and VratZobrazenieHodnota
        ' then returns False for every option.
        If TypObjektuEnum Is Nothing Then Exit Sub


        'enum zobrazenia Dokladu
        Dim oZobrazenie As String
        For Each oPrvok As [Enum] In [Enum].GetValues(TypObjektuEnum)
            oZobrazenie = EnumHelper.GetDescription(oPrvok)

            ' Members without a description would give an empty key that VratZobrazenieHodnota
            ' cannot match, so they are not offered.
            If oZobrazenie.IsEmpty Then
                Continue For
            End If

            ' Items start checked, so a first drawing shows warehouses, items and payments.
            RepositoryItemCheckedComboBoxEditZobrazenie.Items.Add(oZobrazenie, CheckState.Checked, True)
        Next


        '--> Set on start
        BarEditItemZobrazenie.EditValue = String.Join(", ", (From oZobrazenie1 As CheckedListBoxItem In RepositoryItemCheckedComboBoxEditZobrazenie.Items Select Text = oZobrazenie1.Value.ToString))
    End Sub
#End Region


#Region " Udalosti komponent "
    ''' <summary>
    ''' The layout is re-applied to the existing shapes without rebuilding the graph; before
    ''' initialisation the event is ignored.
    ''' </summary>
    Private Sub BarEditItemStyl_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemStyl.EditValueChanged
        If BolaInicializacia = False Then Exit Sub


        StylPrepni()
    End Sub

    ''' <summary>
    ''' Any change in the checklist rebuilds the whole graph, because options decide which elements
    ''' exist, not only how they look.
    ''' </summary>
    Private Sub BarEditItemZobrazenie_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemZobrazenie.EditValueChanged
        If BolaInicializacia = False Then Exit Sub


        RefreshDiagram()
    End Sub

    ''' <summary>
    ''' Maps a double click on the canvas to the element under the pointer; empty space and
    ''' connectors, which carry no clsPrvok Tag, are ignored.
    ''' </summary>
    Private Sub DiagramControlMain_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles DiagramControlMain.MouseDoubleClick
        Dim oObjekt As DiagramItem = DiagramControlMain.CalcHitItem(e.Location)
        If oObjekt Is Nothing Then Exit Sub

        'spustenie alebo editacia
        If TypeOf (oObjekt?.Tag) Is clsPrvok Then
            ' Tag was set to the owning element when its Shape was built, so the element and its
            ' data object are reached straight from the hit item.
            DiagramShape_PrvokDblClick(oObjekt.Tag)
        End If
    End Sub

    ''' <summary>
    ''' Opens the element's edit form as a modal dialog on the element's own object, then rebuilds
    ''' the diagram so any change shows.
    ''' </summary>
    Private Sub DiagramShape_PrvokDblClick(ByVal pPrvok As clsPrvok)
        ' Elements with no form type, such as PDF documents and FS items, do nothing on double
        ' click.
        If pPrvok?.EditFormType Is Nothing Then Exit Sub


        ' No subclass here overrides EditPovolit, so Commit is False and the form opens in
        ' AllOnlyRead mode.
        Dim oEditParmaetre As New EditDetailParametre()
        '--> Commit changes
        oEditParmaetre.Commit = pPrvok.EditPovolit
        '--> Not suported Write -> One run for all.
        oEditParmaetre.UseMyUow = False
        '--> App object
        oEditParmaetre.AplikaciaWin = AWE
        '--> Edit current object data
        oEditParmaetre.EditObject = pPrvok.Objekt
        oEditParmaetre.EditObjectType = pPrvok.Objekt.GetType
        '--> 
        oEditParmaetre.EditMod = If(pPrvok.EditPovolit, EditMod.EditObject, EditMod.AllOnlyRead)

        '
        Dim frmEditDetail As bXtraForm = Activator.CreateInstance(pPrvok.EditFormType, oEditParmaetre)
        ' The form type must have a constructor taking EditDetailParametre, since
        ' Activator.CreateInstance passes that one argument.
        frmEditDetail.ShowDialog()

        '
        RefreshDiagram()
    End Sub
#End Region


#Region " Class clsPrvokDokladVE "
    ''' <summary>
    ''' Element for the main invoice-type document; its text comes from the shared base, and its
    ''' form and colour are fixed for this kind.
    ''' </summary>
    Private Class clsPrvokDokladVE
        Inherits clsPrvokDokladPEVE

        Sub New(pDoklad As tDokladVE, Optional pHlavny As Boolean = False)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Public ReadOnly Property Doklad As tDokladVE
            Get
                Return DokladPEVE
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.DokladVE
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return tDokladVE.EditForm
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                ' Each element kind returns a fixed theme colour id; CP, CD, PDF and payment
                ' elements share the same value.
                Return CType(4, DiagramThemeColorId)
            End Get
        End Property
    End Class
#End Region


#Region " Class clsPrvokDokladPE "
    Private Class clsPrvokDokladPE
        Inherits clsPrvokDokladPEVE

        Sub New(pDoklad As tDokladPE, Optional pHlavny As Boolean = False)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Public ReadOnly Property Doklad As tDokladPE
            Get
                Return DokladPEVE
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.DokladPE
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return tDokladPE.EditForm
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(5, DiagramThemeColorId)
            End Get
        End Property
    End Class
#End Region


#Region " Class clsPrvokDokladODPFV "
    Private Class clsPrvokDokladODPFV
        Inherits clsPrvokDokladOPF

        Sub New(pDoklad As tDokladODPFV, Optional pHlavny As Boolean = False)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Public ReadOnly Property Doklad As tDokladODPFV
            Get
                Return DokladOPF
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.DokladODPFV
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return tDokladODPFV.EditForm
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(6, DiagramThemeColorId)
            End Get
        End Property
    End Class
#End Region

#Region " Class clsPrvokDokladOVPFD "
    Private Class clsPrvokDokladOVPFD
        Inherits clsPrvokDokladOPF

        Sub New(pDoklad As tDokladOVPFD, Optional pHlavny As Boolean = False)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Public ReadOnly Property Doklad As tDokladOVPFD
            Get
                Return DokladOPF
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.DokladOVPFD
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return tDokladOVPFD.EditForm
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(7, DiagramThemeColorId)
            End Get
        End Property
    End Class
#End Region


#Region " Class clsPrvokDokladCP "
    Private Class clsPrvokDokladCP
        Inherits clsPrvokDokladCPCD

        Sub New(pDoklad As tDokladCP, Optional pHlavny As Boolean = False)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Public ReadOnly Property Doklad As tDokladCP
            Get
                Return DokladCPCD
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.DokladCP
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return tDokladCP.EditForm
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(8, DiagramThemeColorId)
            End Get
        End Property
    End Class
#End Region


#Region " Class clsPrvokDokladCD "
    Private Class clsPrvokDokladCD
        Inherits clsPrvokDokladCPCD

        Sub New(pDoklad As tDokladCD, Optional pHlavny As Boolean = False)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Public ReadOnly Property Doklad As tDokladCD
            Get
                Return DokladCPCD
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.DokladCD
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return tDokladCD.EditForm
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(9, DiagramThemeColorId)
            End Get
        End Property
    End Class
#End Region


#Region " Class clsPrvokDokladPDF "
    ''' <summary>
    ''' PDF element; its text shows only the invoice number, and with no edit form it cannot be
    ''' opened.
    ''' </summary>
    Private Class clsPrvokDokladPDF
        Inherits clsPrvokDokladPEVE

        Sub New(pDoklad As tDokladPDF, Optional pHlavny As Boolean = False)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Public ReadOnly Property Doklad As tDokladPDF
            Get
                Return DokladPEVE
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.DokladPDF
            End Get
        End Property

        ''' <summary>
        ''' With no invoice number the list stays empty and the shape's text is an empty string.
        ''' </summary>
        Public Overrides ReadOnly Property Text As String
            Get
                Dim oList As New List(Of String)

                If Doklad.CisloFa <> Nothing Then
                    oList.Add(String.Format("PDFa: {0}", Doklad.CisloFa))
                End If

                Return String.Join(Environment.NewLine, oList)
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return Nothing
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(9, DiagramThemeColorId)
            End Get
        End Property
    End Class
#End Region


#Region " Class clsPrvokSklad "
    ''' <summary>
    ''' Warehouse element drawn as a small fixed diamond labelled with the warehouse number.
    ''' </summary>
    Private Class clsPrvokSklad
        Inherits clsPrvok

        Sub New(pSklad As tSklad, Optional pHlavny As Boolean = False)
            MyBase.New(pSklad, pHlavny)
        End Sub

        Public ReadOnly Property Sklad As tSklad
            Get
                Return DirectCast(Objekt, tSklad)
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.Sklad
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return tSklad.EditForm
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(11, DiagramThemeColorId)
            End Get
        End Property

        Public Overrides ReadOnly Property Text As String
            Get
                Return Sklad.Cislo
            End Get
        End Property

        Public Overrides ReadOnly Property Tvar As ShapeDescription
            Get
                Return BasicShapes.Diamond
            End Get
        End Property

        ''' <summary>
        ''' A fixed size overrides the base Velkost, so the 1.5 main-element factor never applies
        ''' here.
        ''' </summary>
        Public Overrides ReadOnly Property Velkost As SizeF
            Get
                Return New SizeF(50, 50)
            End Get
        End Property
    End Class
#End Region


#Region " Class clsPrvokPolozkaFS "
    ''' <summary>
    ''' Item element showing the item name in a narrow plaque; without an EditFormType override it
    ''' cannot be opened by double click.
    ''' </summary>
    Private Class clsPrvokPolozkaFS
        Inherits clsPrvok

        Sub New(pPolozka As tPolFS, Optional pHlavny As Boolean = False)
            MyBase.New(pPolozka, pHlavny)
        End Sub

        Public ReadOnly Property Polozka As tPolFS
            Get
                Return DirectCast(Objekt, tPolFS)
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.PolozkaFS
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(43, DiagramThemeColorId)
            End Get
        End Property

        Public Overrides ReadOnly Property Text As String
            Get
                Return Polozka.Nazov
            End Get
        End Property

        Public Overrides ReadOnly Property Tvar As ShapeDescription
            Get
                Return BasicShapes.Plaque
            End Get
        End Property

        Public Overrides ReadOnly Property Velkost As SizeF
            Get
                Return New SizeF(100, 25)
            End Get
        End Property
    End Class
#End Region

#Region " Class clsPrvokUhrada "
    ''' <summary>
    ''' Payment element labelled with the paid amount formatted as currency.
    ''' </summary>
    Private Class clsPrvokUhrada
        Inherits clsPrvok

        Sub New(pUhrada As tSaldoPol, Optional pHlavny As Boolean = False)
            MyBase.New(pUhrada, pHlavny)
        End Sub

        Public ReadOnly Property Uhrada As tSaldoPol
            Get
                Return DirectCast(Objekt, tSaldoPol)
            End Get
        End Property

        Public Overrides ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.Uhrada
            End Get
        End Property

        Public Overrides ReadOnly Property EditFormType As Type
            Get
                Return tSaldoPol.EditForm
            End Get
        End Property

        Public Overrides ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(9, DiagramThemeColorId)
            End Get
        End Property

        Public Overrides ReadOnly Property Text As String
            Get
                Return Uhrada.Uhrada.ToCurrency
            End Get
        End Property

        ''' <summary>
        ''' Fixed size, so a payment keeps this size even if built as a main element.
        ''' </summary>
        Public Overrides ReadOnly Property Velkost As SizeF
            Get
                Return New SizeF(75, 25)
            End Get
        End Property
    End Class
#End Region

#Region " Class clsPrvokDoklad PEVE "
    ''' <summary>
    ''' Shared base for elements that show an invoice number and a delivery note number.
    ''' </summary>
    Private MustInherit Class clsPrvokDokladPEVE
        Inherits clsPrvok

        Sub New(pDoklad As tDokladPEVE, pHlavny As Boolean)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Protected ReadOnly Property DokladPEVE As tDokladPEVE
            Get
                Return DirectCast(Objekt, tDokladPEVE)
            End Get
        End Property

        ''' <summary>
        ''' Builds up to two lines, for example "Fa: F1" and "DL: D7"; a number equal to Nothing
        ''' adds no line, and with neither the text is empty.
        ''' </summary>
        Public Overrides ReadOnly Property Text As String
            Get
                Dim oList As New List(Of String)

                If DokladPEVE.CisloFa <> Nothing Then
                    oList.Add(String.Format("Fa: {0}", DokladPEVE.CisloFa))
                End If

                If DokladPEVE.Cislo <> Nothing Then
                    oList.Add(String.Format("DL: {0}", DokladPEVE.Cislo))
                End If

                Return String.Join(Environment.NewLine, oList)
            End Get
        End Property
    End Class
#End Region

#Region " Class clsPrvokDoklad OPF "
    ''' <summary>
    ''' Shared base for order elements that show the order's PF and OBJ numbers.
    ''' </summary>
    Private MustInherit Class clsPrvokDokladOPF
        Inherits clsPrvok

        Sub New(pDoklad As tDokladOPF, pHlavny As Boolean)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Protected ReadOnly Property DokladOPF As tDokladOPF
            Get
                Return DirectCast(Objekt, tDokladOPF)
            End Get
        End Property

        ''' <summary>
        ''' One line per number present, joined with new lines in the order PF then OBJ.
        ''' </summary>
        Public Overrides ReadOnly Property Text As String
            Get
                Dim oList As New List(Of String)

                If DokladOPF.CisloPF <> Nothing Then
                    oList.Add(String.Format("PF: {0}", DokladOPF.CisloPF))
                End If

                If DokladOPF.CisloOBJ <> Nothing Then
                    oList.Add(String.Format("OBJ: {0}", DokladOPF.CisloOBJ))
                End If

                Return String.Join(Environment.NewLine, oList)
            End Get
        End Property
    End Class
#End Region

#Region " Class clsPrvokDoklad CPCD "
    ''' <summary>
    ''' Shared base for CP and CD elements, showing the document number as a single CP line.
    ''' </summary>
    Private MustInherit Class clsPrvokDokladCPCD
        Inherits clsPrvok

        Sub New(pDoklad As tDokladCPCD, pHlavny As Boolean)
            MyBase.New(pDoklad, pHlavny)
        End Sub

        Protected ReadOnly Property DokladCPCD As tDokladCPCD
            Get
                Return DirectCast(Objekt, tDokladCPCD)
            End Get
        End Property

        Public Overrides ReadOnly Property Text As String
            Get
                Dim oList As New List(Of String)

                If DokladCPCD.Cislo <> Nothing Then
                    oList.Add(String.Format("CP: {0}", DokladCPCD.Cislo))
                End If

                Return String.Join(Environment.NewLine, oList)
            End Get
        End Property
    End Class
#End Region


#Region " Class clsPrvok "
    ''' <summary>
    ''' Base of every diagram element: wraps one data object and derives a DiagramShape from
    ''' overridable text, shape, colour and size.
    ''' </summary>
    Private MustInherit Class clsPrvok
        ''' <summary>
        ''' Kept so the double-click handler can hand this exact object to the edit form.
        ''' </summary>
        Public ReadOnly Objekt As XPObjectObneDor
        ''' <summary>
        ''' True only for the main document passed to ZobrazitDoklad; it enlarges the default size.
        ''' </summary>
        Public ReadOnly Hlavny As Boolean

        Sub New(pObjekt As XPObjectObneDor, pHlavny As Boolean)
            Objekt = pObjekt
            Hlavny = pHlavny
        End Sub


#Region " Style Konfiguracia "
        ''' <summary>
        ''' Factor used only by the base Velkost: 1.5 for the main element, otherwise 1.
        ''' </summary>
        Private ReadOnly Property HlavnyVelkostNasobok As Single
            Get
                If Hlavny Then Return 1.5
                Return 1
            End Get
        End Property

        ''' <summary>
        ''' Typ Prvok
        ''' </summary>
        ''' <remarks></remarks>
        Public Overridable ReadOnly Property Typ As eTypPrvok
            Get
                Return eTypPrvok.Nedefinovany
            End Get
        End Property

        Public Overridable ReadOnly Property EditFormType As Type
            Get
                Return Nothing
            End Get
        End Property

        Public Overridable ReadOnly Property EditPovolit As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Placeholder shown by any element that does not override Text.
        ''' </summary>
        Public Overridable ReadOnly Property Text As String
            Get
                Return "---"
            End Get
        End Property

        Public Overridable ReadOnly Property Tvar As ShapeDescription
            Get
                Return BasicShapes.Rectangle
            End Get
        End Property

        Public Overridable ReadOnly Property Farba As DiagramThemeColorId
            Get
                Return CType(0, DiagramThemeColorId)
            End Get
        End Property

        Public Overridable ReadOnly Property Velkost As SizeF
            Get
                ' For example the main element gives 100 x 1.5 by 50 x 1.5 = 150 x 75, others 100
                ' x 50.
                Return New SizeF(100 * HlavnyVelkostNasobok, 50 * HlavnyVelkostNasobok)
            End Get
        End Property
#End Region

#Region " Tvar "
        Private _Shape As DiagramShape
        ''' <summary>
        ''' Built on first access and cached, so the shape placed on the canvas and those held in
        ''' connections are the same instance; overridable values are read only once.
        ''' </summary>
        Public ReadOnly Property Shape As DiagramShape
            Get
                ' Later changes to the data object do not update an existing shape; a fresh
                ' element and shape are made on each rebuild instead.
                If _Shape IsNot Nothing Then Return _Shape


                _Shape = New DiagramShape()
                _Shape.Shape = Tvar
                _Shape.Content = Text
                _Shape.BackgroundId = Farba
                _Shape.Size = Velkost
                ' The back reference is how DiagramControlMain_MouseDoubleClick finds the element
                ' under the pointer.
                _Shape.Tag = Me
                Return _Shape
            End Get
        End Property
#End Region
    End Class
#End Region


#Region " Class clsZoznam "
    ''' <summary>
    ''' List of diagram elements that also keeps the connections between them, so one object owns
    ''' the whole graph for a rebuild.
    ''' </summary>
    Private Class clsZoznam
        Inherits List(Of clsPrvok)


        Private ReadOnly ZoznamSpojenia As List(Of clsSpojenie)

        Sub New()
            ZoznamSpojenia = New List(Of clsSpojenie)
        End Sub


        ''' <summary>
        ''' Both lists must be cleared together, or connections would point to shapes of the
        ''' previous graph.
        ''' </summary>
        Public Sub Reset()
            Me.Clear()
            ZoznamSpojenia.Clear()
        End Sub


        ''' <summary>
        ''' Adds the element, and when a parent is given, stores a connection whose ends are the two
        ''' cached shapes in the chosen direction.
        ''' </summary>
        Public Sub Pridat(pPrvok As clsPrvok, pRodic As clsPrvok, pSmerSpojenia As eSmerSpojenia)
            'validacia
            If pPrvok Is Nothing Then Exit Sub
            ' The element is added before the parent check, so a root or a Nedefinovane direction
            ' still appears, only without a connector.
            Me.Add(pPrvok)

            '
            If pRodic Is Nothing Then Exit Sub

            'spojenia
            Select Case pSmerSpojenia
                ' Element to parent: the connector starts at the new element and ends at its
                ' parent.
                Case eSmerSpojenia.PrvokRodic
                    ZoznamSpojenia.Add(New clsSpojenie With {.Start = pPrvok.Shape, .Ciel = pRodic.Shape, .Typ = eTypSpojenia.Obycajne})
                ' Parent to element: the connector starts at the parent, as used for warehouses,
                ' items and PDF documents.
                Case eSmerSpojenia.RodicPrvok
                    ZoznamSpojenia.Add(New clsSpojenie With {.Start = pRodic.Shape, .Ciel = pPrvok.Shape, .Typ = eTypSpojenia.Obycajne})
            End Select
        End Sub


#Region " Class clsSpojenie"
        ''' <summary>
        ''' One stored connection between two shapes, with a connection kind.
        ''' </summary>
        Private Class clsSpojenie
            Public Start As DiagramShape
            Public Ciel As DiagramShape
            Public Typ As eTypSpojenia
        End Class
#End Region

        ''' <summary>
        ''' Yields each connection as a (Start, Ciel) tuple in insertion order, which
        ''' ZobrazitDoklad_Design reads as Item1 and Item2.
        ''' </summary>
        Public Iterator Function Spojenia() As IEnumerable(Of (Start As DiagramShape, Ciel As DiagramShape))
            For Each Spoj As clsSpojenie In ZoznamSpojenia
                Yield (Spoj.Start, Spoj.Ciel)
            Next
        End Function

    End Class
#End Region

#Region " Retazce a enumy a texty - kvoli help hintom a modifikacii v LNG subore. "
    ''' <summary>
    ''' Display options for documents; their Description texts are both the checklist entries and
    ''' the keys VratZobrazenieHodnota looks for, so a text changed here changes both sides
    ''' together.
    ''' </summary>
    Private Enum eTypZobrazeniaDoklady
        <Description("Sklady")>
        Sklady

        <Description("Položky")>
        Polozky

        <Description("Úhrady")>
        Uhrady
    End Enum
#End Region


End Class
