' Decides whether an employment relationship is absent for a whole calendar month, using the
' absence records in dc_pamNeprit. Only full-day absences of a fixed set of kinds count, and the
' period end moves to the employment end when one is set.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win.General
Imports Konst = ObneDor.Base.Konstanty
Imports ObneDor.Fw.Base.Connection

Partial Public Class VypocetMzdy
    Implements IDisposable

    ''' <summary>
    ''' Returns True when any matching absence starts on or before the 1st and runs to or past the
    ''' period end; in_IbaUrazove narrows the kinds that count.
    ''' </summary>
    Private Function JeNepritomnostCelyMesiac(in_PracPomer As tPamPracovnyPomer, in_Mesiac As Integer, in_Rok As Integer, Optional in_IbaUrazove As Boolean = False) As Boolean

        Dim prvyDatumMesiaca As New Date(in_Rok, in_Mesiac, 1)
        ' Last day of the month, e.g. 29 Feb for February 2024.
        Dim poslednyDatumObdobia As Date = prvyDatumMesiaca.AddMonths(1).AddDays(-1)
        Dim jeCeleNepritomny As Boolean = False
        Dim lNapr As List(Of ObdoBieAbsencie)

        'Ak su nepritomnosti iba uraz - ide o evidenciu natrvalo bez ukonceniaPP resp zmeny na docasnu tak nepritomnost beriem len do toho dna kedy je urazova nepritomnost ukoncena
        '-----------------------------------------------------------------------------------------------
        If in_IbaUrazove Then
            ' An unset end date (year 1) becomes the 1st of the next month, so an open-ended
            ' absence covers the whole month. Kind 4 is left out of this list.
            lNapr = (From c In dc_pamNeprit
                        Where c.HodinovaNepritomnost <> True AndAlso c.PracPomer.Oid = in_PracPomer.Oid AndAlso c.ObdobieOd <= prvyDatumMesiaca AndAlso
                            (c.DruhNepritomnosti = 1015 Or c.DruhNepritomnosti = PamCas_SkolskeVolno Or c.DruhNepritomnosti = PamCas_KlzaveVolno Or
                             c.DruhNepritomnosti = 1013 Or c.DruhNepritomnosti = 1017 Or c.DruhNepritomnosti = 1014 Or c.DruhNepritomnosti = 221 Or
                             c.DruhNepritomnosti = 61 Or c.DruhNepritomnosti = 5 Or c.DruhNepritomnosti = 1086 Or
                             c.DruhNepritomnosti = 72 Or c.DruhNepritomnosti = 3009 Or c.DruhNepritomnosti = 3010) Order By c.ObdobieOd Descending
                        Select New ObdoBieAbsencie With {.ObdobieOd = c.ObdobieOd, .ObdobieDo = CDate(IIf((c.ObdobieDo.Year = 1), prvyDatumMesiaca.AddMonths(1), c.ObdobieDo))}).ToList

        Else

            ' Same query as above, but kind 4 also counts.
            lNapr = (From c In dc_pamNeprit
                        Where c.HodinovaNepritomnost <> True AndAlso c.PracPomer.Oid = in_PracPomer.Oid AndAlso c.ObdobieOd <= prvyDatumMesiaca AndAlso
                            (c.DruhNepritomnosti = 1015 Or c.DruhNepritomnosti = PamCas_SkolskeVolno Or c.DruhNepritomnosti = PamCas_KlzaveVolno Or
                             c.DruhNepritomnosti = 1013 Or c.DruhNepritomnosti = 1017 Or c.DruhNepritomnosti = 1014 Or c.DruhNepritomnosti = 221 Or
                             c.DruhNepritomnosti = 61 Or c.DruhNepritomnosti = 5 Or c.DruhNepritomnosti = 1086 Or
                             c.DruhNepritomnosti = 72 Or c.DruhNepritomnosti = 4 Or c.DruhNepritomnosti = 3009 Or c.DruhNepritomnosti = 3010) Order By c.ObdobieOd Descending
                        Select New ObdoBieAbsencie With {.ObdobieOd = c.ObdobieOd, .ObdobieDo = CDate(IIf((c.ObdobieDo.Year = 1), prvyDatumMesiaca.AddMonths(1), c.ObdobieDo))}).ToList

        End If

        ' When Koniec is set it replaces the month end, so an employment ending 15 March needs
        ' cover only to the 15th.
        If in_PracPomer.Koniec IsNot Nothing AndAlso in_PracPomer.Koniec <> Nothing Then poslednyDatumObdobia = in_PracPomer.Koniec

        For Each nep In lNapr
            ' For March 2024 without Koniec, an absence from 10 Feb with no end gets ObdobieDo 1
            ' Apr, which is on or after 31 Mar, giving True; list order does not matter.
            If nep.ObdobieOd <= prvyDatumMesiaca AndAlso nep.ObdobieDo >= poslednyDatumObdobia Then
                jeCeleNepritomny = True
            Else
                'mala by nastat len situacia kedz bol cely mesiac na urazke ale zaroven mala nastupit na docasnu praceneschopnost, takze sa nacita z historie PP ale aj stav evidencie
            End If
        Next

        Return jeCeleNepritomny

    End Function

End Class
