' Emails a notice of OOPP items whose entitlement date falls within a configured number of days
' and whose notification is still NebolaOdoslana. Each timer tick runs OdosliMaily, which queries
' the items, turns them into three-string rows, renders an HTML table and sends it to each
' configured address. If any send succeeds, every queried item is marked BolaOdoslana, so later
' ticks skip it. All ticks share the unit of work made in the constructor.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class UpozornovanieOOPP
    Inherits SunTimerWithBackGroundWorker
    Implements IDisposable

    Private UOW As UnitOfWorkEcoSun
    Dim lAplikaciaData As AplikaciaDataEcosun
    Dim globalneNastavenia As tNastaveniaEcoSunGlobal

    Sub New(intervalTimera As Integer, AplikaciaData As AplikaciaDataEcosun)
        MyBase.New(intervalTimera, AplikaciaData)
        Me.lAplikaciaData = AplikaciaData
        Me.globalneNastavenia = Me.lAplikaciaData.Nastavenia.Global
        UOW = New UnitOfWorkEcoSun(DirectCast(lAplikaciaData, AplikaciaData))
    End Sub

    ''' <summary>
    ''' Overdue items match too: with a cutoff 7 days ahead, an item due in 3 days or already past
    ''' due is picked, while one due in 8 days is not.
    ''' </summary>
    Private Function DajKolekciuPrepadnutychOOPP(kDatumu As Date, lUOW As UnitOfWorkEcoSun) As XPCollectionSun
        Dim result = (From oopp In lUOW.Query(Of tOoppPracovnyProstriedok)() Where kDatumu >= oopp.DatumNaroku AndAlso oopp.StavNotifikacie = eStavNotifikacieOOPP.NebolaOdoslana).ToList()
        Dim SkolenieKolekcia As New XPCollectionSun(UOW, GetType(tOoppPracovnyProstriedok), False)
        SkolenieKolekcia.AddRange(result)
        Return SkolenieKolekcia
    End Function


    ''' <summary>
    ''' Items of an inactive person are left out and items with no person keep an empty name, so
    ''' there can be fewer rows than items. The date becomes a string by implicit conversion.
    ''' </summary>
    Private Function VratKolekciuAkoRiadky(kolekciaOOPP As XPCollectionSun) As List(Of String())
        Dim zoznam As New List(Of String())
        For Each OOPP As tOoppPracovnyProstriedok In CType(kolekciaOOPP, IEnumerable)
            If OOPP.Osoba IsNot Nothing Then
                If Not OOPP.Osoba.ZamestanecAktivnyPP = enumAktivnyZamestnanec.Aktívny Then Continue For
            End If
            zoznam.Add({If(OOPP.Osoba IsNot Nothing, OOPP.Osoba.CeleMeno, String.Empty), OOPP.OoppKarta.Nazov, OOPP.DatumNaroku.Date})
        Next
        Return zoznam
    End Function

    ''' <summary>
    ''' Header columns follow the row order from VratKolekciuAkoRiadky: person, card name,
    ''' entitlement date. An empty list yields a table with only the header.
    ''' </summary>
    Public Shared Function VratHtmlTelo(zoznamRiadkov As List(Of String())) As String
        Dim hlavicka As String = $"<tr>
                                              <td style=""border-bottom: solid"">Pracovník</td>
                                              <td style=""border-bottom: solid;border-left: solid"">Ochranný osobný pracovný prostriedok</td>
                                              <td style=""border-bottom: solid;border-left: solid"">Dátum nároku</td>
                                              </tr>"
        Dim telo As String = ""
        For Each riadok As String() In zoznamRiadkov
            telo &= DajRiadokTabulky(riadok)
        Next
        Return $"<p>Oznámenie o blížiacich sa dátumoch nároku na OOPP.</p><table><tbody>{hlavicka}{telo}</tbody></table>"
    End Function

    ''' <summary>
    ''' Reads the first three elements, so a shorter array throws IndexOutOfRangeException.
    ''' </summary>
    Public Shared Function DajRiadokTabulky(riadok As String()) As String
        Dim riadokStr As String = $"<tr>
                              <td>{riadok(0)}</td>
                              <td  style=""border-left: solid"">{riadok(1)}</td>
                              <td  style=""border-left: solid"">{riadok(2)}</td>
                              </tr>"
        Return riadokStr
    End Function


#Region "Trieda pre odosielanie vybraného druhu mailov"


    Public Sub OdosliMaily()
        MailyEcoSun.OverOdosielanieNaPozadi(eMailySposobOdoslania.Predvolene)
        Dim tw = New IO.StringWriter()
        ' The cutoff is now plus DniPredNarokomOOPP days with the time of day kept; for example, 7
        ' days from Monday 10:00 gives the next Monday 10:00.
        Dim kolekciaPrepadnutychOOPP As XPCollectionSun = DajKolekciuPrepadnutychOOPP(Date.Now.AddDays(globalneNastavenia.DniPredNarokomOOPP), UOW)
        If globalneNastavenia.EMailAdresyOOPP.IsEmpty Then
            Return
        End If

        ' Split keeps empty pieces and spaces, so a trailing semicolon gives an empty last entry
        ' that is still passed to Posli.
        Dim emaily As String() = globalneNastavenia.EMailAdresyOOPP.Split(";")
        Dim predmet As String = "Upozorňovacia správa z aplikácie EcoSun: Oznámenie o blížiacich sa dátumoch nároku na OOPP."
        Dim oooupRiadky As List(Of String()) = VratKolekciuAkoRiadky(kolekciaPrepadnutychOOPP)
        ' With no rows, because nothing matched or every item belongs to an inactive person,
        ' nothing is sent, logged or marked, and the same items are queried again on the next
        ' tick.
        If oooupRiadky Is Nothing OrElse oooupRiadky.Count = 0 Then
            Return
        End If
        Dim telo As String = VratHtmlTelo(oooupRiadky)

        tw.WriteLine($"Odosielanie emailov OOPP: {Date.Now}")
        Dim pocetOdoslanych As Integer = 0
        If kolekciaPrepadnutychOOPP.Count > 0 Then
            tw.WriteLine($"Kolekcia OOPP o počte: {kolekciaPrepadnutychOOPP.Count}")
            tw.WriteLine($"Odosielam na emaily: {globalneNastavenia.EMailAdresyOOPP}")
            ' Each address gets its own send. A failure is only logged and the loop goes on.
            For Each email As String In emaily
                If MailyEcoSun.Posli(email, String.Empty, String.Empty, predmet, telo, eMailyFormatTela.Html, eMailySposobOdoslania.Predvolene) Then
                    tw.WriteLine($"Odoslane na email: {email}")
                    pocetOdoslanych += 1
                Else
                    tw.WriteLine($"Na email {email} sa nepodarilo odoslat")
                End If
            Next
        End If
        ' One successful send marks every queried item, including those of inactive persons that
        ' were left out of the mail. With no success, all stay NebolaOdoslana for the next tick.
        If pocetOdoslanych > 0 Then
            For Each oopp As tOoppPracovnyProstriedok In CType(kolekciaPrepadnutychOOPP, IEnumerable)
                oopp.SetMemberValue(NameOf(tOoppPracovnyProstriedok.StavNotifikacie), eStavNotifikacieOOPP.BolaOdoslana)
                oopp.SaveAndCommit()
            Next
        End If
        ' Only runs that reach sending write a log; every earlier return writes none.
        Subory.StrToFile(tw.ToString(), IO.Path.Combine(lAplikaciaData.Cesty.LogDir, "OOPPUpozornovanie.log"), True, "")
    End Sub

#End Region

#Region "IMPLEMENTOVANIE ZE SUNTIMER ABSTRAKTNEJ TRIEDY"

    ''' <summary>
    ''' Runs the whole send on the worker thread, and the arguments are not used.
    ''' </summary>
    Public Overrides Sub MakeEventDoWork(p1 As Object, worker As System.ComponentModel.BackgroundWorker, e As System.ComponentModel.DoWorkEventArgs)
        OdosliMaily()
    End Sub

#End Region

#Region "IDisposable Support"

    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then

                ' Uvoľní spravované stavy (spravované objekty).
            End If
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte tento kód. Vložte kód čistenia do metódy Dispose(disposing As Boolean).
        Dispose(True)
    End Sub

#End Region
End Class
