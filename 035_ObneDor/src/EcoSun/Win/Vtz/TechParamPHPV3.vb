' Shows the technical parameters of the device focused in a parent grid panel, and can lock every
' editor for view-only use. InitAsGridChild switches the panel to view-only and fills the two
' lookups from the unit of work of the parent panel. It then registers the panel as a child of the
' parent and binds it to the parent's focused row. ConnectPanelDataSource rebinds each editor to
' that row one way, so edits never reach the object. The LenPrezeranie setter walks the nested
' control tree to toggle read-only state.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Vtz
Public Class TechParamPHPV3
    Inherits ObneDor.Fw.Win.bPanelData

    Private _lenPrezeranie As Boolean
    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Sets view-only mode before binding, so the lookups are already locked when they first show
    ''' data.
    ''' </summary>
    Public Sub InitAsGridChild(ByVal lParentPanel As ObneDor.Fw.Win.uPanelGrid)
        LenPrezeranie = True
        Dim UnitOfWork = CType(lParentPanel.Uow, Data.UnitOfWorkEcoSun)
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditXnoZodpovedny, "LoginMeno", New Fw.Data.XPCollectionSun(UnitOfWork, GetType(Fw.Data.tUzivatel)), "Technik!", New String() {"LoginMeno", "Priezvisko", "Meno"}, Nothing, 0)
        Fw.Win.SpolFun.BindXpoLookup(BLookUpEditXnoStav, "Nazov", New Fw.Data.XPCollectionSun(UnitOfWork, GetType(Data.tStavZariadenia)), "Stav!", New String() {"Nazov"}, Nothing, 0)
        ' The lookups use Oid as their value so that the Oid bound in BindGridLookupByOid selects
        ' the matching row.
        CType(BLookUpEditXnoZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"
        CType(BLookUpEditXnoStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"
        ParentPanel = lParentPanel

        ' The Contains check keeps repeated calls from registering the panel twice.
        If Not ParentPanel.ChildPanels.Contains(Me) Then ParentPanel.ChildPanels.Add(Me)
        ConnectPanelDataSource(ParentPanel)
    End Sub
    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As ObneDor.Fw.Win.uPanelGrid)
        ' TryCast yields Nothing when no row is focused or the row is another type, and each
        ' binder then clears its editor.
        Dim zariadenie = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), Data.tVtzZariadeniePHP)
        BindGridControl(BTextPoznamkaZariadenia, "PoznamkaZariadenia", zariadenie)
        ' Technik and Stav are bound through their own objects, and ?. passes Nothing when the
        ' device is missing so the lookup is emptied.
        BindGridLookupByOid(BLookUpEditXnoZodpovedny, zariadenie?.Technik)
        BindGridLookupByOid(BLookUpEditXnoStav, zariadenie?.Stav)
        BindGridControl(BTextEditPopisStavu, "PopisStavu", zariadenie)
        BindGridControl(BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke", zariadenie)
        BindGridControl(BDateEditDatumZaradenia, "DatumZaradenia", zariadenie)
        BindGridControl(BDateEditDatumVyroby, "DatumVyroby", zariadenie)
        BindGridControl(BTextEditPoradoveCislo, "PoradoveCislo", zariadenie)
    End Sub

    <ComponentModel.DefaultValue(False)>
        Public Property LenPrezeranie() As Boolean
            Get
                Return _lenPrezeranie
            End Get
            Set(ByVal Value As Boolean)
                _lenPrezeranie = Value
                NastavLenNaPrezeranie(Me.BLayoutControlTechParamElektrickeVTZ.Controls, Value)
            End Set
        End Property

    Private Shared Sub NastavLenNaPrezeranie(ByVal controls As Control.ControlCollection, ByVal value As Boolean)

        Dim editBase As BaseEdit
        Dim lookupEdit As ObneDor.Fw.Win.bLookUpEditXno

        ' Works depth-first, so editors nested inside layout groups are reached too.
        For Each ctrl As Control In controls
            editBase = TryCast(ctrl, BaseEdit)
            If editBase IsNot Nothing Then
                editBase.Properties.ReadOnly = value
            End If

            lookupEdit = TryCast(ctrl, ObneDor.Fw.Win.bLookUpEditXno)
            If lookupEdit IsNot Nothing Then
                lookupEdit.DajLenPrezeranie = value
                lookupEdit.VypniEditTlacitka = value
                lookupEdit.VypniNovy = value
                lookupEdit.VypniTriBodkyTlacitka = value
                lookupEdit.VypniGridTlacitko = value
                ' In view-only mode the drop-down is disabled; otherwise the setting returns to
                ' the editor default.
                CType(lookupEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemPopupBase).AllowDropDownWhenReadOnly = If(value, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)
                For Each itm As EditorButton In CType(lookupEdit.Properties, DevExpress.XtraEditors.Repository.RepositoryItemButtonEdit).Buttons
                    itm.Visible = Not value
                    itm.Enabled = Not value
                Next
                ' Delete-to-clear and space-to-open act only while the lookup is editable.
                lookupEdit.OnDelSetNothing = Not value
                lookupEdit.OnSpaceOpenPopup = Not value
            End If

            If ctrl.HasChildren Then
                NastavLenNaPrezeranie(ctrl.Controls, value)
            End If
        Next
    End Sub
    Private Shared Sub BindGridControl(editor As DevExpress.XtraEditors.BaseEdit, fieldName As String, zariadenie As Data.tVtzZariadeniePHP)
        ' Clearing first stops bindings from piling up on EditValue as focus moves between rows,
        ' since WinForms rejects a second binding to the same property.
        editor.DataBindings.Clear()

        If zariadenie Is Nothing Then
            editor.EditValue = Nothing
            Return
        End If

        ' DataSourceUpdateMode.Never keeps the binding one way, so typing in the editor never
        ' changes the device object.
        editor.DataBindings.Add(New Binding("EditValue", zariadenie, fieldName, True, DataSourceUpdateMode.Never))
    End Sub

    Private Shared Sub BindGridLookupByOid(editor As ObneDor.Fw.Win.bLookUpEditXno, lookupValue As Fw.Data.XPObjectObneDor)
        editor.DataBindings.Clear()

        If lookupValue Is Nothing Then
            editor.EditValue = Nothing
            Return
        End If

        ' Binds to the referenced object's Oid rather than to the device, so the lookup follows
        ' that object's key.
        editor.DataBindings.Add(New Binding("EditValue", lookupValue, "Oid", True, DataSourceUpdateMode.Never))

    End Sub

End Class
End Namespace
