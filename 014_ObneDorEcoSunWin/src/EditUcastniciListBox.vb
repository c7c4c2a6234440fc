' Lets the user choose which users and which persons take part in a task (tUloha) through two
' checked list boxes, then writes those choices back as tUcastnik records. The editing constructor
' stores the task, a commit flag and the calling panel, and InitProperties fills both lists
' through NaplnListBox. NaplnListBox checks each entry that already has a participant. The save
' handler compares each item's check state with the task's Ucastnici, deletes unchecked matches,
' adds participants for new checked items, and commits the shared session only when allowed.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Public Class EditUcastniciListBox
    Inherits bXtraForm
    ''' <summary>
    ''' Decides whether the save handler commits the unit of work itself or leaves the changes
    ''' pending in the task's session.
    ''' </summary>
    Private MozemCommit As Boolean
    Private VolanyPanel As uPanelListViewUcastnici
    Private ktoryTyp As eTypUcastnika
    Private CriteriaOsoby As DevExpress.Data.Filtering.CriteriaOperator = Nothing
    Private ParentObject As tUloha
    ''' <summary>
    ''' Taken from the task's own session, so the queried objects, deletions and new tUcastnik
    ''' records all live in the same session as the task.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun
    Public Sub New(lAplikaciaWin As AplikaciaWin, lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Editing constructor; InitProperties must run after the fields are set because it reads
    ''' ParentObject.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWin, lParentObject As XPObjectObneDor, lMozemCommit As Boolean, lVolanyPanel As uPanelListViewUcastnici)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        ParentObject = lParentObject
        MozemCommit = lMozemCommit
        VolanyPanel = lVolanyPanel
        InitProperties()
    End Sub
    Private Sub InitProperties()
        EditUnitOfWork = ParentObject.Session
        If ParentObject IsNot Nothing Then
            ' The users list shows only users whose Neplatny is False, sorted by LoginMeno, and is
            ' matched against each participant's Uzivatel member.
            NaplnListBox(ParentObject, GetType(tUzivatel), "LoginMeno", "", "Uzivatel", CriteriaOperator.Parse("Neplatny=?", False), BListBoxUzivatelia)
            Dim lCriteria As DevExpress.Data.Filtering.CriteriaOperator = Nothing
            ' The persons list is narrowed to the task's organization and, when set, its
            ' Prevadzka; a task with both gets a criteria on both Oids.
            If ParentObject.Organizacia IsNot Nothing Then
                If ParentObject.Prevadzka IsNot Nothing Then
                    lCriteria = CriteriaOperator.Parse("Organizacia.Oid=? AND Prevadzka.Oid=?", ParentObject.Organizacia.Oid, ParentObject.Prevadzka.Oid)
                Else
                    lCriteria = CriteriaOperator.Parse("Organizacia.Oid=?", ParentObject.Organizacia.Oid)
                End If
            End If
            ' A task without an organization still gets a criteria, built on Guid.Empty, rather
            ' than an unfiltered query.
            If lCriteria Is Nothing Then
                lCriteria = CriteriaOperator.Parse("Organizacia.Oid=?", System.Guid.Empty)
            End If
            NaplnListBox(ParentObject, GetType(tOsoba), "CeleMeno", "", "Osoba", lCriteria, BListBoxOsoby)
        End If
    End Sub
    ''' <summary>
    ''' Builds a three-column table (id, name and an "X" marker) from objects of Typclasu that match
    ''' the criteria, sorted by the display column, binds it to the list and sets check states from
    ''' the marker; uzivatel names the tUcastnik member to compare against.
    ''' </summary>
    Private Sub NaplnListBox(ByVal XpObj As tUloha, ByVal Typclasu As Type, ByVal Zobraovacistlpec As String, ByVal imagesBO_Userpng As String, ByVal uzivatel As String, lCriteriaOperatorParse As DevExpress.Data.Filtering.CriteriaOperator, ByVal lBASPxListBox1 As DevExpress.XtraEditors.CheckedListBoxControl)

        Dim tableX As New System.Data.DataTable
        tableX.Columns.Add(New System.Data.DataColumn("id", Type.GetType("System.String")))
        tableX.Columns.Add(New System.Data.DataColumn("name", Type.GetType("System.String")))
        tableX.Columns.Add(New System.Data.DataColumn("selected", Type.GetType("System.String")))

        Dim xpCollection As New XPCollectionSun(EditUnitOfWork, Typclasu, lCriteriaOperatorParse)
        Dim sortProps As New SortingCollection
        sortProps.Add(New SortProperty(Zobraovacistlpec, DevExpress.Xpo.DB.SortingDirection.Ascending))
        xpCollection.Sorting.Add(sortProps)

        Dim nieje As Boolean = True

        ' nieje is reset for each record and becomes True when any participant's member Oid text
        ' occurs in the record's Oid text, so a person already in Ucastnici gets "X" and starts
        ' checked.
        For Each zaznam As XPObjectObneDor In xpCollection
            nieje = False
            For Each x As tUcastnik In XpObj.Ucastnici
                If Not x.GetMemberValue(uzivatel) Is Nothing Then
                    If zaznam.Oid.ToString.Contains(x.GetMemberValue(uzivatel).Oid.ToString) Then
                        nieje = True
                    End If
                End If
            Next
            Dim lmeno As String = zaznam.GetMemberValue(Zobraovacistlpec).ToString
            ' The Oid is stored as the id text, and the save handler turns it back with
            ' Guid.Parse, so the id must remain a Guid string.
            tableX.Rows.Add(zaznam.Oid, lmeno, IIf(nieje, "X", String.Empty).ToString)
        Next
        lBASPxListBox1.HotTrackSelectMode = DevExpress.XtraEditors.HotTrackSelectMode.SelectItemOnHotTrackEx
        lBASPxListBox1.MultiColumn = True
        lBASPxListBox1.SelectionMode = SelectionMode.MultiExtended
        lBASPxListBox1.DisplayMember = "name"
        lBASPxListBox1.ValueMember = "id"

        ' Check states are set after binding because the list has no bound check column; the loop
        ' ends when GetItem returns Nothing past the last row.
        lBASPxListBox1.DataSource = tableX
        If lBASPxListBox1.DataSource IsNot Nothing Then
            Dim i As Integer = 0
            Do While lBASPxListBox1.GetItem(i) IsNot Nothing
                Dim rw As System.Data.DataRowView = lBASPxListBox1.GetItem(i)
                If Not rw.Row.ItemArray(2).ToString.Equals("X") Then
                    lBASPxListBox1.SetItemCheckState(i, CheckState.Unchecked)
                Else
                    lBASPxListBox1.SetItemCheckState(i, CheckState.Checked)
                End If
                i = i + 1
            Loop
        End If

    End Sub

    Private Sub BSimpleButton1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub BSimpleButton3_Click(sender As Object, e As EventArgs) Handles BSimpleButton3.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reloads the panel's task so it matches the database after a commit or an uncommitted edit;
    ''' the panel's list is refilled only when it shows this same task.
    ''' </summary>
    Private Sub EditUcastniciZoznam_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If VolanyPanel IsNot Nothing Then
            VolanyPanel.ParentObject.Reload()
            If VolanyPanel.ParentObject.Equals(ParentObject) Then
                VolanyPanel.ListViewSun.FillListItemFromColletion()
            End If
        End If

    End Sub

    Private Sub EditUcastniciZoznam_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Not Fw.Base.Systemove.IsDesignMode Then
            ' Outside the designer, the save button is made visible only when MozemCommit is
            ' False.
            If Not MozemCommit Then
                BSimpleButton2.Visible = True
            End If
        End If
    End Sub

    Private Sub BSimpleButton2_Click(sender As Object, e As EventArgs) Handles BSimpleButton2.Click
        Dim lgd1 As String = String.Empty
        Dim ix As Integer = 0
        Dim lucast As tUcastnik
        Dim nieje As Boolean
        Do While Not BListBoxUzivatelia.GetItem(ix) Is Nothing
            lgd1 = BListBoxUzivatelia.GetItemValue(ix).ToString
            nieje = True
            nieje = False
            ' Exit For stops at the first matching participant, so an unchecked item deletes at
            ' most one record.
            For Each x As tUcastnik In ParentObject.Ucastnici
                If Not x.GetMemberValue("Uzivatel") Is Nothing Then
                    If lgd1.ToString.Contains(x.GetMemberValue("Uzivatel").Oid.ToString) Then
                        nieje = True
                        If BListBoxUzivatelia.GetItemChecked(ix) = False Then
                            x.Delete()
                        End If
                        Exit For
                    End If
                End If
            Next
            ' A checked user with no matching participant gets a new tUcastnik; OsobaUzivatel 1
            ' marks user participants, while the persons pass uses 0.
            If BListBoxUzivatelia.GetItemChecked(ix) Then
                If nieje = False Then
                    lucast = New tUcastnik(EditUnitOfWork)
                    lucast.Uzivatel = CType(EditUnitOfWork.GetObjectByKey(GetType(tUzivatel), Guid.Parse(lgd1)), XPObjectObneDor)
                    lucast.OsobaUzivatel = 1
                    ParentObject.Ucastnici.Add(lucast)
                End If
            End If
            ix = ix + 1
        Loop
        ix = 0
        Dim nieje3 As Boolean
        ' Runs the same delete and add pass for persons, matching on the Osoba member.
        Do While Not BListBoxOsoby.GetItem(ix) Is Nothing
            lgd1 = BListBoxOsoby.GetItemValue(ix).ToString
            nieje3 = True
            nieje3 = False
            For Each x As tUcastnik In ParentObject.Ucastnici
                If Not x.GetMemberValue("Osoba") Is Nothing Then
                    If lgd1.ToString.Contains(x.GetMemberValue("Osoba").Oid.ToString) Then
                        nieje3 = True
                        If BListBoxOsoby.GetItemChecked(ix) = False Then
                            x.Delete()
                        End If
                        Exit For
                    End If
                End If
            Next
            If BListBoxOsoby.GetItemChecked(ix) Then
                If nieje3 = False Then
                    Dim lucast2 As New tUcastnik(EditUnitOfWork)
                    lucast2.Osoba = CType(EditUnitOfWork.GetObjectByKey(GetType(tOsoba), Guid.Parse(lgd1)), XPObjectObneDor)
                    lucast2.OsobaUzivatel = 0
                    ParentObject.Ucastnici.Add(lucast2)
                End If
            End If
            ix = ix + 1
        Loop
        ' Without MozemCommit the deletions and additions stay uncommitted in the task's session
        ' for the caller to commit.
        If MozemCommit Then
            EditUnitOfWork.CommitChanges()
        End If
        ' Closing raises FormClosing, which refreshes the calling panel.
        Me.Close()
    End Sub
End Class
