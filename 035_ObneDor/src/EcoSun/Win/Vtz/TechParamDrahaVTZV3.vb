' A view-only detail panel showing fields of the tVtzZariadenieDraha object focused in a parent
' uPanelGrid. InitAsGridChild must run first: it sets view-only mode, fills three lookups from XPO
' collections in the parent's unit of work, registers the panel as a child of the parent, then
' calls ConnectPanelDataSource. ConnectPanelDataSource rebinds every editor to the focused object
' one-way, so edits never reach the object. When nothing suitable is focused, every editor is
' cleared instead.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Vtz
Public Class TechParamDrahaVTZV3
    Inherits bPanelData

    ''' <summary>
    ''' The setter applies the flag at once, but it only reaches controls that sit directly in
    ''' BLayoutControlPodrobnosti.
    ''' </summary>
    <DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Get
            Return _lenPrezeranie
        End Get
        Set(ByVal value As Boolean)
            _lenPrezeranie = value
            NastavLenNaPrezeranie(Me.BLayoutControlPodrobnosti.Controls, value)
        End Set
    End Property


#Region "Initialization"
    Public Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid)
        ' Puts the details editors into view-only mode before any data is bound.
        Me.LenPrezeranie = True

        Dim lUow = CType(lParentPanel.Uow, UnitOfWorkEcoSun)
        ' The filter is built from the enum's integer value, so only records whose DruhVtz equals
        ' EnumDruhVTZ.Dráha are offered.
        SpolFun.BindXpoLookup(BLookUpEditXnoDruhMerania, "Nazov", New XPCollectionSun(lUow, GetType(tDruhMerania), CriteriaOperator.Parse($"DruhVtz={CInt(EnumDruhVTZ.Dráha)}")), "DruhMerania!", New String() {"Nazov"})
        SpolFun.BindXpoLookup(BLookUpEditXnoTechnickeParametre, "Nazov", New XPCollectionSun(lUow, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse($"DruhVtz={CInt(EnumDruhVTZ.Dráha)}")), "DruhTechnickehoParametra!", New String() {"Nazov"})
        SpolFun.BindXpoLookup(BLookUpEditXnoDruhZariadenia, "Popis", New XPCollectionSun(lUow, GetType(tDruhZariadeniaDraha)), "DruhZariadeniaDraha!", New String() {"Popis"})

        ' Oid matches BindGridLookupByOid, which binds EditValue to the referenced object's Oid,
        ' so the lookup can show that record.
        Me.BLookUpEditXnoDruhMerania.Properties.ValueMember = "Oid"
        Me.BLookUpEditXnoTechnickeParametre.Properties.ValueMember = "Oid"
        Me.BLookUpEditXnoDruhZariadenia.Properties.ValueMember = "Oid"

        Me.ParentPanel = lParentPanel
        ' The Contains check prevents a duplicate registration if the panel is initialised again.
        If Not Me.ParentPanel.ChildPanels.Contains(Me) Then Me.ParentPanel.ChildPanels.Add(Me)
        Me.ConnectPanelDataSource(Me.ParentPanel)
    End Sub

    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As uPanelGrid)
        ' TryCast returns Nothing when no row is focused or the row has another type, and each
        ' bind helper then blanks its editor.
        Dim nZariadenie As tVtzZariadenieDraha = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzZariadenieDraha)

        BindGridControl(Me.BTextEditTypoveOznacenie, "TypoveOznacenie", nZariadenie)
        BindGridControl(Me.BTextEditPopisZariadenia, "Popis", nZariadenie)
        ' These lookups bind to the referenced object itself, so a missing reference also clears
        ' the editor.
        BindGridLookupByOid(Me.BLookUpEditXnoDruhMerania, If(nZariadenie Is Nothing, Nothing, nZariadenie.DruhMerania))
        BindGridLookupByOid(Me.BLookUpEditXnoTechnickeParametre, If(nZariadenie Is Nothing, Nothing, nZariadenie.DruhTechnickehoParametra))
        BindGridLookupByOid(Me.BLookUpEditXnoDruhZariadenia, If(nZariadenie Is Nothing, Nothing, nZariadenie.DruhZariadeniaDraha))
        BindGridControl(Me.BTextEditOsvedcenie, "Osvedcenie", nZariadenie)
        BindGridControl(Me.BCalcEditZatazenie, "DrahaZatazenie", nZariadenie)
        BindGridControl(Me.BCalcEditDlzka, "DrahaDlzka", nZariadenie)
        BindGridControl(Me.BCalcEditRozchod, "DrahaRozchod", nZariadenie)
        BindGridControl(Me.BCalcEditVyskovaUroven, "DrahaVyskovaUroven", nZariadenie)
        BindGridControl(Me.BCalcEditCena, "Cena", nZariadenie)
        BindGridControl(Me.BCalcEditCelkovaCena, "CelkovaCena", nZariadenie)
        BindGridControl(Me.BCheckEditNezobrazovatCenu, "NezobrazovatCenu", nZariadenie)
    End Sub


    ''' <summary>
    ''' Disables both plain editing and every lookup button, or restores them when value is False.
    ''' </summary>
    Private Shared Sub NastavLenNaPrezeranie(ByVal controls As Control.ControlCollection, ByVal value As Boolean)
        For Each nControl As Control In controls
            Dim be = TryCast(nControl, BaseEdit)
            If be IsNot Nothing Then be.Properties.ReadOnly = value

            Dim lookupTk = TryCast(nControl, bLookUpEditXno)
            If lookupTk IsNot Nothing Then
                lookupTk.DajLenPrezeranie = value
                lookupTk.VypniEditTlacitka = value
                lookupTk.VypniNovy = value
                lookupTk.VypniTriBodkyTlacitka = value
                lookupTk.VypniGridTlacitko = value
                ' False stops the list opening in view-only mode, and Default hands the choice
                ' back to the editor.
                lookupTk.Properties.AllowDropDownWhenReadOnly = If(value, DefaultBoolean.False, DefaultBoolean.Default)
                For Each nTlacitko As EditorButton In lookupTk.Properties.Buttons
                    nTlacitko.Visible = Not value
                    nTlacitko.Enabled = Not value
                Next

                ' Delete-to-clear and Space-to-open are turned off while view-only.
                lookupTk.OnDelSetNothing = Not value
                lookupTk.OnSpaceOpenPopup = Not value
            End If
        Next
    End Sub


    Private Sub BindGridControl(editor As BaseEdit, fieldName As String, zariadenie As tVtzZariadenieDraha)
        ' Old bindings are removed first, because WinForms rejects a second binding on EditValue
        ' and the previous object would stay attached.
        editor.DataBindings.Clear()

        If zariadenie Is Nothing Then
            editor.EditValue = Nothing
            Exit Sub
        End If

        ' Never means changes in the editor are not written back to the object.
        editor.DataBindings.Add(New Binding("EditValue", zariadenie, fieldName, True, DataSourceUpdateMode.Never))
    End Sub

    Private Sub BindGridLookupByOid(editor As bLookUpEditXno, lookupValue As XPObjectObneDor)
        editor.DataBindings.Clear()

        If lookupValue Is Nothing Then
            editor.EditValue = Nothing
            Exit Sub
        End If

        editor.DataBindings.Add(New Binding("EditValue", lookupValue, "Oid", True, DataSourceUpdateMode.Never))
    End Sub

    Private _lenPrezeranie As Boolean
#End Region
End Class
End Namespace
