' Sends order status changes for e-shop orders to the ClickEshop import API. The public function
' loads orders changed since the stored sync timestamp and groups them by shop number. For each
' group it resolves credentials and hands the orders to the private core routine, which zips the
' generated XML and posts it as a multipart form. Groups are sent one at a time with a pause
' between them. The shared timestamp in the global settings is advanced and committed through the
' same unit of work only when every group succeeded.
Option Compare Text

Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Base
Imports System.Net.Http

Partial Module SpolFunES

    ''' <summary>
    ''' Odosiela stavy objednávok do ClickEshopu.
    ''' </summary>
    Public Async Function OdosliStavyObjNaClickEshopAsync(ADE As AplikaciaDataEcosun,
            uow As UnitOfWorkEcoSun, Optional log As Action(Of String) = Nothing) _
            As Task(Of (uspech As Boolean, sprava As String, pocetZmenenych As Integer))

        log?.Invoke($"START: Odosielanie stavov ClickEshop {Now:dd.MM.yyyy HH:mm:ss}")

        Try
            Dim nastavenia = ADE.Nastavenia.GlobalOasis
            Dim datumPoslednejSynchronizacie = nastavenia.ApiPoslednaSynchronizaciaKatalogu

            ' Only ClickEshop orders with a non-empty VS_OBJ and a change time strictly later than
            ' the last sync timestamp are loaded, so an order changed exactly at that instant is
            ' skipped.
            Dim objednavkyNaKontrolu = New XPQuery(Of tDokladODPFV)(uow).
                Where(Function(o) o.LogDatumZmeny > datumPoslednejSynchronizacie AndAlso
                                  o.Zdroj = eZdrojOBJD.ClickEshop AndAlso
                                  o.VS_OBJ IsNot Nothing AndAlso
                                  o.VS_OBJ <> "").
                Select(Function(o) o).ToList()

            ' With nothing to send, the run counts as successful but the timestamp is not moved.
            If objednavkyNaKontrolu.Count = 0 Then
                Dim zprava = "Nenašli sa objednávky z ClickEshopu so zmeneným stavom."
                log?.Invoke(zprava)
                Return (True, zprava, 0)
            End If

            Dim celkomOdoslanych = 0
            Dim vsetkoOK = True
            ' Orders with an empty CisloWebObchodu are dropped here, so they are neither sent nor
            ' counted as a failure; each remaining key is matched against ClickEshopIdProjektu of
            ' a web shop.
            Dim skupinyPodlaIdProjectu = objednavkyNaKontrolu.
                Where(Function(o) Not String.IsNullOrEmpty(o.CisloWebObchodu)).
                GroupBy(Function(o) o.CisloWebObchodu).
                ToList()

            Dim idx = 0
            For Each skupina In skupinyPodlaIdProjectu
                idx += 1
                Dim idProject = skupina.Key

                If idProject.IsEmpty() Then
                    'Objednávky bez prislušného ID projektu sa do ClickEshopu neodosielajú.
                    log?.Invoke("Objednávky bez `CisloWebObchodu` sa neodosielajú (chýba idProject).")
                    vsetkoOK = False
                    Continue For
                End If

                ' Načítanie prihlasovacích údajov webového obchodu.
                Dim prilohy As tWebObchod = New XPQuery(Of tWebObchod)(uow).
                        Where(Function(w) w.ClickEshopIdProjektu = idProject).
                        Select(Function(w) w).
                            FirstOrDefault()

                ' If() falls back to the global settings only when the shop is missing or the
                ' value is Nothing; an empty string stored on the shop is kept and then rejected
                ' below.
                Dim uzivatel As String = If(prilohy?.ClickEshopMeno, nastavenia.ClickEshopMeno)
                Dim heslo As String = If(prilohy?.ClickEshopHeslo, nastavenia.ClickEshopHeslo)
                Dim projekt As String = If(prilohy?.ClickEshopVyberNastavenia?.Nazov, nastavenia.ClickEshopVyberNastavenia?.Nazov)
                ' The project name comes from the shop's selected settings name, then the global
                ' one, and finally the shop's own Nazov.
                If projekt.IsEmpty() Then projekt = prilohy?.Nazov

                If uzivatel.IsEmpty() OrElse heslo.IsEmpty() Then
                    log?.Invoke($"Chýbajú prihlasovacie údaje pre ClickEshop (idProject '{idProject}').")
                    vsetkoOK = False
                    Continue For
                End If

                Dim [error] = Await OdosliStavyDoClickEshopCoreAsync(skupina.ToList(), uzivatel, heslo,
                                                                    idProject, projekt, log)

                ' The core routine returns True on success, so a True value counts the whole group
                ' as sent.
                If [error] Then
                    celkomOdoslanych += skupina.Count()
                    log?.Invoke($"ClickEshop '{idProject}': odoslaných {skupina.Count()} objednávok.")
                Else
                    vsetkoOK = False
                    log?.Invoke($"ClickEshop '{idProject}' vrátil chybu pri importe stavov objednávok.")
                End If

                ' The pause is skipped after the last group, so three groups wait twice, adding at
                ' least 122 seconds to the run.
                If idx < skupinyPodlaIdProjectu.Count Then
                    log?.Invoke("Pauza 61s kvôli API limitu (max 1 volanie/min)...")
                    Await Task.Delay(TimeSpan.FromSeconds(61))
                End If
            Next

            Dim spravaKoncova As String
            If vsetkoOK Then
                spravaKoncova = $"Do ClickEshopu boly odoslané zmeny stavov objednávok v počte: {celkomOdoslanych}"
            Else
                spravaKoncova = "ClickEshop vrátil chybu pri importe stavov objednávok."
            End If

            ' Any failed group leaves the timestamp unchanged, so the next run picks up all these
            ' orders again, including groups that were already sent.
            If vsetkoOK Then
                nastavenia.ApiPoslednaSynchronizaciaKatalogu = Now
                uow.CommitChanges()
                log?.Invoke($"Aktualizovaný čas synchronizácie: {nastavenia.ApiPoslednaSynchronizaciaKatalogu:dd.MM.yyyy HH:mm:ss}")
            End If
            log?.Invoke(spravaKoncova)

            Return (vsetkoOK, spravaKoncova, celkomOdoslanych)
        Catch ex As Exception
            ' Exceptions are only logged here and then rethrown to the caller unchanged.
            log?.Invoke("ERROR: " & ex.Message)
            Throw
        Finally
            ' This runs on every exit path, including the early return and a rethrown exception.
            log?.Invoke($"END: Odosielanie stavov ClickEshop {Now:dd.MM.yyyy HH:mm:ss}")
        End Try
    End Function

    Private Async Function OdosliStavyDoClickEshopCoreAsync(objednavky As IEnumerable(Of tDokladODPFV),
                        login As String, password As String, idProject As String,
                        projectName As String,
                        Optional log As Action(Of String) = Nothing) As Task(Of Boolean)
        For Each o In objednavky
            log?.Invoke($"ClickEshop ({idProject}) obj VS_OBJ={o.VS_OBJ} stateId={o.StavOD?.IdNaBase}")
        Next

        ' The XML is logged in full before zipping, so what was sent can be compared with the API
        ' response.
        Dim xml = VytvorClickEshopXml(objednavky, projectName)
        log?.Invoke($"ClickEshop XML ({idProject}): {xml}")
        Dim zipBytes = VytvorZip(xml)

        ' A new HttpClient is created and disposed on each call; login, password, id_project and
        ' the zip as file_data named orders.zip make up the form the import endpoint receives.
        Using client As New HttpClient()
            Using content As New MultipartFormDataContent()
                content.Add(New StringContent(login), "login")
                content.Add(New StringContent(password), "password")
                content.Add(New StringContent(idProject), "id_project")
                Dim zipContent As New ByteArrayContent(zipBytes)
                zipContent.Headers.ContentType = New Headers.MediaTypeHeaderValue("application/zip")
                content.Add(zipContent, "file_data", "orders.zip")

                Dim response = Await client.PostAsync("https://api.clickeshop.sk/import_orders/", content)
                Dim responseString = Await response.Content.ReadAsStringAsync()
                log?.Invoke($"ClickEshop API ({idProject}) HTTP {CInt(response.StatusCode)} {response.ReasonPhrase}")
                If responseString.IsNotEmpty() Then
                    log?.Invoke($"ClickEshop API response ({idProject}): {responseString}")
                End If

                ' Success needs both a 2xx status and the text "result":"OK" anywhere in the body,
                ' compared case-insensitively; the body is not parsed as JSON, so a 200 reply
                ' without that text returns False.
                If Not response.IsSuccessStatusCode Then Return False
                Return responseString.IndexOf("""result"":""OK""", StringComparison.OrdinalIgnoreCase) >= 0
            End Using
        End Using
    End Function

End Module
