' Edits a tTovarOdberatelZlava record that ties either an organization or a partner group to
' either a card group or a catalog, together with a discount type, an amount and a price level.
' InitControls binds every editor and, when the form was opened from an organization or a card
' group, assigns that parent to the record, shows it in its lookup and disables that lookup. Two
' change handlers then keep the record consistent: changing TypZlavy clears the unused target
' lookup and swaps which one is visible, and changing TypOdberatela clears the unused customer
' reference and swaps the customer editors.
Imports DevExpress.XtraEditors.Repository
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Fenrevel
Public Class EditTovarOdberatelZlava


    Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' InitControls runs after InitializeComponent because it binds the designer-created controls
    ''' and reads EditObject, ParentObject and EditMod set up by the base constructor.
    ''' </summary>
    Sub New(EDP As EditDetailParametre)
        MyBase.New(EDP)
        InitializeComponent()
        Me.InitControls()
    End Sub

    ''' <summary>
    ''' Typed view of the base EditObject, so the object being edited must be a
    ''' tTovarOdberatelZlava.
    ''' </summary>
    Public ReadOnly Property TovarOdberatelZlava As tTovarOdberatelZlava
        Get
            Return EditObject
        End Get
    End Property

    ''' <summary>
    ''' Three cases apply: an organization parent fixes the organization, a card-group parent fixes
    ''' the group and discount type, and no parent leaves every lookup open.
    ''' </summary>
    Protected Overridable Sub InitControls()
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditTypOdberatela, GetType(eTypOdberatela), NameOf(TovarOdberatelZlava.TypOdberatela), False)
        SetSkupinaList()
        Me.BindImageComboBoxEditEnum(BImageComboBoxEditTypZlavy, GetType(eTypZlavy), NameOf(TovarOdberatelZlava.TypZlavy), False)
        Me.BindXpoTextEdit(BCalcEditZlava, NameOf(TovarOdberatelZlava.Zlava))
        If ParentObject IsNot Nothing Then
            If TypeOf (ParentObject) Is tOrganizacia Then
                ' The parent is written to the record before the lookup shows it, so the record
                ' holds the organization even though its editor is disabled at the end of this
                ' branch.
                TovarOdberatelZlava.Organizacia = ParentObject
                BSearchLookUpEditOrg.NoQuery = True
                ' Both branches end in setOrganizationList, because setSelectedOrganization only
                ' delegates to it.
                If EditMod = Fw.Win.EditMod.EditModNew Then
                    setSelectedOrganization()
                Else
                    setOrganizationList()
                End If
                BSearchLookUpEditOrg.EditValue = CType(ParentObject, tOrganizacia)
                Me.BindXpoGridLookup(BGridLookUpEditTS, "KodPopis", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKartaSkupina)), "KartaSkupina!", {NameOf(tKartaSkupina.Skupina), NameOf(tKartaSkupina.Nazov)}, 0)
                BSearchLookUpEditOrg.Enabled = False
            ElseIf TypeOf (ParentObject) Is tKartaSkupina Then
                TovarOdberatelZlava.KartaSkupina = ParentObject
                ' In new mode the group lookup offers only the parent group. When editing, it
                ' lists every card group from the server.
                If EditMod = Fw.Win.EditMod.EditModNew Then
                    setSelectedGroup()
                Else
                    Me.BindXpoGridLookup(BGridLookUpEditTS, "KodPopis", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKartaSkupina)), "KartaSkupina!", {NameOf(tKartaSkupina.Skupina), NameOf(tKartaSkupina.Nazov)}, 0)
                End If
                BGridLookUpEditTS.EditValue = CType(ParentObject, tKartaSkupina)
                setOrganizationList()
                ' With a card-group parent, both the discount type and the group are locked, so
                ' only the customer side can change.
                BImageComboBoxEditTypZlavy.Enabled = False
                BGridLookUpEditTS.Enabled = False
            End If

        Else
            setSelectedOrganization()
            setSelectedGroup()

        End If
        ' The catalog lookup shows the catalog's own card group name, so users can tell apart
        ' catalogs with similar names.
        Me.BindXpoGridLookup(BGridLookUpEditXnoKatalog, "CisloNazov", New Fw.Data.XPServerCollectionSourceSun(EditUnitOfWork, GetType(tKatalog)), "Katalog!", {NameOf(tKatalog.Cislo), NameOf(tKatalog.Nazov), "KartaSkupina.Nazov"}, 0)


        Me.BindImageComboBoxEditEnum(BEnumGridLookUpEditCH, GetType(eCenovaHladina), NameOf(TovarOdberatelZlava.CenovaHladina), False)
    End Sub

    Private Sub setSelectedOrganization()
        setOrganizationList()
    End Sub

    Private Sub SetSkupinaList()
        Dim QHSkupPart As New Fw.Data.QueryHelper(New DevExpress.Xpo.XPQuery(Of tSkupinaPartnerov)(Me.EditUnitOfWork), Nothing, "New(Oid)", "", "")
        Me.BindSearchLookUpEditLinq(BSearchLookUpEditLinqSkupina, GetType(tSkupinaPartnerov), NameOf(tSkupinaPartnerov.SkupOd), QHSkupPart, "Skupina!", {NameOf(tSkupinaPartnerov.SkupOd), NameOf(tSkupinaPartnerov.Popis)}, 500, 0)
    End Sub

    Private Sub setOrganizationList()
        Dim QHOrg As New Fw.Data.QueryHelper(New DevExpress.Xpo.XPQuery(Of tOrganizacia)(Me.EditUnitOfWork), Nothing, "New(Oid)", "", "")
        Me.BindSearchLookUpEditLinq(BSearchLookUpEditOrg, GetType(tOrganizacia), NameOf(tOrganizacia.Nazov), QHOrg, "Organizacia!", {NameOf(tOrganizacia.Nazov), NameOf(tOrganizacia.ICO)}, 500, 0)
    End Sub

    ''' <summary>
    ''' The collection contains just ParentObject, and it displays "Skupina" instead of the
    ''' "KodPopis" used by the full list.
    ''' </summary>
    Private Sub setSelectedGroup()
        Dim XPC As New Fw.Data.XPCollectionSun(Me.EditUnitOfWork, GetType(tKartaSkupina), True)
        XPC.Add(ParentObject)
        Me.BindXpoGridLookup(BGridLookUpEditTS, "Skupina", XPC, "KartaSkupina!", {NameOf(tKartaSkupina.Skupina), NameOf(tKartaSkupina.Nazov)}, 0)
    End Sub


    Private Sub BLayoutControl1_LayoutUpgrade(sender As Object, e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        Me.LayoutUpgradeReset(sender, e)
    End Sub


    Private Sub OnTypZlavyChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BImageComboBoxEditTypZlavy.EditValueChanged
        ' A DBNull selection becomes UNDEFINED. Otherwise the editor's integer is taken as the
        ' enum value.
        Dim value As eTypZlavy = If(BImageComboBoxEditTypZlavy.EditValue Is DBNull.Value, eTypZlavy.UNDEFINED, CInt(BImageComboBoxEditTypZlavy.EditValue))
        Dim IsOdberatel As Boolean = value = eTypZlavy.ODBERATEL
        ' The record is written only for a real selection that differs from its current value, so
        ' a cleared editor never overwrites TypZlavy.
        If BImageComboBoxEditTypZlavy.EditValue IsNot Nothing AndAlso BImageComboBoxEditTypZlavy.EditValue IsNot DBNull.Value Then
            If Not (TovarOdberatelZlava.TypZlavy = value) Then
                TovarOdberatelZlava.TypZlavy = value
            End If
        End If
        ' ODBERATEL keeps the card group and drops the catalog. Any other value, UNDEFINED
        ' included, keeps the catalog and clears the card group.
        If IsOdberatel Then
            BGridLookUpEditXnoKatalog.EditValue = Nothing
        Else
            BGridLookUpEditTS.EditValue = Nothing
        End If
        LayoutControlItemTS.SetVisibility(IsOdberatel)
        BLayoutControlItemKatalog.SetVisibility(Not IsOdberatel)
    End Sub

    Private Sub OnTypOdberatelaSelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BImageComboBoxEditTypOdberatela.SelectedIndexChanged
        ' Only index 1 counts as a partner group. Index 0, or -1 when nothing is selected, is
        ' treated as an organization.
        Dim isSkupina = BImageComboBoxEditTypOdberatela.SelectedIndex = 1
        If isSkupina Then
            ' Clearing the other reference leaves at most one of Organizacia and Skupina set on
            ' the record.
            TovarOdberatelZlava.Organizacia = Nothing
        Else
            TovarOdberatelZlava.Skupina = Nothing
        End If
        BLayoutControlItemSkupina.Visibility = If(isSkupina, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
        LayoutControlItemOrganizacia.Visibility = If(Not isSkupina, DevExpress.XtraLayout.Utils.LayoutVisibility.Always, DevExpress.XtraLayout.Utils.LayoutVisibility.Never)
    End Sub

End Class
End Namespace
