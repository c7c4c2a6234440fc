' Shows the tVtzPoziarnaNadrz record focused in a parent uPanelGrid as a read-only detail panel.
' InitAsGridChild first locks the editors. It then fills the lookup lists from the parent's unit
' of work, registers the panel as a child and binds it. ConnectPanelDataSource rebinds every
' editor to the currently focused row; the two Shared helpers do the per-editor binding. Lookups
' are bound by the Oid of the related object, not by the object itself.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win

Namespace EcoSun.Win.Vtz
Public Class TechParamPoziarnaNadrzV3
    Inherits ObneDor.Fw.Win.bPanelData

    Private _lenPrezeranie As Boolean
    <System.ComponentModel.DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Get
            Return Me._lenPrezeranie
        End Get
        Set(value As Boolean)
            Me._lenPrezeranie = value
            ' Each assignment walks the whole control tree under the layout control again, so
            ' setting it twice repeats the work.
            NastavLenNaPrezeranie(Me.BLayoutControlTechParamElektrickeVTZ.Controls, value)
        End Set
    End Property

    Public Sub New()
        ' Tento hovor je vyžadovaný návrhárom
        Me.InitializeComponent()
    End Sub

    Public Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid)
        ' Set before binding so the editors are already read-only when data first appears.
        Me.LenPrezeranie = True

        Dim uow As UnitOfWorkEcoSun = CType(lParentPanel.Uow, UnitOfWorkEcoSun)

        SpolFun.BindXpoLookup(Me.BLookUpEditXnoZodpovedny, "LoginMeno", New XPCollectionSun(uow, GetType(tUzivatel)), "Technik!", {"LoginMeno", "Priezvisko", "Meno"}, Nothing, 0)
        SpolFun.BindXpoGridLookup(Me.BGridLookUpEditXnoVyrobca, "Nazov", New XPServerCollectionSourceSun(uow, GetType(tCisVyrobca)), "VyrobcaZariadeni!", {"Nazov"}, Nothing, 0, "Oid")
        SpolFun.BindXpoLookup(Me.BLookUpEditXnoStav, "Nazov", New XPCollectionSun(uow, GetType(tStavZariadenia)), "Stav!", {"Nazov"}, Nothing, 0)

        ' Matches BindGridLookupByOid, which puts an Oid into EditValue; without this the plain
        ' lookups could not find the matching row. The grid lookup gets its "Oid" value member
        ' through its bind call instead.
        Me.BLookUpEditXnoZodpovedny.Properties.ValueMember = "Oid"
        Me.BLookUpEditXnoStav.Properties.ValueMember = "Oid"

        'Tento UC zobrazuje všetky údaje pre JEDO tVtzPoziarnaNadrz
        Me.ParentPanel = lParentPanel
        ' The Contains check keeps a repeated InitAsGridChild call from registering this panel
        ' twice.
        If Not Me.ParentPanel.ChildPanels.Contains(Me) Then Me.ParentPanel.ChildPanels.Add(Me)

        Me.ConnectPanelDataSource(lParentPanel)

    End Sub

    Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As ObneDor.Fw.Win.uPanelGrid)
        ' TryCast yields Nothing when no row is focused or the row is another type; each helper
        ' then clears its editor.
        Dim nadrz As tVtzPoziarnaNadrz = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzPoziarnaNadrz)
        BindGridControl(Me.BDateEditDatumZaradenia, "DatumZaradenia", nadrz)
        BindGridControl(Me.BDateEditDatumVyroby, "DatumVyroby", nadrz)
        ' The If guards the property access when no record is focused.
        BindGridLookupByOid(Me.BGridLookUpEditXnoVyrobca, If(nadrz Is Nothing, Nothing, nadrz.VyrobcaZariadeni))
        BindGridLookupByOid(Me.BLookUpEditXnoZodpovedny, If(nadrz Is Nothing, Nothing, nadrz.Technik))
        BindGridControl(Me.BTextPoznamkaZariadenia, "PoznamkaZariadenia", nadrz)
        BindGridLookupByOid(Me.BLookUpEditXnoStav, If(nadrz Is Nothing, Nothing, nadrz.Stav))
        BindGridControl(Me.BTextEditPopisStavu, "PopisStavu", nadrz)
        BindGridControl(Me.BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke", nadrz)
    End Sub

    ''' <summary>
    ''' Recurses into every control that has children, so editors nested inside groups under the
    ''' layout control are reached too.
    ''' </summary>
    Private Shared Sub NastavLenNaPrezeranie(ByVal controls As Control.ControlCollection, ByVal value As Boolean)
        For Each ctrl As Control In controls
            Dim edit As BaseEdit = TryCast(ctrl, BaseEdit)
            If edit IsNot Nothing Then edit.Properties.ReadOnly = value

            Dim lookUp As bLookUpEditXno = TryCast(ctrl, bLookUpEditXno)
            If lookUp IsNot Nothing Then
                lookUp.DajLenPrezeranie = value
                lookUp.VypniEditTlacitka = value
                lookUp.VypniNovy = value
                lookUp.VypniTriBodkyTlacitka = value
                lookUp.VypniGridTlacitko = value
                ' Turning read-only off restores Default rather than forcing True.
                lookUp.Properties.AllowDropDownWhenReadOnly = If(value, DefaultBoolean.False, DefaultBoolean.Default)
                For Each button As EditorButton In lookUp.Properties.Buttons
                    button.Visible = Not value
                    button.Enabled = Not value
                Next
                ' These flags are inverted: read-only turns them off.
                lookUp.OnDelSetNothing = Not value
                lookUp.OnSpaceOpenPopup = Not value
            End If

            Dim gridLookUp As bGridLookUpEditXno = TryCast(ctrl, bGridLookUpEditXno)
            If gridLookUp IsNot Nothing Then
                gridLookUp.DajLenPrezeranie = value
                gridLookUp.VypniEditTlacitka = value
                gridLookUp.VypniTriBodkyTlacitka = value
                gridLookUp.Properties.AllowDropDownWhenReadOnly = If(value, DefaultBoolean.False, DefaultBoolean.Default)
                For Each button As EditorButton In gridLookUp.Properties.Buttons
                    button.Visible = Not value
                    button.Enabled = Not value
                Next
                gridLookUp.OnDelSetNothing = Not value
            End If

            If ctrl.HasChildren Then
                NastavLenNaPrezeranie(ctrl.Controls, value)
            End If
        Next
    End Sub

    Private Shared Sub BindGridControl(ByVal editor As BaseEdit, ByVal fieldName As String, ByVal zariadenie As tVtzPoziarnaNadrz)
        ' Clearing first matters because this runs on every focus change, and WinForms rejects a
        ' second binding to the same EditValue property.
        editor.DataBindings.Clear()
        If zariadenie Is Nothing Then
            editor.EditValue = Nothing
        Else
            ' DataSourceUpdateMode.Never makes the binding one-way, so nothing typed in the editor
            ' writes back to the record.
            editor.DataBindings.Add(New Binding("EditValue", zariadenie, fieldName, True, DataSourceUpdateMode.Never))
        End If
    End Sub

    Private Shared Sub BindGridLookupByOid(ByVal editor As BaseEdit, ByVal lookupValue As XPObjectObneDor)
        editor.DataBindings.Clear()
        If lookupValue Is Nothing Then
            editor.EditValue = Nothing
        Else
            ' Binding to the related object's Oid gives the lookup a value it can match against
            ' its Oid value member.
            editor.DataBindings.Add(New Binding("EditValue", lookupValue, "Oid", True, DataSourceUpdateMode.Never))
        End If
    End Sub
End Class
End Namespace
