' Provides an edit form for a defect-type record (tDruhNedostatku) whose fields are bound through
' XPO to the form's edit unit of work. The constructor binds the common fields. On Load, the type
' of the opening grid panel selects either the UTZ layout or the VTZ layout. In the VTZ layout, a
' fixed category filter on the parent grid can preselect and lock the inspection-report category.
' Picking a VTZ kind then narrows the category lookup through the shared filter routine. Option
' Compare Text makes string "=" comparisons here case-insensitive.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class EditCisDruhNedostatkuV3
#Region " Standard procedures for all EditForms "
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Bindings are skipped in design mode, but the cast of EditObject into oPomocnyObjekt runs in
    ''' both cases.
    ''' </summary>
    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' Tento hovor je vyžadován Windows Form Designer.
        InitializeComponent()

        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
        oPomocnyObjekt = CType(EditObject, tDruhNedostatku)
    End Sub
#End Region
    Private Sub InitProperties()
        BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName, New XPCollectionSun(Of tCisKategoriaReviznejSpravy)(EditUnitOfWork), String.Concat(tDruhNedostatku.Fields.KategReviznejSpravy.PropertyName, "!"), tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)
        BEnumGridLookUpEditZavaznostNedostatku.SetParams(Me, tDruhNedostatku.Fields.ZavaznostNedostatku.PropertyName, GetType(enumZavaznostNedostatku))
        BindXpoTextEdit(BTextEditKodNedostatku, tDruhNedostatku.Fields.KodNedostatku.PropertyName)
        BindXpoTextEdit(BMemoEditPopisNedostatku, tDruhNedostatku.Fields.PopisNedostatku.PropertyName)
        BindXpoTextEdit(BMemoEditNavrhNapravnehoOpatrenia, tDruhNedostatku.Fields.NapravneOpatrenie.PropertyName)
        BindXpoTextEdit(BMemoEditRozpor, tDruhNedostatku.Fields.Rozpor.PropertyName)
        BindXpoTextEdit(BTextEditDniNaOdstranenie, tDruhNedostatku.Fields.DniNaOdstranenie.PropertyName)
    End Sub

    ''' <summary>
    ''' This overwrites any stored TypTerminuOdstranenia with DniNaOdstranenie on every call, which
    ''' matches the days field bound in InitProperties.
    ''' </summary>
    Public Sub LoadInitControls()
        CType(EditObject, tDruhNedostatku).TypTerminuOdstranenia = enumTypTerminuOdstranenia.DniNaOdstranenie
        ' This is an exact type match, so a subclass of uPanelGridDruhNedostatkuUTZ takes the VTZ
        ' branch. ParentPanel must be set before Load, because GetType is called on it.
        If ParentPanel.GetType Is GetType(uPanelGridDruhNedostatkuUTZ) Then
            LayoutControlItemKategRS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemDruhZariadeniaVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            LayoutControlItemDruhZariadeniaUTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
        Else
            LayoutControlItemKategRS.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItemDruhZariadeniaVTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            LayoutControlItemDruhZariadeniaUTZ.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If

    End Sub

    Private Sub InitVTZ()
        BImageComboBoxEditDruhZariadeniaVTZ.SetParams(Me, tDruhNedostatku.Fields.DruhVtz.PropertyName, GetType(EnumDruhVTZ))
        ' dvtz keeps VSETKY throughout this method, so the rebinding below always takes the
        ' unfiltered branch.
        Dim kriSource As tCisKategoriaReviznejSpravy = Nothing, dvtz As EnumDruhVTZ = EnumDruhVTZ.VSETKY
        If Not IsNothing(ParentPanel) Then
            If Not IsNothing(ParentPanel.DataSource) Then
                ' Only a server collection source that carries FixedFilterCriteria can preselect a
                ' category. Any other data source leaves the lookup's enabled state unchanged.
                If TypeOf ParentPanel.DataSource Is XPServerCollectionSource AndAlso Not IsNothing(CType(ParentPanel.DataSource, XPServerCollectionSource).FixedFilterCriteria) Then
                    Dim cop = CType(ParentPanel.DataSource, XPServerCollectionSource).FixedFilterCriteria
                    ' Only a top-level group such as A AND B is inspected. A filter that is a
                    ' single BinaryOperator yields no category, so the lookup stays editable.
                    If TypeOf (cop) Is GroupOperator Then
                        Dim FilterOperandy As CriteriaOperatorCollection = CType(cop, GroupOperator).Operands
                        For Each ope In FilterOperandy
                            ' The left operand is matched by its text, case-insensitively. The
                            ' right operand must be an OperandValue that holds a Guid, or the
                            ' casts below throw.
                            If (GetType(BinaryOperator) Is ope.GetType) AndAlso DirectCast(ope, BinaryOperator).LeftOperand.ToString = "[KategReviznejSpravy.Oid]" Then
                                ' The category is loaded by Oid in the edit object's own session.
                                ' If several operands match, the last one found wins.
                                Dim tk As XPCollectionSun(Of tCisKategoriaReviznejSpravy) = New XPCollectionSun(Of tCisKategoriaReviznejSpravy)(CType(EditObject, tDruhNedostatku).Session, CriteriaOperator.Parse("Oid=?", New Object() {CType(DirectCast(DirectCast(ope, BinaryOperator).RightOperand, OperandValue).Value, Guid)}))
                                If Not IsNothing(tk) AndAlso tk.Count > 0 Then
                                    kriSource = tk.Object(0)
                                End If
                            End If
                        Next
                    End If
                    ' A category taken from the grid filter is written into the record and locked.
                    ' For example, a grid fixed to one category creates defects only in that
                    ' category.
                    If Not IsNothing(kriSource) Then
                        CType(EditObject, tDruhNedostatku).KategReviznejSpravy = kriSource
                        BLookUpEditXnoKategoriaReviznejSpravy.Enabled = False
                    Else
                        BLookUpEditXnoKategoriaReviznejSpravy.Enabled = True
                    End If
                End If
            End If
        End If
        ' Clearing the bindings and columns first stops the binding from InitProperties from being
        ' added a second time.
        BLookUpEditXnoKategoriaReviznejSpravy.DataBindings.Clear()
        BLookUpEditXnoKategoriaReviznejSpravy.Properties.Columns.Clear()

        If dvtz = EnumDruhVTZ.VSETKY Then
            BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName, New XPCollectionSun(Of tCisKategoriaReviznejSpravy)(EditUnitOfWork), String.Concat(tDruhNedostatku.Fields.KategReviznejSpravy.PropertyName, "!"), tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)
        Else
            BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName, New XPCollectionSun(Of tCisKategoriaReviznejSpravy)(EditUnitOfWork, CriteriaOperator.Parse("DruhVtz=?", dvtz)), String.Concat(tDruhNedostatku.Fields.KategReviznejSpravy.PropertyName, "!"), tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)
        End If
    End Sub

    Private Sub InitUTZ()
        BImageComboBoxEditDruhZariadeniaUTZ.SetParams(Me, tDruhNedostatku.Fields.DruhUtz.PropertyName, GetType(EnumDruhUTZ))
    End Sub

    ''' <summary>
    ''' LoadInitControls runs first so that visibility and the deadline type are set before the
    ''' layout-specific bindings.
    ''' </summary>
    Private Sub EditCisDruhNedostatku_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadInitControls()
        If ParentPanel.GetType Is GetType(uPanelGridDruhNedostatkuUTZ) Then
            InitUTZ()
        Else
            InitVTZ()
        End If
    End Sub

    ''' <summary>
    ''' A kind with a value other than VSETKY filters the list by that kind's name. A value of
    ''' VSETKY leaves the current criteria unchanged. No value removes the filter. A lookup without
    ''' a data source is left alone.
    ''' </summary>
    Public Shared Sub NastavFilterPodlaDruhuVtz(LookUp As bLookUpEditXno, LookUpDruhVtz As bImageComboBoxEdit)
        If IsNothing(LookUp.Properties.DataSource) Then Return
        If DataSpolFun.MaHodnotu(LookUpDruhVtz.EditValue) Then
            Dim druhvtz As EnumDruhVTZ = CInt(LookUpDruhVtz.EditValue)
            If druhvtz <> EnumDruhVTZ.VSETKY Then
                CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = CriteriaOperator.Parse("DruhVtz = ?", druhvtz.ToString)
                ' This is a late-bound read of DruhVtz on the selected object. A selection from
                ' another kind is cleared, so the value stays within the filtered list.
                If DataSpolFun.MaHodnotu(LookUp.EditValue) AndAlso LookUp.EditValue.DruhVtz <> druhvtz Then
                    LookUp.EditValue = Nothing
                End If
            End If
        Else
            CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Only the VTZ combo drives this filter; the UTZ combo has no handler here.
    ''' </summary>
    Private Sub BEnumGridLookUpEditDruhZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditDruhZariadeniaVTZ.EditValueChanged
        NastavFilterPodlaDruhuVtz(BLookUpEditXnoKategoriaReviznejSpravy, BImageComboBoxEditDruhZariadeniaVTZ)
    End Sub

    ''' <summary>
    ''' Layout upgrades are delegated to LayoutUpgradeReset.
    ''' </summary>
    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub
End Class
