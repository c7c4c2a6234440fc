' Shared price helpers for the partial class PrepoctyOasis. VypocitajCenyZhora starts from a price
' with VAT, optionally rounds it, and derives the net price by subtracting the VAT share that
' DatoveFunkcieEcosun.DajDphZCelku returns for that gross amount. The other two functions convert
' between foreign and domestic amounts by an exchange rate, rounding through Matematicke.Round2
' unless Nezaokruhluje is passed.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class PrepoctyOasis
    Implements IDisposable

#Region "Zistovanie druhu ceny"

#Region "Prekopirovane z FW_Data"

    ''' <summary>
    ''' Both prices are ByRef. lCenaDph is the input and may be overwritten by its rounded value,
    ''' and lCenaBez is the output. Only Maloobchodná and Kombinovaná change anything. The other
    ''' characters leave both arguments as they were.
    ''' </summary>
    Public Shared Sub VypocitajCenyZhora(ByRef lCenaBez As Decimal, ByRef lCenaDph As Decimal, ByVal lDphSadzba As tDphSadzba, ByVal lCharakter As eCharakterCeny, ByVal lZaokruhlenie As eZaokruhlenie, Optional ByVal ZaokruhlitAjCenuSDPH As Boolean = False)
        Dim Vys As Decimal = 0
        ' A missing rate object is treated as a rate of 0 percent.
        If lDphSadzba Is Nothing = False Then
            Vys = lDphSadzba.Percento
        End If
        Select Case lCharakter
            Case eCharakterCeny.Maloobchodná
                If lZaokruhlenie <> eZaokruhlenie.Nezaokruhluje Then lCenaDph = Matematicke.Round2(lCenaDph, lZaokruhlenie)
                ' The flag only chooses whether the extracted VAT share is rounded. In both
                ' branches the net price is gross minus that share, so net plus VAT adds back
                ' exactly to the gross price.
                If ZaokruhlitAjCenuSDPH Then
                    lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, Vys, lZaokruhlenie)
                Else
                    lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, Vys, eZaokruhlenie.Nezaokruhluje)
                End If
            ' These empty cases mean wholesale and unused characters return without computing a
            ' net price.
            Case eCharakterCeny.Veľkoobchodná
            Case eCharakterCeny.Nepoužívať
            Case eCharakterCeny.Kombinovaná
                If lZaokruhlenie <> eZaokruhlenie.Nezaokruhluje Then lCenaDph = Matematicke.Round2(lCenaDph, lZaokruhlenie)
                If ZaokruhlitAjCenuSDPH Then
                    lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, Vys, lZaokruhlenie)
                Else
                    lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, Vys, eZaokruhlenie.Nezaokruhluje)
                End If
        End Select
    End Sub



    ''' <summary>
    ''' Same computation as the overload above, but it takes the VAT percentage directly, so there
    ''' is no Nothing check.
    ''' </summary>
    Public Shared Sub VypocitajCenyZhora(ByRef lCenaBez As Decimal, ByRef lCenaDph As Decimal, ByVal lPercento As Decimal, ByVal lCharakter As eCharakterCeny, ByVal lZaokruhlenie As eZaokruhlenie, Optional ByVal ZaokruhlitAjCenuSDPH As Boolean = False)
        Select Case lCharakter
            Case eCharakterCeny.Maloobchodná
                If lZaokruhlenie <> eZaokruhlenie.Nezaokruhluje Then lCenaDph = Matematicke.Round2(lCenaDph, lZaokruhlenie)
                If ZaokruhlitAjCenuSDPH Then
                    lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, lPercento, lZaokruhlenie)
                Else
                    lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, lPercento, eZaokruhlenie.Nezaokruhluje)
                End If
            Case eCharakterCeny.Veľkoobchodná
            Case eCharakterCeny.Nepoužívať
            Case eCharakterCeny.Kombinovaná
                If lZaokruhlenie <> eZaokruhlenie.Nezaokruhluje Then lCenaDph = Matematicke.Round2(lCenaDph, lZaokruhlenie)
                If ZaokruhlitAjCenuSDPH Then
                    lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, lPercento, lZaokruhlenie)
                Else
                    lCenaBez = lCenaDph - DatoveFunkcieEcosun.DajDphZCelku(lCenaDph, lPercento, eZaokruhlenie.Nezaokruhluje)
                End If
        End Select
    End Sub


    Public Shared Function DajCenuZoZahranicnej(ByVal CenaZah As Decimal, ByVal Kurz As Decimal, Optional ByVal lZaokruhlenie As eZaokruhlenie = eZaokruhlenie.Matematicky) As Decimal
        ' A zero rate becomes 1 to avoid dividing by zero. For example, 100 at rate 25 gives 4,
        ' while 100 at rate 0 stays 100.
        If Kurz = 0 Then Kurz = 1
        If lZaokruhlenie = eZaokruhlenie.Nezaokruhluje Then
            Return CenaZah / Kurz
        Else
            Return Matematicke.Round2(CenaZah / Kurz, lZaokruhlenie)
        End If
    End Function

    ''' <summary>
    ''' This is the inverse of DajCenuZoZahranicnej: 4 at rate 25 gives 100. It has no zero guard,
    ''' so a rate of 0 yields 0.
    ''' </summary>
    Public Shared Function DajCenuZTuzemskej(ByVal CenaTuz As Decimal, ByVal Kurz As Decimal, ByVal lZaokruhlenie As eZaokruhlenie) As Decimal
        If lZaokruhlenie = eZaokruhlenie.Nezaokruhluje Then
            Return CenaTuz * Kurz
        Else
            Return Matematicke.Round2(CenaTuz * Kurz, lZaokruhlenie)
        End If
    End Function


#End Region
#End Region


End Class
