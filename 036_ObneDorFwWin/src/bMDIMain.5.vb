' Holds part of the main MDI window's logic: re-initializing application data, opening forms from
' bar items, reusing already open tab documents, moving between open documents, and building the
' navigation panel. A bar click either goes through ClickSpustFavMenu when its name is registered
' in Okna, or creates the form directly with a layout taken from LastClickedBar. Before a window
' opens, PreverExistenciuOkna looks through docked and then floating documents and activates a
' match instead. Navigacia picks a menu helper by the user's navigation type, and
' UlozNavBarExpanded writes the shared NavBarExpanded state and LastClickedBar to per-user XML
' files.
Imports DevExpress.XtraBars
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports DevExpress.UserSkins
Imports System.IO
Imports ObneDor.Fw.Data
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid
Imports DevExpress.LookAndFeel.Helpers
Imports System.Xml
Imports System.Xml.Linq
Imports DevExpress.XtraTreeList
Imports System.Drawing.Imaging
Imports DevExpress.XtraNavBar
Imports DevExpress.Dashboard
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraReports
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraTreeList.Nodes
Imports ObneDor.Fw.Base.Pomocne
Imports ObneDor.Fw.Win.Pomocne
Imports ObneDor.Fw.Data.Pomocne
Imports Newtonsoft.Json
Imports ObneDor.Fw.Win.SpolFunkcie
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Xml.Serialization

