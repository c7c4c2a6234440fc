' Runs a DevExpress grid panel for tPenaznyDennik rows, and for tPenaznyDennikRozuctovanie rows
' when that is the object type. In FormChild mode it adds an unbound button column: rows with a
' Saldo get a removal button, and rows with a numeric VS get an add button. Clicks on those
' buttons go through ZapisSaldoHelper. PredEditFormCreate and PredEditFormShow pass the
' NovaPolozka flag between them, so opening a journal row can start a new item in its doklad form.
' The vezobnyUcet field, set on RefreshChildData, drives a row highlight built in SetRowStyle.
' Option Compare Text makes VB string comparisons here ignore case.
Option Compare Text

Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout.Customization
Imports DevExpress.Utils
Imports DevExpress.Xpo
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo
Imports System.Windows.Forms

Public Class uPanelGridPenaznyDennik

    Sub New()
        InitializeComponent()

        ' In the designer, nothing after InitializeComponent runs, so runtime setup stays out of
        ' the constructor.
        If Systemove.IsDesignMode Then Exit Sub

        '' Add any initialization after the InitializeComponent() call.
    End Sub


    ''' <summary>
    ''' Typed access to the application data, used for the license check and for creating the unit
    ''' of work in the bulk change.
    ''' </summary>
    Private ReadOnly Property ADE() As AplikaciaDataEcosun
        Get
            Return oAplikaciaData
        End Get
    End Property

    ''' <summary>
    ''' Converts the focused object to tPenaznyDennik and returns Nothing when no row is focused.
    ''' </summary>
    Public ReadOnly Property EditObjectPenaznyDennik As tPenaznyDennik
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return FocusedObject
        End Get
    End Property

    ''' <summary>
    ''' The parent object of this panel is the target doklad of the Excel import.
    ''' </summary>
    Public ReadOnly Property EditObjectPenaznyDennikDoklad As tPenaznyDennikDoklad
        Get
            Return ParentObject
        End Get
    End Property

    ''' <summary>
    ''' Only panels outside FormChild and FormStatic mode put BarActions on the main bar and turn
    ''' off New. Static mode also turns off split, import and XML actions. The bulk movement change
    ''' button shows only with an AppJU license in developer mode. Base initialization runs after
    ''' these settings.
    ''' </summary>
    Public Overrides Sub PoInit()
        If Not (Me.Rezim = ePanelRezim.FormChild Or Me.Rezim = ePanelRezim.FormStatic) Then
            PridajPolozkyNaHlavnyBar(BarActions, 13)

            Me.NovyDisabled = True
        End If

        VyberBank = New VyberJuAgendaHelper(Me, BarEditItemVyberBanky, "Dennik")
        VyberPV = New VyberJuPVHelper(Me, BarEditItemPV)

        If Me.Rezim = ePanelRezim.FormStatic Then
            BarButtonItemRozdel.Enabled = False
            BarButtonItemRozdelPrikaz.Enabled = False
            BarButtonItemImportZExcelu.Enabled = False
            BarButtonItemXmlPPS.Enabled = False
        End If

        If RezimPol Then
        End If

        btnHromadnaZmenaPohybuPD.Visibility = If((CType(ADE.Licencie, tLicencieBase).AppJU AndAlso Systemove.VyvojarskyMod), DevExpress.XtraBars.BarItemVisibility.Always, DevExpress.XtraBars.BarItemVisibility.Never)

        MyBase.PoInit()
    End Sub

    Public OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Public lXml As XMLHelper
    ''' <summary>
    ''' Bound to BarEditItemVyberBanky with the key "Dennik" when PoInit runs.
    ''' </summary>
    Public VyberBank As VyberJuAgendaHelper
    Public VyberPV As VyberJuPVHelper
    Public RezimPol As Boolean = False

    ''' <summary>
    ''' Only in FormChild mode, gv and grid are pointed at the designer grid so their Handles
    ''' clauses start firing, and the tooltip controller is attached. The button editors and the
    ''' column are created before AddRepository, which configures them.
    ''' </summary>
    Overrides Sub PoInitAsChild()
        MyBase.PoInitAsChild()

        If Me.Rezim = ePanelRezim.FormChild Then
            gv = GridView
            Me.grid = GridControl
            GridControl.ToolTipController = tc
            btnUhradaDel = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            btnUhradaPridaj = New DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
            col = New GridColumn()
            col.ToolTip = "Zrušiť úhradu"
            AddRepository()


        End If


    End Sub


    ''' <summary>
    ''' btnUhradaDel and btnUhradaPridaj are handed out per row by gv_CustomRowCellEdit; their
    ''' ButtonClick handlers do the saldo work.
    ''' </summary>
    Public WithEvents btnUhradaDel As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents btnUhradaPridaj As DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit
    Public WithEvents gv As bGridView
    Public WithEvents grid As bGridControl
    ''' <summary>
    ''' The unbound action column. It has no FieldName, and gv_CustomRowCellEdit and
    ''' tc_GetActiveObjectInfo detect it by reference.
    ''' </summary>
    Dim col As GridColumn

    ''' <summary>
    ''' Picks the editor per row for the action column. Group rows have negative handles and are
    ''' skipped. A row with a Saldo gets the removal button. Otherwise a numeric VS such as "12345"
    ''' gets the add button, while "ABC" or an empty VS keeps the default editor. ShowButtonMode is
    ''' set on the column, so it applies to every row.
    ''' </summary>
    Private Sub gv_CustomRowCellEdit(sender As Object, e As DevExpress.XtraGrid.Views.Grid.CustomRowCellEditEventArgs) Handles gv.CustomRowCellEdit
        If e.RowHandle < 0 Then Exit Sub  'group
        If e.Column Is col Then
            Dim tp As tPenaznyDennik = CType(GridView.GetRow(e.RowHandle), tPenaznyDennik)
            If tp.Saldo IsNot Nothing Then
                e.Column.ShowButtonMode = ShowButtonModeEnum.ShowAlways
                btnUhradaDel.Assign(e.RepositoryItem)
                e.RepositoryItem = btnUhradaDel

            Else
                If IsNumeric(tp.VS) Then
                    e.Column.ShowButtonMode = ShowButtonModeEnum.ShowAlways
                    btnUhradaPridaj.Assign(e.RepositoryItem)
                    e.RepositoryItem = btnUhradaPridaj
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Shows glyph-only buttons with the text box hidden. In-place editing that opens on mouse down
    ''' lets one click reach the button. Columns with an empty FieldName are removed from the back
    ''' so removals don't shift unvisited indexes. This removal includes col itself on a repeated
    ''' call, so the grid ends with exactly one copy of it.
    ''' </summary>
    Public Sub AddRepository()
        btnUhradaDel.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
        btnUhradaDel.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        btnUhradaDel.Buttons(0).Image = My.Resources.saldodel

        btnUhradaPridaj.Buttons(0).Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph
        btnUhradaPridaj.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.HideTextEditor
        btnUhradaPridaj.Buttons(0).Image = My.Resources.saldoplus

        GridView.OptionsBehavior.Editable = True
        GridView.OptionsBehavior.EditingMode = DevExpress.XtraGrid.Views.Grid.GridEditingMode.Inplace
        GridView.OptionsBehavior.EditorShowMode = EditorShowMode.MouseDown
        col.Visible = True
        col.Width = 40
        For i = (GridView.Columns.Count - 1) To 0 Step -1
            Dim c = GridView.Columns.Item(i)
            If ExtensionsString.IsEmpty(c.FieldName) Then
                GridView.Columns.Remove(c)
            End If
        Next
        GridView.Columns.Add(col)
        ' Without AllowEdit the editor never opens and the ButtonClick handlers never fire.
        col.OptionsColumn.AllowEdit = True
    End Sub


    Private WithEvents tc As New ToolTipController()

    ''' <summary>
    ''' Only fills a tooltip nobody else has set, and only over this GridControl's action column.
    ''' The text follows the row state: an Uhrada means removing the payment, a Saldo alone means
    ''' removing the prescription, and otherwise a numeric VS offers recording a payment. The row
    ''' handle and column key make each cell a separate tooltip object.
    ''' </summary>
    Private Sub tc_GetActiveObjectInfo(sender As Object, e As ToolTipControllerGetActiveObjectInfoEventArgs) Handles tc.GetActiveObjectInfo
        If e.Info Is Nothing AndAlso ReferenceEquals(e.SelectedControl, GridControl) Then
            Dim view As GridView = TryCast(GridControl.FocusedView, GridView)
            Dim info As GridHitInfo = view.CalcHitInfo(e.ControlMousePosition)
            If info.InRowCell Then
                If info.Column Is col Then
                    Dim tp As tPenaznyDennik = CType(GridView.GetRow(info.RowHandle), tPenaznyDennik)
                    If tp Is Nothing Then Exit Sub
                    ' The delete button appears whenever Saldo is set, so this branch and the next
                    ' one split that button's tooltip by Uhrada.
                    If tp.Uhrada IsNot Nothing Then
                        Dim str = info.RowHandle.ToString & " - " & info.Column.ToString

                        e.Info = New ToolTipControlInfo(str, "Odstrániť úhradu v salde")


                    ElseIf tp.Uhrada Is Nothing And tp.Saldo IsNot Nothing Then
                        Dim str = info.RowHandle.ToString & " - " & info.Column.ToString

                        e.Info = New ToolTipControlInfo(str, "Odstrániť predpis v salde")
                    Else
                        If IsNumeric(tp.VS) Then
                            Dim str = info.RowHandle.ToString & " - " & info.Column.ToString

                            e.Info = New ToolTipControlInfo(str, "Zapísať ako úhradu do norritec")
                        End If

                    End If

                End If
            End If
        End If


    End Sub


    ''' <summary>
    ''' The clicked row is the focused one, because the editor opened on mouse down in that row. The
    ''' saldo is cancelled through ZapisSaldoHelper, and then the button editor is closed.
    ''' </summary>
    Private Sub btnUhradaDel_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnUhradaDel.ButtonClick
        Dim tp As tPenaznyDennik = FocusedObject
        Dim sh As New ZapisSaldoHelper(tp, oAplikaciaWin, Nothing, Nothing, Nothing)
        sh.ZrusSaldo(True)
        GridView.CloseEditor()

    End Sub
    ''' <summary>
    ''' Hands the focused row to ZapisSaldoHelper.UrobAleboZobrazSaldo, the same call the split uses
    ''' but without FunkciaRozdel.
    ''' </summary>
    Private Sub btnUhradaPridaj_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles btnUhradaPridaj.ButtonClick
        Dim tp As tPenaznyDennik = FocusedObject
        Dim sh As New ZapisSaldoHelper(tp, oAplikaciaWin, Nothing, Nothing, Nothing)
        sh.UrobAleboZobrazSaldo()
        GridView.CloseEditor()
    End Sub


    Private Sub BarButtonItemRozdel_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRozdel.ItemClick
        RozdelPolozku()
    End Sub

    ''' <summary>
    ''' Does nothing in static mode. FunkciaRozdel must be set before UrobAleboZobrazSaldo so the
    ''' helper splits the item. Afterwards the original row is found again by Oid and refocused.
    ''' Only an index above zero is refocused, so a match at index 0 keeps the current focus.
    ''' </summary>
    Private Sub RozdelPolozku()
        If Me.Rezim = ePanelRezim.FormStatic Then Exit Sub

        Dim obj As XPObjectObneDor = FocusedObject
        Dim tp As tPenaznyDennik = FocusedObject
        Dim sh As New ZapisSaldoHelper(tp, oAplikaciaWin, Nothing, Nothing, Nothing)
        sh.FunkciaRozdel = True
        sh.UrobAleboZobrazSaldo()

        Dim i = GridView.LocateByValue("Oid", obj.Oid)
        If i > 0 Then
            GridView.FocusedRowHandle = GridView.GetRowHandle(i)
            GridView.SelectRow(GridView.GetRowHandle(i))
        End If

    End Sub

    ''' <summary>
    ''' A plain R splits the item only while incremental search is off; when it is on, letters go to
    ''' the search. Ctrl+E opens the Excel import, without the static-mode check that the toolbar
    ''' button has.
    ''' </summary>
    Private Sub gc_KeyDown(sender As Object, e As KeyEventArgs) Handles grid.KeyDown
        If Not e.Control And Not e.Alt And Not e.Shift Then
            If GridView.OptionsBehavior.AllowIncrementalSearch Then
            Else
                If e.KeyCode = Keys.R Then
                    RozdelPolozku()
                    e.Handled = True

                End If
            End If
        ElseIf e.Control And Not e.Alt And Not e.Shift Then
            If e.KeyCode = Keys.E Then
                ImportPolExcel()
            End If
        End If
    End Sub

    Private Sub BarButtonItemImportZExcelu_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemImportZExcelu.ItemClick
        If Me.Rezim = ePanelRezim.FormStatic Then Exit Sub
        ImportPolExcel()
    End Sub

    ''' <summary>
    ''' Opens the import dialog modally, importing into the parent doklad of this panel.
    ''' </summary>
    Private Sub ImportPolExcel()
        Dim f As New GridImportXLSNovy(oAplikaciaWin, New ImportXLSObjectJU(oAplikaciaWin, Me.EditObjectPenaznyDennikDoklad))
        f.ShowDialog()
    End Sub


    Private Sub BarButtonItemXmlPPS_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemXmlPPS.ItemClick

    End Sub

    ''' <summary>
    ''' Set in PredEditFormCreate and consumed and cleared in PredEditFormShow.
    ''' </summary>
    Private NovaPolozka As Boolean = False
    ''' <summary>
    ''' A tPenaznyDennikRozuctovanie row is checked first and always edited in Uprava mode, with its
    ''' journal's AgendaDennik as the helper object, which may be Nothing through the ?. chain. An
    ''' unallocated or never-saved row (empty Oid) is edited in its own session without commit.
    ''' Other rows commit. A tPenaznyDennik row in Startup mode instead opens its parent doklad and
    ''' flags a new item.
    ''' </summary>
    Private Sub uPanelGridPenaznyDennik_PredEditFormCreate(EDP As EditDetailParametre) Handles Me.PredEditFormCreate
        If Me.FocusedObject Is Nothing Then Exit Sub

        If TypeOf Me.FocusedObject Is tPenaznyDennikRozuctovanie Then
            Dim tpr As tPenaznyDennikRozuctovanie = Me.FocusedObject
            EDP.PomocnyObjekt = tpr.PenaznyDennik?.DennikDoklad?.AgendaDennik
            EDP.EditObject = tpr
            EDP.EditMod = EditMod.Uprava

            If tpr.Nerozuctovane OrElse tpr.Oid = Guid.Empty Then  'alebo ak sa jedna o este nerozuctovanu polozku
                EDP.Commit = False
                EDP.Uow = tpr.Session

            Else
                EDP.Commit = True
            End If
            NovaPolozka = False
        ElseIf TypeOf Me.FocusedObject Is tPenaznyDennik Then
            Dim tp As tPenaznyDennik = Me.FocusedObject
            EDP.PomocnyObjekt = tp.DennikDoklad?.AgendaDennik
            If EDP.EditMod = EditMod.Startup Then
                EDP.EditMod = EditMod.Uprava
                EDP.EditObject = tp.DennikDoklad
                NovaPolozka = True
            End If

        Else

        End If

    End Sub

    ''' <summary>
    ''' When the flag is set, the new-item action of the doklad form fires before it shows. Clearing
    ''' the flag keeps later openings from doing the same.
    ''' </summary>
    Private Sub uPanelGridPenaznyDennik_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
        If NovaPolozka Then
            Dim ef As EditPenaznyDennik = EditFormular
            ef.pUcPolozkyTlacitka1.NovyClick()
            NovaPolozka = False
        End If
    End Sub

    ''' <summary>
    ''' For the allocation type, the collection is built by DajRozuctovanieCollection. The Begin/End
    ''' update pairs make the grid repaint once, and the wait cursor covers the load. Other types
    ''' use the base refresh.
    ''' </summary>
    Public Overrides Sub RefreshGrid()
        If Me.ObjectType Is GetType(tPenaznyDennikRozuctovanie) Then
            Me.Cursor = Cursors.WaitCursor

            GridView.BeginUpdate()
            GridView.BeginDataUpdate()

            DataSource = DajRozuctovanieCollection(Uow)
            GridControl.DataSource = DataSource

            GridView.EndDataUpdate()
            GridView.EndUpdate()

            Me.Cursor = Cursors.Default
        Else
            MyBase.RefreshGrid()
        End If

    End Sub
    ''' <summary>
    ''' dr starts empty because of False, and nr loads the stored allocation rows into it. Then one
    ''' in-memory tPenaznyDennikRozuctovanie per journal item whose movement is not Rozuctovanie is
    ''' added in luow, and these are not committed here. The amount is Prijem when it is non-zero,
    ''' else Vydaj. For example, Prijem 0 and Vydaj 50 gives 50, and Prijem 120 gives 120.
    ''' </summary>
    Public Function DajRozuctovanieCollection(luow As UnitOfWorkEcoSun) As XPCollectionSun
        Dim dr As New XPCollectionSun(luow, GetType(tPenaznyDennikRozuctovanie), False)
        Dim nr As New XPCollectionSun(luow, GetType(tPenaznyDennikRozuctovanie))
        dr.AddRange(nr)

        'doplnit doklady
        Dim pdr = (From p In New XPQuery(Of tPenaznyDennik)(luow) Where p.PohybClenenie.PrijemVydaj <> eJUprijmyVydavky.Rozuctovanie
            Select New tPenaznyDennikRozuctovanie(luow,
                                                  p,
                                                  If(p.Prijem <> 0, p.Prijem, p.Vydaj),
                                                  p.PohybClenenie,
                                                  p.Poznamka)
                      ).ToList
        dr.AddRange(pdr)

        Return dr
    End Function


    ''' <summary>
    ''' Renumbers the journal items in the panel's unit of work, then reloads the grid to show the
    ''' new numbers.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemPrecislovaniePoloziekDennika.ItemClick
        Me.Cursor = Cursors.WaitCursor

        DataSpolfunEcoSun.PrecislovaniePoradovychCisielPD(Uow)

        Me.Cursor = Cursors.Default
        RefreshGrid()

    End Sub

    ''' <summary>
    ''' Runs in its own unit of work, which the Using block disposes. If the loop fails before
    ''' CommitChanges, nothing is saved. When the selection is Nothing, val?.Count &gt; 0 evaluates
    ''' to Nothing and counts as false. The chosen DruhNazov selects the new movement. Each change
    ''' is logged with its old DruhPohybu text, or a placeholder when the movement or its kind is
    ''' missing. The progress text reads total/current, for example "12/3". Everything is committed
    ''' once, and the log is shown at the end.
    ''' </summary>
    Private Sub btnHromadnaZmenaPohybuPD_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHromadnaZmenaPohybuPD.ItemClick
        Using luow As New UnitOfWorkEcoSun(ADE)
            Dim val As XPCollectionSun = DajOznacene("Výber položiek", "Vybrať", pUow:=luow, pouziAjVvolbu:=True, pouziAjVolbuVsetky:=False, potvrditNajdeneMnozstvo:=True)
            If val?.Count > 0 Then
                Dim lpohybStr = (From pd In New XPQuery(Of tPohybCleneniePenaznyDennik)(luow) Order By pd.DruhNazov Select pd.DruhNazov).ToList
                Dim ns = Info.VyberStringHodnotu("Zmena pohybu PD", "Nový pohyb PD", lpohybStr)
                If ns.Item1 Then
                    Dim lnovy = New XPQuery(Of tPohybCleneniePenaznyDennik)(luow).Where(Function(pd) pd.DruhNazov = ns.Item2).FirstOrDefault
                    Dim lpocetSpolu = val.Count
                    Dim lpocetPoradie = 1
                    Dim lseznamZmien As New List(Of String)
                    AplikaciaWin.ProgressBarInit("Zmena pohybu PD", lpocetSpolu)
                    For Each p As tPenaznyDennik In val
                        Dim lstarePp As String = If(p.PohybClenenie Is Nothing, "[bez pohybu]", If(ExtensionsString.IsEmpty(p.PohybClenenie.DruhPohybu), "[pohyb nemá vyplený druh]", p.PohybClenenie.DruhPohybu))
                        p.PohybClenenie = lnovy
                        Dim lstrmessage = $"Položka oid: {p.Oid}, položka: {p.Polozka}, poznámka: {p.Poznamka}, zmena pohybu PD: {lstarePp} -> {lnovy.DruhPohybu}"
                        AplikaciaWin.ProgressBarUpdate($"{lpocetSpolu}/{lpocetPoradie} - {lstrmessage}", lpocetPoradie)
                        lseznamZmien.Add(lstrmessage)
                        lpocetPoradie += 1
                    Next
                    AplikaciaWin.ProgressBarClose()
                    AplikaciaWin.ProgressBarInitAndShowSavingText()
                    luow.CommitChanges()
                    RefreshGrid()
                    AplikaciaWin.ProgressBarClose()
                    Info.ZobrazitText("Priebeh", String.Join(vbCrLf, lseznamZmien), True)


                End If
            End If
        End Using
    End Sub

#Region "DETEKCIA BANKOVEJ PENAZNEJ POL "

    ''' <summary>
    ''' Uses an exact type match rather than TypeOf, so only objects whose runtime type is exactly
    ''' tPenaznyDennik are returned.
    ''' </summary>
    Public ReadOnly Property EditDennik() As tPenaznyDennik
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Dim t As Type = FocusedObject.GetType
            If t Is GetType(tPenaznyDennik) Then
                Return FocusedObject
            Else
                Return Nothing
            End If
        End Get
    End Property

    ''' <summary>
    ''' Uses an exact type match; any other focused type yields Nothing.
    ''' </summary>
    Public ReadOnly Property EditDennikRozuctovanie() As tPenaznyDennikRozuctovanie
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Dim t As Type = FocusedObject.GetType
            If t Is GetType(tPenaznyDennikRozuctovanie) Then
                Return FocusedObject
            Else
                Return Nothing
            End If
        End Get
    End Property

