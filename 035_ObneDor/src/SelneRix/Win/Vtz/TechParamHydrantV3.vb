' Shows the technical parameters of the hydrant row that has focus in a parent grid panel, in
' view-only form. InitAsGridChild locks the editors and fills the two lookups from the parent's
' unit of work, with Oid as their value member. It then registers this panel as a child of the
' parent and binds every editor to the focused object through ConnectPanelDataSource. Every
' binding is one-way with DataSourceUpdateMode.Never, so values show but never write back. Each
' rebind clears the old bindings first.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Namespace SelneRix.Win.Vtz
Public Class TechParamHydrantV3

   <DefaultValue(False)>
   Public Property LenPrezeranie As Boolean
      Get
         Return _lenPrezeranie
      End Get
      Set(value As Boolean)
         _lenPrezeranie = value
         ' Applies the flag at once to every editor nested anywhere under the layout control, not
         ' only its direct children.
         NastavLenNaPrezeranie(BLayoutControlTechParamElektrickeVTZ.Controls, value)
      End Set
   End Property

   Dim _lenPrezeranie As Boolean

   Public Sub New()

      ' This call is required by the designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.

   End Sub

   Public Sub InitAsGridChild(lParentPanel As uPanelGrid)

      ' View-only mode is set first, so the editors are already locked before the lookups get data
      ' and the bindings are made.
      Me.LenPrezeranie = True

      ' DirectCast throws InvalidCastException if the parent's unit of work is some other type.
      Dim uow = DirectCast(lParentPanel.Uow, UnitOfWorkSelneRix)

      'nastavím XNO lookupy
      SpolFun.BindXpoLookup(
         BLookUpEditXnoZodpovedny,
         "LoginMeno",
         New XPCollectionSun(uow, GetType(tUzivatel)),
         "Technik!",
         {"LoginMeno", "Priezvisko", "Meno"})

      SpolFun.BindXpoLookup(
         BLookUpEditXnoStav,
         "Nazov",
         New XPCollectionSun(uow, GetType(tStavZariadenia)),
         "Stav!",
         {"Nazov"})

      'ValueMember na Oid lebo použijú tento lookup pre update príslusného objektu a cez EditValueObject zadajú hodnotu.
      CType(BLookUpEditXnoZodpovedny.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"
      CType(BLookUpEditXnoStav.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"

      ParentPanel = lParentPanel

      ' The Contains check stops a duplicate entry when InitAsGridChild runs more than once with
      ' the same parent.
      If ParentPanel.ChildPanels.Contains(Me) = False Then
         ParentPanel.ChildPanels.Add(Me)
      End If

      ' Binds straight away to the row that has focus now.
      ConnectPanelDataSource(ParentPanel)
   End Sub

   Public Overrides Sub ConnectPanelDataSource(PanelGrid As uPanelGrid)

      'prednastavujem hodnoty do elementov na panely
      Dim zariadenie = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzZariadenieHydrant)

      ' TryCast gives Nothing when no row has focus or the focused object is not a hydrant, and
      ' every editor is then cleared instead of bound.
      BindGridControl(BTextEditPoznamka, NameOf(tVtzZariadenie.PoznamkaZariadenia), zariadenie)
      BindGridControl(BDateEditDátumZaradenia, NameOf(tVtzZariadenie.DatumZaradenia), zariadenie)
      BindGridControl(BDateEditDatumVyroby, NameOf(tVtzZariadenie.DatumVyroby), zariadenie)
      BindGridControl(BTextEditVyrobca, NameOf(tVtzZariadenie.Vyrobca), zariadenie)

      ' The ?. operator passes Nothing when there is no hydrant, and a hydrant without a Technik
      ' or Stav gives Nothing too; either way the lookup is cleared.
      BindGridLookupByOid(BLookUpEditXnoZodpovedny, zariadenie?.Technik)
      BindGridLookupByOid(BLookUpEditXnoStav, zariadenie?.Stav)

      BindGridControl(BTextEditPopis, NameOf(tVtzZariadenieHydrant.PopisStavu), zariadenie)
      BindGridControl(BCheckEditSchopnost, NameOf(tVtzZariadenieHydrant.VyhovujePrevadzke), zariadenie)
      BindGridControl(BTextEditHadicaTyp, NameOf(tVtzZariadenieHydrant.HadicaTyp), zariadenie)
      BindGridControl(BTextEditHadicaRokVyroby, NameOf(tVtzZariadenieHydrant.HadicaRokVyroby), zariadenie)
      BindGridControl(BTextEditHadicaDlzka, NameOf(tVtzZariadenieHydrant.HadicaDlzka), zariadenie)


   End Sub


   ''' <summary>
   ''' Walks the control tree depth first, so editors inside layout groups and other containers get
   ''' the same setting.
   ''' </summary>
   Private Shared Sub NastavLenNaPrezeranie(controls As Control.ControlCollection, value As Boolean)

      For Each control As Control In controls

         ' pre DevExpress editory
         If TypeOf control Is BaseEdit Then
            DirectCast(control, BaseEdit).Properties.ReadOnly = value
         End If

         If TypeOf control Is bLookUpEditXno Then
            'neviem nastavit len na čítanie, takže nastavím len že človek tam nemôže items na zadávanie vkladať

            Dim lookupsxno As bLookUpEditXno
            lookupsxno = DirectCast(control, bLookUpEditXno)
            lookupsxno.DajLenPrezeranie = value
            lookupsxno.VypniEditTlacitka = value
            lookupsxno.VypniNovy = value
            lookupsxno.VypniTriBodkyTlacitka = value
            lookupsxno.VypniGridTlacitko = value
            ' In view-only mode the drop-down cannot open; otherwise the editor's default
            ' behaviour comes back.
            lookupsxno.Properties.AllowDropDownWhenReadOnly = If(value, DefaultBoolean.False, DefaultBoolean.Default)
            For Each button As EditorButton In lookupsxno.Properties.Buttons
               button.Visible = Not value
               button.Enabled = Not value
            Next

            ' Turns off the Delete key clearing the value and Space opening the popup while
            ' view-only is on.
            lookupsxno.OnDelSetNothing = Not value
            lookupsxno.OnSpaceOpenPopup = Not value

         End If

         ' rekurzia
         If control.HasChildren Then
            NastavLenNaPrezeranie(control.Controls, value)
         End If

      Next

   End Sub

   Private Shared Sub BindGridControl(editor As BaseEdit, fieldName As String, zariadenie As tVtzZariadenieHydrant)

      ' Clearing first avoids adding a second EditValue binding when the panel moves to another
      ' row, which WinForms rejects with an ArgumentException.
      editor.DataBindings.Clear()

      If zariadenie Is Nothing Then
         editor.EditValue = Nothing
      Else
         ' Formatting is on so dates and numbers convert for display, and Never keeps edits out of
         ' the object.
         editor.DataBindings.Add(New Binding("EditValue", zariadenie, fieldName, True, DataSourceUpdateMode.Never))
      End If

   End Sub


   Private Shared Sub BindGridLookupByOid(editor As bLookUpEditXno, lookupValue As XPObjectObneDor)

      ' The same clearing rule holds here, so moving to another row does not stack bindings.
      editor.DataBindings.Clear()

      If lookupValue Is Nothing Then
         editor.EditValue = Nothing
      Else
         ' Binds to the referenced object's Oid so it matches ValueMember "Oid". The member name
         ' comes from tUzivatel but is used for any XPObjectObneDor, tStavZariadenia included.
         editor.DataBindings.Add(New Binding("EditValue", lookupValue, NameOf(tUzivatel.Oid), True, DataSourceUpdateMode.Never))
      End If

   End Sub

End Class
End Namespace