Partial Public Class bMDIMain : Inherits bXtraForm

    ''' <summary>
    ''' Shared by every instance and keyed by group caption plus the lowercased MenuText, with extra
    ''' "NavPaneState" keys for the navigation pane. Navigacia and UlozNavBarExpanded fill it, and
    ''' UlozNavBarExpanded saves it.
    ''' </summary>
    Public Shared NavBarExpanded As New Dictionary(Of String, Boolean)

    ''' <summary>
    ''' Timers stay stopped while InicializujData runs with a conversion requested and permission
    ''' loading held back, and restart only after WaitForStartApp. There is no Try/Finally, so if
    ''' initialization throws, the flag stays True and the timers stay stopped.
    ''' </summary>
    Public Sub SpustiKonverziuNejako(lEcoSpustitVsetko As EcoSpustit, vymazkonstrain As Boolean, Optional naplnenieCiselnikov As eNaplnenieCiselnikov = eNaplnenieCiselnikov.InicializujVsetko)
        StopTimers()
        AplikaciaWin.AplikaciaData.SpolocneAppData.VyziadanaKonverzia = 1
        AplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = True
        AplikaciaWin.InicializujData(lEcoSpustitVsetko, vymazkonstrain, , naplnenieCiselnikov)
        AplikaciaWin.AplikaciaData.SpolocneAppData.NenacitavajEsteOpravnenia = False
        WaitForStartApp()
        StartTimers()
    End Sub
    ''' <summary>
    ''' Same sequence for a given year's data object, with forced filling of yearly code lists
    ''' switched on only for the duration of InicializujData.
    ''' </summary>
    Public Sub SpustiKonverziuNejako(lEcoSpustitVsetko As EcoSpustit, vymazkonstrain As Boolean, AplikaciaDataRok As AplikaciaData, Optional VynuteneNaplnenieRocnychCiselnikov As Boolean = False)
        StopTimers()
        AplikaciaDataRok.SpolocneAppData.VyziadanaKonverzia = 1
        AplikaciaDataRok.SpolocneAppData.NenacitavajEsteOpravnenia = True
        AplikaciaDataRok.VynuteneNaplnenieRocnychCiselnikov = True
        AplikaciaWin.InicializujData(lEcoSpustitVsetko, vymazkonstrain, AplikaciaDataRok)
        AplikaciaDataRok.VynuteneNaplnenieRocnychCiselnikov = False
        AplikaciaDataRok.SpolocneAppData.NenacitavajEsteOpravnenia = False
        WaitForStartApp()
        StartTimers()
    End Sub

    ''' <summary>
    ''' Registered windows are routed through ClickSpustFavMenu as a form link with an empty layout,
    ''' and the method returns there. Any other item name is created directly, and a forced layout
    ''' name is handed to the new form.
    ''' </summary>
    Public Sub ClickSpustForm(e As DevExpress.XtraBars.ItemClickEventArgs)
        If Okna.ContainsKey(e.Item.Name) Then
            ' nastuduj prepojenia medzi menami barov a menami objektov a ziskaj meno formov z nich
            Dim FormNew As Okno = Okna(e.Item.Name)
            If FormNew IsNot Nothing Then
                Dim lStruct As New TreeStruct
                lStruct.Key = e.Item.Name
                lStruct.Typ = etypStruct.form
                lStruct.TypApp = FormNew.TypApp
                lStruct.rozlozenie = ""
                ClickSpustFavMenu(lStruct)
                Exit Sub
            End If
        End If
        ' Default layout name, used when LastClickedBar holds nothing for the form's type name.
        Dim lrozlozenie As String = My.Resources.ZakladneRozlozenie
        Dim lForm As bXtraForm = bMDIMain.Okno.CreateForm(e.Item.Name, New Object() {AplikaciaWin})
        If lForm IsNot Nothing Then
            If LastClickedBar.ContainsKey(lForm.GetType.Name) Then
                ' LastClickedBar is keyed by form type name; the shared-layout suffix text is
                ' stripped from the stored value before use.
                lrozlozenie = LastClickedBar(lForm.GetType.Name)
                lrozlozenie = lrozlozenie.Replace(My.Resources._Spoločné, "")
            End If
            Dim Okno As Okno = Okno.GetFormByBarName(e.Item.Name)
            ' Windows that belong to a parent group always open with an empty forced layout,
            ' whatever LastClickedBar holds.
            If Okno IsNot Nothing AndAlso String.IsNullOrEmpty(Okno.ParentGroup) = False Then
                lrozlozenie = ""
            ElseIf Okno IsNot Nothing AndAlso String.IsNullOrEmpty(Okno.ParentGroup) = True Then

                ' The person forms and their panel belong to a part built on this one: reached by name.
                If Okno.FormType.Name = "uctlParentPerson" _
                                     OrElse Okno.FormType.Name = "uctlParentPersonTo05_2021" Then
                    ' The property is read with no instance, so it is shared. First throws if the
                    ' form's assembly has no type named PersonFormPanel.
                    Dim PanelPersonName As String = CStr(CompilerServices.NewLateBinding.LateGet(Nothing, Okno.FormType.Assembly.GetTypes().First(Function(t) t.Name = "PersonFormPanel"), "PanelPersonName", Nothing, Nothing, Nothing, Nothing))
                    If LastClickedBar.ContainsKey(PanelPersonName) Then
                        lrozlozenie = LastClickedBar(PanelPersonName)
                        lrozlozenie = lrozlozenie.Replace(My.Resources._Spoločné, "")
                    End If
                End If

            End If
            ' The chosen layout name is passed to the created form through its own AplikaciaWin.
            lForm.AplikaciaWin.VynuteneRozlozenie = lrozlozenie
        Else
            ' Reached when CreateForm returns Nothing for the item name.
            Info.Vystraha(My.Resources.Nedefinované_okno)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves four bar items; each opens the form named after the clicked item.
    ''' </summary>
    Private Sub BarSYSTEMSystemUzivatelia_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSYSTEMSystemUzivatelia.ItemClick, BarSYSTEMSystemSkupiny.ItemClick, BarButtonItemSpravaTabuliek.ItemClick, BarButtonItemWebID.ItemClick
        ClickSpustForm(e)
    End Sub

    ''' <summary>
    ''' Empty hook for derived forms.
    ''' </summary>
    Public Overridable Sub VytvorZoznamOkien()

    End Sub

    ''' <summary>
    ''' Moves one tab forward; at the last tab nothing happens, with no wrap-around.
    ''' </summary>
    Public Sub AktivujNasledujuceMdiChild()
        SelectMdiChild(1)
    End Sub
    ''' <summary>
    ''' Moves one tab back; at the first tab nothing happens.
    ''' </summary>
    Public Sub AktivujPredchadzajuceMdiChild()
        SelectMdiChild(-1)
    End Sub

    ''' <summary>
    ''' Checks tabbed documents first and floating ones only if none matched, activating the first
    ''' match. nasiel1 should enter as False: ZistiExistenciuOkna returns the value passed in when
    ''' nothing matches, so a True input ends the search at the first document.
    ''' </summary>
    Public Function PreverExistenciuOkna(lLink As TreeStruct, lAplikaciaWin As AplikaciaWin, ByRef nasiel1 As Boolean, lOknoKey As Okno) As Boolean
        ' The saved layout is computed once and shared by every document compared.
        Dim odlozeneRozlozenie As String = DajOdlozeneOkon(lOknoKey)
        For Each lTabIndexMdiForm As BaseDocument In TabbedViewMain.Documents
            nasiel1 = ZistiExistenciuOkna(lLink, lAplikaciaWin, nasiel1, lOknoKey, lTabIndexMdiForm, odlozeneRozlozenie)
            If nasiel1 Then Exit For
        Next
        If nasiel1 = False Then
            For Each lTabIndexMdiForm As BaseDocument In TabbedViewMain.FloatDocuments
                nasiel1 = ZistiExistenciuOkna(lLink, lAplikaciaWin, nasiel1, lOknoKey, lTabIndexMdiForm, odlozeneRozlozenie)
                If nasiel1 Then Exit For
            Next
        End If
        Return nasiel1
    End Function

    Private Function ZistiExistenciuOkna(lLink As TreeStruct, lAplikaciaWin As AplikaciaWin, ByRef nasiel1 As Boolean, lOknoKey As Okno, lTabIndexMdiForm As BaseDocument, odlozeneRozlozenie As String) As Boolean
        ' A Tag of any type other than bDocumentEmpty makes CType throw; a Nothing Tag leaves lDoc
        ' Nothing.
        Dim lDoc As bDocumentEmpty = CType(lTabIndexMdiForm.Tag, bDocumentEmpty)
        ' Blank placeholder documents are skipped; Exit Function returns False.
        If TypeOf (lTabIndexMdiForm.Form) Is BlankForm Then Exit Function
        Dim lform As bXtraForm = CType(lTabIndexMdiForm.Form, bXtraForm)
        Dim nazov As String = ""
        Dim parameter As String = ""
        parameter = lOknoKey.FormParam?.PomParam
        If lform IsNot Nothing Then
            ' The comparison key is the form name followed by its parameter. For example, form
            ' "frmA" with PomParam "2" gives "frmA2", which must equal FormType.Name & the link's
            ' PomParam.
            nazov = lform.Name & lform.oFormParam?.PomParam
        ElseIf lDoc IsNot Nothing Then
            nazov = lDoc.Name
        End If
        If lOknoKey.FormType IsNot Nothing Then
            If nazov = lOknoKey.FormType.Name & parameter Then
                ' Record windows match on source OID only; the year is not compared.
                If lLink.Typ = etypStruct.okno Then

                    If lDoc IsNot Nothing Then
                        If lDoc.OidZdroja = lLink.OidZdroj.ToString Then
                            ' Empty documents are activated through the controller with the
                            ' document itself, while real forms are activated below by their
                            ' control.
                            TabbedViewMain.Controller.Activate(lTabIndexMdiForm)
                            nasiel1 = True
                        End If
                    Else
                        If lform.OidZdroja = lLink.OidZdroj.ToString Then
                            TabbedViewMain.ActivateDocument(lTabIndexMdiForm.Control)
                            nasiel1 = True
                        End If
                    End If
                Else
                    If lLink.Typ = etypStruct.dokument OrElse lLink.Typ = etypStruct.Sestava OrElse
                     lLink.Typ = etypStruct.chart Then
                        ' Document, report and chart links bring their own layout, which replaces
                        ' the saved one for this comparison only.
                        odlozeneRozlozenie = lLink.rozlozenie
                    End If
                    ' With no layout, the same year is enough. Otherwise both the layout and the
                    ' year must match: a saved layout "Pohlad1" matches only a document whose
                    ' layout is "Pohlad1" and whose year equals the current application year.
                    If String.IsNullOrEmpty(odlozeneRozlozenie) Then
                        If lDoc IsNot Nothing Then
                            If lDoc.Rok = lAplikaciaWin.AplikaciaData.ROT.AppRok.Rok Then
                                TabbedViewMain.Controller.Activate(lTabIndexMdiForm)
                                nasiel1 = True
                            End If
                        Else
                            If lform.AplikaciaData.ROT.AppRok.Rok = lAplikaciaWin.AplikaciaData.ROT.AppRok.Rok Then
                                TabbedViewMain.ActivateDocument(lTabIndexMdiForm.Control)
                                nasiel1 = True
                            End If
                        End If
                    Else
                        If lDoc IsNot Nothing Then
                            If odlozeneRozlozenie = lDoc.RozlozenieOkna Then
                                If lDoc.Rok = lAplikaciaWin.AplikaciaData.ROT.AppRok.Rok Then
                                    TabbedViewMain.Controller.Activate(lTabIndexMdiForm)
                                    nasiel1 = True
                                End If
                            End If
                        Else
                            If odlozeneRozlozenie = lform.LayNew.AktivnyPohlad Then
                                If lform.AplikaciaData.ROT.AppRok.Rok = lAplikaciaWin.AplikaciaData.ROT.AppRok.Rok Then
                                    TabbedViewMain.ActivateDocument(lTabIndexMdiForm.Control)
                                    nasiel1 = True
                                End If
                            End If
                        End If
                    End If
                End If

            End If
        End If
        Return nasiel1
    End Function

    Public Sub spustZvonkaokno(lLinkClick As TreeStruct)
        ' BeginInvoke queues the open on the form's UI thread, so callers on other threads or
        ' inside event handlers return before the window opens.
        BeginInvoke(New InvokeDelegateSpustiRozlozenie(AddressOf otvorokno), New Object() {lLinkClick})
    End Sub

    Private Sub otvorokno(lLinkClick As TreeStruct)
        ClickSpustFavMenu(lLinkClick)
    End Sub

    ''' <summary>
    ''' Returns "" when the window has no form type, and Nothing when no saved view manager file
    ''' exists or it fails to load. Otherwise it returns the name before the first dot of the active
    ''' view file, provided that file exists beside the manager file.
    ''' </summary>
    Private Function DajOdlozeneOkon(lOknoKey As Okno) As String
        If lOknoKey.FormType Is Nothing Then Return ""
        'Skus kukat, ci mas ulozene okno v tomto rozlozeni, Potrebujes vediet, ze ktore okno to je a v ktorom rozlozeni

        Dim oknoNazov As String = Nothing
        ' Replace swaps every occurrence of this form's name in the layout path for the target
        ' form's type name, giving that form's layout folder.
        Dim lCesta As String = Replace(LayNew.Cesta, LayNew.Formular.Name, lOknoKey.FormType.Name)
        Dim lFile As New FileInfo(lCesta & "Spravca_" & eTypSpracovania.Pohlad.ToString & ".XML")
        If lFile.Exists Then

            Dim lObjektyOkna As New OdkladaciObjektOkna
            lObjektyOkna.Subor = lFile.FullName
            lObjektyOkna.Nacitaj()
            If lObjektyOkna.ChybaNacitaniaXML = False Then
                Dim stareAkvPohladKomplet As String = lObjektyOkna.VybranaHodnota
                lObjektyOkna.Dispose()
                Dim fi As New FileInfo(stareAkvPohladKomplet)
                ' Only the file name of the stored value is kept, so the view is looked up in the
                ' manager file's own folder wherever it was saved.
                Dim staryAktivnyPohlad As New FileInfo(Path.Combine(lFile.Directory.FullName, fi.Name))
                If staryAktivnyPohlad.Exists Then
                    oknoNazov = staryAktivnyPohlad.Name.Split("."c)(0)
                End If
            End If
        End If
        Return oknoNazov
    End Function

    ' Set focus on first dataEditor control so that we can scroll on grid without having to click on a data ediotr
    ' control first
    Public Sub AktivujGridFocus(pOkno As Form)
        If pOkno Is Nothing Then Exit Sub
        ' The form is activated even when no parent grid is found; only the grid focus is skipped.
        Dim Grid As uPanelGrid = HladajParentPanelGrid(pOkno)
        ' pouzil som a k tomu nastavenie "TabStop" (vid dokumentacia) materskeho panela a Tabpage
        ' s obsaheom I vsetkych podriadenych panelov a Splitov musi byt True, a potom robi to, ze  
        ' vyber okno ale key sa nikam neposiela, bud okno ho chyti alebo nie.
        pOkno.Activate()
        pOkno.Select()
        If Grid IsNot Nothing Then
            Grid.Select()
            Grid.Focus()
        End If
    End Sub


    ''' <summary>
    ''' The new index is the active tab's index plus the offset. With three tabs and the third
    ''' active, +1 gives 3, which is out of range, so nothing changes.
    ''' </summary>
    Private Sub SelectMdiChild(pIndex As Integer)
        If TabbedViewMain.ActiveDocument Is Nothing Then Exit Sub
        Dim CurrentIndex As Integer = TabbedViewMain.Documents.IndexOf(TabbedViewMain.ActiveDocument)
        Dim IndexDalsieho As Integer = CurrentIndex + pIndex
        If IndexDalsieho < 0 Or IndexDalsieho > TabbedViewMain.Documents.Count - 1 Then Exit Sub
        Dim mdiChildForm As Control = TabbedViewMain.Documents(IndexDalsieho).Control
        TabbedViewMain.ActivateDocument(mdiChildForm)
        ' FindForm climbs from the document's control to its form so the grid can be searched.
        AktivujGridFocus(mdiChildForm.FindForm())
    End Sub

    ''' <summary>
    ''' Only direct children are searched: the first bLayoutControl on the form, then its first
    ''' uPanelGrid in Parent mode. Grids nested deeper return Nothing.
    ''' </summary>
    Private Function HladajParentPanelGrid(Okno As Form) As uPanelGrid
        Dim PanelGrid As uPanelGrid = Nothing
        If Okno Is Nothing Then Return Nothing
        Dim layoutControl As bLayoutControl = Okno.Controls.OfType(Of bLayoutControl).FirstOrDefault
        If layoutControl IsNot Nothing Then
            PanelGrid = layoutControl.Controls.OfType(Of uPanelGrid).
                               Where(Function(x) x.Rezim = ePanelRezim.Parent).FirstOrDefault
        End If
        Return PanelGrid
    End Function

    Public Sub RefreshActiveMdiChild()
        ' The null-conditional check also covers the case where no document is active.
        If TabbedViewMain.ActiveDocument?.Control Is Nothing Then Exit Sub
        Dim Grid As uPanelGrid = HladajParentPanelGrid(TabbedViewMain.ActiveDocument.Control.FindForm())
        If Grid IsNot Nothing Then Grid.RefreshGrid()
    End Sub

    Private Sub PridajFormIdDoOkien()
        For Each Okno As KeyValuePair(Of String, Okno) In Okna
            If IsNothing(Okno.Key) Then Continue For
            ' Each window learns its own dictionary key as FormId. The dictionary itself is not
            ' changed, so enumeration continues safely.
            Okna(Okno.Key).FormId = Okno.Key
        Next
    End Sub

    Private Sub BarSYSTEMSystemNastavenieAplikacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarSYSTEMSystemNastavenieAplikacie.ItemClick
        ' Both calls are empty overridable hooks here; derived forms supply the settings dialog
        ' and any application switch that follows it.
        NastavenieAplikacie_ItemClick(0)
        PrepniAplikaciuAkTreba()
    End Sub
    Protected Overridable Sub PrepniAplikaciuAkTreba()

    End Sub
    Public Overridable Sub NastavenieAplikacie_ItemClick(coSpust As Integer)
    End Sub

    Public Overridable Sub NastavenieAplikacie(lAplikaciaWin As AplikaciaWin, zUZivatelov As Boolean, coSpust As Integer)
    End Sub

    ''' <summary>
    ''' Records each group's expansion, plus the pane state in navigation type 2, then saves both
    ''' dictionaries as one "key=value|" string. Booleans are written as True or False, for example
    ''' "Grupamenu=True|". NavBarExpanded goes under LayNew.Cesta and LastClickedBar under
    ''' LayNew.CestaZDatProstr, each in a file named after the user's login.
    ''' </summary>
    Public Sub UlozNavBarExpanded()
        If BNavBarControl1 IsNot Nothing Then
            For Each NavGroup In BNavBarControl1.Groups
                If NavBarExpanded.ContainsKey(NavGroup.Caption.ToString & MenuText.ToLower) Then
                    NavBarExpanded(NavGroup.Caption & MenuText.ToLower) = NavGroup.Expanded
                Else
                    NavBarExpanded.Add(NavGroup.Caption & MenuText.ToLower, NavGroup.Expanded)
                End If
            Next
            If NavigaciaTyp = 2 Then
                If NavBarExpanded.ContainsKey("NavPaneState" & MenuText.ToLower) Then
                    NavBarExpanded("NavPaneState" & MenuText.ToLower) = BNavBarControl1.OptionsNavPane.NavPaneState.Equals(NavPaneState.Expanded)
                Else
                    NavBarExpanded.Add("NavPaneState" & MenuText.ToLower, BNavBarControl1.OptionsNavPane.NavPaneState.Equals(NavPaneState.Expanded))
                End If
            End If
        End If

        ' A file is rewritten only when its dictionary has entries, so an empty dictionary leaves
        ' any earlier file untouched.
        If NavBarExpanded.Count > 0 Then
            If File.Exists(Path.Combine(LayNew.Cesta, AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_NavBarExpanded.xml")) = True Then
                File.Delete(Path.Combine(LayNew.Cesta, AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_NavBarExpanded.xml"))
            End If
            Dim mystring As String = ""
            For Each item As KeyValuePair(Of String, Boolean) In NavBarExpanded
                mystring = mystring & item.Key & "=" & item.Value & "|"
            Next
            ' The whole text is serialized as a single XML string element, not as structured XML.
            Dim mySerializer As XmlSerializer = New XmlSerializer(GetType(String))
            Using myWriter As StreamWriter = New StreamWriter(Path.Combine(LayNew.Cesta, AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_NavBarExpanded.xml"))
                mySerializer.Serialize(myWriter, mystring)
            End Using
        End If

        If LastClickedBar.Count > 0 Then
            If File.Exists(Path.Combine(LayNew.CestaZDatProstr, AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_LastClickedBar.xml")) = True Then
                File.Delete(Path.Combine(LayNew.CestaZDatProstr, AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_LastClickedBar.xml"))
            End If
            Dim mystring As String = ""
            For Each item As KeyValuePair(Of String, String) In LastClickedBar
                mystring = mystring & item.Key & "=" & item.Value & "|"
            Next
            Dim mySerializer As XmlSerializer = New XmlSerializer(GetType(String))
            Using myWriter As StreamWriter = New StreamWriter(Path.Combine(LayNew.CestaZDatProstr, AplikaciaWin.AplikaciaData.AktualnyUzivatel.LoginMeno & "_LastClickedBar.xml"))
                mySerializer.Serialize(myWriter, mystring)
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Makes the main toolbar span the full row with no drag border and switches off user
    ''' customization at the bar manager level.
    ''' </summary>
    Protected Friend Sub NastavBarToolMain()
        'Definovanie vlastnosti barTooleMain
        barToolMain.OptionsBar.DrawDragBorder = False
        barToolMain.OptionsBar.UseWholeRow = True
        barToolMain.OptionsBar.AllowQuickCustomization = False
        barToolMain.OptionsBar.DisableCustomization = False
        BarManagerMdi.AllowCustomization = False


    End Sub

    Public Property aktivnyMenuHelper As MdiMenuHelper
        Get
            Return _aktivnyMenuHelper
        End Get
        Set(value As MdiMenuHelper)
            _aktivnyMenuHelper = value
        End Set
    End Property

    ''' <summary>
    ''' The menu text is whatever follows the first "-" in lParam, trimmed: "01 - Mzdy" gives InStr
    ''' 4, Substring(4) " Mzdy", then "Mzdy". With no dash, InStr returns 0 and the whole string is
    ''' used.
    ''' </summary>
    Public Sub Navigacia(lParam As String)
        UseWaitCursor = True
        PoslednyLink = Nothing
        NavigaciaTyp = AplikaciaWin.AplikaciaData.NastaveniaFw.Uzivatel.NavigEcosun

        If NavigaciaTyp = 2 Then
            NavBarClick = False
        Else
            NavBarClick = True
        End If

        Dim lText As String = Trim(lParam.Substring(InStr(lParam, "-")))

        SuspendLayout()
        ' Dock panel visibility follows the user's setting before vyvolavacrocne can override the
        ' type to 99.
        NastavNavigacnyBar(NavigaciaTyp)

        If vyvolavacrocne = True Then
            NavigaciaTyp = 99
        End If


        If NavigaciaTyp = 1 Then
            If Not IsNothing(TreeMdiList) Then
                If BNavBarControl1 IsNot Nothing Then
                    ' Before the nav bar replaces the tree, tree nodes are removed one at a time
                    ' while their expansion is stored under the first group's key. The loop stops
                    ' when either collection is empty.
                    Do While TreeMdiList.Nodes.Count > 0 And BNavBarControl1.Groups.Count > 0
                        If Not IsNothing(BNavBarControl1.Groups(0).Caption.ToString & MenuText.ToLower) Then
                            If NavBarExpanded.ContainsKey(BNavBarControl1.Groups(0).Caption.ToString & MenuText.ToLower) Then
                                NavBarExpanded(BNavBarControl1.Groups(0).Caption & MenuText.ToLower) = TreeMdiList.Nodes(0).Expanded
                            Else
                                NavBarExpanded.Add(BNavBarControl1.Groups(0).Caption & MenuText.ToLower, TreeMdiList.Nodes(0).Expanded)
                            End If
                        End If
                        TreeMdiList.Nodes.RemoveAt(0)
                    Loop
                End If
                TreeMdiList.Visible = False
            End If
            If lMenuNavBarMdiListHelper Is Nothing Then
                lMenuNavBarMdiListHelper = New MenuNavBarMdiListHelper(Me)
            End If
            aktivnyMenuHelper = lMenuNavBarMdiListHelper
            ' The nav bar helper is created once, reused on later calls, and becomes the active
            ' helper for BarToolSet.
            Call lMenuNavBarMdiListHelper.InicializujNavBar(lText)
            BNavBarControl1.PaintStyleName = "Default"
        ElseIf NavigaciaTyp = 2 Then
            If Not IsNothing(TreeMdiList) Then
                TreeMdiList.Visible = False
            End If
            If lMenuNavBarMdiListHelper Is Nothing Then
                lMenuNavBarMdiListHelper = New MenuNavBarMdiListHelper(Me)
            End If
            aktivnyMenuHelper = lMenuNavBarMdiListHelper
            Call lMenuNavBarMdiListHelper.InicializujNavBar(lText)
            BNavBarControl1.PaintStyleName = "SkinNavigationPane"
            ' The pane starts expanded and is then adjusted from saved state.
            BNavBarControl1.OptionsNavPane.NavPaneState = NavPaneState.Expanded

            BNavBarControl1.OptionsNavPane.ShowGroupImageInHeader = True
            ' The group caption is recovered by removing the lowercased menu text from the key,
            ' and only groups saved as expanded are opened.
            For Each item As KeyValuePair(Of String, Boolean) In NavBarExpanded
                If item.Key.Contains(MenuText.ToLower) AndAlso item.Key.Contains("NavPaneState") = False Then
                    If item.Value = True Then
                        For Each Grupa In BNavBarControl1.Groups
                            If Grupa.Caption = item.Key.Replace(MenuText.ToLower, "") Then
                                Grupa.Expanded = True
                            End If
                        Next
                    End If
                    Exit For
                End If
            Next
            ' With no saved key, the pane stays expanded.
            If NavBarExpanded.ContainsKey("NavPaneState" & lParam) Then
                If NavBarExpanded("NavPaneState" & lParam) = True Then
                    BNavBarControl1.OptionsNavPane.NavPaneState = NavPaneState.Expanded
                Else
                    BNavBarControl1.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
                End If
            End If
        ElseIf NavigaciaTyp = 0 Then
            If Not IsNothing(BNavBarControl1) Then
                ' Switching to the tree first removes every nav bar group, saving each group's
                ' expansion as it goes.
                Do While BNavBarControl1.Groups.Count > 0
                    If NavBarExpanded.ContainsKey(BNavBarControl1.Groups(0).Caption.ToString & MenuText.ToLower) Then
                        NavBarExpanded(BNavBarControl1.Groups(0).Caption & MenuText.ToLower) = BNavBarControl1.Groups(0).Expanded
                    Else
                        NavBarExpanded.Add(BNavBarControl1.Groups(0).Caption & MenuText.ToLower, BNavBarControl1.Groups(0).Expanded)
                    End If
                    BNavBarControl1.Groups.RemoveAt(0)
                Loop
            End If
            If lTreeMdiHelper Is Nothing Then
                lTreeMdiHelper = New MenuTreeMdiListHelper(Me)
            End If
            lTreeMdiHelper.InicializujTreeMdi(lText)
            aktivnyMenuHelper = lTreeMdiHelper
        Else
            ' Types outside 0 to 2, including the forced 99, hide both navigation controls.
            If Not IsNothing(TreeMdiList) Then
                TreeMdiList.Visible = False
            End If
            If Not IsNothing(BNavBarControl1) Then
                BNavBarControl1.Visible = False
            End If
        End If
        ' The forced type resets the toolbar instead of filling favorites.
        If vyvolavacrocne = True Then
            barToolMain.Reset()
        Else
            BarToolSet()
        End If
        ResumeLayout()
        UseWaitCursor = False
        If TreeMdiList IsNot Nothing Then
            ' Focused rows and cells in the tree are drawn plainly.
            TreeMdiList.OptionsSelection.EnableAppearanceFocusedRow = False
            TreeMdiList.OptionsSelection.EnableAppearanceFocusedCell = False
        End If
    End Sub

    Private Sub TreeMdiList_MouseMove(sender As Object, e As MouseEventArgs) Handles TreeMdiList.MouseMove
        ' The hand cursor appears only over cells and expand buttons.
        Dim hitInfo As TreeListHitInfo = TreeMdiList.CalcHitInfo(e.Location)
        If (hitInfo.HitInfoType = HitInfoType.Cell OrElse hitInfo.HitInfoType = HitInfoType.ExpandButton) Then
            Cursor.Current = Cursors.Hand
        Else
            Cursor.Current = Cursors.Default
        End If
    End Sub

    Public Sub NastavNavigacnyBar(lNavigaciaTyp As Integer)

        ' Types 0, 1 and 2 bring a hidden panel back; any other value hides it. An auto-hidden
        ' panel is left as it is.
        If lNavigaciaTyp = 1 Or lNavigaciaTyp = 0 Or lNavigaciaTyp = 2 Then
            If DockPanelNavigacia.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden Then
                DockPanelNavigacia.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Visible
            End If
        Else
            DockPanelNavigacia.Visibility = DevExpress.XtraBars.Docking.DockVisibility.Hidden
        End If
    End Sub

    Public Overridable Sub ZmenNadpisNavigacia(pText As String)
        If DockPanelNavigacia IsNot Nothing Then
            ' The caption is always shown in upper case.
            DockPanelNavigacia.Text = pText.ToUpper
        End If
    End Sub

    Public Overridable Sub VsetkyMenu(pVisible As Boolean)
        DockPanelNavigacia.Visible = pVisible
    End Sub

    Public Sub BarToolSet()
        ' Before Navigacia has chosen a helper, a plain MdiMenuHelper is created so the favorites
        ' bar can still be filled. The check after it therefore always passes.
        If aktivnyMenuHelper Is Nothing Then
            lMdiHelper = New MdiMenuHelper(Me)
            aktivnyMenuHelper = lMdiHelper
        End If
        If aktivnyMenuHelper IsNot Nothing Then
            aktivnyMenuHelper.BarToolFavoritSet()
        End If
    End Sub

    ''' <summary>
    ''' Hook for derived forms; here no module menu item exists.
    ''' </summary>
    Public Overridable Function DajMenuModulu(akaAplikaca As eAplikaciaTyp) As DevExpress.XtraBars.BarCheckItem
        Return Nothing
    End Function
End Class