#End Region

#Region "ZOBRAZENIE PODLAD ZAZNAMU DETAIL "

    ''' <summary>
    ''' The Oid of the DennikDoklad of the last focused journal item. It stays in place when the
    ''' focus moves to a row without a doklad or to a non-journal row.
    ''' </summary>
    Public vezobnyUcet As Guid
    ''' <summary>
    ''' The highlight expression is rebuilt only when the doklad Oid actually changes. A focused
    ''' item without a doklad returns early and keeps the previous highlight.
    ''' </summary>
    Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
        Dim vuctId = vezobnyUcet
        If EditDennik IsNot Nothing Then
            If EditDennik.DennikDoklad Is Nothing Then Exit Sub
            vezobnyUcet = EditDennik.DennikDoklad.Oid
        End If
        If vuctId <> vezobnyUcet Then
            ZmenFarbuAktaulenVybranehoDokladu()
            vuctId = vezobnyUcet
        End If
    End Sub

    Public styleConditionAktivny As bStyleFormatConditionStatic
    ''' <summary>
    ''' Clears all format conditions and builds a fresh high-priority, whole-row condition with a
    ''' blue fore color. Its expression is filled from vezobnyUcet before the condition is added.
    ''' Base row styles run afterwards.
    ''' </summary>
    Public Overrides Sub SetRowStyle()
        GridView.FormatConditions.Clear()

        styleConditionAktivny = New bStyleFormatConditionStatic
        styleConditionAktivny.Appearance.Options.HighPriority = True
        ZmenFarbuAktaulenVybranehoDokladu()
        styleConditionAktivny.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
        styleConditionAktivny.Appearance.ForeColor = Color.MediumBlue
        styleConditionAktivny.Appearance.Options.UseForeColor = True
        styleConditionAktivny.ApplyToRow = True
        AddFormatCondition(styleConditionAktivny)

        MyBase.SetRowStyle()
    End Sub

    ''' <summary>
    ''' Does nothing until SetRowStyle has created the condition. The condition compares the text of
    ''' DennikDoklad.Oid with the stored Guid, so rows of the same doklad as the focused item turn
    ''' blue. An empty Guid removes the expression, and with it the highlight.
    ''' </summary>
    Public Sub ZmenFarbuAktaulenVybranehoDokladu()
        If styleConditionAktivny IsNot Nothing Then
            If vezobnyUcet <> Guid.Empty Then
                styleConditionAktivny.Expression = $"StartsWith([DennikDoklad.Oid], '{vezobnyUcet}')"
            Else
                styleConditionAktivny.Expression = Nothing
            End If
        End If

    End Sub


#End Region

    Private Sub BarButtonItemRozdelPrikaz_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItemRozdelPrikaz.ItemClick
        RozdelPolozkuPodlaPrikazu()
    End Sub

    ''' <summary>
    ''' Mirrors RozdelPolozku, including the static-mode exit and refocusing by Oid, but splits
    ''' through ZapisSaldoHelper.RozdelPodlaPrikazu.
    ''' </summary>
    Private Sub RozdelPolozkuPodlaPrikazu()
        If Me.Rezim = ePanelRezim.FormStatic Then Exit Sub

        Dim obj As XPObjectObneDor = FocusedObject
        Dim tp As tPenaznyDennik = FocusedObject
        Dim sh As New ZapisSaldoHelper(tp, oAplikaciaWin, Nothing, Nothing, Nothing)
        sh.RozdelPodlaPrikazu()

        Dim i = GridView.LocateByValue("Oid", obj.Oid)
        If i > 0 Then
            GridView.FocusedRowHandle = GridView.GetRowHandle(i)
            GridView.SelectRow(GridView.GetRowHandle(i))
        End If
    End Sub
End Class
