' Receipt helpers. One sorts item types into those that reduce the total and those that don't. The
' other decides from the payments whether cent rounding may be applied.
Imports ObneDor.FiscalModul.Emulator.Data

Namespace Extensions
Module PokladnicnyDokladExtensions

    <System.Runtime.CompilerServices.Extension()>
    Public Function DajJeZapornaPolozka(aTovarovaPolozka As TovarovaPolozka) As Boolean

        Select Case aTovarovaPolozka.Typ
            Case TypPolozka.Normalna
                Return False

            Case TypPolozka.Storno
                Return True

            Case TypPolozka.Zaporna
                Return True

            Case TypPolozka.Zlava
                Return True

            Case TypPolozka.Prirazka
                Return False

            Case TypPolozka.VratnyObal
                Return True

            Case TypPolozka.OpravaPriBlokovani
                Return True

            ' Normal and Prirazka items, and any type not listed, count as non-reducing.
            Case Else
                Return False
        End Select
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Function MozemAplikovatCentoveVyrovnanie(platby As IEnumerable(Of Platba)) As Boolean
        ' Only the last payment of type Prijem decides the result; earlier ones and other payment
        ' types are ignored. With no such payment, rounding is not allowed.
        Dim poslednaPlatba As Platba = platby.Where(Function(p) p.TypPlatby = TypPlatby.Prijem).LastOrDefault()

        If poslednaPlatba Is Nothing Then
            Return False
        End If

        Return poslednaPlatba.SposobPlatby = SposobPlatby.Hotovost
    End Function
End Module
End Namespace
