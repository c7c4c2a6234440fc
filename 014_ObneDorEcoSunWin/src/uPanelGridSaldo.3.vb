' Runs a DevExpress grid panel of tSaldo records. During initialization it sets up the toolbar
' items and selection helpers; after that it maps keyboard shortcuts and toolbar clicks to actions
' on the focused record, and it chooses and prepares the edit form. Actions on a record go through
' the shared UhraduSaldo method or other dialogs. Afterwards the focused object is deep-reloaded
' and its row refreshed so the grid shows the result. The shared recalculation methods run a
' PrepoctyOasis pass in a new unit of work and forward its progress to AplikaciaWin. Option
' Compare Text makes the = string comparisons here, such as column field names, case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class uPanelGridSaldo
    Inherits ObneDor.Fw.Win.uPanelGrid
    Implements iFiscalEcoSunForm

    ''' <summary>
    ''' DirectCast throws InvalidCastException if the panel's application data is not an
    ''' AplikaciaDataEcosun, so this panel only works inside that application data.
    ''' </summary>
    Private ReadOnly Property ADE As AplikaciaDataEcosun Implements iFiscalEcoSunForm.ADE
        Get
            Return DirectCast(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    ''' <summary>
    ''' Opens the payment-order grid as a modal dialog with this panel passed as its owner panel.
    ''' </summary>
    Private Sub UrobPrikazNaUhradu()
        Dim lPrikazNaUhradu As New GridPrikazNaUhradu(oAplikaciaWin, Me, False)
        lPrikazNaUhradu.ShowDialog()
    End Sub

    Public Overrides Sub SetBarBackgroundColor()
        BarBackgroundColor = EcoSun.Data.Konstanty.BackColorSaldo
    End Sub

    ''' <summary>
    ''' The focused record as a tSaldo, or Nothing when no row is focused. Every action below checks
    ''' this before using it.
    ''' </summary>
    Public ReadOnly Property EditSaldo() As tSaldo
        Get
            If FocusedObject Is Nothing Then Return Nothing
            Return FocusedObject
        End Get
    End Property

    Public Overrides Sub HromadnaZmena()
        Dim HZ As New HromadnaZmenaData(Me)
        HZ.ShowDialog()
    End Sub

    ''' <summary>
    ''' Order matters here: the selection helpers and PForm are set before MyBase.PoInit, and the
    ''' column lookup and SaldoHelper-dependent setup come after it.
    ''' </summary>
    Public Overrides Sub PoInit()
        If DesignMode Then
            Return
        End If
        If TypeOf ParentForm Is GridSaldoFD Then BarButtonPenalizacnaFaktura.Visibility = BarItemVisibility.Never
        BarButtonItemHromadnaZmena.Visibility = BarItemVisibility.Always
        BarEditItemRozdel.EditValue = False

        VyberTypNorritec = New VyberTypNorritecHelper(Me, BarEditItemTypNorritec)
        VyberUhradene = New VyberUhradeneHelper(Me, BarEditItemUhradene)
        ' In the FV and FD saldo forms the currency bar item is reused for the responsible-person
        ' selector. In the list-selection modes it is hidden instead.
        If TypeOf ParentForm Is GridSaldoFV Or TypeOf ParentForm Is GridSaldoFD Then
            VyberZodpovedny = New VyberZodpovednyHelper(Me, BarEditItemMena)
        ElseIf (Not (Rezim = ePanelRezim.OdoberatelskyVyberZoznamu Or Rezim = ePanelRezim.VyberZoznamu)) Then
            VyberMena = New VyberMenaHelper(Me, BarEditItemMena)
        Else
            BarEditItemMena.Visibility = BarItemVisibility.Never
        End If
        ' When SaldoHelper is present, BarEditItemOrg is also handed to VyberOrgHelper below, so
        ' two helpers are built on the same bar item.
        VyberAjvSplat = New VyberAjVSplatnosti(Me, BarEditItemOrg)
        If SaldoHelper IsNot Nothing Then
            VyberPV = New VyberPVHelper(Me, BarEditItemPV)
            VyberOrg = New VyberOrgHelper(Me, BarEditItemOrg)
            VyberCiastka = New VyberCiastkaHelper(Me, BarEditItemCiastka)
            VyberVS = New VyberVSHelper(Me, BarEditItemVS)
            VyberNekontrolovatSumu = New VyberNekontrolovatSumuHelper(Me, BarEditItemNekontrolovatSumu)
        End If
        PForm = ParentForm
        MyBase.PoInit()
        ' The cash-payment button stays visible only when both the Shop and the Pu modules are
        ' enabled.
        If Not ADE.SpolocneAppData.Moduly.Shop Or Not ADE.SpolocneAppData.Moduly.Pu Then
            BarButtonItemUhradaHotovostna.Visibility = BarItemVisibility.Never
        End If
        StlpecRucneZadanaCiastka = GridView.Columns("RucneZadanaCiastka")
        ' With a SaldoHelper the panel is in a helper-driven mode. Column filters are cleared and
        ' the split toggle is shown. In split mode the toggle is forced on and made read-only, and
        ' the user is warned if the manual-amount column is not visible.
        If SaldoHelper IsNot Nothing Then
            GridView.ClearColumnsFilter()
            BarEditItemRozdel.Visibility = BarItemVisibility.Always
            If SaldoHelper.FunkciaRozdel Then
                If StlpecRucneZadanaCiastka Is Nothing Then
                    Info.Vystraha("V nastavení tabuľky vyberte stĺpec ""Ručne zadaná čiastka"" do oblasti viditeľných stĺpcov")
                End If
                BarEditItemRozdel.EditValue = True
                RepositoryItemCheckEditRozdel.ReadOnly = True
            Else
                ' Outside split mode, if DevExpress's checkbox selector column is the first
                ' visible column, multi-selection is turned off so only one row can be picked.
                If GridView.VisibleColumns(0).FieldName = "DX$CheckboxSelectorColumn" Then
                    GridView.OptionsSelection.MultiSelect = False
                End If
            End If
        End If
        ' In both as-of-date modes, the as-of-date button is hidden and editing is blocked through
        ' ZakazEdit.
        If Rezim = ePanelRezim.ZoznamKDatumu Or Rezim = ePanelRezim.EvidenciaKDatumu Then
            BarButtonItemKDatumu.Visibility = BarItemVisibility.Never
            ZakazEdit = True
        End If
    End Sub

    Public ReadOnly Property Fiscal As FiscalEcoSun Implements iFiscalEcoSunForm.Fiscal
        Get
            Return ADE.SpolocneAppDataEcoSun.Fiscal
        End Get
    End Property

    ''' <summary>
    ''' Returns True only when the fiscal device starts and reports that a sale is possible. A
    ''' failed start closes the wait indicator, shows the error text filled in by Start and returns
    ''' False.
    ''' </summary>
    Public Function FiscalInicializacia() As Boolean Implements iFiscalEcoSunForm.FiscalInicializacia
        Dim Chyba As String = String.Empty

        If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
            AplikaciaWin.WaitKolieskoAKratkyTextStart(FiscalEcoSun.ZobrazovaneWaitATextNadpisStart, FiscalEcoSun.ZobrazovaneWaitATextTextStart, FindForm)
        End If
        If Not Fiscal.Start(ADE, False, Chyba) Then
            If Fiscal.DajZobrazujWaitATextPocasKomunikacieSPokladnou(ADE) Then
                AplikaciaWin.WaitKolieskoAKratkyTextEnd()
            End If
            Info.Zakaz(Chyba)
            Return False
        Else
            If Not Fiscal.JeMoznyPredaj Then
                Info.Vystraha("Fiškálna tlačiareň nie je v stave umožnujúci predaj!")
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Each column caption is updated only if that column exists in the view. The date format
    ''' d.M.yyyy writes day and month without leading zeros.
    ''' </summary>
    Private Sub NastavKDatumu()
        Dim Col As GridColumn = GridView.Columns("PredpiskDatumu")
        Dim ColD As GridColumn = GridView.Columns("UhradakDatumu")
        Dim ColR As GridColumn = GridView.Columns("RozdielkDatumu")
        If Col IsNot Nothing Then
            Col.Caption = "Predpis k " & AplikaciaData.DatumSaldo.ToString("d.M.yyyy")
        End If
        If ColD IsNot Nothing Then
            ColD.Caption = "Úhrada k " & AplikaciaData.DatumSaldo.ToString("d.M.yyyy")
        End If
        If ColR IsNot Nothing Then
            ColR.Caption = "Rozdiel k " & AplikaciaData.DatumSaldo.ToString("d.M.yyyy")
        End If
        BarButtonItemKDatumu.Caption = "k " & AplikaciaData.DatumSaldo.ToString("d.M.yyyy")
    End Sub

    ''' <summary>
    ''' When the user sorts by organization name, DatumSplatnosti is handed to SetColumnSorting
    ''' along with it. Sorting by Typ is paired with CisloDokladu. Other columns are left to the
    ''' default behaviour.
    ''' </summary>
    Protected Overrides Sub OnColumnSorting(column As GridColumn)
        If column.FieldName = $"{NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizacia.Nazov)}" Then
            SetColumnSorting(column, NameOf(tSaldo.DatumSplatnosti))
        ElseIf column.FieldName = $"{NameOf(tSaldo.Typ)}" Then
            SetColumnSorting(column, NameOf(tSaldo.CisloDokladu))
        End If
    End Sub

    Public Overrides Sub EnterVGride()
        ' If SaldoHelper is Nothing, the null-conditional yields Nothing, which If treats as
        ' False, so the base behaviour runs. In split mode Enter only closes the cell editor.
        If SaldoHelper?.FunkciaRozdel Then
            GridView.CloseEditor()
            Return
        End If
        MyBase.EnterVGride()
    End Sub

    ''' <summary>
    ''' Each shortcut is checked against its toolbar button's Enabled or visibility state, so a key
    ''' cannot run a command the toolbar currently disallows. The modifier checks keep Ctrl, Alt,
    ''' plain and Shift combinations apart.
    ''' </summary>
    Private Sub GridControl_KeyDown(sender As Object, e As KeyEventArgs) Handles GridControl.KeyDown
        If e.Control = True And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.Z
                    UrobPrikazNaUhradu()
                Case Keys.M
                    If BarButtonItemUpomienky.Enabled And Not BarButtonItemUpomienky.Visibility = BarItemVisibility.Never Then
                        Upomienky()
                    End If
                Case Keys.F6
                    If BarButtonItemUhradaHotovostna.Visibility = BarItemVisibility.Always And
                            BarButtonItemUhradaHotovostna.Enabled Then
                        Me.HotovostnaUhrada()
                    End If
            End Select
        ElseIf e.Control = False And e.Alt = True Then
            Select Case e.KeyCode
                Case Keys.U
                    If BarButtonItemAktUhr.Enabled Then
                        AktualizujUhrady()
                    End If
                Case Keys.F6
                    If BarButtonItemUkPredp.Enabled Then
                        urobUhraduSaldo(eAkeSaldo.Predpis)
                    End If
            End Select
        ElseIf e.Control = False And e.Alt = False And e.Shift = False Then
            Select Case e.KeyCode
                Case Keys.F6
                    If BarButtonItemUhrada.Enabled Then
                        urobUhraduSaldo(eAkeSaldo.Úhrada)
                    End If
                Case Keys.F7
                    If BarButtonItemUkazDoklad.Enabled Then
                        UkazDoklad()
                    End If
                Case Keys.P
                    SpolFunES.ZobrazPartnera(Me, EditSaldo?.Organizacia)
                Case Keys.S
                    SaldoOrganizacie()
                Case Keys.I
                    SpolFunES.UkazFinstat(EditSaldo?.Organizacia)
            End Select
            ' On the manual-amount column, Delete is marked handled and writes 0 into the cell
            ' instead of letting the grid process the key.
            If GridView.FocusedColumn Is StlpecRucneZadanaCiastka Then
                If e.KeyCode = Keys.Delete Then
                    e.Handled = True
                    GridView.SetFocusedValue(0)
                End If
                ' And binds tighter than Or. The test therefore accepts key values 48–57 (top-row
                ' digits) or 96–105 (numeric keypad digits). BeginInvoke defers the editor opening
                ' until this key event has finished.
                If e.KeyValue >= 48 And e.KeyValue <= 57 Or e.KeyValue >= 96 And e.KeyValue <= 105 Then
                    BeginInvoke(New InvokeEdit(AddressOf ShowEditor), e.KeyValue)
                End If
            End If
        ElseIf e.Control = False And e.Alt = False And e.Shift = True Then
            Select Case e.KeyCode
                Case Keys.P
                    If BarButtonItemAktPoslane.Enabled Then
                        AktualizujPoslane()
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the cell editor and re-types the digit that triggered it, so the first keystroke is
    ''' not lost. For example, key 53 sends "5" (53−48), and keypad key 101 also sends "5" (101−96).
    ''' </summary>
    Private Sub ShowEditor(key As Integer)
        GridView.ShowEditor()
        SendKeys.Send(If(key >= 48 And key <= 57, key - 48, key - 96).ToString)
    End Sub

    ''' <summary>
    ''' Returns its result through the ByRef argument. The result is the analytic-account criteria
    ''' ANDed with "Saldo = ?", where Parse fills the placeholder with True.
    ''' </summary>
    Public Shared Sub DajCriteriaPreAnalUcty(ByRef criteriaAnlUcet As CriteriaOperator, predpis As Boolean, lAgenda As eSaldoAgenda)
        Dim Formatstring As String = String.Format("{0} = ?", NameOf(tUcetAnalytika.Saldo))
        criteriaAnlUcet = CriteriaOperator.And(
            DataSpolfunEcoSun.DajCriteriaAnalytUcet(),
            CriteriaOperator.Parse(Formatstring, True)
            )
    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        MyBase.ConnectPanelDataSource(PanelGrid)
    End Sub

    Public Overrides Sub EditacnyFormularSpust(lEditMod As EditMod, Optional cisloKopie As Integer = 0)

        ' A copy is allowed only from a manually entered record. It is then opened as an insert
        ' through the three-argument overload. All other modes go to the base class with copy
        ' number 0.
        If lEditMod = EditMod.Copy Then
            If EditSaldo IsNot Nothing AndAlso EditSaldo.ManualneZadane Then
                EditacnyFormularSpust(EditMod.Insert, True, 0)
            Else
                Info.Vystraha("Kópiu je možné urobiť len z manuálne zadaného norritec.")
            End If
        Else
            MyBase.EditacnyFormularSpust(lEditMod, 0)
        End If
    End Sub

    ''' <summary>
    ''' Opens the source document of the focused record, but only when its Tabulka refers to
    ''' tDoklad. After the bridge call the record is deep-reloaded and its row refreshed, so changes
    ''' made in the document appear in the grid.
    ''' </summary>
    Private Sub UkazDoklad()
        Dim Params As New MostikParams
        If EditSaldo Is Nothing Then
            Return
        End If
        If EditSaldo.Tabulka.IsEmpty Then
            Info.Vystraha("Prvotný doklad k tomuto záznamu norritec neexistuje")
            Return
        End If
        If EditSaldo.Tabulka?.Contains(NameOf(tDoklad)) Then
            Params.ParentObject = EditSaldo
            MostikyWinEcosun.Instance.MostikFenrevel.VolajVolbu(oAplikaciaWin, 6, Params)
            EditSaldo.DeepReload(False)
            GridView.RefreshRow(GridView.FocusedRowHandle)
        Else
            Info.Vystraha($"Doklad nie je možné zobraziť, agenda norritec je: ""{EditSaldo.Agenda}""!")
        End If
    End Sub

    ''' <summary>
    ''' Passes Nothing as the document, so UhraduSaldo always works from the focused saldo. The
    ''' reload and row refresh afterwards show what the dialog changed.
    ''' </summary>
    Private Sub urobUhraduSaldo(CoRobit As eAkeSaldo)
        If FocusedObject Is Nothing Then Return
        UhraduSaldo(CoRobit, oAplikaciaWin, Nothing, ObjectType, EditSaldo)
        EditSaldo.DeepReload(False)
        GridView.RefreshRow(GridView.FocusedRowHandle)
    End Sub

    Private Sub AktualizujPoslane()
        AktualizujPoslane(oAplikaciaData)
        RefreshGrid()
    End Sub

    ''' <summary>
    ''' The progress handler is attached only for the duration of the recalculation and removed
    ''' afterwards. Without the removal, each call would add another subscription to
    ''' AplikaciaWin.AktualizujProgress.
    ''' </summary>
    Public Shared Sub AktualizujPoslane(oAplikaciaData As AplikaciaData)
        Dim lPrepocet As New PrepoctyOasis(oAplikaciaData)
        AddHandler lPrepocet.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim lUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
        lPrepocet.PrepocetNorritecAktualizujPoslane(lUnitOfWork)
        RemoveHandler lPrepocet.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
    End Sub

    Private Sub AktualizujUhrady()
        AktualizujUhrady(oAplikaciaData)
        RefreshGrid()
    End Sub
    ''' <summary>
    ''' Same pattern as AktualizujPoslane. Assigning to the function name returns the StringBuilder
    ''' produced by PrepocetNorritecUhrad to the caller.
    ''' </summary>
    Public Shared Function AktualizujUhrady(oAplikaciaData As AplikaciaData) As Text.StringBuilder
        Dim lPrepocet As New PrepoctyOasis(oAplikaciaData)
        AddHandler lPrepocet.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
        Dim lUnitOfWork As New UnitOfWorkEcoSun(oAplikaciaData)
        AktualizujUhrady = lPrepocet.PrepocetNorritecUhrad(lUnitOfWork)
        RemoveHandler lPrepocet.Priebeh, AddressOf AplikaciaWin.AktualizujProgress
    End Function

    Private Sub Upomienky()
        ' Passes both the grid's active column filter and the panel's own Criteria, so the
        ' reminders cover the rows the user currently sees.
        Dim Upomienky As New SaldoUpomienkyWin(DirectCast(oAplikaciaWin, AplikaciaWinEcoSun), ParentForm, GridView.ActiveFilterCriteria, Criteria)
        Upomienky.Spustit()
    End Sub

    Private Sub BarButtonItemAktUhr_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktUhr.ItemClick
        AktualizujUhrady()
    End Sub

    ''' <summary>
    ''' Does nothing unless a document or a saldo is given. A saldo found through the document takes
    ''' precedence over lsaldo, and then the document is also passed as the helper object. Each
    ''' branch warns when no target object can be resolved. CoRobit values other than the three
    ''' handled ones do nothing.
    ''' </summary>
    Public Shared Sub UhraduSaldo(CoRobit As eAkeSaldo, oAplikaciaWin As AplikaciaWin, lEditDoklad As tDoklad, ltypdokladu As Type, lsaldo As tSaldo)
        If lEditDoklad IsNot Nothing Or lsaldo IsNot Nothing Then
            If CoRobit = eAkeSaldo.Saldo Then
                Dim EDP As New EditDetailParametre
                EDP.EditMod = EditMod.Edit
                EDP.EditObjectType = GetType(tSaldo)
                EDP.Commit = True
                EDP.AplikaciaWin = oAplikaciaWin
                If lEditDoklad IsNot Nothing AndAlso lEditDoklad.Saldo IsNot Nothing Then
                    EDP.EditObject = lEditDoklad.Saldo
                    EDP.PomocnyObjekt = lEditDoklad
                Else
                    If lsaldo IsNot Nothing Then
                        EDP.EditObject = lsaldo
                        EDP.PomocnyObjekt = Nothing
                    End If
                End If
                If EDP.EditObject IsNot Nothing Then
                    Dim EditForm As New EditSaldo(EDP)
                    If EditForm.ShowDialog = DialogResult.OK Then
                    End If
                Else
                    Info.Vystraha("Doklad nemá saldo!")
                End If
            ElseIf CoRobit = eAkeSaldo.Predpis Then
                Dim EDP As New EditDetailParametre
                EDP.EditMod = EditMod.Edit
                EDP.EditObjectType = GetType(tSaldoPol)
                EDP.Commit = True
                EDP.AplikaciaWin = oAplikaciaWin
                If lEditDoklad IsNot Nothing AndAlso lEditDoklad.Saldo IsNot Nothing Then
                    EDP.EditObject = lEditDoklad.Predpis
                    EDP.PomocnyObjekt = lEditDoklad
                Else
                    If lsaldo IsNot Nothing Then
                        EDP.EditObject = lsaldo.Predpisy(0)
                        EDP.PomocnyObjekt = Nothing
                    End If
                End If
                If EDP.EditObject IsNot Nothing Then
                    Dim EditForm As New EditSaldoPredpis(EDP)
                    EditForm.ShowDialog()
                Else
                    Info.Vystraha("Doklad nemá saldo!")
                End If
            ElseIf CoRobit = eAkeSaldo.Úhrada Then
                Dim EDP As New EditDetailParametre
                EDP.EditMod = EditMod.Insert
                EDP.EditObjectType = GetType(tSaldoPol)
                EDP.Commit = True
                EDP.AplikaciaWin = oAplikaciaWin
                EDP.Uow = New UnitOfWorkEcoSun(oAplikaciaWin.AplikaciaData)
                If lEditDoklad IsNot Nothing AndAlso lEditDoklad.Saldo IsNot Nothing Then
                    EDP.PomocnyObjekt = lEditDoklad.Saldo
                Else
                    If lsaldo IsNot Nothing Then
                        EDP.PomocnyObjekt = lsaldo
                    End If
                End If
                If EDP.PomocnyObjekt IsNot Nothing Then
                    Dim EditForm As New EditSaldoUhrada(EDP)
                    If EditForm.ShowDialog = DialogResult.OK Then
                    End If
                Else
                    Info.Vystraha("Doklad nemá saldo!")
                End If
            End If
        End If
    End Sub

    Private Sub BarButtonItemUhrada_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUhrada.ItemClick
        urobUhraduSaldo(eAkeSaldo.Úhrada)
    End Sub
    Private Sub BarButtonItem1_ItemClick_1(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUkPredp.ItemClick
        urobUhraduSaldo(eAkeSaldo.Predpis)

    End Sub

    Private Sub BarButtonItemUkazDoklad_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemUkazDoklad.ItemClick
        UkazDoklad()
    End Sub

    Private Sub BarButtonItemAktPoslane_ItemClick(sender As Object, e As ItemClickEventArgs) Handles BarButtonItemAktPoslane.ItemClick
        AktualizujPoslane()
    End Sub
    ''' <summary>
    ''' EditSaldo is the default form. Inserts and any record marked ManualneZadane use
    ''' EditSaldoManual. EditMod is tested as a Boolean, so every nonzero mode reaches the
    ''' manual-record check.
    ''' </summary>
    Private Sub uPanelGridKarta_PredEditFormCreate(EDP As Fw.Win.EditDetailParametre) Handles Me.PredEditFormCreate
        EditForm = GetType(EditSaldo)
        If EDP.EditMod = Fw.Win.EditMod.Insert Then
            EditForm = GetType(EditSaldoManual)
        End If
        If EDP.EditMod Then
            If EDP.EditObject IsNot Nothing Then
                Dim lSaldo As tSaldo = DirectCast(EDP.EditObject, tSaldo)
                If lSaldo.ManualneZadane Then
                    EditForm = GetType(EditSaldoManual)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' New and copied records are marked ManualneZadane here. BeforeDelete and the edit-form choice
    ''' rely on that flag.
    ''' </summary>
    Private Sub uPanelGridSaldo_PredEditFormShow(EditFormular As _frmEditDetail) Handles Me.PredEditFormShow
        Dim esaldo As tSaldo = DirectCast(EditFormular.EditObject, tSaldo)
        If EditFormular.EditObject IsNot Nothing Then
            esaldo = EditFormular.EditObject
        End If
        If EditFormular.EditMod = EditMod.Insert Or EditFormular.EditMod = EditMod.Copy Then
            If esaldo IsNot Nothing Then
                esaldo.ManualneZadane = True
            End If
        End If
        If jePrezeraciMod Then
            BarSubItemFunkcieBase.Enabled = False
        End If
    End Sub

    Private Sub uPanelGridSaldo_PredEditForm(EditMod As Fw.Win.EditMod, ByRef nespusti As Boolean) Handles Me.PredEditForm

    End Sub

    ''' <summary>
    ''' Deletion is refused for records that are not manually entered and whose SaldoPolZdrojOid
    ''' equals Guid.Empty. The message is added to the list shown to the user.
    ''' </summary>
    Private Sub uPanelGridUzivatel_BeforeDelete(DeleteObject As XPObjectObneDor, ByRef CancelDelete As Boolean, ByRef HlaskaMazania As List(Of String)) Handles Me.BeforeDelete
        Dim esaldo As tSaldo = DirectCast(DeleteObject, tSaldo)
        If (Not esaldo.ManualneZadane) And esaldo.SaldoPolZdrojOid = Guid.Empty Then
            HlaskaMazania.Add("Toto je generované saldo, nemôžete ho vymazať, jedine vymazaním dokladu ktorý ho vytvoril")
            CancelDelete = True
        End If
    End Sub

    ''' <summary>
    ''' Runs only in RezimUltraModerne. It moves VarSymbol to the first visible position if that
    ''' column exists, then sorts ascending by the first visible column and focuses it.
    ''' BeginUpdate/EndUpdate batch these layout changes into one repaint.
    ''' </summary>
    Public Sub InitPoradieStlpcovPodlaNastaveniaVyhladavania()
        Dim lStlpielec As DevExpress.XtraGrid.Columns.GridColumn = Nothing
        Dim lColName As String
        Dim lCisloKrok As Integer = 0
        If Not RezimUltraModerne Then Exit Sub

        lColName = "VarSymbol"
        lStlpielec = GridView.Columns(lColName)
        GridControl.BeginUpdate()
        If lStlpielec IsNot Nothing Then
            lStlpielec.VisibleIndex = lCisloKrok
            lCisloKrok = lCisloKrok + 1
        End If

        GridView.ClearSorting()
        GridView.GetVisibleColumn(0).SortOrder = DevExpress.Data.ColumnSortOrder.Ascending
        GridView.FocusedColumn = GridView.GetVisibleColumn(0)
        GridControl.EndUpdate()
    End Sub
End Class
