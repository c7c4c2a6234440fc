' Lets the user keep, choose and apply saved filter criteria for the persistent type behind
' oMyDSObjectList. The constructor loads or creates the filter list for that type name, binds the
' filter editor and the name box to its Filtre records, and focuses the record whose expression
' matches the data source's current criteria. Filter records live in luowFiltre and the type's
' metadata in luow. Buttons try a criteria, write it back to the data source, or rename the
' focused filter. On closing, luowFiltre is committed and both units are disposed.
Option Strict On

Imports ObneDor.Fw.Data.DataSource
Imports ObneDor.Fw.Data.XPORMFilter
Imports System.Reflection
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Map.Native
Imports DevExpress.ClipboardSource.SpreadsheetML
Imports ObneDor.Fw.Win.DataSource
Imports DevExpress.Map.Filtering
Imports DevExpress.Data.Filtering

Public Class SpravaFiltrov
    Inherits bXtraForm


#Region "Pozemky"
    Private ZoznamFiltrov As ObneDor.Fw.Data.tZoznamFiltrov = Nothing
    Private oMyDSObjectList As MyDSObjectList
    Private Odkial As Integer
    Dim AktualnyZaznamFiltra_ExpresionVyraz As String
    Dim SpravujFiltre As SpravujFiltre
    Dim akeVolane As Integer
    Private myNamespaceStr As String = ""
    Private poziciaNovejPolozky As Integer

    Private AktualnyZaznamFiltra As ObneDor.Fw.Data.tFiltre
    Private Oprava As EditMod = EditMod.Prezeranie
    Private EditFilterPolozka As ObneDor.Fw.Data.tFiltre


    Public luow As UnitOfWorkSun
    Public luowFiltre As UnitOfWorkSun
    Private Skusobnycriteriaoperator As DevExpress.Data.Filtering.CriteriaOperator
