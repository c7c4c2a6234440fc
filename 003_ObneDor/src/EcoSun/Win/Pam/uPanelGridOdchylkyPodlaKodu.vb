Imports DevExpress.XtraGrid
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
''' <summary>
''' panel gridu pre zobrazenie oorovnani hodin absencie a dochadzky pri numericom kode odchylky 
''' </summary>
Public Class uPanelGridOdchylkyPodlaKodu

  Public Sub New()

    ' This call is required by the designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub
  ''' <summary>
  '''   bool  indikujúci formu pre editáciu záznamov nastaFilter nebude automaticky volaný  v DoubleClick handlerery call grid.Focus() (používa sa pri GridDvojklik nastaví daľšiu editáciu) 
  '''   <example> .EditForm.IsEditForm=True </example>
  ''' </summary>
  ''' <remarks></remarks>
  Public IsEditForm As Boolean = False

  Private Sub uPanelGridOdchylkyPodlaCisla_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
    ' Runs only at run time inside EditOdchylkyPodlaKodu; elsewhere the collection keeps its own
    ' criteria.
    If Not Systemove.IsDesignMode And TypeOf ParentForm Is EditOdchylkyPodlaKodu Then
      ' The year is passed as text, alongside the current period as the month.
      Dim criteria As CriteriaOperator = CriteriaOperator.Parse(String.Format("{0}= ? And {1}=?", "Rok", "Mesiac"), oAplikaciaData.ROT.AppRok.Rok.ToString, oAplikaciaData.ROT.Obdobie)
      ' Joins the year-month criteria with the user's rights filter on the PracPomer property.
      CType(GridView.DataSource, XPCollectionSun).Criteria = PamHsUzivatelFilter.SpojSCriteriaObjektuPracovnehoPomeru(Uow, criteria, "PracPomer")
    End If
  End Sub
  ''' <summary>
  '''   ovvrenie pre editacny shet
  ''' </summary>
  ''' <remarks></remarks>
  Protected Overrides Sub GridControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridControl.DoubleClick
    If Not IsEditForm Then
      MyBase.GridDvojklik()
    Else

      ' Set IsEditForm only inside EditOdchylkyPodlaKodu, as this cast requires; existing records
      ' stay out of edit mode.
      If CType(TopLevelControl, EditOdchylkyPodlaKodu).EditObject.NovyZaznam Then CType(TopLevelControl, EditOdchylkyPodlaKodu).SetUpEditMode()
    End If
  End Sub

  ''' <summary>
  '''   Override metody
  ''' </summary>
  Public Overrides Sub EnterVGride()
    If Not IsEditForm Then
      MyBase.EnterVGride()
    Else
      ' Keyboard entry mirrors the double-click rule.
      If CType(TopLevelControl, EditOdchylkyPodlaKodu).EditObject.NovyZaznam Then CType(TopLevelControl, EditOdchylkyPodlaKodu).SetUpEditMode()
    End If
  End Sub
End Class
End Namespace
