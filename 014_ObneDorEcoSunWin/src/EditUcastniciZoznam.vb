' Lets the user pick persons or users from a grid and turn each selected row into a new
' participant of a parent task, shown in a list view. The constructor stores the parent, the
' starting type, the commit flag and the calling panel. InitProperties then works in the parent's
' own session, so every new participant shares its unit of work. Setting the type lookup on load
' raises its change handler, which rebuilds the grid's server collection for persons or users.
' Saving commits that session only when commit is allowed, and closing refreshes the calling
' panel.
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditUcastniciZoznam
    Inherits bXtraForm


    ''' <summary>
    ''' When True, the save button commits the shared unit of work. When False, pending changes are
    ''' left to whoever owns the parent's session.
    ''' </summary>
    Private MozemCommit As Boolean
    Private VolanyPanel As uPanelListViewUcastnici
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Private ktoryTyp As eTypUcastnika
    ''' <summary>
    ''' Starts from EditUcastnik.CreatecriteriaOasob and is replaced by an organization or branch
    ''' filter whenever the person type is chosen.
    ''' </summary>
    Private CriteriaOsoby As CriteriaOperator = Nothing
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lParentObject As XPObjectObneDor,
            ByVal lktoryTyp As eTypUcastnika, ByVal lMozemCommit As Boolean, ByVal lVolanyPanel As uPanelListViewUcastnici)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ParentObject = lParentObject
        MozemCommit = lMozemCommit
        VolanyPanel = lVolanyPanel
        ktoryTyp = lktoryTyp
        InitProperties()
    End Sub
    Private ParentObject As XPObjectObneDor
    Private EditObject As XPObjectObneDor
    Private EditCollection As XPCollectionSun
    Private MainCollection As XPServerCollectionSourceSun
    Private EditUnitOfWork As UnitOfWorkEcoSun
    Private Sub InitProperties()
        ' Reusing the parent's session keeps the new participants and the parent in one unit of
        ' work, so a single commit saves both.
        EditUnitOfWork = ParentObject.Session
        EditCollection = New XPCollectionSun(EditUnitOfWork, GetType(tUcastnik), False)
        ' This unsaved participant serves only as a binding target, giving the type lookup an
        ' object to write OsobaUzivatel into.
        EditObject = New tUcastnik(EditUnitOfWork)

        CriteriaOsoby = EditUcastnik.CreatecriteriaOasob(AplikaciaData, ParentObject)

        UPanelListViewUcastnici1.ListViewSun.View = View.SmallIcon
        UPanelListViewUcastnici1.ListViewSun.Columns.Add(My.Resources.Pro_EditUcastniciZoznam_Ucastnici)
        UPanelListViewUcastnici1.ListViewSun.Columns(0).Width = 200
        ' Binds the list view to the parent's Ucastnici collection, where added participants
        ' appear.
        UPanelListViewUcastnici1.InitAsParent(ParentObject, "Ucastnici", Nothing, AplikaciaWin)
        With BLookUpEditTypUcastnika
            .Properties.DataSource = [Enum].GetValues(GetType(eTypUcastnika))
            .DataBindings.Add("EditValue", EditObject, "OsobaUzivatel")
        End With


    End Sub

    Private Sub BLookUpEditTypUcastnika_EditValueChanged(sender As Object, e As EventArgs) _
        Handles BLookUpEditTypUcastnika.EditValueChanged
        Dim lEdit As bLookUpEdit = CType(sender, bLookUpEdit)
        Dim typ As eTypUcastnika = DirectCast(lEdit.EditValue, eTypUcastnika)
        ' The collection is created with the previous CriteriaOsoby, but FixedFilterCriteria below
        ' overrides it with the recomputed filter. ParentObject must be a tUloha here. With no
        ' branch, the filter uses the organization alone. With neither, the earlier criteria
        ' remain.
        If typ = eTypUcastnika.Osoba Then
            MainCollection = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tOsoba), CriteriaOsoby, False)
            If CType(ParentObject, tUloha).Prevadzka Is Nothing Then
                If CType(ParentObject, tUloha).Organizacia IsNot Nothing Then

                    CriteriaOsoby = CriteriaOperator.Parse("Organizacia.Oid=?", CType(ParentObject, tUloha).Organizacia.Oid)
                End If
            Else
                CriteriaOsoby = CriteriaOperator.Parse("Organizacia.Oid=? AND Prevadzka.Oid=?",
                                                       CType(ParentObject, tUloha).Organizacia.Oid,
                                                       CType(ParentObject, tUloha).Prevadzka.Oid)
            End If
            MainCollection.FixedFilterCriteria = CriteriaOsoby
            UPanelGridZoznam.InitAsParent(MainCollection, GetType(EditOsoba), AplikaciaWin, False, False)
            LayoutControlItem1.Text = My.Resources.Osoby
        Else
            ' Users are listed only when Neplatny is False.
            MainCollection = New XPServerCollectionSourceSun(EditUnitOfWork, GetType(tUzivatel))
            MainCollection.FixedFilterCriteria = CriteriaOperator.Parse("Neplatny=?", False)
            UPanelGridZoznam.InitAsParent(MainCollection, GetType(EditOsoba), AplikaciaWin, False, False)
            LayoutControlItem1.Text = My.Resources.Pro_EditUcastniciZoznam_Uzivatelia
        End If
    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs) Handles BSimpleButton1.Click
        Dim typ As eTypUcastnika = DirectCast(BLookUpEditTypUcastnika.EditValue, eTypUcastnika)
        Dim tUcast As tUcastnik = Nothing
        'Ak ponecham default tak to nie je naplneny AktivnyRowGriduOID
        For i As Integer = 0 To UPanelGridZoznam.GridView.GetSelectedRows.Length - 1
            Dim lOnectDoGrida As XPObjectObneDor = CType(UPanelGridZoznam.GridView.GetRow(UPanelGridZoznam.GridView.GetSelectedRows(i)), XPObjectObneDor)
            If lOnectDoGrida IsNot Nothing Then
                tUcast = New tUcastnik(EditUnitOfWork)
                tUcast.OsobaUzivatel = typ
                tUcast.Uloha = CType(ParentObject, tUloha)

                If typ = eTypUcastnika.Osoba Then
                    tUcast.Osoba = CType(lOnectDoGrida, tOsoba)
                Else
                    tUcast.Uzivatel = CType(lOnectDoGrida, tUzivatel)
                End If

                UPanelListViewUcastnici1.ListViewSun.AddItemToListView(CType(tUcast, XPObjectObneDor), Nothing)
            End If
        Next


    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        ' Closes without committing, so participants added here remain in the parent's session.
        Me.Close()
    End Sub
    Private Sub EditUcastniciZoznam_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If VolanyPanel IsNot Nothing Then
            ' Reloads the caller's parent so it reflects what was added, and refills the caller's
            ' list only when that parent is the one edited here.
            VolanyPanel.ParentObject.Reload()
            If VolanyPanel.ParentObject.Equals(ParentObject) Then
                VolanyPanel.ListViewSun.FillListItemFromColletion()
            End If
        End If

    End Sub

    Private Sub EditUcastniciZoznam_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' This is skipped in the designer. At run time, assigning the starting type to the lookup
        ' raises EditValueChanged, which loads the grid.
        If Not Systemove.IsDesignMode Then
            If Not MozemCommit Then
                ' The save button is made visible only in the no-commit case, where clicking it
                ' just closes the form.
                BSimpleButton2.Visible = True
            End If
            'Rovnako to ksepadne po natiahnuti hodnot z ConfigFormparametre nakolko ten pracuje od F8
            BLookUpEditTypUcastnika.EditValue = ktoryTyp
        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        ' Commits the parent's whole session, including the added participants and any other
        ' pending changes in it.
        If MozemCommit Then
            EditUnitOfWork.CommitChanges()
        End If
        Me.Close()
    End Sub
End Class
