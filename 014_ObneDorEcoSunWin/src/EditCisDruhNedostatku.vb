' Provides the edit form for one defect-type record (tDruhNedostatku), binding its category,
' standard, article, severity, code, description, removal-deadline type and day count to editors.
' The constructor casts the edited object and binds the editors, then Load sets insert defaults
' and picks the UTZ or VTZ layout by the exact type of the parent panel. In VTZ mode the category
' may be fixed from the parent grid's filter and then re-bound. Editor change handlers keep
' dependent lookups filtered. Option Compare Text makes every "=" string comparison here
' case-insensitive, including the filter-operand match in InitVTZ.
Option Compare Text

Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Layout
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Base.LokalizaciaTerminov
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Partial Public Class EditCisDruhNedostatku
    Inherits _frmEditDetail

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        ' Binding is skipped at design time, so the designer never builds collections over
        ' EditUnitOfWork; the cast below still runs.
        If Systemove.IsDesignMode = False Then InitProperties()
        ' CType throws InvalidCastException if the edited object is not a tDruhNedostatku.
        oPomocnyObjekt = CType(EditObject, tDruhNedostatku)
    End Sub

    Private Sub InitProperties()
        ' The trailing "!" is XPO's binding syntax for the referenced object itself rather than
        ' its key, so the lookup's value is the tCisKategoriaReviznejSpravy instance; InitVTZ
        ' later clears and repeats this binding.
        BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy)),
                      tDruhNedostatku.Fields.KategReviznejSpravy.PropertyName & "!",
                      tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)

        BindXpoLookup(BLookUpEditXnoNormaCYREZA, tNormaCYREZA.Fields.Oznacenie.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tNormaCYREZA)),
                      tDruhNedostatku.Fields.NormaCYREZA.PropertyName & "!",
                      tNormaCYREZA.Fields.Oznacenie.PropertyName, tNormaCYREZA.Fields.Nazov.PropertyName)

        BindXpoLookup(BLookUpEditXnoClanokCYREZA, tClanokCYREZA.Fields.Oznacenie.PropertyName,
                      New XPCollectionSun(EditUnitOfWork, GetType(tClanokCYREZA)),
                      tDruhNedostatku.Fields.ClanokCYREZA.PropertyName & "!",
                      tClanokCYREZA.Fields.Oznacenie.PropertyName)

        BEnumGridLookUpEditZavaznostNedostatku.SetParams(Me, tDruhNedostatku.Fields.ZavaznostNedostatku.PropertyName,
                                                         GetType(enumZavaznostNedostatku), False)


        BindXpoTextEdit(BTextEditKodNedostatku, tDruhNedostatku.Fields.KodNedostatku.PropertyName)
        BindXpoTextEdit(BMemoEditPopisNedostatku, tDruhNedostatku.Fields.PopisNedostatku.PropertyName)


        ' SelectedIndex is bound directly, so the stored deadline type is the item's position,
        ' e.g. the third item saves 2; the last argument turns formatting on for the conversion.
        BRadioGroupTerminOdstranenia.DataBindings.Add(
            New Binding("SelectedIndex", EditCollection,
                        tDruhNedostatku.Fields.TypTerminuOdstranenia.PropertyName, True))


        BindXpoTextEdit(BTextEditDniNaOdstranenie, tDruhNedostatku.Fields.DniNaOdstranenie.PropertyName)
    End Sub

    Public Sub LoadInitControls()
        ' Defaults apply only to new records whose deadline type is still empty; setting
        ' SelectedIndex to 2 raises SelectedIndexChanged, which enables the day-count editor.
        If EditMod = EditMod.Insert Then
            If BRadioGroupTerminOdstranenia.EditValue Is Nothing Then
                BRadioGroupTerminOdstranenia.EditValue = 2
                BRadioGroupTerminOdstranenia.SelectedIndex = 2
            End If
        End If


        ' Exact type equality: a subclass of uPanelGridDruhNedostatkuUTZ takes the VTZ branch. UTZ
        ' shows only the UTZ device kind; VTZ shows the category and the VTZ device kind.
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

    Private Sub BRadioGroupTerminOdstranenia_EditValueChanged(sender As Object, e As System.EventArgs) Handles BRadioGroupTerminOdstranenia.SelectedIndexChanged
        ' Only deadline type 2 takes a day count; every other choice disables the editor without
        ' clearing its bound value.
        If BRadioGroupTerminOdstranenia.SelectedIndex = 2 Then
            BTextEditDniNaOdstranenie.Enabled = True
        Else
            BTextEditDniNaOdstranenie.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' Runs on Load after the constructor bindings, so it can override the category from the parent
    ''' grid's fixed filter.
    ''' </summary>
    Private Sub InitVTZ()
        BImageComboBoxEditDruhZariadeniaVTZ.SetParams(Me, tDruhNedostatku.Fields.DruhVtz.PropertyName, GetType(EnumDruhVTZ), False)
        ' BUDE RIADIT MASTER ENTITA
        Dim MasterEntita As tCisKategoriaReviznejSpravy = Nothing
        Dim MasterEntitaDruhVTZ As EnumDruhVTZ = Nothing
        If ParentPanel IsNot Nothing Then
            If ParentPanel.DataSource IsNot Nothing Then

                ' Only a server-mode source with a GroupOperator filter is scanned, and only its
                ' top-level operands; a lone BinaryOperator filter is not. For example
                ' "[KategReviznejSpravy.Oid] = <guid> And ..." yields that category.
                If TypeOf ParentPanel.DataSource Is XPServerCollectionSource = True Then
                    If IsNothing(DirectCast(ParentPanel.DataSource, XPServerCollectionSource).FixedFilterCriteria) = False Then
                        If TypeOf DirectCast(ParentPanel.DataSource, XPServerCollectionSource).FixedFilterCriteria Is GroupOperator Then
                            Dim CriteriaOperatorCollectionFilter As DevExpress.Data.Filtering.CriteriaOperatorCollection
                            CriteriaOperatorCollectionFilter = CType(DirectCast(ParentPanel.DataSource, XPServerCollectionSource).FixedFilterCriteria, GroupOperator).Operands
                            For Each item In CriteriaOperatorCollectionFilter
                                If item.GetType Is GetType(BinaryOperator) Then
                                    ' The operand is matched by its text form; the right operand
                                    ' must be an OperandValue holding a Guid or the casts throw.
                                    If DirectCast(item, BinaryOperator).LeftOperand.ToString = "[KategReviznejSpravy.Oid]" Then
                                        Dim KolekciaKategorii As XPCollectionSun(Of tCisKategoriaReviznejSpravy) = New XPCollectionSun(Of tCisKategoriaReviznejSpravy) _
                                            (EditObject.Session, CriteriaOperator.Parse("Oid=?", CType(CType(CType(item, BinaryOperator).RightOperand, OperandValue).Value, Guid)))
                                        If KolekciaKategorii IsNot Nothing Then
                                            ' If several operands match, the last one found wins.
                                            If KolekciaKategorii.Count > 0 Then MasterEntita = KolekciaKategorii.Object(0)
                                        End If
                                    End If
                                End If
                            Next
                        End If
                        ' A found category is written into the record and locked; otherwise the
                        ' lookup stays editable. Neither runs when the source has no fixed filter.
                        If MasterEntita IsNot Nothing Then
                            DirectCast(EditObject, tDruhNedostatku).KategReviznejSpravy = MasterEntita
                            BLookUpEditXnoKategoriaReviznejSpravy.Enabled = False
                        Else
                            BLookUpEditXnoKategoriaReviznejSpravy.Enabled = True
                        End If
                    End If
                End If
            End If
        End If


        ' The lookup was already bound in InitProperties; clearing bindings first avoids Windows
        ' Forms' ArgumentException for a second binding on the same property, and clearing columns
        ' stops them from being added twice.
        BLookUpEditXnoKategoriaReviznejSpravy.DataBindings.Clear()
        BLookUpEditXnoKategoriaReviznejSpravy.Properties.Columns.Clear()
        If MasterEntitaDruhVTZ = Nothing Then
            BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                       New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy)),
                       tDruhNedostatku.Fields.KategReviznejSpravy.PropertyName & "!",
                       tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)
        Else
            BindXpoLookup(BLookUpEditXnoKategoriaReviznejSpravy, tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName,
                       New XPCollectionSun(EditUnitOfWork, GetType(tCisKategoriaReviznejSpravy),
                       CriteriaOperator.Parse("DruhVtz=?", MasterEntitaDruhVTZ)),
                       tDruhNedostatku.Fields.KategReviznejSpravy.PropertyName & "!",
                       tCisKategoriaReviznejSpravy.Fields.Nazov.PropertyName)
        End If
    End Sub


    Private Sub InitUTZ()
        BImageComboBoxEditDruhZariadeniaUTZ.SetParams(Me, tDruhNedostatku.Fields.DruhUtz.PropertyName, GetType(EnumDruhUTZ), False)
    End Sub

    Private Sub EditCisDruhNedostatku_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        LoadInitControls()
        If ParentPanel.GetType Is GetType(uPanelGridDruhNedostatkuUTZ) Then
            InitUTZ()
        Else
            InitVTZ()
        End If
    End Sub

    ''' <summary>
    ''' Shared so any form can filter a category lookup by a VTZ device-kind editor.
    ''' </summary>
    Public Shared Sub NastavFilterPodlaDruhuVtz(LookUp As bLookUpEditXno, LookUpDruhVtz As bImageComboBoxEdit)
        ' With no data source there is no collection whose criteria could change.
        If IsNothing(LookUp.Properties.DataSource) Then
            Exit Sub
        End If
        If DataSpolFun.MaHodnotu(LookUpDruhVtz.EditValue) Then
            Dim DruhVtz As EnumDruhVTZ = CType(LookUpDruhVtz.EditValue, EnumDruhVTZ)
            ' Kind 0 changes nothing: the previous criteria and selection stay.
            If DruhVtz <> 0 Then
                ' The criteria compare against the enum's name from ToString, not its number.
                CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria =
                    CriteriaOperator.Parse("DruhVtz = ?", DruhVtz.ToString)
                ' EditValue is accessed late-bound; a selected category of another kind is cleared
                ' so it cannot stay outside the new filter.
                If DataSpolFun.MaHodnotu(LookUp.EditValue) AndAlso
                    LookUp.EditValue.DruhVtz <> DruhVtz Then
                    LookUp.EditValue = Nothing
                End If
            End If
        Else
            ' An empty kind removes the filter, so every category is offered again.
            CType(LookUp.Properties.DataSource, XPCollectionSun).Criteria = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Re-filters the category lookup whenever the VTZ device kind changes.
    ''' </summary>
    Private Sub BEnumGridLookUpEditDruhZariadenia_EditValueChanged(sender As Object, e As EventArgs) Handles BImageComboBoxEditDruhZariadeniaVTZ.EditValueChanged
        NastavFilterPodlaDruhuVtz(BLookUpEditXnoKategoriaReviznejSpravy, BImageComboBoxEditDruhZariadeniaVTZ)
    End Sub
    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

    Private Sub BLookUpEditXnoNormaCYREZA_EditValueChanged(sender As Object, e As EventArgs) Handles BLookUpEditXnoNormaCYREZA.EditValueChanged
        Dim FilterValue As String = String.Empty
        Dim FilterCriteriaStr As String = String.Empty
        Dim NormaCYREZA As tNormaCYREZA = Nothing
        Dim FilterCriteria As CriteriaOperator = Nothing

        ' FilterValue holds the standard Oid of the currently chosen article, so the shared helper
        ' can compare it with the newly chosen standard.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoClanokCYREZA.EditValue) Then
            NormaCYREZA = CType(BLookUpEditXnoClanokCYREZA.EditValue, tClanokCYREZA).NormaCYREZA
            If NormaCYREZA IsNot Nothing Then FilterValue = NormaCYREZA.Oid.ToString
        End If

        ' With no standard chosen, FilterCriteria stays Nothing and FilterCriteriaStr stays empty
        ' when passed on.
        If DataSpolFun.MaHodnotu(BLookUpEditXnoNormaCYREZA.EditValue) Then
            NormaCYREZA = CType(BLookUpEditXnoNormaCYREZA.EditValue, tNormaCYREZA)
            If NormaCYREZA IsNot Nothing Then
                FilterCriteria = CriteriaOperator.Parse("NormaCYREZA.Oid=?", NormaCYREZA.Oid)
                FilterCriteriaStr = NormaCYREZA.Oid.ToString
            End If
        End If

        Call SpolFunES.NastavFilterPodlaLookUp(BLookUpEditXnoClanokCYREZA, BLookUpEditXnoNormaCYREZA, FilterCriteria,
                                                  FilterValue, FilterCriteriaStr)
    End Sub
End Class
