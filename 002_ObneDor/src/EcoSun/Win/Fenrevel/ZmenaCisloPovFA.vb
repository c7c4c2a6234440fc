' Dialog that lets the user pick an original invoice number for a parent document, looking it up
' among the organization's other invoices.
Namespace EcoSun.Win.Fenrevel
Public Class ZmenaCisloPovFA

  Private ParentDoklad As ObneDor.EcoSun.Data.tDokladPDFV
  Private CriteriaCisloPovodnejFA As DevExpress.Data.Filtering.CriteriaOperator

  Public Sub New(ByVal uow As Data.UnitOfWorkEcoSun, ByVal parent As ObneDor.EcoSun.Data.tDokladPDFV)
    ' This call is required by the designer.
    InitializeComponent()


    ' Add any initialization after the InitializeComponent() call.
    Me.AplikaciaWin = uow.AplikaciaDataEcoSun.odkazAplikaciaWin
    ParentDoklad = parent

    BButtonEditExPovCislo.Properties.Buttons.Item(0).ToolTip = "Výber z faktúr organizácie"

    ' Parameters are bound in order: the parent's own Oid is excluded, and only invoices of the
    ' parent's organization match; Organizacia?.Oid passes Nothing when no organization is set.
    CriteriaCisloPovodnejFA = DevExpress.Data.Filtering.CriteriaOperator.Parse("Oid<>? and FA=true and Organizacia.Oid = ?", ParentDoklad.Oid, ParentDoklad.Organizacia?.Oid)
    BButtonEditExPovCislo.SetParams(GetType(Data.tDokladFS), "CisloFa", CriteriaCisloPovodnejFA)
    BButtonEditExPovCislo.VyberForm = GetType(GridRok)

  End Sub

  Private Sub SimpleButtonOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonOK.Click
    ' Setting OK lets the caller tell confirmation from cancel.
    Me.DialogResult = System.Windows.Forms.DialogResult.OK
    Me.Close()
  End Sub

  Private Sub SimpleButtonZrus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonZrus.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Replaces only the stored document; the lookup filter keeps values captured in the constructor.
  ''' </summary>
  Public Sub setParentDoklad(ByVal doklad As Data.tDokladPDFV)
    ParentDoklad = doklad
  End Sub

End Class
End Namespace
