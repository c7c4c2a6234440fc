''' <summary>
''' Written from its callers (KontrolyStavuDatEcoSun): one data-state check rule. Kod names it (and
''' is what other rules list in Predpoklady), Oblast is the settings area it belongs to, Sprava the
''' message shown when it fails. A rule runs only when all its prerequisites passed.
''' </summary>
Public MustInherit Class KontrolaStavuDatPravidlo

    Public Property Kod As String
    Public Property Nazov As String
    Public Property Oblast As String
    Public Property Sprava As String
    Public Property Predpoklady As String()
    ''' <summary>How grave a failure is; the settings wizard stops on critical ones.</summary>
    Public Property Zavaznost As DevExpress.XtraEditors.DXErrorProvider.ErrorType = DevExpress.XtraEditors.DXErrorProvider.ErrorType.Critical

    ''' <summary>
    ''' True when the data are in order.
    ''' </summary>
    Public MustOverride Function Vyhodnot(ByVal k As KontrolaStavuDatKontext) As Boolean

End Class
