' Editing form for one tWfsOsobaOrganizacia record. The parameterized constructor runs
' InitProperties outside design mode, which fills the organization text, binds the Post and Osoba
' lookups and the Neplatny check box. The Osoba lookup takes its query from GetGetQuery, which
' reads the record's Organizacia, so that organization must be set first.
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils.Menu
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win.SpolFun

Public Class EditWfsOsobaOrganizacia

    Public ReadOnly Property WfsOsobaOrganizacia As tWfsOsobaOrganizacia
        Get
            Return EditObject
        End Get
    End Property


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal EDP As EditDetailParametre)
        MyBase.New(EDP)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Not Systemove.IsDesignMode Then
            InitProperties()
        End If
        oPomocnyObjekt = CType(EditObject, tWfsOsobaOrganizacia)
    End Sub

    Private Sub InitProperties()

        ' A new record takes its organization from the parent object before anything below
        ' dereferences Organizacia.
        If EditMod = ObneDor.Fw.Win.EditMod.[New] Then
            WfsOsobaOrganizacia.Organizacia = ParentObject
        End If

        BTextEditOrganizacia.EditValue = WfsOsobaOrganizacia.Organizacia.NazovSidlo


        BindSearchLookUpEditLinq(BSearchLookUpEditLinqPost, "Nazov", GetQuery(Of tWfsPost)(), "Post!", {"Nazov"}, 750, 0)
        BindSearchLookUpEditLinq(pBSearchLookUpEditOsoba, "PriezviskoMenoTitul", GetGetQuery(), "Osoba!", {"PriezviskoMenoTitul", "Funkcia"}, 750, 0)

        BindXpoCheckEdit(BCheckEditNeplatny, "Neplatny")

    End Sub

    Private Function GetGetQuery() As QueryHelper
        Dim xpoOsoba As XPQuery(Of tOsoba) = DataSpolFun.GetQuery(Of tOsoba)(EditUnitOfWork)

        Dim qh As New QueryHelper(xpoOsoba, Nothing, "New(Oid)", "", "")
        ' The two "?" placeholders take, in order, the record's organization Oid and the
        ' application's own organization Oid from global settings, so persons from either
        ' organization appear.
        qh.WhereCriteria = CriteriaOperator.Parse("Organizacia.Oid = ? Or Organizacia.Oid = ?", WfsOsobaOrganizacia.Organizacia.Oid, CType(AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia.Oid)

        Return qh

    End Function

    Private Sub BLayoutControl1_LayoutUpgrade(ByVal sender As System.Object, ByVal e As DevExpress.Utils.LayoutUpgradeEventArgs) Handles BLayoutControl1.LayoutUpgrade
        LayoutUpgradeReset(sender, e)
    End Sub

End Class
