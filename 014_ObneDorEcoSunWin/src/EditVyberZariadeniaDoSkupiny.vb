Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout.Utils
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditVyberZariadeniaDoSkupiny
    Inherits bXtraForm

    Private VolanyPanel As uPanelGrid
    Private EditUnitOfWork As UnitOfWorkEcoSun
    Private ParentObject As XPObjectObneDor

    ''' <summary>
    ''' This overload does not load the device list.
    ''' </summary>
    Public Sub New(ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin, ByVal lGridFormParametre As GridFormParametre)
        MyBase.New(lAplikaciaWin, lGridFormParametre)
        InitializeComponent()
    End Sub

    Public Sub New(ByVal lAplikaciaWin As AplikaciaWin, ByVal lVolanyPanel As uPanelGrid)
        MyBase.New(lAplikaciaWin)
        InitializeComponent()
        VolanyPanel = lVolanyPanel
        ' At design time there is no panel data to load.
        If Systemove.IsDesignMode Then Return
        InitProperties()
    End Sub

    Private Sub InitProperties()
        EditUnitOfWork = TryCast(VolanyPanel.Uow, UnitOfWorkEcoSun)
        ParentObject = VolanyPanel.ParentObject
        ' If the panel has no parent object, the focused row of the calling form's grid is used.
        ' Any error there is swallowed, and the dialog opens with an empty list.
        If ParentObject Is Nothing Then
            Try
                Dim View = CType(VolanyPanel.ParentForm, bXtraForm).GridPanel.GridView
                ParentObject = TryCast(CType(View, DevExpress.XtraGrid.Views.Grid.GridView).GetRow(CType(View, DevExpress.XtraGrid.Views.Grid.GridView).FocusedRowHandle), XPObjectObneDor)
                ' The parent's unit of work is used only when the panel gives none of type
                ' UnitOfWorkEcoSun.
                If ParentObject IsNot Nothing AndAlso ParentObject.Uow IsNot Nothing AndAlso EditUnitOfWork Is Nothing Then EditUnitOfWork = ParentObject.Uow
            Catch ex As Exception
            End Try
        End If
        ' Without a unit of work the list is not filled.
        If EditUnitOfWork Is Nothing Then Return
        FieldsFromParent()
    End Sub

    Private Sub FieldsFromParent()
        Dim xpQuery = New DevExpress.Xpo.XPQuery(Of tZariadenie)(EditUnitOfWork)
        If ParentObject Is Nothing Then Return

        ' This is an exact type match, so a subclass of tSkupinaZariadeni leaves the list empty.
        If ParentObject.GetType Is GetType(tSkupinaZariadeni) Then
            BCheckedComboBoxEditZariadenia.Properties.Items.Clear()
            Dim ctk As EnumDruhVTZ = CType(ParentObject, tSkupinaZariadeni).DruhVtz
            ' A group with no DruhVtz value gets no devices listed.
            If ctk.MaHodnotu Then
                Dim ctl As tOrganizacia = CType(ParentObject, tSkupinaZariadeni).Organizacia
                Dim ctm As tPrevadzka = CType(ParentObject, tSkupinaZariadeni).Prevadzka
                ' With neither organization nor site set, every device of that kind is listed.
                If IsNothing(ctl) AndAlso IsNothing(ctm) Then
                    For Each Zariadenie In (From a In xpQuery
                                     Where a.DruhVtz = ctk
                                     Order By a.EvidencneCislo, a.Nazov
                                     Order By a.Organizacia.Nazov
                                     Select a.EvidencneCislo, a.Nazov,
                                         OrganizaciaNazov = a.Organizacia.Nazov, a.Oid).ToList
                        ' Each item's text is "EvidencneCislo | Nazov | OrganizaciaNazov | Oid".
                        ' The click handlers split it on "|" and parse the fourth field as the
                        ' Oid, so the Oid must stay last at index 3.
                        BCheckedComboBoxEditZariadenia.Properties.Items.Add(Zariadenie.EvidencneCislo & " | " & Zariadenie.Nazov & " | " & Zariadenie.OrganizaciaNazov & " | " & Zariadenie.Oid.ToString(), CheckState.Unchecked, True)
                    Next
                ElseIf IsNothing(ctm) Then
                    For Each Zariadenie In (From a In xpQuery
                                     Where a.DruhVtz = ctk AndAlso a.Organizacia.Oid = ctl.Oid
                                     Order By a.EvidencneCislo, a.Nazov
                                     Order By a.Organizacia.Nazov
                                     Select a.EvidencneCislo, a.Nazov,
                                         OrganizaciaNazov = a.Organizacia.Nazov, a.Oid).ToList
                        BCheckedComboBoxEditZariadenia.Properties.Items.Add(Zariadenie.EvidencneCislo & " | " & Zariadenie.Nazov & " | " & Zariadenie.OrganizaciaNazov & " | " & Zariadenie.Oid.ToString(), CheckState.Unchecked, True)
                    Next

                Else
                    ' This branch filters by both organization and site.
                    For Each Zariadenie In (From a In xpQuery
                                     Where a.DruhVtz = ctk AndAlso
                                 a.Organizacia.Oid = ctl.Oid AndAlso
                                 a.Prevadzka.Oid = ctm.Oid
                                     Order By a.EvidencneCislo, a.Nazov
                                     Order By a.Organizacia.Nazov
                                     Select a.EvidencneCislo, a.Nazov,
                                         OrganizaciaNazov = a.Organizacia.Nazov, a.Oid).ToList
                        BCheckedComboBoxEditZariadenia.Properties.Items.Add(Zariadenie.EvidencneCislo & " | " & Zariadenie.Nazov & " | " & Zariadenie.OrganizaciaNazov & " | " & Zariadenie.Oid.ToString(), CheckState.Unchecked, True)
                    Next
                End If
            End If
        End If
    End Sub

    Private Sub BSimpleButtonPridatDoSkupiny_Click(sender As Object, e As EventArgs) Handles BSimpleButtonPridatDoSkupiny.Click
        'vybrať zariadenia, ki sa pridajú do skupiny
        If CType(BCheckedComboBoxEditZariadenia.Properties.Items.GetCheckedValues, List(Of Object)).Count > 0 AndAlso ParentObject IsNot Nothing Then
            Dim Zariadenie As tZariadenie = Nothing
            Dim strFromComboBox As String
            Dim separator As Char() = {"|"c}
            Dim split As String()
            For Each itm In CType(BCheckedComboBoxEditZariadenia.Properties.Items.GetCheckedValues, List(Of Object))
                strFromComboBox = itm.ToString
                split = strFromComboBox.Split(separator)
                If Not String.IsNullOrEmpty(split(3).Trim) Then
                    ' Guid.Parse throws if the fourth field is not a Guid.
                    Dim Oid As Guid = Guid.Parse(split(3).Trim)
                    Zariadenie = EditUnitOfWork.FindObject(Of tZariadenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", Oid))
                End If
                If Zariadenie IsNot Nothing Then
                    'nastav skupine
                    Zariadenie.SkupinaZariadeni = CType(ParentObject, tSkupinaZariadeni)
                    ' Each device is committed on its own, so devices handled before a failure
                    ' stay committed.
                    Zariadenie.SaveAndCommit
                End If
            Next
        End If
        ' The grid is refreshed even when nothing was checked.
        Me.Close()
        VolanyPanel.RefreshGrid
    End Sub

    Private Sub BSimpleButtonOdobratZoSkupiny_Click(sender As Object, e As EventArgs) Handles BSimpleButtonOdobratZoSkupiny.Click
        If CType(BCheckedComboBoxEditZariadenia.Properties.Items.GetCheckedValues, List(Of Object)).Count > 0 AndAlso ParentObject IsNot Nothing Then
            Dim Zariadenie As tZariadenie = Nothing
            Dim strFromComboBox As String
            Dim separator As Char() = {"|"c}
            Dim split As String()
            For Each itm In CType(BCheckedComboBoxEditZariadenia.Properties.Items.GetCheckedValues, List(Of Object))
                strFromComboBox = itm.ToString
                split = strFromComboBox.Split(separator)
                If Not String.IsNullOrEmpty(split(3).Trim) Then
                    Dim Oid As Guid = Guid.Parse(split(3).Trim)
                    Zariadenie = EditUnitOfWork.FindObject(Of tZariadenie)(DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid = ?", Oid))
                End If
                If Zariadenie IsNot Nothing Then
                    ' This clears the group whatever group the device is in, not only when it is
                    ' the current group.
                    Zariadenie.SkupinaZariadeni = Nothing
                    Zariadenie.SaveAndCommit
                End If
            Next
        End If
        Me.Close()
        VolanyPanel.RefreshGrid
    End Sub
End Class
