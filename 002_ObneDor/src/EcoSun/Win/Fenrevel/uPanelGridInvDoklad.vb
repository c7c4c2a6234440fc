' Shows a grid of inventory documents with a warehouse combo box above it. The selected warehouse
' sets a fixed filter on the grid, must be chosen before a new or copied document is opened, and
' is written into new documents. PoInit fills the combo from a lazily loaded warehouse list and
' picks either the remembered warehouse or the first entry, and each change of the combo rebuilds
' the criterion and reapplies it through NastavCriteriaPanelu. SaveControls and RestoreControls
' keep the chosen warehouse Oid in a file through the helper object. Bar items and Ctrl shortcuts
' open the difference-document form, the renumbering dialog and the terminal export, or copy
' documents into the previous or next accounting year.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

Namespace EcoSun.Win.Fenrevel
Public Class uPanelGridInvDoklad

#Region "Definice"
    '*****************************************************************************************
    ' uPanelGridInvDoklad  - UserControl s gridom inventúrnych dokladov a výberom skladu
    '                        nad gridom
    ' Create         : 2022-05-25
    '*****************************************************************************************
    Dim CriteriaVyberSkladu As CriteriaOperator = Nothing

    ''' <summary>
    ''' Objekt pre načítanie a ukladanie informácií na to na aký sklad si používateľ manatžuje doklady
    ''' </summary>
    Public WithEvents PomObjPreGridInvDoklady As New VyberSkladuHelper
    ''' <summary>
    ''' Cache behind ZoznamSkladov, so the combo items and the FindByOid lookups in
    ''' NastavFilterSkladu and RestoreControls all work on the same list instance.
    ''' </summary>
    Private _ZoznamSkladov As List(Of ListSklad)
    Private ReadOnly Property ZoznamSkladov As List(Of ListSklad)
        Get

            ' Loaded on first read only, with Guid.Empty, the panel's Uow, False and the
            ' inv_doklady application type. The list is not reloaded while the control exists.
            If _ZoznamSkladov Is Nothing Then
                _ZoznamSkladov = uPanelGridKarta.DajZoznamSkladov(Guid.Empty, Uow, False, eAplikaciaTyp.inv_doklady)
            End If

            Return _ZoznamSkladov
        End Get
    End Property

    ''' <summary>
    ''' Doklad, ktorý je v POHLADE aktuálne vybratý kurzorom
    ''' </summary>
    ''' <returns></returns>
    Public ReadOnly Property EditInvDoklad() As tDokladInventura
        Get
            ' Returns Nothing when no row has focus. Otherwise the focused object is cast directly
            ' to tDokladInventura.
            If FocusedObject Is Nothing Then Return Nothing
            Return CType(FocusedObject, tDokladInventura)
        End Get
    End Property

    ''' <summary>
    ''' Oid skladu, ktorý je aktuálne vybratý v comboBoxe
    ''' </summary>
    Private ReadOnly Property VybranySkladOid As Guid
        Get
            ' Reads the Oid of the ListSklad item currently in the combo. Callers compare it with
            ' Nothing, which for a Guid in Visual Basic means Guid.Empty.
            Return CType(BarEditItemSklad.EditValue, ListSklad).Oid
        End Get
    End Property

    ''' <summary>
    ''' Vykresľuje hlavný bar
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub uPanelGrid_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Bar setup is skipped when the control runs inside the designer.
        If Systemove.IsDesignMode Then
            Exit Sub
        End If

        ' Adds the common main-bar items to Bar1, passing 6 through to the base helper.
        PridajPolozkyNaHlavnyBar(Bar1, 6)
    End Sub


    ''' <summary>
    ''' Naplní do comoboBoxu načítané hodnoty o skladoch
    ''' </summary>
    Public Overrides Sub PoInit()
        MyBase.PoInit()

        ' The terminal export button is visible only when TerminalEan reports the terminal as
        ' switched on for this application. GridControl_KeyDown checks this visibility before it
        ' handles Ctrl+Alt+T.
        BarButtonItemTerminalEan.Visibility = If(TerminalEan.VratJeZapnuty(oAplikaciaData),
            BarItemVisibility.Always, BarItemVisibility.Never)


        ' Runs after the base initialisation. Setting the combo value here raises
        ' EditValueChanged, which applies the first filter.
        NastavFilterSkladu()

    End Sub

#End Region

#Region "Odchytnutie celého EditStatus eventu z gridu a vyhodnocovanie v závislosti kedy mám dovolené zobraziť editačný formulár"
    ''' <summary>
    ''' Event z gridu ako podklad pre to, že nikdy nedovolím sprístupniť dialóg na zapísanie dokladu
    ''' pokiaľ nemám vybraný sklad za ktorý doklady zapisujem
    ''' </summary>
    ''' <param name="EditMod"></param>
    ''' <param name="nespusti"></param>
    Private Sub DokladInvPreEditForm(ByVal EditMod As EditMod, ByRef nespusti As Boolean) Handles MyBase.PredEditForm

        ' Only new and copied documents are blocked, so an existing document can be edited without
        ' a selected warehouse. Setting nespusti to True tells the base panel not to open the edit
        ' form.
        If EditMod = EditMod.Novy Or EditMod = EditMod.Copy Then
            If Me.VybranySkladOid = Nothing Then
                Info.Vystraha("Pre zavedenie inventúrneho dokladu musí byť vybraný sklad!")
                nespusti = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Po zmene Skladu zmeníme tiež filter dokladov, ktoré sa majú zobraziť
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarEditItemSklad_EditValueChanged(sender As Object, e As EventArgs) Handles BarEditItemSklad.EditValueChanged
        ' Cleared first; a criterion is rebuilt, and the panel refiltered, only when the new value
        ' is a ListSklad.
        CriteriaVyberSkladu = Nothing

        If TypeOf sender.EditValue Is ListSklad Then

            Dim pom = CType(sender.EditValue, ListSklad)

            ' Both the 'all' entry and an entry whose Oid is Guid.Empty leave the criterion at
            ' Nothing, so every document is shown.
            If sender.EditValue.Vsetky Then
                'vybratá položka Všetky
                CriteriaVyberSkladu = Nothing
            Else
                'vybratý konkrétny sklad

                If pom.Oid <> Nothing Then
                    ' Filters documents through their Sklad reference. For example, choosing a
                    ' warehouse with Oid G gives the criterion Sklad.Oid = G.
                    CriteriaVyberSkladu = CriteriaOperator.Parse("Sklad.Oid=?", pom.Oid)
                End If

            End If

            ' Called for every ListSklad value, including 'all', so removing the filter also
            ' reaches the data source.
            Me.NastavCriteriaPanelu()

        End If

    End Sub

    ''' <summary>
    ''' Poskladá 2 filtre dokopy
    ''' </summary>
    Public Sub NastavCriteriaPanelu()

        '==================== FILTROVANIE =================================
        '=================================================================================================================================
        If Rezim = ePanelRezim.ZmenaPrehlad Or Rezim = ePanelRezim.ZmenaKalkulacia Then
            ' In the ZmenaPrehlad and ZmenaKalkulacia modes the warehouse criterion is never
            ' applied.
            Exit Sub
        End If

        ' For the server-mode source, the criterion becomes its FixedFilterCriteria, which is kept
        ' apart from any filter the user builds in the grid.
        If TypeOf DataSource Is XPServerCollectionSourceSun Then
            Dim ds = CType(DataSource, XPServerCollectionSourceSun)
            ds.FixedFilterCriteria = CriteriaVyberSkladu
        End If

        ' For the LINQ source, the where clause is replaced, and the grid's data source is then
        ' cleared and reassigned so that the grid re-reads the query.
        If IsLinqDatasource Then
            QueryHelper.SetWhere(CriteriaVyberSkladu)
            'The GridControl and ServerModeDatasource should be set  to null  to invoke the IsDataSourceSetForDesign function
            Me.GridControl.DataSource = Nothing
            'Assign the DataSource  
            Me.GridControl.DataSource = LinqIFSource
        End If

        ' Refreshes the status bar after whichever source was refiltered.
        ObnovStatusBar()
        '=================================================================================================================================

    End Sub

    ''' <summary>
    ''' Hodnoty filtra, ale principiálne nenastavuje filter ako taký
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NastavHodnotyFilterSkladu()

        ' Appends every cached warehouse to the combo items, which gives the later Items(0)
        ' fallbacks something to pick.
        Me.RepositoryItemComboBoxSklad.Items.AddRange(Me.ZoznamSkladov)

    End Sub

    ''' <summary>
    ''' Nastaví filter pre aky sklad sa ma zobrazovat priemj
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NastavFilterSkladu()

        NastavHodnotyFilterSkladu()

        ' Falls back to the first combo item when the helper has loaded no settings, has no
        ' warehouse Oid, or holds an Oid that is not in the current list. Items(0) needs the
        ' warehouse list to be non-empty.
        If Me.PomObjPreGridInvDoklady.MamNacitane = False Then
            'ak nemam definovane čo mam nastaviť, nastaví sa prvá položka zoznamu
            BarEditItemSklad.EditValue = RepositoryItemComboBoxSklad.Items(0)
        Else
            If DataSpolFun.MaHodnotu(Me.PomObjPreGridInvDoklady.VybranySkladOid) Then
                ' Selects the list entry whose Oid matches the remembered one.
                BarEditItemSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, Me.PomObjPreGridInvDoklady.VybranySkladOid)

                If BarEditItemSklad.EditValue Is Nothing Then
                    BarEditItemSklad.EditValue = RepositoryItemComboBoxSklad.Items(0)
                End If
            Else
                BarEditItemSklad.EditValue = RepositoryItemComboBoxSklad.Items(0)
            End If
        End If


    End Sub

    ''' <summary>
    ''' Only defers to the base restore.
    ''' </summary>
    Public Overrides Sub RestoreControls(ByVal AkySubor As String)

        MyBase.RestoreControls(AkySubor)

    End Sub
    ''' <summary>
    ''' After the base restore, loads the helper from the same file name and, if it holds a
    ''' warehouse Oid, selects the matching entry. This path has no fallback to the first item.
    ''' </summary>
    Public Overrides Sub RestoreControls(ByVal AkySubor As String, ByRef NameDir As String)
        MyBase.RestoreControls(AkySubor, NameDir)

        If String.IsNullOrEmpty(AkySubor) = False Then
            Me.PomObjPreGridInvDoklady.Subor = AkySubor
            ' A missing file leaves both the helper and the combo unchanged.
            If My.Computer.FileSystem.FileExists(Me.PomObjPreGridInvDoklady.Subor) = True Then
                Me.PomObjPreGridInvDoklady.Nacitaj()

                If Me.PomObjPreGridInvDoklady.VybranySkladOid <> Nothing Then
                    BarEditItemSklad.EditValue = ListSklad.FindByOid(ZoznamSkladov, Me.PomObjPreGridInvDoklady.VybranySkladOid)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Saves through the base, then writes the helper to the same file name.
    ''' </summary>
    Public Overrides Sub SaveControls(ByVal AkySubor As String)
        MyBase.SaveControls(AkySubor)

        If String.IsNullOrEmpty(AkySubor) = False Then
            Me.PomObjPreGridInvDoklady.Subor = AkySubor

            ' The Oid is stored only when the combo holds a value; otherwise the helper keeps its
            ' previous Oid. The helper is saved in either case.
            If DataSpolFun.MaHodnotu(BarEditItemSklad.EditValue) Then Me.PomObjPreGridInvDoklady.VybranySkladOid = Me.VybranySkladOid

            Me.PomObjPreGridInvDoklady.Uloz()
        End If
    End Sub

    ''' <summary>
    ''' Pri novom doklade sa predvyplní sklad, ktorý je vybratý v paneli
    ''' </summary>
    ''' <param name="EditFormular"></param>
    Private Sub uPanelGridInvDoklad_PredEditFormShow(ByVal EditFormular As _frmEditDetail) Handles MyBase.PredEditFormShow
        ' Only an EditInventura form is prefilled; any other edit form passes through untouched.
        Dim pom = TryCast(EditFormular, EditInventura)

        If pom Is Nothing Then Exit Sub

        If pom.EditMod = EditMod.Novy Or pom.EditMod = EditMod.Copy Then
            ' With no specific warehouse selected, the new document keeps whatever Sklad the form
            ' already gave it.
            If Me.VybranySkladOid = Nothing Then
                Exit Sub
            End If

            Dim dok = CType(pom.EditObject, tDokladInventura)

            ' The tSklad is fetched through the edit form's own unit of work, not the panel's Uow,
            ' so the reference belongs to the session that saves the document.
            dok.Sklad = CType(pom.EditUnitOfWork.FindObject(GetType(tSklad), CriteriaOperator.Parse($"{NameOf(tSklad.Oid)}=?", Me.VybranySkladOid)), tSklad)

        End If

    End Sub

