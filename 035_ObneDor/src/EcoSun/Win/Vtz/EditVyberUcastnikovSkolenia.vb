' A dialog lets the user pick people in a checked combo box and either add them as participants of
' a training record or remove them from it. The constructor that takes the calling grid panel
' borrows that panel's unit of work and parent object, then fills the combo box with people
' filtered by the training's Organizacia and Prevadzka. Each item's text packs the person's name,
' organization name and Oid, separated by " | ". Both button handlers split that text to get the
' Oid back, save any changes through the shared unit of work, close the dialog and ask the calling
' panel to refresh its grid.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.Varianty
Imports DevExpress.Xpo
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
Public Class EditVyberUcastnikovSkolenia
    Inherits ObneDor.Fw.Win.bXtraForm

#Region "VyberUcastnikovSkolenia - Data"

    ' -------------------------------------------
    '            Private pr Data
    '
    ' -------------------------------------------
    Private VolanyPanel As ObneDor.Fw.Win.uPanelGrid
    ''' <summary>
    ''' This is the same unit of work instance as the calling panel's Uow, so CommitChanges here
    ''' also commits anything else pending in that panel's session.
    ''' </summary>
    Private EditUnitOfWork As UnitOfWorkEcoSun
    Private ParentObject As XPObjectObneDor
    ''' <summary>
    ''' Set only when the parent object's runtime type is exactly tSkolenia. Both handlers read its
    ''' Oid, and the add handler also reads its DruhSkolenia and UcastniciSkolenia.
    ''' </summary>
    Private ObjektEditSkolenia As tSkolenia

#End Region ' VyberUcastnikovSkolenia - Data

