' Provides an edit form for a tExpediciaSarze record. Both constructors build the designer
' controls first and then call InitControls. InitControls binds the lookups, the date and number
' fields, and the child grid of Polozky to EditObject and EditUnitOfWork. Item, piece and weight
' totals are copied into read-only fields by NaplnSkupiny.
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraEditors.Controls

Namespace EcoSun.Win.Fenrevel
Public Class EditExpediciaSarze

   Public ReadOnly Property Expedicia() As tExpediciaSarze
      Get
         ' CType throws if the base EditObject is not a tExpediciaSarze.
         Return CType(EditObject, tExpediciaSarze)
      End Get
   End Property

   Public Sub New()
      ' This call is required by the Windows Form Designer.
      InitializeComponent()
      InitControls()
      ' Add any initialization after the InitializeComponent() call.
   End Sub

   Public Sub New(ByVal EDP As ObneDor.Fw.Win.EditDetailParametre)
      MyBase.new(EDP)
      InitializeComponent()
      InitControls()
   End Sub

   Private Sub InitControls()
      ' Only organizations whose Neplatny is False are offered, with Nazov shown as the display
      ' text.
      BindSearchLookUpEditLinq(BSearchLookUpEditOrganizacia, GetType(tOrganizacia), "Nazov", _
         New ObneDor.Fw.Data.QueryHelper(New DevExpress.Xpo.XPQuery(Of tOrganizacia)(EditUnitOfWork), DevExpress.Data.Filtering.CriteriaOperator.Parse("Neplatny=?", False), "New(Oid)", "", ""), _
         "Organizacia!", New String() {"Nazov", "ICO"}, 800, 0)
      BSearchLookUpEditOrganizacia.ViacslovneVyhladavanie = True
      ' Only tDokladVE records with DL set to True are offered.
      BindSearchLookUpEditLinq(BSearchLookUpEditDL, GetType(tDokladVE), "Cislo", _
         New ObneDor.Fw.Data.QueryHelper(New DevExpress.Xpo.XPQuery(Of tDokladVE)(EditUnitOfWork), DevExpress.Data.Filtering.CriteriaOperator.Parse("DL=?", True), "New(Oid)", "", ""), _
         "DokladDL!", New String() {"Cislo", "Datum", "OrganizaciaNazov"}, 800, 0)
      BindXpoDateEdit(BDateEditDatum, "Datum")
      BindXpoTextEdit(BCalcEditCislo, "Cislo")
      NaplnSkupiny()
      UPanelGridPolozky.InitAsChildEdit(EditObject, "Polozky", GetType(EditDeleniePol), AplikaciaWin, True, Nothing, True)

   End Sub

   Private Sub NaplnSkupiny()
      ' These values are assigned, not bound, so they go stale until NaplnSkupiny runs again.
      BCalcEditPocetRiadkov.EditValue = Expedicia.Polozky.Count
      BCalcEditPocetKusov.EditValue = Expedicia.PocetCelkom
      BCalcEditHmotnost.EditValue = Expedicia.HmotnostCelkom
   End Sub

   Private Sub BSearchLookUpEditKarta_EditValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BSearchLookUpEditOrganizacia.EditValueChanged
      NaplnSkupiny()
   End Sub

   Private Sub EditDelenie_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
      ' For example, a new record dated yesterday is reset to Date.Now, time included.
      If EditMod = Fw.Win.EditMod.[New] AndAlso Expedicia.Datum.Date < Today Then
         BDateEditDatum.EditValue = Date.Now
      End If
   End Sub

End Class
End Namespace
