' Emails a notice of planned trainings whose date falls within a configured number of days and
' whose notification is still NebolaOdoslana. Each timer tick runs OdosliMaily. It returns at once
' when no addresses are set; otherwise it queries the trainings, renders them as an HTML table,
' starts MailyEcoSun and sends the table to each address. If any send succeeds, all queried
' trainings are set to BolaOdoslana and committed with one call on the unit of work made in the
' constructor, which every tick shares.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data

Public Class UpozornovanieSkolenie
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
    ''' Overdue trainings match as well: with a cutoff 7 days ahead, a training in 3 days or one
    ''' already past is picked, while one in 8 days is not.
    ''' </summary>
    Private Function DajKolekciuPlanovanychSkoleni(kDatumu As Date, lUOW As UnitOfWorkEcoSun) As XPCollectionSun
        Dim result = (From skolenie In lUOW.Query(Of tSkolenieNove)() Where kDatumu >= skolenie.KDatumu AndAlso skolenie.StavNotifikacie = eStavNotifikacieSkolenie.NebolaOdoslana).ToList()
        Dim SkolenieKolekcia As New XPCollectionSun(UOW, GetType(tSkolenieNove), False)
        SkolenieKolekcia.AddRange(result)
        Return SkolenieKolekcia
    End Function

    ''' <summary>
    ''' Every training becomes a row, so the row count equals the collection count. A missing
    ''' trainer shows as a placeholder, and the date becomes a string by implicit conversion.
    ''' </summary>
    Private Function VratKolekciuAkoRiadky(kolekciaSkolenie As XPCollectionSun) As List(Of String())
        Dim zoznam As New List(Of String())
        For Each skolenie As tSkolenieNove In CType(kolekciaSkolenie, IEnumerable)
            zoznam.Add({skolenie.Nazov, If(skolenie.Skolitel IsNot Nothing, skolenie.Skolitel.MenoPriezvisko, "[Bez školiteľa]"), skolenie.KDatumu.Date})
        Next
        Return zoznam
    End Function

    ''' <summary>
    ''' Header columns follow the row order: name, trainer, date. An empty list yields a table with
    ''' only the header.
    ''' </summary>
    Public Shared Function VratHtmlTelo(zoznamRiadkov As List(Of String())) As String
        Dim hlavicka As String = $"<tr>
                                              <td style=""border-bottom: solid"">Názov</td>
                                              <td style=""border-bottom: solid;border-left: solid"">Školitel</td>
                                              <td style=""border-bottom: solid;border-left: solid"">Dátum konania</td>
                                              </tr>"
        Dim telo As String = ""
        For Each riadok As String() In zoznamRiadkov
            telo &= DajRiadokTabulky(riadok)
        Next
        Return $"<p>Oznámenie o blížiacich sa termínoch školení.</p><table><tbody>{hlavicka}{telo}</tbody></table>"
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

    Public Sub OdosliMaily()
        MailyEcoSun.OverOdosielanieNaPozadi(eMailySposobOdoslania.Predvolene)
        ' Because the addresses are checked first, an empty setting skips the query entirely.
        If globalneNastavenia.EMailAdresySkolenie.IsEmpty Then
            Return
        End If
        ' The cutoff is now plus DniPredNarokomSkolenie days with the time of day kept; for
        ' example, 14 days from Monday 09:00 gives Monday 09:00 two weeks later.
        Dim kolekciaPlanovanychSkoleni As XPCollectionSun = DajKolekciuPlanovanychSkoleni(Date.Now.AddDays(globalneNastavenia.DniPredNarokomSkolenie), UOW)

        ' Empty pieces are kept, so a trailing semicolon leaves an empty last entry that is still
        ' passed to Posli.
        Dim emaily As String() = globalneNastavenia.EMailAdresySkolenie.Split(";")
        Dim predmet As String = "Upozorňovacia správa z aplikácie EcoSun: Oznámenie o blížiacich sa dátumoch školenia."
        Dim skolenieRiadky As List(Of String()) = VratKolekciuAkoRiadky(kolekciaPlanovanychSkoleni)

        ' When no trainings match, nothing is sent, logged or marked.
        If skolenieRiadky Is Nothing OrElse skolenieRiadky.Count = 0 Then
            Return
        End If

        Dim telo As String = VratHtmlTelo(skolenieRiadky)

        Dim tw As New IO.StringWriter()
        tw.WriteLine($"Odosielanie emailov školení: {Date.Now}")
        Dim pocetOdoslanych As Integer = 0

        If kolekciaPlanovanychSkoleni.Count > 0 Then
            tw.WriteLine($"Kolekcia školení o počte: {kolekciaPlanovanychSkoleni.Count}")
            tw.WriteLine($"Odosielam na emaily: {globalneNastavenia.EMailAdresySkolenie}")
            ' Started only when there is something to send, and before the first Posli call.
            MailyEcoSun.Start(lAplikaciaData)

            For Each email As String In emaily
                If MailyEcoSun.Posli(email, String.Empty, String.Empty, predmet, telo, eMailyFormatTela.Html, eMailySposobOdoslania.Predvolene) Then
                    tw.WriteLine($"Odoslane na email: {email}")
                    pocetOdoslanych += 1
                Else
                    tw.WriteLine($"Na email {email} sa nepodarilo odoslat")
                End If
            Next
        End If

        ' A single success marks every queried training. With none, all stay NebolaOdoslana and
        ' are picked again on the next tick.
        If pocetOdoslanych > 0 Then
            For Each skolenie As tSkolenieNove In CType(kolekciaPlanovanychSkoleni, IEnumerable)
                skolenie.StavNotifikacie = eStavNotifikacieSkolenie.BolaOdoslana
                ' StavNotifikacie is a plain property that tells no session of its change: saved for the commit below.
                skolenie.Save()
            Next
            ' One commit after the loop persists the changes saved above.
            UOW.CommitChanges()
        End If

        ' Early returns above write no log; only runs that reached sending get this far.
        Subory.StrToFile(tw.ToString(), IO.Path.Combine(lAplikaciaData.Cesty.LogDir, "SkolenieUpozornovanie.log"), True, "")
    End Sub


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
