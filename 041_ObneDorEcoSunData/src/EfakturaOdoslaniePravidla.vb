''' <summary>
''' Classifies e-invoice send attempts and delivery states. Vyhodnot maps a send result to an
''' attempt outcome. For a success, confirmed acceptance wins, then a case-insensitive "REJECTED"
''' status, otherwise the outcome is unknown. An uncertain failure is unknown. A failure with a
''' response is an idempotency conflict on 409, or rejected on 400, 401, 403 or 422 only if an
''' APIError was parsed, otherwise unknown. A failure without a response means not sent. Only a
''' definitive rejection needs a new idempotency key, while unknown and conflict are ambiguous.
''' JePrijataPostarom is true for four delivery states, including ChybaDorucovania.
''' </summary>
Public NotInheritable Class EfakturaOdoslaniePravidla
    Private Sub New()
    End Sub

    Public Shared Function JePrijataPostarom(stav As eFakturaStavDorucenia) As Boolean
        Return stav = eFakturaStavDorucenia.OdoslanaAPrijataPostarom OrElse
               stav = eFakturaStavDorucenia.OdovzdanaObchodnemuPartnerovi OrElse
               stav = eFakturaStavDorucenia.PrijataObchodnymPartnerom OrElse
               stav = eFakturaStavDorucenia.ChybaDorucovania
    End Function

    Public Shared Function Vyhodnot(result As APISAPIResult(Of DocSendResponse)) As eEfakturaVysledokPokusu
        If result Is Nothing Then Return eEfakturaVysledokPokusu.VysledokNeznamy

        If result.IsSuccess Then
            If result.Value IsNot Nothing AndAlso result.Value.PotvrdenePrijatie Then
                Return eEfakturaVysledokPokusu.PrijatyPostarom
            ElseIf result.Value IsNot Nothing AndAlso String.Equals(result.Value.Status, "REJECTED", StringComparison.OrdinalIgnoreCase) Then
                Return eEfakturaVysledokPokusu.DefinitivneOdmietnuty
            End If
            Return eEfakturaVysledokPokusu.VysledokNeznamy
        End If

        If result.OutcomeUncertain Then Return eEfakturaVysledokPokusu.VysledokNeznamy
        If result.ResponseReceived Then
            If result.StatusCode = Net.HttpStatusCode.Conflict Then Return eEfakturaVysledokPokusu.KonfliktIdempotencie
            If result.FullError IsNot Nothing Then
                Select Case result.StatusCode
                    Case Net.HttpStatusCode.BadRequest, Net.HttpStatusCode.Unauthorized, Net.HttpStatusCode.Forbidden, CType(422, Net.HttpStatusCode)
                        Return eEfakturaVysledokPokusu.DefinitivneOdmietnuty
                End Select
            End If
            Return eEfakturaVysledokPokusu.VysledokNeznamy
        End If

        Return eEfakturaVysledokPokusu.NebolOdoslany
    End Function

    Public Shared Function TrebaNovyIdempotencyKey(vysledok As eEfakturaVysledokPokusu) As Boolean
        Return vysledok = eEfakturaVysledokPokusu.DefinitivneOdmietnuty
    End Function

    Public Shared Function JeNejednoznacnyVysledok(vysledok As eEfakturaVysledokPokusu) As Boolean
        Return vysledok = eEfakturaVysledokPokusu.VysledokNeznamy OrElse
               vysledok = eEfakturaVysledokPokusu.KonfliktIdempotencie
    End Function
End Class
