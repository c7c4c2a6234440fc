' Declares plain data holders with no logic: a journal entry, a ledger balance per account and
' period, a finding, a snapshot that gathers lists of these, and a result that bundles parameters,
' a timestamp, tables, the snapshot and a text log. It also adds three boolean flags to the
' partial Pohyb class. These objects refer to one another only through Guid fields such as UcetOid
' and SaldoOid, not by object references.
Partial Public Class KontrolaSaldoHk
    Partial Public Class Pohyb
        Public Property BankovaVazba As Boolean
        Public Property PovinnaIdentita As Boolean
        Public Property StavUctovaniaNeovereny As Boolean
    End Class

    Public Class Zapis
        Public Property Oid As Guid
        Public Property DennikDokladOid As Guid
        Public Property GroupOid As Guid
        Public Property SaldoOid As Guid
        Public Property UhradaOid As Guid
        Public Property UcetOid As Guid
        Public Property OrganizaciaOid As Guid
        Public Property Partner As String
        Public Property VS As String
        Public Property Doklad As String
        Public Property Datum As Date
        Public Property Obdobie As Integer
        Public Property Zauctovane As Boolean
        Public Property MD As Decimal
        Public Property Dal As Decimal
        Public Property Mena As String
        Public Property MdCM As Decimal
        Public Property DalCM As Decimal
    End Class

    Public Class StavHk
        Public Property UcetOid As Guid
        Public Property Obdobie As Integer
        Public Property MD As Decimal
        Public Property Dal As Decimal
    End Class

    Public Class Nalez
        Public Property Kod As String
        Public Property Zavaznost As String
        Public Property Popis As String
        Public Property UcetOid As Guid
        ''' <summary>
        ''' A finding that is never given a period keeps -1, which sets it apart from any period
        ''' number that is actually assigned.
        ''' </summary>
        Public Property Obdobie As Integer = -1
        Public Property SaldoOid As Guid
        Public Property PohybOid As Guid
        Public Property DennikOid As Guid
        Public Property Rozdiel As Decimal
    End Class

    Public Class Snimka

        ''' <summary>
        ''' Every list is created with the object, so a new Snimka holds five empty lists instead of
        ''' Nothing and callers can add items at once; DomacaMena alone starts as Nothing.
        ''' </summary>
        Public Property Ucty As New List(Of Ucet)
        Public Property Pohyby As New List(Of Pohyb)
        Public Property Dennik As New List(Of Zapis)
        Public Property HlavnaKniha As New List(Of StavHk)
        Public Property Nalezy As New List(Of Nalez)
        Public Property DomacaMena As String
    End Class

    Public Class Vysledok
        ''' <summary>
        ''' Until they are assigned, the reference properties here stay Nothing, and the two
        ''' counters below start at 0.
        ''' </summary>
        Public Property Param As Parametre
        Public Property Cas As Date
        Public Property Suhrn As DataTable
        Public Property Partneri As DataTable
        Public Property Doklady As DataTable
        Public Property Podklady As DataTable
        Public Property Kontroly As DataTable
        Public Property Snimka As Snimka
        Public Property Protokol As String
        Public Property NalezyBezObdobiaChyby As Integer
        Public Property NalezyBezObdobiaUpozornenia As Integer

    End Class

End Class
