' Drives the edit form for a daily plan: the date, an HS lookup, three checked lists of workers
' bound to the plan's PracovniciDV, PracovniciPN and PracovniciCN, and a child grid of plan items.
' The worker lists come from the own organization's persons and are narrowed to the selected HS
' whenever the lookup changes. Planned item times are summed per worker. The sums feed a colored
' availability label and a load grid held in a separate in-memory unit of work. On load the form
' preselects the current user's HS for a new plan, then rebuilds the load grid.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports ObneDor.Fw.Win
Imports DevExpress.XtraEditors

Public Class EditDennyPlan

    Private xpHS As XPCollectionSun(Of tHS)
    Private xpPracovnici As XPCollectionSun(Of tOsoba)
    ''' <summary>
    ''' Load rows are created in an in-memory store separate from EditUnitOfWork, so rebuilding them
    ''' doesn't touch the edited plan.
    ''' </summary>
    Private xpVytazenie As XPCollection(Of tListZoznam)
    Private UowMemory As UnitOfWork

    ''' <summary>
    ''' Thresholds for planned time: zero means no work and 7:30 counts as a full day; both the
    ''' label colors and the load severity compare against them.
    ''' </summary>
    Private HranicaNula As New TimeSpan()
    Private HranicaDna As New TimeSpan(7, 30, 0)

    Private _VlastnaOrganizacia As tOrganizacia
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return CType(AplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property
    Private ReadOnly Property VlastnaOrganizacia As tOrganizacia
        Get
            ' A Nothing result is not cached, so later accesses repeat the lookup until an
            ' organization is found.
            If _VlastnaOrganizacia Is Nothing Then _VlastnaOrganizacia = ADE.Nastavenia.VlastnaOrganizaciaFromUnit(EditUnitOfWork)
            Return _VlastnaOrganizacia
        End Get
    End Property
    Public ReadOnly Property DennyPlan As tDennyPlan
        Get
            Return CType(EditObject, tDennyPlan)
        End Get
    End Property


    Public Sub New()
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte prípadný inicializačný kód po volaní metódy InitializeComponent().
    End Sub

    Public Sub New(lEDP As EditDetailParametre)
        MyBase.New(lEDP)
        ' Toto volanie je vyžadované dizajnérom.
        InitializeComponent()

        ' Pridajte prípadný inicializačný kód po volaní metódy InitializeComponent().

        InitProperties()
    End Sub

    Private Sub InitProperties()
        xpHS = New XPCollectionSun(Of tHS)(EditUnitOfWork)
        ' Starts with every worker of the organization; choosing an HS replaces this collection
        ' with a narrowed one.
        xpPracovnici = VratPracovnikovHS(Nothing)
        UowMemory = New UnitOfWork(New SimpleDataLayer(New InMemoryDataStore(AutoCreateOption.DatabaseAndSchema)), Nothing)
        xpVytazenie = New XPCollection(Of tListZoznam)(UowMemory)

        BindXpoDateEdit(BDateEditDatum, "Datum")

        BindXpoLookup(BLookUpEditHS, "Nazov", xpHS, String.Format("{0}!", "HS"), New String() {"Cislo", "Nazov"})

        BCheckedComboBoxEditPracovniciDV.Properties.DataSource = xpPracovnici
        BCheckedComboBoxEditPracovniciDV.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditPracovniciDV.Properties.DisplayMember = "PriezviskoMenoTitul"
        BCheckedComboBoxEditPracovniciDV.DataBindings.Add(New Binding("EditValue", EditCollection, "PracovniciDV", True))

        BCheckedComboBoxEditPracovniciPN.Properties.DataSource = xpPracovnici
        BCheckedComboBoxEditPracovniciPN.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditPracovniciPN.Properties.DisplayMember = "PriezviskoMenoTitul"
        BCheckedComboBoxEditPracovniciPN.DataBindings.Add(New Binding("EditValue", EditCollection, "PracovniciPN", True))

        BCheckedComboBoxEditPracovniciCN.Properties.DataSource = xpPracovnici
        BCheckedComboBoxEditPracovniciCN.Properties.ValueMember = "Oid"
        BCheckedComboBoxEditPracovniciCN.Properties.DisplayMember = "PriezviskoMenoTitul"
        BCheckedComboBoxEditPracovniciCN.DataBindings.Add(New Binding("EditValue", EditCollection, "PracovniciCN", True))

        ' Plan items are edited in a child grid bound to the plan's Polozky, each opening
        ' EditDennyPlanPol.
        UPanelGridDennyPlanPolUlohy.InitAsChildEdit(EditObject, "Polozky", GetType(EditDennyPlanPol), AplikaciaWin, True, Nothing, True)

        BGridControlVytazenie.DataSource = xpVytazenie
    End Sub

    ''' <summary>
    ''' Returns a new, name-sorted collection of the own organization's persons: all of them when
    ''' pHS is Nothing, otherwise those whose HS is that same object. It is empty when no own
    ''' organization is set.
    ''' </summary>
    Private Function VratPracovnikovHS(pHS As tHS) As XPCollectionSun(Of tOsoba)
        Dim xp As New XPCollectionSun(Of tOsoba)(EditUnitOfWork, False)
        xp.Sorting = New DevExpress.Xpo.SortingCollection(New DevExpress.Xpo.SortProperty("PriezviskoMenoTitul", DevExpress.Xpo.DB.SortingDirection.Ascending))

        If VlastnaOrganizacia Is Nothing Then Return xp

        For Each oso As tOsoba In VlastnaOrganizacia.Osoby
            If pHS Is Nothing Or oso.HS Is pHS Then xp.Add(oso)
        Next

        Return xp
    End Function

    ''' <summary>
    ''' Returns the HS of the first person whose login user has the current user's Oid, or Nothing
    ''' if none matches or no organization is set.
    ''' </summary>
    Private Function VratMojeHS() As tHS
        Dim mojeHS As tHS = Nothing

        If VlastnaOrganizacia Is Nothing Then Return mojeHS

        For Each oso As tOsoba In VlastnaOrganizacia.Osoby
            If oso.LoginUzivatel IsNot Nothing AndAlso oso.LoginUzivatel.Oid = ADE.AktualnyUzivatel.Oid Then
                mojeHS = oso.HS
                Exit For
            End If
        Next

        Return mojeHS
    End Function

    ''' <summary>
    ''' Replaces the shared worker collection and points all three combo boxes at it, sizing each
    ''' drop-down to the count plus one row.
    ''' </summary>
    Private Sub AktualizujPracovnikov(pHS As tHS)
        xpPracovnici = VratPracovnikovHS(pHS)

        BCheckedComboBoxEditPracovniciDV.Properties.DataSource = xpPracovnici
        BCheckedComboBoxEditPracovniciDV.Properties.DropDownRows = xpPracovnici.Count + 1

        BCheckedComboBoxEditPracovniciPN.Properties.DataSource = xpPracovnici
        BCheckedComboBoxEditPracovniciPN.Properties.DropDownRows = xpPracovnici.Count + 1

        BCheckedComboBoxEditPracovniciCN.Properties.DataSource = xpPracovnici
        BCheckedComboBoxEditPracovniciCN.Properties.DropDownRows = xpPracovnici.Count + 1
    End Sub


    ''' <summary>
    ''' Lists workers of the current collection that are checked in neither DV nor PN; CN choices
    ''' don't remove anyone. Checked values are compared as text, by searching each person's Oid in
    ''' the edit value string.
    ''' </summary>
    Private Sub AktualizujPracovnikovDispozicia()
        Dim araString As String = String.Empty
        Dim arbString As String = String.Empty
        Dim retazec As String = String.Empty

        BLabelControlDispozicia.Text = String.Empty

        If MaHodnotu(BCheckedComboBoxEditPracovniciDV.EditValue) Then
            araString = BCheckedComboBoxEditPracovniciDV.EditValue.ToString()
        End If

        If MaHodnotu(BCheckedComboBoxEditPracovniciPN.EditValue) Then
            arbString = BCheckedComboBoxEditPracovniciPN.EditValue.ToString()
        End If

        Dim oznacenePracovniciOptimistic = From oso As tOsoba In xpPracovnici
                                           Where Not araString.Contains(oso.Oid.ToString()) AndAlso
                                                Not arbString.Contains(oso.Oid.ToString())
                                           Select oso

        Dim oznacenePracovnici = oznacenePracovniciOptimistic.ToList()

        Dim vsetciPracovniciCasy As Dictionary(Of tOsoba, TimeSpan) = VratPracovnikovCasy(oznacenePracovnici)

        Dim color As String

        ' Black for no planned time, orange below 7:30, green from 7:30 up, so exactly 7:30 shows
        ' green.
        For Each para In vsetciPracovniciCasy
            If para.Value = HranicaNula Then
                color = "<color=0, 0, 0>"
            ElseIf para.Value < HranicaDna Then
                color = "<color=255, 125, 0>"
            Else
                color = "<color=0, 125, 0>"
            End If
            retazec = String.Format("{0}, {1}{2}</color>", retazec, color, para.Key.PriezviskoMenoTitul)
        Next

        ' Each pass prefixes ", ", so the text starts with a separator; trimming commas and spaces
        ' removes just that, since the text ends with "</color>".
        BLabelControlDispozicia.Text = retazec.Trim(","c, " "c)
    End Sub

    ''' <summary>
    ''' Materializes the collection into a list first, then delegates to the list overload.
    ''' </summary>
    Private Function VratPracovnikovCasy(pZoznam As XPCollectionSun(Of tOsoba)) As Dictionary(Of tOsoba, TimeSpan)
        Dim pZoznamOptimistic = From x As tOsoba In pZoznam
                                Select x 'Optimistic trik aby to islo az potom

        Return VratPracovnikovCasy(pZoznamOptimistic.ToList())
    End Function

    ''' <summary>
    ''' Walks persons in name order, giving each a zero entry once, then adds the PlanovanyCas of
    ''' every item whose worker text contains the person's Oid. Items with no workers are skipped. A
    ''' person in items of 3:00 and 4:30 ends at 7:30.
    ''' </summary>
    Private Function VratPracovnikovCasy(pZoznam As List(Of tOsoba)) As Dictionary(Of tOsoba, TimeSpan)
        Dim vsetciPracovniciCasy As New Dictionary(Of tOsoba, TimeSpan)

        For Each oso In (From x In pZoznam Order By x.PriezviskoMenoTitul)
            If Not vsetciPracovniciCasy.ContainsKey(oso) Then vsetciPracovniciCasy.Add(oso, New TimeSpan())

            For Each Polozka As tDennyPlanPol In DennyPlan.Polozky
                If Polozka.Pracovnici.IsEmpty Then Continue For
                If Not Polozka.Pracovnici.Contains(oso.Oid.ToString()) Then Continue For
                vsetciPracovniciCasy(oso) += Polozka.PlanovanyCas

            Next
        Next


        Return vsetciPracovniciCasy
    End Function

    ''' <summary>
    ''' Appends one load row to the in-memory store and the grid's collection, committing after
    ''' every row.
    ''' </summary>
    Public Sub VytazeniePridaj(pTyp As ErrorType, pText As String, pVysledok As String)
        Dim listZoznam As New tListZoznam(UowMemory)
        listZoznam.Typ = pTyp
        listZoznam.Text = pText
        listZoznam.Vysledok = pVysledok
        listZoznam.Save()
        xpVytazenie.Add(listZoznam)
        UowMemory.CommitChanges()
    End Sub

    ''' <summary>
    ''' Deletes the previous rows and commits before refilling, so repeated calls don't accumulate
    ''' rows. Unlike the label, this totals every worker of the organization regardless of HS and
    ''' lists only those above zero.
    ''' </summary>
    Public Sub AktualizujVytazenie()
        UowMemory.Delete(xpVytazenie)
        UowMemory.CommitChanges()

        Dim vsetciPracovniciCasy As Dictionary(Of tOsoba, TimeSpan) = VratPracovnikovCasy(VratPracovnikovHS(Nothing))
        Dim rozhodnutyTyp As ErrorType

        For Each para In (From x In vsetciPracovniciCasy Where x.Value > HranicaNula)
            ' Below 7:30 is a warning, exactly 7:30 is information, above it is critical.
            Select Case para.Value
                Case Is < HranicaDna
                    rozhodnutyTyp = ErrorType.Warning
                Case Is = HranicaDna
                    rozhodnutyTyp = ErrorType.Information
                Case Is > HranicaDna
                    rozhodnutyTyp = ErrorType.Critical
            End Select

            ' Hours come from TotalHours so sums beyond a day don't wrap: 26 h 30 min gives
            ' "26:30", and 9 h 5 min gives "09:05".
            VytazeniePridaj(rozhodnutyTyp, para.Key.PriezviskoMenoTitul, $"{Math.Floor(para.Value.TotalHours):00}:{para.Value.Minutes:00}")
        Next

        ' The label is refreshed last so it reflects the same item times as the grid.
        AktualizujPracovnikovDispozicia()

    End Sub

    ''' <summary>
    ''' Warns and stops when no own organization is set. Otherwise, for a new plan, it preselects
    ''' the current user's HS, which through EditValueChanged also narrows the worker lists.
    ''' </summary>
    Private Sub InicializaciaData()
        If VlastnaOrganizacia Is Nothing Then
            Info.Vystraha(My.Resources.Pro_EditDennyPlan_NieJeNastavenaVlastnaOrganizacia)
            Return
        End If

        If EditMod = ObneDor.Fw.Win.EditMod.Novy Then
            BLookUpEditHS.EditValue = VratMojeHS()
        End If
    End Sub

    Private Sub InicializaciaDesign()
        BLabelControlDispozicia.BackColor = BDateEditDatum.BackColor
    End Sub

    Private Sub EditDennyPlan_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' In the designer nothing runs; data setup comes before the rebuild so the HS and worker
        ' collection are already chosen for the label.
        If Systemove.IsDesignMode Then Return

        InicializaciaData()
        InicializaciaDesign()

        AktualizujVytazenie()
    End Sub

    Private Sub BLookUpEditHS_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditHS.EditValueChanged
        Dim mojeHS As tHS = Nothing

        ' A cleared lookup yields Nothing, which restores the full worker list.
        If MaHodnotu(BLookUpEditHS.EditValue) Then mojeHS = CType(BLookUpEditHS.EditValue, tHS)

        AktualizujPracovnikov(mojeHS)
        AktualizujPracovnikovDispozicia()
    End Sub

    Private Sub UPanelGridDennyPlanPolUlohy_PredEditForm(ByVal EditMod As EditMod, ByRef nespusti As Boolean) Handles UPanelGridDennyPlanPolUlohy.PredEditForm
        ' Validation pushes each box's pending value into the bound plan before an item editor
        ' opens.
        BCheckedComboBoxEditPracovniciDV.DoValidate()
        BCheckedComboBoxEditPracovniciPN.DoValidate()
        BCheckedComboBoxEditPracovniciCN.DoValidate()
    End Sub 'To je kvoli necakanymi klikaniami na tlacitko uloz a pridaj dalsie a pod


    ''' <summary>
    ''' Only DV and PN changes refresh the label, since only those two exclude workers from it.
    ''' </summary>
    Private Sub BCheckedComboBoxEditPracovniciDV_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditPracovniciDV.EditValueChanged
        AktualizujPracovnikovDispozicia()
    End Sub

    Private Sub BCheckedComboBoxEditPracovniciPN_EditValueChanged(sender As Object, e As EventArgs) Handles BCheckedComboBoxEditPracovniciPN.EditValueChanged
        AktualizujPracovnikovDispozicia()
    End Sub


    Private Sub BLayoutControlMain_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControlMain.LayoutUpgrade
        ' Layout upgrades are handled by the shared LayoutUpgradeReset routine.
        LayoutUpgradeReset(sender, e)
    End Sub
End Class
