''' <summary>
''' Rozhranie registrácie demo prístupu: validácia payloadu, upsert úložiska a
''' mapovanie stavového postupu na odpoveď.
''' </summary>
Public Class LHostingDemoRegistraciaSluzba

  ''' <summary>
  ''' ade and config are handed to a fresh LHostingDemoUlozisko on each Prijmi call, and config also
  ''' supplies the DataEnvironmentId and IntegratorId stamped onto newly created records.
  ''' </summary>
  Private ReadOnly ade As AplikaciaDataEcosun
  Private ReadOnly config As LHostingDemoIntegratorNastavenia

  Public Sub New(ade As AplikaciaDataEcosun, config As LHostingDemoIntegratorNastavenia)
    Me.ade = ade
    Me.config = config
  End Sub

  ''' <summary>
  ''' Validates the request, loads stored state by DIC, and creates a record only when none exists,
  ''' the call is not read-only and a registration key is present. It then reloads the record,
  ''' checks that the caller may take it over and that the service scope matches, and maps the state
  ''' to a response.
  ''' </summary>
  Public Function Prijmi(req As LHostingDemoPoziadavka) As LHostingDemoOdpoved

    Dim chyba As String = LHostingDemoProtokol.OverPoziadavku(req)
    If Not chyba Is Nothing Then
      Dim neplatna As New LHostingDemoOdpoved
      ' A null request or ProtocolVersion 3 yields INVALID; any other protocol version yields
      ' UPGRADE, with the validation text as the message.
      neplatna.Phase = If(req Is Nothing OrElse req.ProtocolVersion = 3, "INVALID", "UPGRADE")
      neplatna.Message = chyba
      Return neplatna
    End If

    Dim ulozisko As New LHostingDemoUlozisko(ade, config)
    Dim stav As LHostingDemoRegistracnyPostup.StavRegistracie = ulozisko.Nacitaj(req.ZakaznikDIC)
    Dim novaVytvorena As Boolean = False
    If stav Is Nothing Then
      ' With no stored record, a read-only call or a missing or invalid registration key returns
      ' NEW_REQUIRED without writing anything to storage.
      If req.IbaNacitat OrElse Not LHostingDemoProtokol.JeRegistracnyKluc(req.RegistrationKey) Then
        Return New LHostingDemoOdpoved With {
          .Ok = True,
          .RequiresNewRegistration = True,
          .Phase = "NEW_REQUIRED",
          .Message = "Pre aktuálne testovacie prostredie treba odoslať novú žiadosť."
        }
      End If
      ' The record Id is derived from the DIC, and only the key's fingerprint from Odtlacok is
      ' kept, not the key itself. Trim() needs ZakaznikNazov to be non-null at this point.
      stav = New LHostingDemoRegistracnyPostup.StavRegistracie With {
        .Id = ulozisko.IdPreDic(req.ZakaznikDIC),
        .DataEnvironmentId = config.DataEnvironmentId,
        .IntegratorId = config.IntegratorId,
        .Dic = req.ZakaznikDIC,
        .IbaOdosielanie = req.IbaOdosielanie,
        .ZEcoSunOnline = req.ZEcoSunOnline,
        .Nazov = req.ZakaznikNazov.Trim(),
        .Email = req.ZakaznikFeedbackMail,
        .OdtlacokRegistracnehoKluca = LHostingDemoProtokol.Odtlacok(req.RegistrationKey)}
      ' Reloading after Vytvor makes stav come from storage whatever Vytvor returned; if the
      ' reload gives Nothing, MaPravoPrevziat returns False and the caller gets CONFLICT.
      novaVytvorena = ulozisko.Vytvor(stav)
      stav = ulozisko.Nacitaj(req.ZakaznikDIC)
    End If

    ' Ownership is checked before scope, so a foreign caller never learns whether its scope
    ' differs.
    If Not MaPravoPrevziat(req, stav) Then
      Return New LHostingDemoOdpoved With {.Phase = "CONFLICT", .Message = "Žiadosť nemožno prevziať z tohto dátového prostredia. Použite pôvodnú inštaláciu alebo kontaktujte podporu ObneDoru."}
    End If
    ' The stored IbaOdosielanie cannot be changed through this call; a request with the other
    ' value gets CONFLICT instead of an update.
    If stav.IbaOdosielanie <> req.IbaOdosielanie Then
      Return New LHostingDemoOdpoved With {.Phase = "CONFLICT", .Message = "Registrácia už má uložený iný rozsah služieb. Rozpracovanú ani dokončenú registráciu nemožno zmeniť týmto tlačidlom."}
    End If
    Dim vysledok As LHostingDemoOdpoved = Odpoved(stav)
    ' True only when this very call's Vytvor returned True; a request that finds an existing
    ' record reports False.
    vysledok.DemoRequestAccepted = novaVytvorena
    Return vysledok
  End Function

  ''' <summary>
  ''' The DIC must match first. When the request carries a registration key, only its fingerprint is
  ''' compared, even if client credentials are also sent. Without a key, the stored record must
  ''' already have credentials, and both the client ID and the secret must match.
  ''' </summary>
  Public Shared Function MaPravoPrevziat(req As LHostingDemoPoziadavka, stav As LHostingDemoRegistracnyPostup.StavRegistracie) As Boolean
    If req Is Nothing OrElse stav Is Nothing OrElse req.ZakaznikDIC <> stav.Dic Then Return False
    If LHostingDemoProtokol.JeRegistracnyKluc(req.RegistrationKey) Then
      Return LHostingDemoProtokol.RovnakyTajnyUdaj(LHostingDemoProtokol.Odtlacok(req.RegistrationKey), stav.OdtlacokRegistracnehoKluca)
    End If
    Return stav.MaPoverenia() AndAlso
           LHostingDemoProtokol.RovnakyTajnyUdaj(req.ExistingClientID, stav.ClientId) AndAlso
           LHostingDemoProtokol.RovnakyTajnyUdaj(req.ExistingClientSecret, stav.ClientSecret)
  End Function

  ''' <summary>
  ''' Phase is READY once credentials exist, otherwise the name of the Faza value; the client ID and
  ''' secret are copied into the response only in the READY case.
  ''' </summary>
  Public Shared Function Odpoved(stav As LHostingDemoRegistracnyPostup.StavRegistracie) As LHostingDemoOdpoved
    Dim vysledok As LHostingDemoOdpoved = New LHostingDemoOdpoved With {
      .Ok = True, .IbaOdosielanie = stav.IbaOdosielanie,
      .Phase = If(stav.MaPoverenia(), "READY", stav.Faza.ToString()), .Message = stav.Sprava}
    If stav.MaPoverenia() Then
      vysledok.ClientID = stav.ClientId
      vysledok.ClientSecret = stav.ClientSecret
    End If
    Return vysledok
  End Function

End Class
