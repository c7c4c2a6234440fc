' Holds print settings: which grid records to take, four on/off flags for printed values, the
' price levels behind the two prices, and a status date.
Namespace EcoSun.Win.Fenrevel


Public Class NastavenieTlaceZakazkaZapozickaNevratenyMaterial

  Public Property VyberZGridu As ObneDor.Fw.Win.eAkeZaznamyGridu = ObneDor.Fw.Win.eAkeZaznamyGridu.VybraneARozkliknute
  Public Property TlacitCenuPrenajmu As Boolean
  Public Property TlacitPredajnuCenu As Boolean
  Public Property TlacitMnozstvo As Boolean
  Public Property TlacitHmotnost As Boolean
  ''' <summary>
  ''' Both price levels default to Predajná_CENA_1, so the two prices match unless one is changed.
  ''' </summary>
  Public Property CenaPrenajmuId As eCenoveHladiny_IbaCeny = eCenoveHladiny_IbaCeny.Predajná_CENA_1
  Public Property PredajnaCenaId As eCenoveHladiny_IbaCeny = eCenoveHladiny_IbaCeny.Predajná_CENA_1
  ''' <summary>
  ''' Stays at Date's minimum value unless set.
  ''' </summary>
  Public Property DatumZistovaniaStavu As Date
End Class
End Namespace
