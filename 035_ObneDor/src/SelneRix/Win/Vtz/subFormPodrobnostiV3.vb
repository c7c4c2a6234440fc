' Shows the fields of the tVtzZariadenieDraha object focused in a parent grid panel, with every
' editor read-only. InitAsGridChild turns on view-only mode and fills three lookups from XPO
' collections on the given unit of work. It then registers this panel as a child of the grid panel
' and binds the editors to the focused row. ConnectPanelDataSource rebinds each editor through
' BindGridControl each time it is called.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Vtz
Public Class subFormPodrobnostiV3
    Inherits bPanelData

    Public Sub InitAsGridChild(lParentPanel As uPanelGrid, uow As UnitOfWorkSelneRix)
        LenPrezeranie = True
        ' The measurement and parameter lookups list only records whose DruhVtz equals
        ' EnumDruhVTZ.Dráha. Their "!" field names match the binding paths used in
        ' ConnectPanelDataSource.
        SpolFun.BindXpoLookup(BLookUpEditXnoDruhMerania, "Nazov",
                              New XPCollectionSun(uow, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Dráha)), "DruhMerania!", New String() {"Nazov"}, Nothing, 0)
        SpolFun.BindXpoLookup(BLookUpEditXnoTechnickeParametre, "Nazov",
                              New XPCollectionSun(uow, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Dráha)), "DruhTechnickehoParametra!", New String() {"Nazov"}, Nothing, 0)
        SpolFun.BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis", New XPCollectionSun(uow, GetType(tDruhZariadeniaDraha)), "DruhZariadeniaDraha!", New String() {"Popis"}, Nothing, 0)


        ParentPanel = lParentPanel
        ' The Contains check keeps the panel from being added twice when InitAsGridChild runs
        ' again.
        If Not ParentPanel.ChildPanels.Contains(Me) Then ParentPanel.ChildPanels.Add(Me)
        ConnectPanelDataSource(ParentPanel)

    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)
        ' TryCast yields Nothing when no row is focused or the row is another type, and
        ' BindGridControl then blanks every editor.
        Dim vtzObjekt = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzZariadenieDraha)
        BindGridControl(BTextEditTypoveOznacenie, "TypoveOznacenie", vtzObjekt)
        BindGridControl(BTextEditPopisZariadenia, "Popis", vtzObjekt)
        BindGridControl(BLookUpEditXnoDruhMerania, "DruhMerania!", vtzObjekt)
        BindGridControl(BLookUpEditXnoTechnickeParametre, "DruhTechnickehoParametra!", vtzObjekt)
        BindGridControl(BLookUpEditXnoDruhZariadenia, "DruhZariadeniaDraha!", vtzObjekt)
        BindGridControl(BTextEditOsvedcenie, "Osvedcenie", vtzObjekt)

    End Sub

    Private Sub BindGridControl(editor As BaseEdit, fieldName As String, zariadenie As tVtzZariadenieDraha)
        ' Clearing first is needed because WinForms throws if EditValue is bound a second time.
        editor.DataBindings.Clear()
        If zariadenie Is Nothing Then
            editor.EditValue = Nothing
        Else
            ' DataSourceUpdateMode.Never means edits in the control are never written back to the
            ' object.
            editor.DataBindings.Add(New Binding("EditValue", zariadenie, fieldName, True, DataSourceUpdateMode.Never))
        End If

    End Sub

    <ComponentModel.DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Get
            Return _lenPrezeranie
        End Get
        Set(value As Boolean)
            _lenPrezeranie = value
            ' Only direct children of the layout control are visited, so nested editors keep their
            ' own settings.
            For Each ctrl As Control In BLayoutControlPodrobnosti.Controls
                Dim lEdit = TryCast(ctrl, DevExpress.XtraEditors.BaseEdit)
                If lEdit IsNot Nothing Then
                    lEdit.Properties.ReadOnly = value
                End If
                Dim bLookup As bLookUpEditXno = TryCast(ctrl, bLookUpEditXno)
                If bLookup IsNot Nothing Then
                    bLookup.DajLenPrezeranie = value
                    bLookup.VypniEditTlacitka = value 'tlacitko edit
                    bLookup.VypniNovy = value 'tlacitko novy
                    bLookup.VypniTriBodkyTlacitka = value  'tlacitko tri bodky

                    bLookup.VypniGridTlacitko = value

                    ' In view-only mode the dropdown stays closed even though the editor is
                    ' read-only.
                    bLookup.Properties.AllowDropDownWhenReadOnly = If(value = True,
                        DevExpress.Utils.DefaultBoolean.False,
                        DevExpress.Utils.DefaultBoolean.Default)
                    For Each bt As DevExpress.XtraEditors.Controls.EditorButton In bLookup.Properties.Buttons
                        bt.Visible = Not value
                        bt.Enabled = Not value
                    Next
                    bLookup.OnDelSetNothing = Not value
                    bLookup.OnSpaceOpenPopup = Not value
                End If

            Next
        End Set
    End Property

    Private _lenPrezeranie As Boolean

End Class
End Namespace
