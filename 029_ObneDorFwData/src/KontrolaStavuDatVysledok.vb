''' <summary>
''' The outcome of one data-state check: which check, its state and how grave a failure is.
''' </summary>
Public Class KontrolaStavuDatVysledok
    Public Property Kod As String
    Public Property Nazov As String
    Public Property Oblast As String
    Public Property Stav As eKontrolaStav
    Public Property Zavaznost As DevExpress.XtraEditors.DXErrorProvider.ErrorType
    Public Property Sprava As String
End Class