#Region "VyberUcastnikovSkolenia - Construction / Destruction"

    ' -------------------------------------------
    '                Konsturktor
    ' -------------------------------------------
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        ' This overload sets neither VolanyPanel nor EditUnitOfWork and never calls
        ' FieldsFromParent, so the combo box starts with no items.
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
    End Sub
    Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As ObneDor.Fw.Win.uPanelGrid)
        MyBase.New(lAplikaciaWin)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        VolanyPanel = lVolanyPanel
        ' In the designer, no calling panel data is read, so the form can open without a live
        ' session.
        If IsDesignMode = False Then
            EditUnitOfWork = VolanyPanel.Uow
            InitProperties()
        End If

    End Sub
    Private Sub InitProperties()
        FieldsFromParent()
    End Sub
    Private Sub FieldsFromParent()

        ParentObject = VolanyPanel.ParentObject
        If Not ParentObject Is Nothing Then
            ' An exact type comparison, so an object of a subclass of tSkolenia would not fill the
            ' list.
            If ParentObject.GetType = GetType(tSkolenia) Then
                ObjektEditSkolenia = CType(ParentObject, tSkolenia)
                ' Clears the list first, so a repeated call does not leave duplicate entries.
                Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Items.Clear()

                ' Filtrovanie Ucastnikov skolenia
                Dim lOrganizacia As tOrganizacia = CType(CType(ParentObject, tSkolenia).Organizacia, tOrganizacia)
                ' Which of these two references the training has decides which of the three
                ' queries below runs.
                Dim lPrevadzka As tPrevadzka = CType(CType(ParentObject, tSkolenia).Prevadzka, tPrevadzka)
                Dim osoby = New XPQuery(Of tOsoba)(EditUnitOfWork)
                ' People are sorted by PriezviskoMenoTitul and then by organization name. Only the
                ' first branch uses this query directly; the other two rebuild it with a filter.
                Dim colPriezviskoMenoOrg = From a In osoby Order By a.PriezviskoMenoTitul, a.Organizacia.Nazov
                ' Neither reference set gives all persons; only Organizacia set gives persons of
                ' that organization; otherwise the filter is on both Organizacia and Prevadzka.
                If IsNothing(lOrganizacia) AndAlso IsNothing(lPrevadzka) Then
                    ' Vyber vsetkych osob 
                    Dim ListOsoby = (From a In colPriezviskoMenoOrg
                                   Select a.PriezviskoMenoTitul, OrganizaciaNazov = a.Organizacia.Nazov, a.Oid).ToList
                    For Each LVyberUcastnika In ListOsoby
                        ' For example, "Surname Name | OrgName | 17" splits on '|' into three
                        ' parts, and part 2 trimmed gives "17". This only works while neither the
                        ' name nor the organization name contains '|'.
                        Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Items.Add(String.Concat(LVyberUcastnika.PriezviskoMenoTitul, " | ", LVyberUcastnika.OrganizaciaNazov, " | ", LVyberUcastnika.Oid), CheckState.Unchecked, True)
                    Next
                ElseIf IsNothing(lPrevadzka) Then
                    Dim colVyberOrg = From a In osoby Where a.Organizacia.Oid = lOrganizacia.Oid Order By a.PriezviskoMenoTitul, a.Organizacia.Nazov
                    ' Vyber vsetkych osob v zadanej organizacie
                    Dim ListOsoby = (From a In colVyberOrg
                                   Select a.PriezviskoMenoTitul, OrganizaciaNazov = a.Organizacia.Nazov, a.Oid).ToList
                    For Each LVyberUcastnika In ListOsoby
                        Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Items.Add(String.Concat(LVyberUcastnika.PriezviskoMenoTitul, " | ", LVyberUcastnika.OrganizaciaNazov, " | ", LVyberUcastnika.Oid), CheckState.Unchecked, True)
                    Next
                Else
                    Dim colVyberOrgPre = From a In osoby Where a.Organizacia.Oid = lOrganizacia.Oid AndAlso a.Prevadzka.Oid = lPrevadzka.Oid Order By a.PriezviskoMenoTitul, a.Organizacia.Nazov
                    ' Vyber vsetkych osob v zadanej prevadzke
                    Dim ListOsoby = (From a In colVyberOrgPre
                                   Select a.PriezviskoMenoTitul, OrganizaciaNazov = a.Organizacia.Nazov, a.Oid).ToList
                    For Each LVyberUcastnika In ListOsoby
                        Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Items.Add(String.Concat(LVyberUcastnika.PriezviskoMenoTitul, " | ", LVyberUcastnika.OrganizaciaNazov, " | ", LVyberUcastnika.Oid), CheckState.Unchecked, True)
                    Next
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Creates a participant record for each checked person who is not yet linked to this training,
    ''' then commits once at the end.
    ''' </summary>
    Private Sub BSimpleButtonPridatUcastnikov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridatUcastnikov.Click
        Dim lOsoba As tOsoba = Nothing
        Dim lVyberValue As String
        Dim lVyberValueSplit() As String
        Dim lSkoleniaUcastnici As tSkoleniaUcastnici = Nothing
        Dim lZmenaUcastniciSkolenia As Boolean = False

        ' Cyklus vybratych osob v CheckListBox
        If Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Items.GetCheckedValues.Count > 0 Then
            If Not ParentObject Is Nothing Then

                ' GetCheckedValues returns the checked item values, which are the concatenated
                ' texts built in FieldsFromParent.
                For Each lVyberObject As Object In CType(Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Items.GetCheckedValues, List(Of Object))
                    lVyberValue = lVyberObject.ToString
                    lVyberValueSplit = lVyberValue.Split("|"c)
                    If Not String.IsNullOrEmpty(lVyberValueSplit(2)) Then
                        lOsoba = EditUnitOfWork.FindObject(Of tOsoba)(CriteriaOperator.Parse("Oid = ?", lVyberValueSplit(2).Trim))
                    End If

                    If Not lOsoba Is Nothing Then

                        ' If a participant record already links this person to this training,
                        ' nothing is created, so checking an existing participant makes no
                        ' duplicate.
                        lSkoleniaUcastnici = EditUnitOfWork.FindObject(Of tSkoleniaUcastnici)(CriteriaOperator.Parse("OsobaSkolena.Oid = ? And Skolenia.Oid = ?", lVyberValueSplit(2).Trim, ObjektEditSkolenia.Oid))
                        If lSkoleniaUcastnici Is Nothing Then

                            lSkoleniaUcastnici = New tSkoleniaUcastnici(EditUnitOfWork)
                            ' The sequence number is one past the training's current participant
                            ' count; for example, 3 existing participants give 4.
                            lSkoleniaUcastnici.PoradoveCislo = CType(ObjektEditSkolenia.UcastniciSkolenia.Count + 1, Integer)
                            lSkoleniaUcastnici.OsobaSkolena = lOsoba
                            lSkoleniaUcastnici.DruhSkolenia = ObjektEditSkolenia.DruhSkolenia
                            lSkoleniaUcastnici.Skolenia = ObjektEditSkolenia
                            ' Save only queues the object in the unit of work; it reaches the
                            ' database at CommitChanges below.
                            lSkoleniaUcastnici.Save()
                            lZmenaUcastniciSkolenia = True
                        End If
                    End If

                Next

            End If
        End If
        ' Commits only when at least one record was created, so an empty or all-duplicate
        ' selection writes nothing.
        If lZmenaUcastniciSkolenia Then
            EditUnitOfWork.CommitChanges()
        End If

        ' The dialog closes even when nothing changed. The panel grid is then reloaded so that it
        ' shows the committed participants.
        Me.Close()
        VolanyPanel.RefreshGrid()

    End Sub

    ''' <summary>
    ''' Removes the participant record that links each checked person to this training. People who
    ''' are not participants are skipped.
    ''' </summary>
    Private Sub BSimpleButtonOdobratUcastnikov_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdobratUcastnikov.Click
        Dim lVyberValue As String
        Dim lVyberValueSplit() As String
        Dim lSkoleniaUcastnici As tSkoleniaUcastnici = Nothing
        Dim lZmenaUcastniciSkolenia As Boolean = False

        ' Cyklus vybratych osob v CheckListBox
        If Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Items.GetCheckedValues.Count > 0 Then
            If Not ParentObject Is Nothing Then

                For Each lVyberObject As Object In CType(Me.BCheckedComboBoxEditUcastniciSkolenia.Properties.Items.GetCheckedValues, List(Of Object))
                    lVyberValue = lVyberObject.ToString
                    lVyberValueSplit = lVyberValue.Split("|"c)
                    If Not String.IsNullOrEmpty(lVyberValueSplit(2)) Then
                        lSkoleniaUcastnici = EditUnitOfWork.FindObject(Of tSkoleniaUcastnici)(CriteriaOperator.Parse("OsobaSkolena.Oid = ? And Skolenia.Oid = ?", lVyberValueSplit(2).Trim, ObjektEditSkolenia.Oid))
                    End If

                    If Not lSkoleniaUcastnici Is Nothing Then

                        ' Clearing the reference detaches the record from the training's
                        ' UcastniciSkolenia association before it is marked deleted.
                        lSkoleniaUcastnici.Skolenia = Nothing '  Dolezite #2 pre vymazanie
                        lSkoleniaUcastnici.Delete()
                        lZmenaUcastniciSkolenia = True

                    End If

                Next

            End If
        End If
        ' A single commit applies all queued deletions together, and only when at least one record
        ' was found.
        If lZmenaUcastniciSkolenia Then
            EditUnitOfWork.CommitChanges()
        End If

        Me.Close()
        VolanyPanel.RefreshGrid()

    End Sub

#End Region ' VyberUcastnikovSkolenia - Construction / Destruction

End Class
End Namespace
