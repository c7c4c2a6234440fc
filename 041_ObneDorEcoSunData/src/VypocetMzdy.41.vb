' Declares the VypocitaneZrazky structure, a plain set of decimal amounts, order numbers, flags, a
' date, a Guid and two strings. It also declares a private enum enumNastaveniePomeryPreSP with
' three values, 0 to 2. This part of the class implements IDisposable.
Partial Public Class VypocetMzdy
    Implements IDisposable

    Public Structure VypocitaneZrazky
        Public Zrazit As Decimal
        Public Zrazene As Decimal
        Public PoradieRiadku As Integer
        Public Naraz As Boolean
        Public Druh As Integer
        Public DatumDorucenia As DateTime
        Public Oid As Guid
        Public ZrazkaAktualnyMesiac As Decimal
        Public NacitanePoradie As Integer
        Public Variabilny As String
        Public Specificky As String
        Public ZostavaZrazit As Decimal
        Public SumaPovysCistyPrijem As Decimal
        Public SumaDBpovysCistyPrijem As Decimal
    End Structure

    Private Enum enumNastaveniePomeryPreSP
        ZiadneNastavenie = 0
        MaximalnyZNajvyssej = 1
        MaximalnyZAktualnehoPP = 2
    End Enum

End Class
