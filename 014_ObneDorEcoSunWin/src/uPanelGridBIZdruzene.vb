' Maintains the list of overviews combined under a parent tBiPrehlad, where each row is a
' tBiZdruzenyPrehlad that links the parent to another overview. Rows are added only through
' VyberBI, which opens a selection dialog and passes each chosen overview to PresunBInaZdruzene to
' create the link. Editing a row opens the linked overview itself, and in search mode all editing
' is blocked.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win

Public Class uPanelGridBIZdruzene

    Private vymazatFSpolozky As DialogResult
    Public FuncZmenaObjednavok As Func(Of Boolean)

    Sub New()
        MyBase.New
        InitializeComponent()

        ' At design time the runtime toolbar setup is skipped.
        If ObneDor.Fw.Base.Systemove.IsDesignMode Then Return

        ' New, edit and copy are hidden so that rows can be added only through the selection
        ' dialog.
        Me.BarButtonItemNovy.Visibility = BarItemVisibility.Never
        Me.BarButtonItemOprava.Visibility = BarItemVisibility.Never
        Me.BarButtonItemIkonaKopia.Visibility = BarItemVisibility.Never
        Me.NovyDisabled = True

        Me.PridajPolozkyNaHlavnyBar(Me.BarVyber, 1)

    End Sub

    Private Sub BarButtonVyberOrganizacie_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonVyberObjednavky.ItemClick
        Me.VyberBI()
    End Sub

    Overloads ReadOnly Property ParentBI() As tBiPrehlad
        Get
            Return Me.ParentObject
        End Get
    End Property

    Overrides ReadOnly Property FocusedPrehlad As tBiPrehlad
        Get
            Return CType(Me.FocusedObject(), tBiZdruzenyPrehlad).BiPrehlad
        End Get
    End Property

    Public Sub VyberBI()

        If Not Me.ParentBI Is Nothing Then
            ' The dialog shares the parent's unit of work, so the chosen overviews can be linked
            ' to the parent directly.
            Dim uow As UnitOfWorkEcoSun = CType(Me.ParentBI, XpoEcoSun).Uow
            ' Builds the criterion "Typ <> ?" with the enum passed as a parameter, which hides
            ' overviews of undefined type.
            Dim kriterium = CriteriaOperator.Parse(String.Format("{0} <> ? ", "Typ"), eBiPrehladTyp.Nedefinovane)
            Dim ofTreeMove As New GridVyberBIPrehlady(uow, oAplikaciaWin, kriterium, My.Resources.Resources.BiVyberDoZdruzeneho)

            Select Case ofTreeMove.ShowDialog
                Case DialogResult.OK
                    ' A multi-selection takes precedence, and the single focused pick is used only
                    ' when the multi list is Nothing or empty.
                    If Not ofTreeMove.UPanelGridBI.VybranyObjectMulti Is Nothing AndAlso ofTreeMove.UPanelGridBI.VybranyObjectMulti.Count > 0 Then
                        For Each BIP As tBiPrehlad In ofTreeMove.UPanelGridBI.VybranyObjectMulti
                            Me.PresunBInaZdruzene(BIP, False)
                        Next
                    Else
                        Dim oBIPrehlad As tBiPrehlad = DirectCast(ofTreeMove.UPanelGridBI.VybranyObject, tBiPrehlad)
                        If Not oBIPrehlad Is Nothing Then
                            Me.PresunBInaZdruzene(oBIPrehlad, True)
                        Else
                            Exit Sub
                        End If
                    End If
                Case DialogResult.Cancel
                    Exit Sub
            End Select
            ofTreeMove.Dispose()
        End If

    End Sub

    Private Sub PresunBInaZdruzene(ByVal lkoho As tBiPrehlad, ByVal ako As Boolean)

        'nech sa nepripoji objekt, ktory je v zozname uz prave pridany
        Dim O_Nove = (From PZ In Me.ParentBI.Prehlady Where PZ.BiPrehlad.Oid = lkoho.Oid).FirstOrDefault

        If O_Nove Is Nothing Then
            Dim OnePH As tBiZdruzenyPrehlad = New tBiZdruzenyPrehlad(Me.Uow)
            OnePH.ParentBiPrehlad = Me.ParentBI
            OnePH.BiPrehlad = lkoho
            Me.ParentBI.Prehlady.Add(OnePH)
        End If

    End Sub

    Public Sub SkontrolujParentObject()
        ' The select button stays enabled only while the parent panel has at least one selected
        ' row.
        BarButtonVyberObjednavky.Enabled = Me.ParentPanel.GridView.GetSelectedRows().Length > 0
    End Sub


    ''' <summary>
    ''' Applies the same enable rule whenever the row count changes, and does nothing while no
    ''' parent panel is set.
    ''' </summary>
    Private Sub ZmenaPoctuRiadkov() Handles GridView.RowCountChanged
        If Not ParentPanel Is Nothing Then
            BarButtonVyberObjednavky.Enabled = ParentPanel.GridView.GetSelectedRows().Length > 0
        End If

    End Sub

    Private Sub GridView_DoubleClick(sender As Object, e As EventArgs) Handles GridView.DoubleClick
        If Rezim = ePanelRezim.SearchGrid Then Return
    End Sub

    Private Sub GridView_ShowingEditor(sender As Object, e As ComponentModel.CancelEventArgs) Handles GridView.ShowingEditor
        ' In search mode, in-cell editors are cancelled and any popup edit form is closed at once.
        If Rezim = ePanelRezim.SearchGrid Then e.Cancel = True
    End Sub

    Private Sub GridView_ShowingPopupEditForm(sender As Object, e As DevExpress.XtraGrid.Views.Grid.ShowingPopupEditFormEventArgs) Handles GridView.ShowingPopupEditForm
        If Rezim = ePanelRezim.SearchGrid Then e.EditForm.Close()
    End Sub

    Private Sub uPanelGridBIZdruzene_PredEditFormCreate(EDP As Fw.Win.EditDetailParametre) Handles MyBase.PredEditFormCreate
        ' Swaps the edit target from the link row to the overview it points to, and opens it in
        ' EditBiPrehlad.
        EDP.EditObject = CType(Me.FocusedObject(), tBiZdruzenyPrehlad).BiPrehlad
        Me.EditForm = CType(GetType(EditBiPrehlad), Type)
    End Sub

End Class
