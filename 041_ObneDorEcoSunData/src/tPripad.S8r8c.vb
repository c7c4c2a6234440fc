Imports DevExpress.Xpo

' Written from its caller: 014 uPanelGridProjekt (recalculation of the job's loan values) fills the job's
' HodnotaZapoziciekSklad01..04 ("Sklad 51 - ... hodnota požičaného tovaru", AplikaciaDataEcosun) with this, one
' call per loan warehouse named "<number> - <name>".
Partial Public Class tPripad

    ''' <summary>
    ''' Current value of the goods loaned on this job from the warehouse "<number> - <name>" (matched by its
    ''' number), net of what came back: the job's card balances (tKartaStavPripad.Stav) times their prices.
    ''' </summary>
    Public Function DajAktualnuHodnotuZakazkySOhladomNaVratene(sklad As String) As Decimal
        Dim cisloSkladu As String = If(sklad, String.Empty)
        Dim oddelovac As Integer = cisloSkladu.IndexOf(" - ", StringComparison.Ordinal)
        If oddelovac >= 0 Then cisloSkladu = cisloSkladu.Substring(0, oddelovac)
        cisloSkladu = cisloSkladu.Trim()
        Dim pripadOid As Guid = Oid
        Dim stavy As List(Of tKartaStavPripad) = New XPQuery(Of tKartaStavPripad)(Uow).Where(Function(s) s.Pripad.Oid = pripadOid AndAlso
                                                                                                  s.Karta.Sklad.Cislo = cisloSkladu).ToList()
        Return stavy.Sum(Function(s) s.Stav * s.CenaBezDPH)
    End Function

End Class
