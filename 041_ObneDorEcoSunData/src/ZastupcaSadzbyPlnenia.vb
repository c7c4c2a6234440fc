Imports ObneDor.Fw.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit


''' <summary>
''' Plain data holder with public fields and no logic. Amounts start at zero and references
''' start as Nothing until the caller fills them.
''' </summary>
Public Class ZastupcaSadzbyPlnenia

    Public DphPlnenie As tDphPlnenie
    Public DphPercento As Decimal
    'Pôvodná hodnota dane
    Public DphPredOdpoctom As Decimal
    Public CelkomPredOdpoctom As Decimal
    Public ZakladPredOdpoctom As Decimal
    'Nezaokruhlená hodnota dane
    Public DphVykaz As Decimal
    Public CelkomVykaz As Decimal
    Public DphVykazNezaokruhlena As Decimal
    ''' <summary>
    ''' Ak záznam vychádza zo kolonky podľa §49, tak sa uvádza tu
    ''' </summary>
    Public ColnySadzobnik As tColnySadzobnik
    Public Zastupca As tDphBase

    'Položky, ktoré boli použité na vytvorenie daňového plnenia
    Public PolozkyPDF As List(Of tDphBase)
    Public CelkomPDF As Decimal
    Public CelkomPdfPred As Decimal
    Public CelkomFA As Decimal
    Public Pomer As Decimal

End Class
