' Defines the print list for the eAplikaciaTyp.melvavel5 application. The constructor passes every
' argument unchanged to TlacakObjekt, and NaplnZoznam registers rows through the inherited
' pridajRiadok. A TlacakBaseEmpty row comes first, followed by seven rows. Each of those rows
' pairs TlacakKazualii with TlacakEcoSunZGridu and one Melvavel grid panel type. Aplikacia and
' NazovObjektu identify this list to the base class.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Data

Namespace EcoSun.Win.Melvavel
''' <summary>
''' Print list for the melvavel5 application; NaplnZoznam defines its rows.
''' </summary>
Public Class TlacakObjektMelvavel
    Inherits TlacakObjekt
    Public Overrides Function Aplikacia() As eAplikaciaTyp
        Return eAplikaciaTyp.melvavel5
    End Function

    ''' <summary>
    ''' Returns a fixed string literal, so renaming the class leaves this value unchanged.
    ''' </summary>
    Public Overrides ReadOnly Property NazovObjektu As String
        Get
            Return "TlacakObjektMelvavel"
        End Get
    End Property

    Sub New(ByVal lpTlacakParametreEcoSun As TlacakParametreEcoSun, ByVal kohoRozbalit As Integer, ByVal lAkuVlastnuZostavu As String, ByVal lAplikaciaWin As AplikaciaWin)
        MyBase.New(lpTlacakParametreEcoSun, kohoRozbalit, lAkuVlastnuZostavu, lAplikaciaWin)

    End Sub

    Public Overrides Sub NaplnZoznam()

        ' The first six grid rows share this one AkoZapnutGridove instance.
        Dim lAkoZapnutGridove As New AkoZapnutGridove(eAkeZaznamyGridu.eLenZaskrtnute, False, False)
        ' This row passes 0 in the fourth argument and TlacakBaseEmpty in both type slots; every
        ' later row passes 1 there.
        pridajRiadok("Kazuálie ", "", 1, 0, GetType(TlacakBaseEmpty), GetType(TlacakBaseEmpty), Nothing, Nothing, False, 1, Nothing, Nothing, "")
        pridajRiadok("Slávnostný sľub - sobáš", "", 100, 1, GetType(TlacakKazualii), GetType(TlacakEcoSunZGridu), lAkoZapnutGridove, GetType(uPanelGridMelvavelSobase), False, 4, Nothing, Nothing, "")
        pridajRiadok("Svedectvo o cirkevnom sobáši", "", 110, 1, GetType(TlacakKazualii), GetType(TlacakEcoSunZGridu), lAkoZapnutGridove, GetType(uPanelGridMelvavelSobase), False, 4, Nothing, Nothing, "")
        ' The third-argument keys do not follow call order: 105 is added after 110.
        pridajRiadok("Zápisnica o uzavretí manželstva kresťanským spôsobom", "", 105, 1, GetType(TlacakKazualii), GetType(TlacakEcoSunZGridu), lAkoZapnutGridove, GetType(uPanelGridMelvavelSobase), False, 2, Nothing, Nothing, "")
        pridajRiadok("Svedectvo o konfirmácii", "", 120, 1, GetType(TlacakKazualii), GetType(TlacakEcoSunZGridu), lAkoZapnutGridove, GetType(uPanelGridMelvavelKonfirmacie), False, 4, Nothing, Nothing, "")
        pridajRiadok("Svedectvo o krste svätom", "", 130, 1, GetType(TlacakKazualii), GetType(TlacakEcoSunZGridu), lAkoZapnutGridove, GetType(uPanelGridMelvavelKrsty), False, 4, Nothing, Nothing, "")
        pridajRiadok("Doklad o zaplatení", "", 140, 1, GetType(TlacakKazualii), GetType(TlacakEcoSunZGridu), lAkoZapnutGridove, GetType(uPanelGridMelvavelPlatby), False, 2, Nothing, Nothing, "")
        ' Unlike the rows above, this row passes Nothing for the AkoZapnutGridove argument.
        pridajRiadok("Karta člena cirkvy", "", 150, 1, GetType(TlacakKazualii), GetType(TlacakEcoSunZGridu), Nothing, GetType(uPanelGridMelvavelOsoby), False, 2, Nothing, Nothing, "")


    End Sub
End Class
End Namespace
