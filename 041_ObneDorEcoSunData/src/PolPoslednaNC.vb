' Holds the values read from a priced document line for an editor, and converts a price by the
' unit count that an IOasisCeny source reports.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
''' <summary>
''' Pre editor posledne nacenenej polozky
''' </summary>
Public Class PolPoslednaNC
    ''' <summary>
    ''' oid pol dokladu z ktoreho citas cenu
    ''' </summary>
    Public Property Oid As Guid
    Public Property Datum As Date
    Public Property Prijem_mj As Decimal
    Public Property MjpvOid As Guid

    Public Property PercentoDPH As Decimal 'Percento DPH
    Public Property CenaBezDph As Decimal
    Public Property CenaDph As Decimal
    Public Property Cena_mj As Decimal
    Public Property CenaNakupCm As Decimal
    Public Property ON1 As Decimal
    Public Property ON2 As Decimal

    Public Function GetPocetMjCena(k As IOasisCeny, ByVal cena As Decimal, Optional ByVal krat As Boolean = False) As Decimal
        ' When k is Nothing the lifted comparison yields Nothing and is treated as False, so cena
        ' comes back unchanged, as it does for a count of 1. Example: count 6 and cena 12 give 2,
        ' or 72 when krat is True.
        If k?.GetPocetMJ <> 1D Then

            If krat Then
                Return cena * k.GetPocetMJ
            Else
                Return cena / k.GetPocetMJ
            End If
        End If

        Return cena
    End Function

End Class