#End Region

    Sub New(ByVal lAplikaciaWin As AplikaciaWin, loMyDSObjectList As MyDSObjectList, lSpravujFiltre As SpravujFiltre, lOdkial As Integer, lakeVolane As Integer)
        MyBase.New(lAplikaciaWin)

        Me.InitializeComponent()
        Me.JeGridPanel = True
        Me.Odkial = lOdkial
        oMyDSObjectList = loMyDSObjectList

        SpravujFiltre = lSpravujFiltre
        akeVolane = lakeVolane

        If Systemove.IsDesignMode Then
            ' je v designery
        Else
            Dim oSource As XPServerCollectionSourceSun = Nothing

            ' Both units are created from the configured TypUow type. Filter commits go through
            ' luowFiltre only, so they never commit anything pending in luow.
            luow = CType(Activator.CreateInstance(Me.AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, Me.AplikaciaWin.AplikaciaData), UnitOfWorkSun)

            luowFiltre = CType(Activator.CreateInstance(Me.AplikaciaWin.AplikaciaData.SpolocneAppData.TypUow, Me.AplikaciaWin.AplikaciaData), UnitOfWorkSun)

            Dim AssemblyName As String = My.Application.Info.AssemblyName

            Dim DM As XPClassInfo = Nothing
            Dim myNamespace As Type

            ' The type name is the key both for the stored filter list and, further down, for the
            ' class lookup in this assembly.
            myNamespaceStr = loMyDSObjectList.Data.TypeName

            ZoznamFiltrov = Me.SpravujFiltre.GetZaznamTabulky(myNamespaceStr, luowFiltre)

            ' When no stored list exists for this type name, one is created in luowFiltre instead.
            If ZoznamFiltrov Is Nothing Then
                ZoznamFiltrov = SpravujFiltre.NovyZoznamFiltrov(myNamespaceStr, Me.luowFiltre)
            End If

            Dim oOXPServerCollectionSource As XPServerCollectionSourceSun = Nothing

            AktualnyZaznamFiltra_ExpresionVyraz = ""

            ' A Nothing criteria leaves the expression as "", so the search below can only match a
            ' stored filter whose expression is "".
            Dim New_criteriaoperator As CriteriaOperator = oMyDSObjectList.Data.DSFiltercriteria
            If Not New_criteriaoperator Is Nothing Then
                AktualnyZaznamFiltra_ExpresionVyraz = New_criteriaoperator.ToString
            End If

            If Not ZoznamFiltrov Is Nothing Then

                UPanelGridFiltre.InitAsParent(ZoznamFiltrov.Filtre, GetType(EditFilterSun), Me.AplikaciaWin, False, False, Nothing)

                ' With OnValidation, the editor's FilterString reaches the current record's
                ' ExpresionVyraz only when the control validates. The FilterChanged handlers end
                ' the edit earlier.
                FilterEditorControl1.DataBindings.Add(New System.Windows.Forms.Binding("FilterString", ZoznamFiltrov.Filtre, "ExpresionVyraz", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))
                BTextEditNazovFiltra.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", ZoznamFiltrov.Filtre, "Nazov", True, System.Windows.Forms.DataSourceUpdateMode.OnValidation))

                ' An empty list gets a first record at once, built from the current expression, so
                ' the bound editor always has a current row.
                If (ZoznamFiltrov.Filtre.Count = 0) Then
                    NovaPolozkaFiltra(False)
                Else
                    Dim oAktualnyFiltre As tFiltre

                    ' Matching is an exact string comparison on the criteria text, scoped to this
                    ' list's Oid. If nothing matches, the grid keeps its default focus.
                    oAktualnyFiltre = CType(luowFiltre.FindObject(GetType(tFiltre), CriteriaOperator.Parse("ZoznamFiltrov = ? And ExpresionVyraz = ? ", ZoznamFiltrov.Oid, AktualnyZaznamFiltra_ExpresionVyraz)), tFiltre)
                    If Not oAktualnyFiltre Is Nothing Then
                        ' The collection index is turned into a row handle because grid sorting
                        ' can put the record in a different visible row.
                        Dim FocusedOrgIndex As Integer = CType(UPanelGridFiltre.GridView.DataSource, XPBaseCollection).BaseIndexOf(oAktualnyFiltre)
                        UPanelGridFiltre.GridView.FocusedRowHandle = UPanelGridFiltre.GridView.GetRowHandle(FocusedOrgIndex)
                        UPanelGridFiltre.GridView.SelectRow(UPanelGridFiltre.GridView.FocusedRowHandle)
                        UPanelGridFiltre.GridControl.Focus()
                    End If
                End If

            End If

            'Create a data source 
            Dim source As XPCollectionSunDisplay = Nothing

            If Not String.IsNullOrEmpty(myNamespaceStr) Then

                ' The class is looked up in this application's assembly by the stored type name.
                DM = luow.GetClassInfo(AssemblyName, myNamespaceStr)

                myNamespace = DM.ClassType

                oSource = New XPServerCollectionSourceSun(luow, myNamespace)

                source = New XPCollectionSunDisplay(luow, myNamespace)
                ' With loading off, the collection supplies only the class's fields to the filter
                ' editor, and no objects are fetched.
                source.LoadingEnabled = False

                source.ZobrazovatAlias = True
            End If

            ' A clone is kept so later edits in the editor never change the object held by the
            ' data source.
            Skusobnycriteriaoperator = DevExpress.Data.Filtering.CriteriaOperator.Clone(Me.oMyDSObjectList.Data.DSFiltercriteria)

            FilterEditorControl1.SourceControl = source
        End If
    End Sub

    ''' <summary>
    ''' Gets a free name, lets SpravujFiltre set up the new record with UlozAktualny and the current
    ''' expression, and commits luowFiltre straight away. It then moves grid focus to
    ''' AktualnyZaznamFiltra, turning its index into a row handle as in the constructor.
    ''' </summary>
    Private Sub NovaPolozkaFiltra(ByVal UlozAktualny As Boolean)
        Dim NewFilterNazov As String = SpravujFiltre.NajdiVolnyNazovFilter(ZoznamFiltrov, Me.myNamespaceStr, luowFiltre)

        poziciaNovejPolozky = SpravujFiltre.SetNovejPolozky(AktualnyZaznamFiltra, UlozAktualny, luowFiltre, ZoznamFiltrov, AktualnyZaznamFiltra_ExpresionVyraz, NewFilterNazov)
        luowFiltre.CommitChanges()

        Dim NewFocusedOrgIndex As Integer = 0

        NewFocusedOrgIndex = CType(UPanelGridFiltre.GridView.DataSource, XPBaseCollection).BaseIndexOf(AktualnyZaznamFiltra)
        UPanelGridFiltre.GridView.FocusedRowHandle = UPanelGridFiltre.GridView.GetRowHandle(NewFocusedOrgIndex)
        UPanelGridFiltre.GridView.SelectRow(UPanelGridFiltre.GridView.GetRowHandle(NewFocusedOrgIndex))
        UPanelGridFiltre.GridControl.Focus()
    End Sub

    ''' <summary>
    ''' Replaces the panel's own editing. Novy adds a record and Oprava takes the focused row.
    ''' nespusti is set to True in every mode, including modes that neither branch handles.
    ''' </summary>
    Private Sub uPanelGrid_PredEditForm(EditMod As EditMod, ByRef nespusti As Boolean) Handles UPanelGridFiltre.PredEditForm
        If EditMod = EditMod.Novy Then

            NovaPolozkaFiltra(False)
            Oprava = EditMod.Novy

        ElseIf (EditMod = EditMod.Oprava) Then
            Oprava = EditMod.Oprava
            ZapniOpravuj()
        End If

        nespusti = True
    End Sub

    Private Sub ZapniOpravuj()
        ' poziciaNovejPolozky receives the focused record's index within Filtre. The index is -1
        ' if the row is not in that collection.
        AktualnyZaznamFiltra = CType(UPanelGridFiltre.GridView.GetRow(UPanelGridFiltre.GridView.FocusedRowHandle), tFiltre)
        poziciaNovejPolozky = Me.ZoznamFiltrov.Filtre.IndexOf(AktualnyZaznamFiltra)
    End Sub

    Private Sub UPanelGridPol_Refresuj() Handles UPanelGridFiltre.Refresuj
        Dim FocusedOrg As XPObjectObneDor = CType(UPanelGridFiltre.GridView.GetRow(UPanelGridFiltre.GridView.FocusedRowHandle), XPObjectObneDor)
        If Not FocusedOrg Is Nothing Then
            ' Keeps the binding position in step with the grid, so the editor and the name box
            ' show the focused filter. Prebinduj also sets EditFilterPolozka, which the rename
            ' button reads.
            Prebinduj(FocusedOrg, Me.ZoznamFiltrov.Filtre.IndexOf(FocusedOrg))
        End If
    End Sub

    Private Sub Prebinduj(FocusedOrg As XPObjectObneDor, lpoziciaBindingu As Integer)
        EditFilterPolozka = CType(FocusedOrg, tFiltre)
        BindingContext.Item(ZoznamFiltrov.Filtre).Position = lpoziciaBindingu
    End Sub

    ''' <summary>
    ''' Replaces luow with a plain UnitOfWorkSun rather than the configured TypUow type.
    ''' </summary>
    Public Sub CreatUow()
        luow = New ObneDor.Fw.Data.UnitOfWorkSun(AplikaciaData)

    End Sub

    Private Sub GridZoznamStlpcov_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The editor's source collection belongs to luow, so the editor is detached before luow is
        ' disposed.
        FilterEditorControl1.SourceControl = Nothing

        ' Every way of closing commits the filter edits, including the plain close button.
        luowFiltre.CommitChanges()
        luowFiltre.Dispose()
        luow.Dispose()
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        ' Hands a clone of the editor's criteria to SpravujFiltre while the form stays open. A
        ' later edit therefore does not change what was applied.
        Skusobnycriteriaoperator = DevExpress.Data.Filtering.CriteriaOperator.Clone(FilterEditorControl1.FilterCriteria)

        Me.SpravujFiltre.NastavCriteriaNauPanelGrid(Skusobnycriteriaoperator)
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Me.Close()
    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        ' DSTablefilter is written only for a non-Nothing criteria. DSFiltercriteria is always
        ' assigned, so an empty editor leaves it as Nothing.
        If Not FilterEditorControl1.FilterCriteria Is Nothing Then
            oMyDSObjectList.Data.DSTablefilter = FilterEditorControl1.FilterCriteria.ToString
        End If
        oMyDSObjectList.Data.DSFiltercriteria = FilterEditorControl1.FilterCriteria

        Me.Close()
    End Sub

    Private Sub FilterEditorControl1_FilterChanged(sender As Object, e As DevExpress.XtraEditors.FilterChangedEventArgs) Handles FilterEditorControl1.FilterChanged
        ' Ends the pending edit of the current filter row, so the expression reaches the record
        ' without waiting for validation.
        BindingContext.Item(ZoznamFiltrov.Filtre).EndCurrentEdit()
    End Sub

    Private Sub FilterEditorControl1_FilterTextChanged(sender As Object, e As DevExpress.XtraEditors.FilterTextChangedEventArgs) Handles FilterEditorControl1.FilterTextChanged
        BindingContext.Item(ZoznamFiltrov.Filtre).EndCurrentEdit()
    End Sub

    Private Sub GridFilterZoznam_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        If Systemove.IsDesignMode Then
            ' je v designery
        Else

            ' When akeVolane is 1, LayoutControlItem3 is hidden and BSimpleButton3 gets the
            ' Koniec0 caption. Every other value keeps LayoutControlItem3 visible.
            If akeVolane = 1 Then
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
                BSimpleButton3.Text = My.Resources.Koniec0
            Else
                LayoutControlItem3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            End If

            ' The editor's background is taken from the active skin's Control colour, so it
            ' matches the surrounding layout.
            Dim bg = DevExpress.LookAndFeel.LookAndFeelHelper.GetSystemColor(DevExpress.LookAndFeel.UserLookAndFeel.Default.ActiveLookAndFeel, SystemColors.Control)
            Me.FilterEditorControl1.BackColor = bg

            UPanelGridFiltre.BarStatic.Visible = False
            UPanelGridFiltre.BarItemMenu.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        End If
    End Sub

    Private Sub BSimpleButton4_Click(sender As Object, e As EventArgs) Handles BSimpleButton4.Click
        Dim nazov As String = EditFilterPolozka.Nazov
        Dim result As Boolean = False

        ' The name is changed only when GetNazovFiltra returns True. The rename is then committed
        ' immediately rather than at close.
        result = Me.SpravujFiltre.GetNazovFiltra(nazov, Me.myNamespaceStr, Me.luowFiltre)

        If result Then
            EditFilterPolozka.Nazov = nazov
            Me.BTextEditNazovFiltra.EditValue = nazov
            luowFiltre.CommitChanges()
        End If

    End Sub
End Class
