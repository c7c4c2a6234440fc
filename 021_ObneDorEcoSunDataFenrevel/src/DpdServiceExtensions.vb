' Polls DPD parcel status files, applies each parcel's latest status to the invoice carrying that
' parcel number, and marks the invoice's linked orders as handled once the parcel is delivered.
' KontrolaDoruceniaBalika drives the flow: it reads the sync bookmark, has DpdStatusService read
' the files written since then, maps each message type to eDpdStavDoruceniaBalika, commits each
' invoice and finally stores the new bookmark. Invoices whose orders changed and whose
' post-delivery email was not yet sent are returned to the caller for mailing. A separate query
' lists e-shop orders whose PF has not been sent yet.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data

Public Module DpdServiceExtensions


    'Vrati 8 hodin prvy krat, pri dalsich je casom posledneho suboru
    Private Function DajCasPosledneSynchronizovanehoSuboru(globalOasis As tNastaveniaOasisGlobal) As DateTime
        If globalOasis.DpdDataSynchronizovane = DateTime.MinValue Then
            Return DateTime.Now.AddHours(-8)
        End If
        Return globalOasis.DpdDataSynchronizovane
    End Function

    Private Sub NastavCasPosledneSynchronizovanehoSuboru(globalOasis As tNastaveniaOasisGlobal, cas As DateTime)
        ' The bookmark is committed through the settings object's own unit of work, not the one
        ' used for invoices, so its commit is independent of the invoice commits.
        globalOasis.DpdDataSynchronizovane = cas
        globalOasis.Uow.CommitChanges()
    End Sub


    Private Sub Report(messages As IReadOnlyCollection(Of DpdStatusMessage))
        For Each m As DpdStatusMessage In messages _
        .Where(Function(msg) msg.MessageType <> MessageType.UnknownStatus)
            Debug.WriteLine(m.ToString())
        Next
    End Sub

    ''' <summary>
    ''' Translates the status parsed from the file into the persisted delivery state; each case
    ''' pairs members of the same name, and any other value, UnknownStatus included, becomes
    ''' Neznamy.
    ''' </summary>
    Private Function DajStavDoruceniaBalika(messageType As ObneDor.EcoSun.Data.Fenrevel.MessageType) As eDpdStavDoruceniaBalika
        Select Case messageType

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.Consolidation
                Return eDpdStavDoruceniaBalika.Consolidation

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.Inbound
                Return eDpdStavDoruceniaBalika.Inbound

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.OutForDelivery
                Return eDpdStavDoruceniaBalika.OutForDelivery

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.DriversReturn
                Return eDpdStavDoruceniaBalika.DriversReturn

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.PickUp
                Return eDpdStavDoruceniaBalika.PickUp

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.SystemReturn
                Return eDpdStavDoruceniaBalika.SystemReturn

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.Warehouse
                Return eDpdStavDoruceniaBalika.Warehouse

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.InboundException
                Return eDpdStavDoruceniaBalika.InboundException

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.HubScan
                Return eDpdStavDoruceniaBalika.HubScan

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.CustomsClearanceProcess
                Return eDpdStavDoruceniaBalika.CustomsClearanceProcess

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.Delivered
                Return eDpdStavDoruceniaBalika.Delivered

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.DeliveryAttemptNotSuccessful
                Return eDpdStavDoruceniaBalika.DeliveryAttemptNotSuccessful

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.DriversPickUp
                Return eDpdStavDoruceniaBalika.DriversPickUp

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.ExportImportCleared
                Return eDpdStavDoruceniaBalika.ExportImportCleared

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.AdditionalInformation
                Return eDpdStavDoruceniaBalika.AdditionalInformation

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.Loading
                Return eDpdStavDoruceniaBalika.Loading

            Case ObneDor.EcoSun.Data.Fenrevel.MessageType.DeliveredToPickupPoint
                Return eDpdStavDoruceniaBalika.DeliveredToPickupPoint

            Case Else
                Return eDpdStavDoruceniaBalika.Neznamy
        End Select
    End Function

    ''' <summary>
    ''' Returns Nothing when no DPD FTP connection is configured; otherwise returns a list, which is
    ''' empty when the connection fails, when nothing is delivered, or when an exception is caught
    ''' and written to the error log.
    ''' </summary>
    Public Function KontrolaDoruceniaBalika(appData As AplikaciaDataEcosun, myLogger As ILogger) As IReadOnlyCollection(Of tDokladVE)
        Dim nastavenia = appData.Nastavenia.GlobalOasis
        Dim connection = nastavenia.DPDPripojenieFTP
        Dim oDokladyVE As List(Of tDokladVE)

        If Not connection Is Nothing Then
            oDokladyVE = New List(Of tDokladVE)
            Try
                Using dpdStatusService As New DpdStatusService(appData, connection)
                    If dpdStatusService.Connect() Then
                        Dim uowDpd = New UnitOfWorkEcoSun(appData)
                        myLogger.ReportInfo($"Kontrola stavu balíkov.")
                        ' ReadStatus returns one message per parcel, ordered by time, together
                        ' with the LastWriteTime of the last file it listed. On failure it returns
                        ' Nothing, which for a tuple is the default pair; Item1 is then Nothing,
                        ' the null-propagated count comparison is not true, and the bookmark is
                        ' left alone.
                        Dim statusMessages = dpdStatusService.ReadStatus(DajCasPosledneSynchronizovanehoSuboru(nastavenia), myLogger)
                        If statusMessages.Item1?.Count > 0 Then
                            myLogger.ReportInfo($"Počet načítaných zmien o stave balíkov: {statusMessages.Item1?.Count}.")
                            For Each message In statusMessages.Item1

                                Dim cislo_balika = message.ParcelNumber
                                ' Najdem doklad podla ParcelNumber
                                Dim oDokladFS = uowDpd.FindObject(Of tDokladVE)(CriteriaOperator.Parse("CisloBalika = ?", message.ParcelNumber))

                                If Not oDokladFS Is Nothing Then
                                    Dim stav_dorucenia_balika = DajStavDoruceniaBalika(message.MessageType)
                                    oDokladFS.DpdStavDoruceniaBalika = stav_dorucenia_balika
                                    myLogger.ReportInfo($"Na faktúre {oDokladFS.CisloFa}, balík {cislo_balika} nastavený stav {CInt(stav_dorucenia_balika)}.")
                                    ' Only a Delivered state touches the linked orders, and the
                                    ' invoice is queued for mailing only when
                                    ' ZmenStavObjednavkyNaVybavena reports an order change and no
                                    ' email has been sent yet.
                                    If stav_dorucenia_balika = eDpdStavDoruceniaBalika.Delivered Then
                                        If ZmenStavObjednavkyNaVybavena(oDokladFS, cislo_balika) Then
                                            oDokladyVE.Add(oDokladFS)
                                            myLogger.ReportInfo($"Faktúra {oDokladFS.CisloFa}, balík {cislo_balika} pripravená na odoslanie mailom.")
                                        End If
                                    End If
                                    ' Committing after each message keeps the states already
                                    ' applied saved even if a later message throws.
                                    uowDpd.CommitChanges()
                                    myLogger.ReportInfo($"Faktúra {oDokladFS.CisloFa}, balík {cislo_balika} - uložené zmeny.")
                                Else
                                    myLogger.ReportInfo($"Balík {cislo_balika} nebol nájdený na žiadnom doklade.")
                                End If
                            Next
                            ' The bookmark is saved only after every message has been applied; if
                            ' an exception escapes the loop the bookmark does not move, and the
                            ' same files are read again on the next run.
                            NastavCasPosledneSynchronizovanehoSuboru(nastavenia, statusMessages.Item2)
                        Else
                            myLogger.ReportInfo($"Žiadny nový balik.")
                        End If
                    End If
                End Using
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, appData)
            End Try
            Return oDokladyVE
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Sets every linked order whose source OPF document exists to Vybavena with application logic
    ''' switched off, then calls KlonujDoRoku with the order's ZdrojRok. An order with no Objednavka
    ''' or no ZdrojDokladOpf is skipped.
    ''' </summary>
    Private Function ZmenStavObjednavkyNaVybavena(doklad As tDokladVE, cisloBalika As String) As Boolean
        Dim bolaZmena = False
        'ak je objednavka 1 aktualizuje sa
        If doklad.Objednavky.Count > 0 Then
            For Each objednavka As tDokladOPF2FS In doklad.Objednavky
                Dim oDokladOPF = objednavka.Objednavka?.ZdrojDokladOpf
                If Not oDokladOPF Is Nothing Then
                    oDokladOPF.AplikacnaLogikaVypnuta = True
                    oDokladOPF.StavOBJ = tDokladOPF.eStavObjednavky.Vybavena
                    oDokladOPF.KlonujDoRoku(False, objednavka.Objednavka.ZdrojRok)
                    bolaZmena = True
                End If
            Next
        End If
        'prepinavac ak nebol eshop poslany mail a su nejake zmeny, preposlem email
        Return bolaZmena And Not doklad.PoslanyEmailPoDoruceni
    End Function

    ''' <summary>
    ''' Lists the OrderDocument rows flagged PF with FormaUhrady 91 and Zdroj 40 whose PF has not
    ''' been sent; the count is logged only when it is non-zero. The documents stay bound to oUow,
    ''' which is neither committed nor disposed here.
    ''' </summary>
    Public Function KontrolaPrijatiaObjednavkyEshop(aplData As AplikaciaDataEcosun, myLogger As ILogger) As IReadOnlyCollection(Of OrderDocument)
        Dim oUow As New UnitOfWorkEcoSun(aplData)

        Dim xpCursor = New XPQuery(Of OrderDocument)(oUow)

        Dim tmpDokly = (From d As OrderDocument In xpCursor
                        Where d.PF AndAlso d.FormaUhrady = 91 AndAlso d.Zdroj = 40 AndAlso Not d.PFOdoslana
                        Select d).ToList()

        If tmpDokly.Count > 0 Then
            myLogger.ReportInfo($"Počet prijatých objednávok z eshopu: {tmpDokly.Count}.")
        End If

        Return tmpDokly
    End Function

End Module
