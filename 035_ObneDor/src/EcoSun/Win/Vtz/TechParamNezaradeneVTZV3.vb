Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Filtering
Imports DevExpress.XtraEditors
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win


Namespace EcoSun.Win.Vtz
    Public Class TechParamNezaradeneVTZV3
        Inherits bPanelData

#Region "Properties"
        Private _lenPrezeranie As Boolean

        <DefaultValue(False)>
        Public Property LenPrezeranie As Boolean
            Get
                Return _lenPrezeranie
            End Get
            Set(value As Boolean)
                _lenPrezeranie = value
                NastavLenNaPrezeranie(BLayoutControlTechParamNezaradeneVTZ.Controls, value)
                Me.UPanelGridTechnickeParametre1.jePrezeraciMod = value
                Me.UPanelGridTechnickeParametre1.ZakazEdit = value
            End Set
        End Property
#End Region


#Region "init"
        Public Sub New()
            InitializeComponent()
        End Sub

        Public Sub InitAsGridChild(ByVal lParentPanel As uPanelGrid, ByVal lAplikaciaWin As ObneDor.Fw.Win.AplikaciaWin)
            LenPrezeranie = True

            Dim uow As UnitOfWorkEcoSun = lParentPanel.Uow

            With SubFormPodrobnosti1
                ' The criteria limit the lookup lists to kinds that belong to unclassified
                ' equipment.
                SpolFun.BindXpoLookup(.BLookUpEditXnoDruhMerania, "Nazov", New XPCollectionSun(uow, GetType(tDruhMerania), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nezaradené)), "DruhMerania!", New String() {"Nazov"}, Nothing, 0)
                SpolFun.BindXpoLookup(.BLookUpEditXnoTechnickeParametre, "Nazov", New XPCollectionSun(uow, GetType(tDruhTechnickehoParametra), CriteriaOperator.Parse("DruhVtz = ?", EnumDruhVTZ.Nezaradené)), "DruhTechnickehoParametra!", New String() {"Nazov"}, Nothing, 0)
                SpolFun.BindXpoLookup(.BLookUpEditXnoDruhZariadenia, "Popis", New XPCollectionSun(uow, GetType(tDruhZariadeniaNezaradene)), "DruhZariadeniaNezaradene!", New String() {"Popis"}, Nothing, 0)
                ' These must stay "Oid" to match the values BindGridLookupByOid supplies.
                CType(.BLookUpEditXnoDruhMerania.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"
                CType(.BLookUpEditXnoTechnickeParametre.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"
                CType(.BLookUpEditXnoDruhZariadenia.Properties, DevExpress.XtraEditors.Repository.RepositoryItemLookUpEditBase).ValueMember = "Oid"
            End With


            UPanelGridTechnickeParametre1.InitAsChildPanel(lParentPanel, "TechnickeParametre", Nothing, lAplikaciaWin, False, False)
            ' These are assigned after InitAsChildPanel so they are the last values the grid
            ' receives.
            Me.UPanelGridTechnickeParametre1.jePrezeraciMod = True
            Me.UPanelGridTechnickeParametre1.ZakazEdit = True

            Me.ParentPanel = lParentPanel
            ' The check keeps the panel from being registered twice if this method runs again.
            If Not Me.ParentPanel.ChildPanels.Contains(Me) Then
                Me.ParentPanel.ChildPanels.Add(Me)
            End If
            Me.ConnectPanelDataSource(Me.ParentPanel)
        End Sub

        Public Overrides Sub ConnectPanelDataSource(ByVal PanelGrid As ObneDor.Fw.Win.uPanelGrid)
            ' With no focused row, or a row of another type, this is Nothing and every editor is
            ' cleared.
            Dim zariadenieNezaradene = TryCast(PanelGrid.Data.GetFocusedDataObject(PanelGrid.GridView), tVtzZariadenieNezaradene)

            With SubFormPodrobnosti1
                BindGridControl(.BTextEditTypoveOznacenie, "TypoveOznacenie", zariadenieNezaradene)
                BindGridControl(.BTextEditPopisZariadenia, "Popis", zariadenieNezaradene)
                BindGridLookupByOid(.BLookUpEditXnoDruhMerania, zariadenieNezaradene?.DruhMerania)
                BindGridLookupByOid(.BLookUpEditXnoTechnickeParametre, zariadenieNezaradene?.DruhTechnickehoParametra)
                BindGridLookupByOid(.BLookUpEditXnoDruhZariadenia, zariadenieNezaradene?.DruhZariadeniaNezaradene)
                BindGridControl(.BTextEditOsvedcenie, "Osvedcenie", zariadenieNezaradene)
                BindGridControl(Me.SubFormCena1.BCalcEditCena, "Cena", zariadenieNezaradene)
                BindGridControl(Me.SubFormCena1.BCalcEditCelkovaCena, "CelkovaCena", zariadenieNezaradene)
                BindGridControl(Me.SubFormCena1.BCheckEditNezobrazovatCenu, "NezobrazovatCenu", zariadenieNezaradene)
            End With
        End Sub

#End Region


#Region "prezeranie"
        Private Shared Sub NastavLenNaPrezeranie(controls As Control.ControlCollection, value As Boolean)
            For Each control As Control In controls
                ' Grid panels are skipped because their read-only state comes from jePrezeraciMod
                ' and ZakazEdit, set in the LenPrezeranie setter, so this loop never descends into
                ' a grid's own controls.
                If TypeOf control Is uPanelGrid Then Continue For
                Dim baseEdit As BaseEdit = TryCast(control, BaseEdit)

                If baseEdit IsNot Nothing Then
                    baseEdit.Properties.ReadOnly = value
                End If

                Dim lookUpEdtor = TryCast(control, bLookUpEditXno)
                If lookUpEdtor IsNot Nothing Then
                    lookUpEdtor.DajLenPrezeranie = value
                    lookUpEdtor.VypniEditTlacitka = value
                    lookUpEdtor.VypniNovy = value
                    lookUpEdtor.VypniTriBodkyTlacitka = value
                    lookUpEdtor.VypniGridTlacitko = value
                    ' The drop-down would otherwise still open on a read-only editor. Default
                    ' restores normal behaviour when editing is allowed again.
                    lookUpEdtor.Properties.AllowDropDownWhenReadOnly = If(value, DevExpress.Utils.DefaultBoolean.False, DevExpress.Utils.DefaultBoolean.Default)
                    For Each bt As DevExpress.XtraEditors.Controls.EditorButton In lookUpEdtor.Properties.Buttons
                        bt.Visible = Not value
                        bt.Enabled = Not value
                    Next

                    lookUpEdtor.OnDelSetNothing = Not value
                    lookUpEdtor.OnSpaceOpenPopup = Not value

                End If
                ' Recursion reaches editors nested inside the sub-forms, which are children of the
                ' layout control rather than direct children.
                If control.HasChildren Then NastavLenNaPrezeranie(control.Controls, value)
            Next

        End Sub
#End Region

#Region "help"
        Private Shared Sub BindGridControl(ByVal editor As BaseEdit, ByVal fieldName As String, zariadenie As tVtzZariadenieNezaradene)
            ' Clearing first matters because this runs again for each newly bound item, and
            ' Windows Forms rejects a second binding to EditValue.
            editor.DataBindings.Clear()
            ' With no object, the editor is blanked so the previous item's value does not stay
            ' visible.
            If zariadenie Is Nothing Then
                editor.EditValue = Nothing
            Else
                ' Never keeps the displayed object unchanged even if the editor's value changes.
                editor.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", zariadenie, fieldName, True, System.Windows.Forms.DataSourceUpdateMode.Never))
            End If
        End Sub

        Private Shared Sub BindGridLookupByOid(editor As bLookUpEditXno, lookupValue As XPObjectObneDor)
            editor.DataBindings.Clear()
            If lookupValue Is Nothing Then
                editor.EditValue = Nothing
            Else
                ' The binding uses the lookup object's Oid because the ValueMember of these
                ' lookups is set to "Oid" in InitAsGridChild.
                editor.DataBindings.Add(New Binding("EditValue", lookupValue, "Oid", True, DataSourceUpdateMode.Never))
            End If
        End Sub


#End Region

    End Class
End Namespace
