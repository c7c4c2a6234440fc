' Defines the validated input for creating orders and the per-order result record.
' CreateOrderModel carries a list of order heads, each head carries its items and optional email
' addresses, and ValidationModel reports the outcome for one order. The attributes constrain
' values only when a DataAnnotations validator checks the objects.
Imports System.ComponentModel.DataAnnotations

Namespace EcoSun.Win.Fenrevel
Public Class OrderHeadModel

    ''' <summary>
    ''' ID subjektu
    ''' </summary>
    <Range(1, Double.MaxValue)>
    Public Property IDSubj As Double

    ''' <summary>
    ''' Required rejects null, empty and whitespace strings by default, so together with
    ''' StringLength(2) the value must have 1 or 2 characters.
    ''' </summary>
    <Required>
    <StringLength(2)>
    Public Property FormaUhrady As String

    <Required>
    <Range(1, Double.MaxValue)>
    Public Property DodavatelID As Double

    <StringLength(2)>
    Public Property CenHladina As String

    <Required>
    <StringLength(20, MinimumLength:=1)>
    Public Property CisObjOdberatela As String

    ''' <summary>
    ''' Both delivery dates are optional, and no attribute relates the start date to the end date.
    ''' </summary>
    Public Property DatumDodaniaOd As Date?

    Public Property DatumDodaniaDo As Date?

    <StringLength(100)>
    Public Property KonecnyPrijemca As String

    Public Property Email As List(Of EmailModel)

    <StringLength(255)>
    Public Property Poznamka As String

    <StringLength(1)>
    Public Property KodDopravy As String

    <StringLength(50)>
    Public Property Vybavuje As String

    <StringLength(50)>
    Public Property Akcia As String

    <StringLength(50)>
    Public Property SPZ As String

    <StringLength(50)>
    Public Property Vodic As String

    ''' <summary>
    ''' An omitted value stays at the Integer default of 0, which passes the range.
    ''' </summary>
    <Range(0, 999)>
    Public Property Splatnost As Integer

    ''' <summary>
    ''' Required on a list fails only for Nothing, so an empty item list still passes.
    ''' </summary>
    <Required>
    Public Property Polozky As List(Of OrderItemModel)

End Class

Public Class OrderItemModel

    ''' <summary>
    ''' Cislo polozky
    ''' </summary>
    <Required>
    <StringLength(50, MinimumLength:=1)>
    Public Property KodPolozky As String

    <StringLength(3)>
    Public Property MJ As String

    ''' <summary>
    ''' Required never fails on a Double because it cannot be Nothing, so the range is the real
    ''' check and a quantity of 0 is accepted.
    ''' </summary>
    <Required>
    <Range(0, 999999999)>
    Public Property Mnoz As Double

    <Range(0, 999999999)>
    Public Property NakupnaCena As Double

    <StringLength(50)>
    Public Property Poznamka As String

End Class

Public Class EmailModel
    <Required>
    <EmailAddress>
    Public Property Email As String
End Class

''' <summary>
''' DocId is nullable so it can be left empty.
''' </summary>
Public Class ValidationModel

    ''' <summary>
    ''' cobjo obejdnavky
    ''' </summary>
    Public Property Cobjo As String

    ''' <summary>
    ''' Zaznam vytvoreny ano/nie
    ''' </summary>
    Public Property Created As Boolean

    ''' <summary>
    ''' Doc_id vytvoreneho dokladu
    ''' </summary>
    Public Property DocId As Long?

    ''' <summary>
    ''' Cislo vytvoreneho dokladov
    ''' </summary>
    Public Property CobjNumber As String

End Class

Public Class CreateOrderModel

    ''' <summary>
    ''' An empty order list passes Required, because only Nothing fails it.
    ''' </summary>
    <Required>
    Public Property Objednavky As List(Of OrderHeadModel)

End Class
End Namespace
