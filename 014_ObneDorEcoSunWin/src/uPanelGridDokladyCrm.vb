' Shows a grid of tDokladyCrm records. It colours whole rows by their Tpoh value, depending on
' DruhDokladuCrm. Whenever parent or child data refreshes, it caches the focused row, which is
' exposed through Riadok. New edit forms receive Projekt as their helper object.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.XtraBars
Imports ObneDor.EcoSun.Data
Imports DevExpress.XtraGrid.Views.Grid
Public Class uPanelGridDokladyCrm
	Inherits uPanelGrid
   Public JeEditMod As Boolean = False
   Public Projekt As tPripad
   Public DruhDokladuCrm As DruhDokladuCrm
   Private lRiadok As tDokladyCrm
   Private styleCondition1 As bStyleFormatConditionStatic
   Public Sub New()
      ' Toto volanie je vyžadované Návrhárom.
      InitializeComponent()
   End Sub
   ''' <summary>
   ''' The value is updated only by uGridkontrol_Refresh, so it can be stale between refreshes.
   ''' </summary>
   Public ReadOnly Property Riadok() As tDokladyCrm
      Get
         Return lRiadok
      End Get
   End Property
   Private Sub uPanelGridKarta_PredEditFormCreate(ByVal EDP As EditDetailParametre) Handles Me.PredEditFormCreate
      ' Only new records get Projekt. Existing records keep whatever helper object the base class
      ' set.
      If EDP.EditMod = EditMod.Novy Then
         EDP.PomocnyObjekt = Projekt
      End If
   End Sub
   Public Overrides Sub SetRowStyle()
      ' Clearing first stops repeated calls from stacking duplicate conditions.
      GridView.FormatConditions.Clear()
		styleCondition1 = New bStyleFormatConditionStatic()
      With styleCondition1
         ' High priority lets this colour override other appearance settings on the row.
         .Appearance.Options.HighPriority = True
         .Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
         ' With DruhDokladuCrm.obj, rows whose Tpoh equals TypDokladuCrm.Od turn blue. For any
         ' other value, rows with Tpoh equal to TypDokladuCrm.Ve turn cadet blue.
         If DruhDokladuCrm = (DruhDokladuCrm.obj) Then 'Ponuka
            ' The parameter is bound into the parsed criteria, and ToString turns it back into an
            ' expression string with the value inlined.
            .Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ?", "Tpoh"), TypDokladuCrm.Od).ToString
            .Appearance.ForeColor = Color.Blue
         Else
            .Expression = DevExpress.Data.Filtering.CriteriaOperator.Parse(String.Format("{0}= ?", "Tpoh"), TypDokladuCrm.Ve).ToString
            .Appearance.ForeColor = Color.CadetBlue
         End If
         .Appearance.Options.UseForeColor = True
         .ApplyToRow = True
      End With
      AddFormatCondition(styleCondition1)
   End Sub
   Public Overrides Sub PoInit()
      MyBase.PoInit()
      Call ZmenVolbyMenuFunkcie()
   End Sub

   Private Sub uGridkontrol_Refresh()
      ' The cache is reset first, so Riadok stays Nothing when no row is focused or the focused
      ' row is not a tDokladyCrm.
      lRiadok = Nothing
		Dim oRiadok As Object = GridView.GetRow(GridView.FocusedRowHandle)
		If oRiadok IsNot Nothing Then
			If TypeOf (oRiadok) Is tDokladyCrm Then
				lRiadok = CType(oRiadok, tDokladyCrm)
			End If
		End If
      Call ZmenVolbyMenuFunkcie()
   End Sub
   Private Sub ZmenVolbyMenuFunkcie()
   End Sub

   Private Sub uPanelGridUloha_PredEditFormShow(ByVal EditFormular As _frmEditDetail) Handles MyBase.PredEditFormShow
      If Not EditFormular Is Nothing AndAlso TypeOf (EditFormular) Is EditDph Then
      End If
   End Sub
   Private Sub uGridkontrol_RefreshChildData() Handles Me.RefreshChildData
      Call uGridkontrol_Refresh()
   End Sub
   Private Sub uGridkontrol_RefreshDataFromParent() Handles Me.RefreshDataFromParent
      Call uGridkontrol_Refresh()
   End Sub
End Class
