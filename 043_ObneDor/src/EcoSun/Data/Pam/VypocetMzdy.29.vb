' Decides whether an employment relationship is absent for an entire calendar month, using the
' absence records held in dc_pamNeprit. It keeps only the absences of that relationship that start
' on or before the first day of the month and have one of a fixed set of absence kinds. Each
' absence is turned into a from/to period, and the month counts as fully covered when any one
' period spans from the month's first day to the required end date.
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base

Namespace EcoSun.Data.Pam


    Partial Public Class VypocetMzdy
        Implements IDisposable

        ''' <summary>
        ''' Returns True as soon as one period covers the whole month and nothing cuts it short;
        ''' with no matching absences, the result is False.
        ''' </summary>
        Private Function JeNepritomnostCelyMesiac(in_PracPomer As tPamPracovnyPomer, in_Mesiac As Integer, in_Rok As Integer, Optional in_IbaUrazove As Boolean = False) As Boolean

            Dim JeCeliMesiac As Boolean
            Dim VM_ObdobieOd As Date = New Date(in_Rok, in_Mesiac, 1)
            ' The month's last day is computed as the first day plus one month minus one day; for
            ' in_Mesiac 2 and in_Rok 2024 this gives 2024-02-29.
            Dim VM_ObdobieDo As Date = New Date(in_Rok, in_Mesiac, 1).AddMonths(1).AddDays(-1)
            Dim CeliaNepritomnost As Boolean = False
            Dim obdobia As List(Of ObdoBieAbsencie)

            ' The two queries differ only in absence kind 4, which is left out when in_IbaUrazove
            ' is True.
            If in_IbaUrazove Then
                Dim NeprVsetky = From c In dc_pamNeprit
                                 Where
                               c.PracPomer.Oid = in_PracPomer.Oid _
                                AndAlso c.ObdobieOd <= VM_ObdobieOd _
                                AndAlso (c.DruhNepritomnosti = 1015 _
                                         Or c.DruhNepritomnosti = PamCas_SkolskeVolno _
                                         Or c.DruhNepritomnosti = PamCas_KlzaveVolno _
                                         Or c.DruhNepritomnosti = 1013 _
                                         Or c.DruhNepritomnosti = 1017 _
                                         Or c.DruhNepritomnosti = 1014 _
                                         Or c.DruhNepritomnosti = 221 _
                                         Or c.DruhNepritomnosti = 61 _
                                         Or c.DruhNepritomnosti = 5 _
                                         Or c.DruhNepritomnosti = 1086 _
                                         Or c.DruhNepritomnosti = 72 _
                                         Or c.DruhNepritomnosti = 3009 _
                                         Or c.DruhNepritomnosti = 3010) Order By c.ObdobieOd Descending

                ' An absence whose end has year 1 (an unset Date) is treated as lasting until the
                ' first day of the next month, which is past the month's last day, so it covers
                ' the month's end.
                obdobia = (From c In NeprVsetky
                           Select New ObdoBieAbsencie With {.ObdobieOd = c.ObdobieOd, .ObdobieDo = IIf(c.ObdobieDo.Year = 1, VM_ObdobieOd.AddMonths(1), c.ObdobieDo)}).ToList
            Else
                Dim NeprVsetky = From c In dc_pamNeprit
                                 Where
                               c.PracPomer.Oid = in_PracPomer.Oid _
                                AndAlso c.ObdobieOd <= VM_ObdobieOd _
                                AndAlso (c.DruhNepritomnosti = 1015 _
                                         Or c.DruhNepritomnosti = PamCas_SkolskeVolno _
                                         Or c.DruhNepritomnosti = PamCas_KlzaveVolno _
                                         Or c.DruhNepritomnosti = 1013 _
                                         Or c.DruhNepritomnosti = 1017 _
                                         Or c.DruhNepritomnosti = 1014 _
                                         Or c.DruhNepritomnosti = 221 _
                                         Or c.DruhNepritomnosti = 61 _
                                         Or c.DruhNepritomnosti = 5 _
                                         Or c.DruhNepritomnosti = 1086 _
                                         Or c.DruhNepritomnosti = 72 _
                                         Or c.DruhNepritomnosti = 4 _
                                         Or c.DruhNepritomnosti = 3009 _
                                         Or c.DruhNepritomnosti = 3010) Order By c.ObdobieOd Descending

                obdobia = (From c In NeprVsetky
                           Select New ObdoBieAbsencie With {.ObdobieOd = c.ObdobieOd, .ObdobieDo = IIf(c.ObdobieDo.Year = 1, VM_ObdobieOd.AddMonths(1), c.ObdobieDo)}).ToList
            End If

            ' When the relationship has an end date, that date replaces the month's last day as
            ' the date the absence must reach, whether Koniec falls before or after the month's
            ' last day.
            If Not in_PracPomer.Koniec = Nothing Then
                VM_ObdobieDo = in_PracPomer.Koniec
            End If


            For Each oObdobie As ObdoBieAbsencie In obdobia

                ' A period must start on or before the month's first day and end on or after the
                ' required end date; the periods are sorted but the loop checks all of them, so
                ' the order does not affect the result.
                If oObdobie.ObdobieOd <= VM_ObdobieOd AndAlso oObdobie.ObdobieDo >= VM_ObdobieDo Then
                    CeliaNepritomnost = True
                End If

            Next

            JeCeliMesiac = CeliaNepritomnost
            Return JeCeliMesiac
        End Function

    End Class

End Namespace