#End Region

#Region "Generovanie rozdielového inventúrneho dokladu"
    ''' <summary>
    ''' Kliknutie na položku menu pre rozdielový inventúrny doklad
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarButtonItemRozdielovyID_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemRozdielovyID.ItemClick

        ' The dialog result is ignored; ShowForm refreshes the grid by itself.
        ShowForm()

    End Sub

    ''' <summary>
    ''' Odchytenie pre šortkat-
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown

        If e.Control = True And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.I
                    ShowForm()
                Case Keys.F12
                    'Ctrl+F12 Prečíslovanie dokladu - len pre Inventurne doklady
                    If BarButtonItemDokladPrecislovanie.Enabled Then
                        Me.DokladPrecislovanie()
                    End If
            End Select
        ElseIf e.Control = True And e.Alt = True And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.T
                    ' CTrl + Alt + T TERMINAL ean
                    If Not BarButtonItemTerminalEan.Visibility = BarItemVisibility.Never Then
                        BarButtonItemTerminalEan.PerformClick()
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Returns DialogResult.None without opening anything when no specific warehouse is selected.
    ''' Otherwise the form receives the selected warehouse Oid, and the grid is refreshed after it
    ''' closes, whatever the user chose.
    ''' </summary>
    Private Function ShowForm() As DialogResult
        If Me.VybranySkladOid = Nothing Then
            Info.Vystraha("Pre vytvorenie rozdielových inventúrnych dokladov musí byť vybraný sklad!")
            Return DialogResult.None
        End If

        Dim Form As New FormRozdielovyID(Me.oAplikaciaWin, Me.VybranySkladOid)
        Dim DR = Form.ShowDialog()

        RefreshGrid()

        Return DR
    End Function

#End Region

#Region "Prečíslovanie dokladu"
    ''' <summary>
    ''' Vykreslenie prečíslovania - používateľ zadá nové číslo účtovného dokladu, skontroluje sa či nie je použité
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    Private Sub BarButtonItemDokladPrecislovanie_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemDokladPrecislovanie.ItemClick
        Me.DokladPrecislovanie()
    End Sub

    ''' <summary>
    ''' Vykreslenie dialógu na prečíslovanie dokladu
    ''' </summary>
    Private Sub DokladPrecislovanie()
        ' Needs a focused document; with none, both the shortcut and the button do nothing.
        If Me.EditInvDoklad Is Nothing Then Exit Sub
        Dim ques As New DokladPrecislovanie(Me, Me.EditInvDoklad)
        ques.ShowDialog()
    End Sub

