' Detail edit form whose constructor builds the designer controls, then binds the date, amount,
' turnover and note editors to the Datum, Suma, Obrat and Poznamka fields.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Namespace EcoSun.Win.Fenrevel
Public Class EditShopZakaznickaKartaPohyb
   Inherits _frmEditDetail

   Public Sub New(EDP As EditDetailParametre)
      MyBase.New(EDP)

      ' Toto volanie je vyžadované Návrhárom.
      InitializeComponent()

      ' Pridať všetky inicializácie po volaní metódy Initialize
      InitProperties()
   End Sub

   ''' <summary>
   ''' Runs after InitializeComponent, because it binds controls that call creates.
   ''' </summary>
   Private Sub InitProperties()
      BindXpoDateEdit(BDateEditDatum, "Datum")
      BindXpoTextEdit(BCalcEditSuma, "Suma")
      BindXpoTextEdit(BCalcEditObrat, "Obrat")
      BindXpoTextEdit(BMemoEditPoznamka, "Poznamka")
      InitPanels()
   End Sub

End Class
End Namespace
