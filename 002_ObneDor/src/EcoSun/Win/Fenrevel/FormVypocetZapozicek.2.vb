' Builds the working list for the loan (zápožička) calculation. It picks a period column name from
' the start date and then collects open cases that have stock in loan warehouses, according to the
' chosen selection mode. Each (case, warehouse) group is passed to VyrobZoznamPredFa together with
' that column name. Progress is reported through the Priebeh event.
Imports ObneDor.Fw.Base
Imports ObneDor.EcoSun.Data.Fenrevel
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Utils
Imports DevExpress.XtraCharts
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Fenrevel

Namespace EcoSun.Win.Fenrevel

    Partial Public Class FormVypocetZapozicek
        Inherits bXtraForm


        Private Sub NaplnZoznam()
            ' Both collections are emptied first, so calling this again rebuilds the list instead
            ' of appending to it.
            zoznamZakaziek.Clear()
            Zoznam.RemoveAll()
            Dim sPeriod As String = String.Empty
            Dim iPriebeh As Integer
            ' The column is always the one for the period before OdDatumu. The first period maps
            ' to Stav00.
            If ADE.ROT.AppRok.JeKalendarny Then
                If Me.OdDatumu.Month = 1 Then
                    sPeriod = "Stav00"
                Else
                    ' For example, OdDatumu in May gives month 5, so the column is "Stav04".
                    ' October gives "Stav09".
                    sPeriod = "Stav" & (Me.OdDatumu.Month - 1).ToString.PadLeft(2, "0"c)
                End If
            Else
                Dim obdobieX As Integer
                ' When the date cannot be mapped to a period of a non-calendar year, the current
                ' period ADE.ROT.Obdobie is used instead.
                If ADE.ROT.AppRok.TryObdobieZDatumu(Me.OdDatumu, obdobieX) Then
                    iPriebeh = obdobieX
                Else
                    iPriebeh = ADE.ROT.Obdobie
                End If
                If iPriebeh = 1 Then
                    sPeriod = "Stav00"
                Else
                    ' For example, period 12 gives "Stav11".
                    sPeriod = "Stav" & (iPriebeh - 1).ToString.PadLeft(2, "0"c)
                End If
            End If

            Dim sHlaska As String = "Vytváram zoznam pre výpočet zápožičky"

            ' The two variants of this mode only differ in how the checked items arrive in the
            ' combo. Both branches read the checked Guids from the combo.
            If akoVyberat = eAkoGenerovatZapozicky.Zakazky Or akoVyberat = eAkoGenerovatZapozicky.ZakazkyVyber Then
                Dim jedenZoznam As List(Of Guid) = VratZafajknute(Me.BCheckedComboBoxEditZakazky, False)
                Dim iPocet As Integer = jedenZoznam.Count
                Dim iPokrok As Integer
                ' The opening event carries the total count as text and -1 as its numeric
                ' argument. Later events carry the running counter.
                RaiseEvent Priebeh(sHlaska, String.Empty, iPocet.ToString, -1, True, False)
                For Each jdv In jedenZoznam
                    iPokrok += 1
                    ' Only unfinished cases are kept, and only cards whose warehouse has
                    ' Zapozickovy set. Rows are grouped so that each case and warehouse pair
                    ' appears once.
                    Dim dblqkarta As List(Of ZoznamGroup) = (From lqkarta In New XPQuery(Of tKartaStavPripad)(Uow) _
                                    Where lqkarta.Pripad.Oid = jdv AndAlso lqkarta.Pripad.Dokoncene = False AndAlso lqkarta.Karta.Sklad.Zapozickovy = True _
                                    Group lqkarta By Pripad = lqkarta.Pripad, Sklad = lqkarta.Karta.Sklad Into skup = Group _
                                    Select New ZoznamGroup With {.ZakazkaQ = Pripad, .SkladQ = Sklad}).ToList
                    RaiseEvent Priebeh(String.Format("Zákazku: {0}/{1} ", iPokrok, iPocet), String.Empty, String.Empty, iPokrok, True, False)
                    ' All warehouse groups of one selected case are handed over in a single call.
                    VyrobZoznamPredFa(sPeriod, dblqkarta)
                Next
            ElseIf akoVyberat = eAkoGenerovatZapozicky.Organizacii Or akoVyberat = eAkoGenerovatZapozicky.OrganizaciiVyber Then
                ' Here the Guids come from the organization combo, and VratZafajknute is called
                ' with True instead of False.
                Dim jedenZoznam As List(Of Guid) = VratZafajknute(Me.BCheckedComboBoxEditOrganizacie, True)
                Dim iPocet As Integer = jedenZoznam.Count
                Dim iPokrok As Integer
                RaiseEvent Priebeh(sHlaska, String.Empty, iPocet.ToString, -1, True, False)

                For Each jdw In jedenZoznam
                    iPokrok += 1
                    RaiseEvent Priebeh(String.Format("Zákazku: {0}/{1}  ", iPokrok, iPocet), String.Empty, String.Empty, iPokrok, True, False)
                    Dim dblqkarta As List(Of ZoznamGroup) = (From lqkarta In New XPQuery(Of tKartaStavPripad)(Uow) _
                                    Where lqkarta.Pripad.Oid = jdw AndAlso lqkarta.Pripad.Dokoncene = False AndAlso lqkarta.Karta.Sklad.Zapozickovy = True _
                                    Group lqkarta By Pripad = lqkarta.Pripad, Sklad = lqkarta.Karta.Sklad Into skup = Group _
                                    Select New ZoznamGroup With {.ZakazkaQ = Pripad, .SkladQ = Sklad}).ToList
                    VyrobZoznamPredFa(sPeriod, dblqkarta)
                Next
            Else
                ' With no selection, every open case in a loan warehouse is taken in one query.
                ' Rows without a case are excluded.
                Dim jedenZoznam As List(Of ZoznamGroup) = (From lqkarta In New XPQuery(Of tKartaStavPripad)(Uow) _
                                Where lqkarta.Pripad IsNot Nothing AndAlso lqkarta.Pripad.Dokoncene = False AndAlso lqkarta.Karta.Sklad.Zapozickovy = True _
                                Group lqkarta By Pripad = lqkarta.Pripad, Sklad = lqkarta.Karta.Sklad Into skup = Group _
                                Select New ZoznamGroup With {.ZakazkaQ = Pripad, .SkladQ = Sklad}).ToList
                Dim iPocet As Integer = jedenZoznam.Count
                Dim iPokrok As Integer
                RaiseEvent Priebeh(sHlaska, String.Empty, iPocet.ToString, -1, True, False)

                ' One list is reused for every group. Clearing it each time means
                ' VyrobZoznamPredFa receives exactly one group per call.
                Dim jedenZoznamG As New List(Of ZoznamGroup)
                For Each jdwG In jedenZoznam
                    iPokrok += 1
                    jedenZoznamG.Clear()
                    jedenZoznamG.Add(jdwG)
                    RaiseEvent Priebeh(String.Format("Zákazku {0}/{1} ", iPokrok, iPocet), String.Empty, String.Empty, iPokrok, True, False)
                    VyrobZoznamPredFa(sPeriod, jedenZoznamG)
                Next
            End If
            ' A final event with -3 and False is raised after all modes.
            RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
        End Sub

    End Class
End Namespace
