' Shows, read-only, the technical parameters of the fire-closure record that has focus in a parent
' grid panel. InitAsGridChild locks the editors, fills the lookup editors from the parent's unit
' of work, and registers this panel as a child of the parent. It then binds the panel once through
' ConnectPanelDataSource. That method fetches the focused object and rebinds every editor one-way
' with DataSourceUpdateMode.Never, so changes made in an editor are not written back to the
' record.
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports DevExpress.Xpo
Imports System.ComponentModel

Namespace EcoSun.Win.Vtz
Public Class TechParamPoziarnyUzaverV3
    Inherits bPanelData

    ''' <summary>
    ''' Backing field for LenPrezeranie. The setter also pushes the value down to every editor.
    ''' </summary>
    Private _lenPrezeranie As Boolean

    <DefaultValue(False)>
    Public Property LenPrezeranie As Boolean
        Get
            Return _lenPrezeranie
        End Get
        Set
            _lenPrezeranie = Value
            ' Walks the whole control tree under the layout control. ConnectPanelDataSource swaps
            ' bindings, not editors, so the read-only state survives each rebind.
            NastavLenNaPrezeranie(BLayoutControlTechParamElektrickeVTZ.Controls, Value)
        End Set
    End Property

    Public Sub New()
        ' Toto volanie je vyžadované Windows Form Designerom.
        InitializeComponent()

        ' Sem pridajte všetok kód inicializácie po volaní funkcie InitializeComponent().
    End Sub
    Public Overloads Sub InitAsGridChild(lParentPanel As uPanelGrid)

        ' Going through the property, not the field, runs the read-only walk right away.
        LenPrezeranie = True

        Dim uow As UnitOfWorkEcoSun = lParentPanel.Uow

        ' Every lookup collection is built on the parent's unit of work.
        SpolFun.BindXpoLookup(BLookUpEditXnoZodpovedny, "LoginMeno", New XPCollectionSun(uow, GetType(tUzivatel)), "Technik!",
                             New String() {"LoginMeno", "Priezvisko", "Meno"})
        SpolFun.BindXpoLookup(BLookUpEditXnoPoziarnaOdolnost, "Popis", New XPCollectionSun(uow, GetType(tPoziarnaOdolnost)), "PoziarnaOdolnost!",
                             New String() {"Popis"})
        SpolFun.BindXpoLookup(BLookUpEditXnoVyhotovenie, "Popis", New XPCollectionSun(uow, GetType(tUzaverVyhotovenie)), "Vyhotovenie!",
                             New String() {"Popis"})
        ' The manufacturer editor is a grid lookup over a server-mode source. Its value member
        ' comes from the final "Oid" argument.
        SpolFun.BindXpoGridLookup(BGridLookUpEditXnoVyrobca, "Nazov", New XPServerCollectionSourceSun(uow, GetType(tCisVyrobca)), "VyrobcaZariadeni!",
                             New String() {"Nazov"}, Nothing, -1, "Oid")
        SpolFun.BindXpoLookup(BLookUpEditXnoStav, "Nazov", New XPCollectionSun(uow, GetType(tStavZariadenia)), "Stav!",
                             New String() {"Nazov"})

        ' ValueMember must be Oid because BindGridLookupByOid binds EditValue to the referenced
        ' object's Oid.
        BLookUpEditXnoZodpovedny.Properties.ValueMember = "Oid"
        BLookUpEditXnoPoziarnaOdolnost.Properties.ValueMember = "Oid"
        BLookUpEditXnoVyhotovenie.Properties.ValueMember = "Oid"
        BLookUpEditXnoStav.Properties.ValueMember = "Oid"

        ParentPanel = lParentPanel
        ' The Contains guard stops repeated calls from adding this panel to ChildPanels twice.
        If Not ParentPanel.ChildPanels.Contains(Me) Then
            ParentPanel.ChildPanels.Add(Me)
        End If
        ' Initial bind to whichever row has focus now.
        ConnectPanelDataSource(ParentPanel)
    End Sub

    Public Overrides Sub ConnectPanelDataSource(PanelGrid As ObneDor.Fw.Win.uPanelGrid)
        ' TryCast gives Nothing when no row has focus or the row is another type. Each bind helper
        ' then clears its editor.
        Dim lZariadenie As tVtzPoziarnyUzaver = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzPoziarnyUzaver)

        BindGridControl(BDateEditDatumZaradenia, "DatumZaradenia", lZariadenie)
        BindGridControl(BDateEditDatumVyroby, "DatumVyroby", lZariadenie)
        ' Lookups are bound by key. For example, a PoziarnaOdolnost with Oid 5 sets EditValue to
        ' 5, and the editor shows its row with Oid 5.
        BindGridLookupByOid(BLookUpEditXnoPoziarnaOdolnost, If(lZariadenie Is Nothing, Nothing, lZariadenie.PoziarnaOdolnost))
        BindGridLookupByOid(BLookUpEditXnoVyhotovenie, If(lZariadenie Is Nothing, Nothing, lZariadenie.Vyhotovenie))
        BindGridLookupByOid(BGridLookUpEditXnoVyrobca, If(lZariadenie Is Nothing, Nothing, lZariadenie.VyrobcaZariadeni))
        BindGridControl(BCheckEditSamozatvarac, "Samozatvarac", lZariadenie)
        BindGridControl(BCheckEditkovanie, "PanikovaKovanie", lZariadenie)
        BindGridControl(BCheckEditKoordinator, "Koordinator", lZariadenie)
        BindGridLookupByOid(BLookUpEditXnoZodpovedny, If(lZariadenie Is Nothing, Nothing, lZariadenie.Technik))
        BindGridControl(BTextPoznamkaZariadenia, "PoznamkaZariadenia", lZariadenie)
        BindGridLookupByOid(BLookUpEditXnoStav, If(lZariadenie Is Nothing, Nothing, lZariadenie.Stav))
        BindGridControl(BTextEditPopisStavu, "PopisStavu", lZariadenie)
        BindGridControl(BCheckEditVyhovujePrevadzke, "VyhovujePrevadzke", lZariadenie)
    End Sub

    ''' <summary>
    ''' Recursive. The same value turns on read-only and turns off the editing aids, and False
    ''' restores them.
    ''' </summary>
    Private Shared Sub NastavLenNaPrezeranie(controls As System.Windows.Forms.Control.ControlCollection, value As Boolean)
        For Each lControl As System.Windows.Forms.Control In controls
            Dim lBaseEdit = TryCast(lControl, DevExpress.XtraEditors.BaseEdit)
            If lBaseEdit IsNot Nothing Then
                lBaseEdit.Properties.ReadOnly = value
            End If

            Dim lBLookUpEdit = TryCast(lControl, bLookUpEditXno)
            If lBLookUpEdit IsNot Nothing Then
                lBLookUpEdit.DajLenPrezeranie = value
                lBLookUpEdit.VypniEditTlacitka = value
                lBLookUpEdit.VypniNovy = value
                lBLookUpEdit.VypniTriBodkyTlacitka = value
                lBLookUpEdit.VypniGridTlacitko = value
                ' True blocks the dropdown even on a read-only editor. False returns the setting
                ' to Default.
                lBLookUpEdit.Properties.AllowDropDownWhenReadOnly = If(value, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)
                For Each lButton As DevExpress.XtraEditors.Controls.EditorButton In lBLookUpEdit.Properties.Buttons
                    lButton.Visible = Not value
                    lButton.Enabled = Not value
                Next

                ' These flags are inverted, so clearing with Delete and opening the popup with
                ' Space work only when editing is allowed.
                lBLookUpEdit.OnDelSetNothing = Not value
                lBLookUpEdit.OnSpaceOpenPopup = Not value
            End If

            Dim lBGridLookupEdit = TryCast(lControl, bGridLookUpEditXno)
            If lBGridLookupEdit IsNot Nothing Then
                lBGridLookupEdit.DajLenPrezeranie = value
                lBGridLookupEdit.VypniEditTlacitka = value
                lBGridLookupEdit.VypniTriBodkyTlacitka = value
                lBGridLookupEdit.Properties.AllowDropDownWhenReadOnly = If(value, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)
                For Each lButton As DevExpress.XtraEditors.Controls.EditorButton In lBGridLookupEdit.Properties.Buttons
                    lButton.Visible = Not value
                    lButton.Enabled = Not value
                Next

                lBGridLookupEdit.OnDelSetNothing = Not value
            End If

            ' Recursion reaches editors nested inside layout groups and other containers.
            If lControl.HasChildren Then
                NastavLenNaPrezeranie(lControl.Controls, value)
            End If
        Next
    End Sub

    Private Shared Sub BindGridControl(editor As DevExpress.XtraEditors.BaseEdit, fieldName As String, zariadenie As tVtzPoziarnyUzaver)
        ' The same editor is rebound on every focus change. Without clearing first, the old
        ' EditValue binding would clash with the new one.
        editor.DataBindings.Clear()
        If zariadenie Is Nothing Then
            ' Resets the editor so the previous record's value does not stay on screen.
            editor.EditValue = Nothing
            Return
        End If

        ' Formatting is enabled. DataSourceUpdateMode.Never keeps the binding display-only.
        editor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", zariadenie, fieldName, True, System.Windows.Forms.DataSourceUpdateMode.Never))
    End Sub

    Private Shared Sub BindGridLookupByOid(editor As DevExpress.XtraEditors.BaseEdit, lookupValue As XPObjectObneDor)
        ' Clears like BindGridControl, but binds the lookup object's Oid rather than a named field
        ' of the record.
        editor.DataBindings.Clear()
        If lookupValue Is Nothing Then
            editor.EditValue = Nothing
            Return
        End If

        editor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", lookupValue, "Oid", True, System.Windows.Forms.DataSourceUpdateMode.Never))
    End Sub
End Class
End Namespace