#End Region

#Region "PRENOSNÝ TERMINAL"
    Private Sub BarButtonItemTerminalEan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemTerminalEan.ItemClick
        ' Exports through the panel's Uow and grid view; which rows are taken is decided inside
        ' TerminalEan.
        TerminalEan.ExportZoznamDokladov(Of tDokladInventura)(Me.oAplikaciaWin, Me.Uow, Me.GridView)
    End Sub

#End Region

#Region "Kopírovanie do iného UR"

    Private Sub BarButtonItemPredRok_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemPredRok.ItemClick

        ' An offset of -1 targets the previous accounting year; BarButtonItemNaslRok passes 1 for
        ' the next year.
        KopirujDoklady(-1)

    End Sub

    Private Sub BarButtonItemNaslRok_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles BarButtonItemNaslRok.ItemClick

        KopirujDoklady(1)

    End Sub

    ''' <summary>
    ''' Zistí číslo účtovného roka na ktorý sa prenášajú doklady a skopíruje
    ''' doklady do tohto účtovného roka
    ''' </summary>
    Private Sub KopirujDoklady(ByVal lKtoryRok As Integer)

        ' The selection form adds the Detailny mode and removes Znak. Only OznaceneDatove and
        ' Detailny lead to copying, and any other choice exits before commit.
        Using FormVyber As New FormVyberZGridu(oAplikaciaWin,
                                               Me.FindForm,
                                               "Skopírovanie inventúrnych dokladov", "Skopírovať", False, False, False, False, eTypVyberu.Detailny)
            FormVyber.BLookUpEditTypVyberu.PridajItem(eTypVyberu.Detailny)
            FormVyber.BLookUpEditTypVyberu.OdstranItem(eTypVyberu.Znak)

            If (FormVyber.ShowDialogSun(Me) = DialogResult.OK) Then

                Dim roku As UnitOfWorkEcoSun

                ' For calendar years, the target year number is the current one plus the offset.
                ' For example, current year R with offset -1 opens a unit of work for R - 1.
                If oAplikaciaData.ROT.AppRok.JeKalendarny = True Then
                    roku = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.oAplikaciaData,
                                                       Me.oAplikaciaData.RokAkoInt + lKtoryRok, eAplikaciaTyp.inv_doklady, "1")
                Else
                    '==============================================================================================================================
                    'Hľadanie aký účtovný rok sa nám má kopírovať dokladu, či predchádzajúci albo následujúci rok
                    '==============================================================================================================================
                    Dim Rok As AppRok

                    ' Non-calendar years are looked up as the neighbouring entries of the current
                    ' AppRok, and a missing neighbour stops the copy with a warning before
                    ' anything is cloned.
                    If lKtoryRok < 0 Then
                        Rok = Me.oAplikaciaData.ROTDict.PredoslyRok(Me.oAplikaciaData.ROT.AppRok)
                    Else
                        Rok = Me.oAplikaciaData.ROTDict.NasledujuciRok(Me.oAplikaciaData.ROT.AppRok)
                    End If

                    If Rok Is Nothing Then
                        Info.Vystraha("Susedný účtovný rok nie je definovaný.")
                        Exit Sub
                    End If
                    '==============================================================================================================================

                    roku = DatoveFunkcieEcosun.VytvorUOWPodlaRoka(Me.oAplikaciaData, Rok.Rok, eAplikaciaTyp.inv_doklady, "1")

                End If

                Select Case CType(FormVyber.BLookUpEditTypVyberu.EditValue, eTypVyberu)

                    Case eTypVyberu.OznaceneDatove
                        ' This mode takes every tDokladInventura that a query on the panel's Uow
                        ' returns, not the grid selection.
                        Dim doklady = (From q In New XPQuery(Of tDokladInventura)(Me.Uow)
                                       Select q).ToList
                        If doklady Is Nothing Then Exit Sub

                        Dim Lista As New List(Of tDokladInventura)

                        For Each dbf As tDokladInventura In doklady
                            ' Each document is cloned from the panel's Uow into the target-year
                            ' unit of work. Nothing is saved until the CommitChanges after the
                            ' Select.
                            Lista.Add(CType(ClonerHelper.CloneRocna(False, New List(Of String), Me.Uow, dbf, roku, String.Empty),
                                            tDokladInventura))
                        Next

                        ' The message follows Slovak plural forms: 1 takes one wording, 2 to 4
                        ' another, 5 and more a third, and 0 reports that nothing was copied.
                        Select Case doklady.Count
                            Case 1 : Info.Oznam("Úspešne sa skopíroval 1 doklad.")
                            Case 2, 3, 4 : Info.Oznam("Úspešne sa skopírovali " & doklady.Count.ToString & " doklady.")
                            Case Is >= 5 : Info.Oznam("Úspešne sa skopírovalo " & doklady.Count.ToString & " dokladov.")
                            Case Else : Info.Oznam("Neskopíroval sa žiadny doklad.")
                        End Select

                    Case eTypVyberu.Detailny
                        'Kopírovanie označeného dokladu albo viacerých dokladov (viacerý výber)

                        Dim pole() As Integer = Me.GridView.GetSelectedRows
                        Dim Lista As New List(Of tDokladInventura)

                        For Each rowIndex As Integer In pole

                            Dim dbf As tDokladInventura = CType(Me.GridView.GetRow(rowIndex), tDokladInventura)

                            ' Any row handle whose GetRow yields Nothing is skipped and not
                            ' cloned.
                            If Not dbf Is Nothing Then
                                Lista.Add(CType(ClonerHelper.CloneRocna(False, New List(Of String), Me.Uow, dbf, roku, String.Empty),
                                                tDokladInventura))
                            End If
                        Next

                        ' Uses the same plural wording as above, based on the number of selected
                        ' row handles.
                        Select Case pole.Count
                            Case 1 : Info.Oznam("Úspešne sa skopíroval 1 doklad.")
                            Case 2, 3, 4 : Info.Oznam("Úspešne sa skopírovali " & pole.Count.ToString & " doklady.")
                            Case Is >= 5 : Info.Oznam("Úspešne sa skopírovalo " & pole.Count.ToString & " dokladov.")
                            Case Else : Info.Oznam("Neskopíroval sa žiadny doklad.")
                        End Select

                    Case Else
                        Exit Sub

                End Select

                ' Commits the target-year unit of work once for all clones, then refreshes the
                ' grid. The Exit Sub branches earlier in this method skip both steps.
                roku.CommitChanges()

                Me.RefreshGrid()
            End If
        End Using
    End Sub

#End Region

#Region "Úprava čisiel adresy"
    Private Function DajZoznamKatalogOid(ByVal formvyber As FormVyberZGridu) As List(Of Guid)
        Select Case CType(formvyber.BLookUpEditTypVyberu.EditValue, eTypVyberu)
            Case eTypVyberu.OznaceneDatove
                Dim lst = (From kartaSkladova As tKarta In New XPQuery(Of tKarta)(Uow)
                           Select kartaSkladova.Katalog.Oid).ToList

                Return lst

            Case eTypVyberu.Detailny
                Dim lst = (From rowIndex As Integer In Me.GridView.GetSelectedRows
                           Let pom = CType(Me.GridView.GetRow(rowIndex), tKarta)
                           Select pom.Katalog.Oid).ToList

                Return lst

            Case Else
                Return Nothing

        End Select

    End Function

#End Region

End Class
End Namespace
