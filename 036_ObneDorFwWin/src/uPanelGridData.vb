' Binds child panels of a grid panel to their data and refreshes them. Child data comes from the
' parent's focused row or stored parent object, read through the child's detail member. The owning
' panel, held in p, supplies the unit of work and the object type. RefreshChildPanelsData
' reconnects each child by its visibility, keeps any criteria a grid child had, then reloads the
' children and the map helper. DisconnectAllPanels walks the child tree to unbind grids.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports DevExpress.XtraGrid.Views.Grid
Imports System.Windows.Forms
Imports DevExpress.Data.Filtering

Public Class uPanelGridData
    Public p As uPanelGrid

    Public Sub New(ByVal PanelGrid As uPanelGrid)
        p = PanelGrid
    End Sub

    Public Sub RefreshChildPanelsData()
        ' The check on BaseType matches only classes derived directly from uPanelGrid, so the
        ' criteria are saved before a connect or disconnect can replace the data source.
        For Each PanelData As bPanelData In p.ChildPanels
            Dim lCriteriaRiad As CriteriaOperator = Nothing
            If PanelData.GetType.BaseType Is GetType(uPanelGrid) AndAlso DirectCast(PanelData, uPanelGrid).DataSource IsNot Nothing Then
                lCriteriaRiad = DirectCast(DirectCast(PanelData, uPanelGrid).DataSource, IXpoCollectionSun).iCriteria
            End If
            If PanelData.Visible = True Then
                PanelData.ConnectPanelDataSource(p)
            Else
                PanelData.DisconnectPanelDataSource(p)
            End If
            If TypeOf PanelData Is uPanelGrid Then
                ' The saved criteria are put back only when the new source has none, so criteria
                ' already set on the new source are kept.
                If PanelData.GetType.BaseType Is GetType(uPanelGrid) AndAlso DirectCast(PanelData, uPanelGrid).DataSource IsNot Nothing AndAlso lCriteriaRiad IsNot Nothing AndAlso IsNothing(DirectCast(DirectCast(PanelData, uPanelGrid).DataSource, IXpoCollectionSun).iCriteria) Then
                    DirectCast(DirectCast(PanelData, uPanelGrid).DataSource, IXpoCollectionSun).iCriteria = lCriteriaRiad
                End If
                DirectCast(PanelData, uPanelGrid).RefreshDataOdParenta()
            ElseIf TypeOf PanelData Is uPanelControls Then
                DirectCast(PanelData, uPanelControls).RefreshDataOdParenta()
            End If
        Next
        ' The map helper reloads after every child, so it sees their refreshed data.
        If p.oSunMapaGridHelper IsNot Nothing Then
            p.oSunMapaGridHelper.NacitajDataDoMapy()
        End If
    End Sub

    Public Sub SetRtfPanelDatasource(ByVal lRTFpanel As uPanelRichEdit)
    End Sub

    Public Sub SetChildPanelDatasource(ByVal ChildPanel As uPanelGrid)
    End Sub

    Public Function GetChildDataSource(ByVal ChildPanel As uPanelGrid) As Object
        ChildPanel.SetGridStyles = True
        Dim lParentObject As XPCustomObject = Nothing
        Dim oChildCollection As Object = Nothing

        ' A ChildPanel takes its parent from the focused row of the parent grid and stores it on
        ' the child. ChildEdit reuses the stored parent. Any other mode leaves the parent Nothing.
        Select Case ChildPanel.Rezim
            Case ePanelRezim.ChildPanel
                lParentObject = CType(GetFocusedDataObject(ChildPanel.ParentPanel.GridView), XPCustomObject)
                ChildPanel.ParentObject = lParentObject
            Case ePanelRezim.ChildEdit
                lParentObject = ChildPanel.ParentObject
        End Select

        ' Without a parent, only XPObjectObneDor subclasses get an unfiltered collection; other
        ' types return Nothing.
        If lParentObject Is Nothing Then
            If ChildPanel.ObjectType.IsSubclassOf(GetType(XPObjectObneDor)) Then
                oChildCollection = New XPCollectionSun(p.Uow, ChildPanel.ObjectType, False) 'Uzivatel zatial uvidi vsetky Subjects
            End If
        Else
            ' A reference member gives one object, which is loaded by Oid. For example, Oid 5 with
            ' detailFilter [Active] = True gives [Oid] = 5 And [Active] = True.
            Dim oDetailObjectValue As Object = lParentObject.GetMemberValue(ChildPanel.DetailMember)
            If TypeOf (oDetailObjectValue) Is XPCustomObject Then
                Dim oBaseCriteria As CriteriaOperator = CriteriaOperator.Parse("[Oid] = ?", CType(oDetailObjectValue, Object).Oid)
                Dim oAktualnyCriteria As CriteriaOperator
                If ChildPanel.detailFilter IsNot Nothing Then
                    oAktualnyCriteria = GroupOperator.Combine(GroupOperatorType.And, oBaseCriteria, ChildPanel.detailFilter)
                Else
                    oAktualnyCriteria = oBaseCriteria
                End If

                oChildCollection = New XPCollectionSun(p.Uow, oDetailObjectValue.GetType, oAktualnyCriteria)
            Else
                ' Any other value, such as a collection member, is used as the source itself, and
                ' the child applies its own criteria to it.
                oChildCollection = oDetailObjectValue
                If oChildCollection IsNot Nothing Then
                    ChildPanel.NastavKriteriaPreDataSource(oChildCollection)
                End If
            End If
        End If

        lParentObject = Nothing
        Return oChildCollection
    End Function

    Public Sub DisconnectPanelDatasource(ByVal childPanel As uPanelGrid)
        ' The child is given an unfiltered collection of its own type, and its grid is unbound.
        childPanel.DataSource = New XPCollectionSun(p.Uow, childPanel.ObjectType, False) 'Uzivatel zatial uvidi vsetky Subjects
        childPanel.GridControl.DataSource = Nothing
    End Sub

    Public Function GetFocusedDataObject(ByVal lGridView As GridView) As Object
        ' In LINQ mode a row is not a persistent object, so its Oid cell is read and the object is
        ' loaded from the unit of work. A Nothing or empty Oid gives Nothing.
        If p.IsLinqDatasource = True Then
            Dim oRowOid As Object = CType(lGridView.GetRowCellValue(lGridView.FocusedRowHandle, "Oid"), Object)
            If oRowOid Is Nothing = True Or (oRowOid IsNot Nothing AndAlso String.IsNullOrEmpty(oRowOid.ToString) = True) Then
                Return Nothing
            Else
                Return CType(p.Uow.GetObjectByKey(p.DataObjectType, oRowOid), Object)
            End If
        Else
            Return lGridView.GetRow(lGridView.FocusedRowHandle)
        End If
    End Function

    Public Sub RefreshFormChildPanels(ByVal sender As Object)
        ' The cast throws if sender is not a bPanelData. Only a visible sender makes the parent
        ' refresh all its children.
        If CType(sender, bPanelData).Visible = True Then
            If p.ParentPanel IsNot Nothing Then p.ParentPanel.Data.RefreshChildPanelsData()
        End If
    End Sub

    Public Sub SetManagedPanels()

    End Sub

    Private Sub SetPanelData(ByVal lPanel As uPanelGrid)
        ' ChildEdit panels and panels without a parent are skipped.
        If p.Rezim <> ePanelRezim.ChildEdit Then
            If p.ParentPanel IsNot Nothing Then
                p.ParentPanel.Data.SetChildPanelDatasource(lPanel)
            End If
        End If
    End Sub

    Public Sub DisconnectAllPanels(ByVal panel As uPanelGrid)
        If panel IsNot Nothing Then
            ' Grid children are unbound depth-first. A ChildEdit panel stops the walk, and the
            ' grid of the panel passed in stays bound.
            If panel.Rezim <> ePanelRezim.ChildEdit Then
                For Each childPanel As bPanelData In panel.ChildPanels
                    If TypeOf childPanel Is uPanelGrid Then
                        DisconnectAllPanels(DirectCast(childPanel, uPanelGrid))
                        DirectCast(childPanel, uPanelGrid).GridControl.DataSource = Nothing
                    End If
                Next
            End If
        End If
    End Sub

End Class
