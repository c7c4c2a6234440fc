' Registers an organization for the eFaktúra demo by posting a JSON request to a registration
' server, and keeps the resulting credentials in the global OASIS settings record. Callers prepare
' the request either with PripravDokaz, which proves identity with a stored registration key or
' existing client credentials, or with PripravNovuZiadost, which generates a fresh key and saves
' it as the secret. DemoRegistraciaWrapper shows a wait indicator around the blocking
' DemoRegistracia, which runs DemoRegistraciaAsync on the shared client. UlozPoverenia writes only
' when the stored values still equal the ones the caller originally read, so a station holding
' stale data gets an error instead of overwriting.
Imports System.Net.Http
Imports System.Text
Imports DevExpress.Xpo
Imports Newtonsoft.Json
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class eFakturaDemoRegistracia
  ''' <summary>
  ''' One client is shared by all instances. Redirects are not followed, so a 3xx answer arrives as
  ''' a non-success status instead of the request being re-posted elsewhere. A timeout after 30
  ''' seconds throws, and the wrapper turns that into a failure response.
  ''' </summary>
  Private Shared ReadOnly registracnyHttpClient As New HttpClient(New HttpClientHandler With {.AllowAutoRedirect = False}) With {
    .Timeout = TimeSpan.FromSeconds(30)
  }

  Public Class eFakturaDemoRegistraciaReq
    Inherits LHostingDemoPoziadavka
  End Class

  Public Class eFakturaDemoRegistraciaRsp
    Inherits LHostingDemoOdpoved
  End Class

  ''' <summary>
  ''' Returns a response carrying only an explanatory message and never contacts the server. Its
  ''' parameters are not used.
  ''' </summary>
  Public Function DemoRegistraciaWrapper(ADE As AplikaciaDataEcosun, meFindForm As Form, orgNazov As String, orgDic As String, orgFeedbackMail As String) As eFakturaDemoRegistraciaRsp
    Dim ucty As Boolean = False                 'vodice vynulovanie

    Return New eFakturaDemoRegistraciaRsp() With {
        .Message = "Demo registrácia sa vykonáva pre vlastnú organizáciu v Systém -> OASIS -> eFaktúra. Obchodný partner sa registruje vo svojom dátovom prostredí; jeho prístup nemožno vytvoriť ani prevziať iba podľa DIČ z dokladu."
      }

  End Function
  ''' <summary>
  ''' Any exception from the request, such as a timeout or connection failure, becomes an Ok = False
  ''' response. Finally closes the wait indicator on both success and failure.
  ''' </summary>
  Public Function DemoRegistraciaWrapper(ADE As AplikaciaDataEcosun, meFindForm As Form, req As eFakturaDemoRegistraciaReq) As eFakturaDemoRegistraciaRsp
    Dim rsp As eFakturaDemoRegistraciaRsp
    Dim ucty As Boolean = False                 'vodice vynulovanie

    Try
      AplikaciaWin.WaitKolieskoAKratkyTextStart("Demo registrácia", "Načítanie stavu registrácie...", meFindForm)
      rsp = DemoRegistracia(req)
    Catch
      rsp = New eFakturaDemoRegistraciaRsp() With {
        .Ok = False,
        .Message = "Spojenie s registračným serverom zlyhalo. Pôvodný registračný kľúč zostáva uložený; skúste znova neskôr."
      }
    Finally
      AplikaciaWin.WaitKolieskoAKratkyTextEnd()
    End Try

    Return rsp
  End Function

  Public Function DemoRegistracia(req As eFakturaDemoRegistraciaReq) As eFakturaDemoRegistraciaRsp
    ' Blocks the calling thread until the call finishes. ConfigureAwait(False) inside
    ' DemoRegistraciaAsync keeps its continuations off the caller's context, so this wait does not
    ' deadlock a UI thread.
    Return DemoRegistraciaAsync(req, registracnyHttpClient).GetAwaiter().GetResult()
  End Function

  ''' <summary>
  ''' Sets the request's proof of identity and returns whether any proof was set. A stored
  ''' registration key wins and clears the client credentials. Without one, newly entered
  ''' credentials are used only if the user changed them and they are complete; otherwise the stored
  ''' pair is used if it is complete. Example: no key, udajeBoliZmenene False, stored "a"/"b": the
  ''' request carries "a"/"b" and the result is True.
  ''' </summary>
  Public Shared Function PripravDokaz(req As eFakturaDemoRegistraciaReq,
                                      ulozeneId As String, ulozenySecret As String,
                                      zadaneId As String, zadanySecret As String,
                                      udajeBoliZmenene As Boolean) As Boolean
    req.RegistrationKey = LHostingDemoProtokol.KlucZUlozenejHodnoty(ulozenySecret)
    req.ExistingClientID = Nothing
    req.ExistingClientSecret = Nothing
    ' When no key is derived from the stored secret, control falls through to the credential
    ' branches.
    If req.RegistrationKey IsNot Nothing Then Return True

    If udajeBoliZmenene AndAlso MaUplnePoverenia(zadaneId, zadanySecret) Then
      req.ExistingClientID = zadaneId
      req.ExistingClientSecret = zadanySecret
    ElseIf MaUplnePoverenia(ulozeneId, ulozenySecret) Then
      req.ExistingClientID = ulozeneId
      req.ExistingClientSecret = ulozenySecret
    End If

    Return req.ExistingClientID IsNot Nothing
  End Function

  ''' <summary>
  ''' Both values must be non-blank and at most 100 characters. A secret with the registration-key
  ''' prefix written by PripravNovuZiadost is a stored key, not a client secret, so it is rejected
  ''' here.
  ''' </summary>
  Friend Shared Function MaUplnePoverenia(id As String, secret As String) As Boolean
    Return Not String.IsNullOrWhiteSpace(id) AndAlso
           Not String.IsNullOrWhiteSpace(secret) AndAlso
           id.Length <= 100 AndAlso
           secret.Length <= 100 AndAlso
           Not secret.StartsWith("obnedor-demo-registration:v2:", StringComparison.Ordinal)
  End Function

  ''' <summary>
  ''' Replaces any proof with a new key, validates it, and persists the prefixed key with an empty
  ''' client ID. A validation error throws before anything is stored. UlozPoverenia also throws if
  ''' the prefixed key exceeds 100 characters.
  ''' </summary>
  Public Shared Sub PripravNovuZiadost(ADE As AplikaciaDataEcosun, nastaveniaOid As Guid,
                                       req As eFakturaDemoRegistraciaReq, povodneId As String, povodnySecret As String)
    req.RegistrationKey = LHostingDemoProtokol.NovyRegistracnyKluc()
    req.ExistingClientID = Nothing
    req.ExistingClientSecret = Nothing

    Dim chyba = LHostingDemoProtokol.OverPoziadavku(req)
    If chyba IsNot Nothing Then Throw New InvalidOperationException(chyba)

    UlozPoverenia(ADE, nastaveniaOid, povodneId, povodnySecret, String.Empty, "obnedor-demo-registration:v2:" & req.RegistrationKey, req.IbaOdosielanie)
  End Sub

  ''' <summary>
  ''' Reads in its own unit of work. Null fields become empty strings, so UlozPoverenia treats null
  ''' and empty as equal.
  ''' </summary>
  Public Shared Function NacitajPoverenia(ADE As AplikaciaDataEcosun, nastaveniaOid As Guid) As (Id As String, Secret As String, IbaOdosielanie As Boolean)
    Using uof As New UnitOfWorkEcoSun(ADE)
      Dim nastavenia = uof.GetObjectByKey(Of tNastaveniaOasisGlobal)(nastaveniaOid)
      If nastavenia Is Nothing Then Throw New InvalidOperationException("Nenašli sa uložené globálne nastavenia eFaktúry.")

      Return (If(nastavenia.eFakturaDemoClientID, String.Empty),
              If(nastavenia.eFakturaDemoClientSecret, String.Empty),
              nastavenia.eFakturaDemoIbaOdosielanie)
    End Using
  End Function

  ''' <summary>
  ''' Overwrites the passed object's three demo fields with the current database values and returns
  ''' those same values.
  ''' </summary>
  Public Shared Function ObnovPoverenia(ADE As AplikaciaDataEcosun, nastavenia As tNastaveniaOasisGlobal) As (
      Id As String, Secret As String, IbaOdosielanie As Boolean)
    Dim povodne = NacitajPoverenia(ADE, nastavenia.Oid)
    nastavenia.eFakturaDemoClientID = povodne.Id
    nastavenia.eFakturaDemoClientSecret = povodne.Secret
    nastavenia.eFakturaDemoIbaOdosielanie = povodne.IbaOdosielanie

    Return povodne
  End Function

  Public Shared Sub UlozPoverenia(ADE As AplikaciaDataEcosun, nastaveniaOid As Guid,
                                  povodneId As String, povodnySecret As String,
                                  noveId As String, novySecret As String,
                                  Optional ibaOdosielanie As Boolean? = Nothing)
    ' Nothing is truncated. The ID may be empty or up to 100 characters, and the secret must be
    ' non-empty and up to 100.
    If If(noveId, String.Empty).Length > 100 OrElse String.IsNullOrEmpty(novySecret) OrElse novySecret.Length > 100 Then
      Throw New InvalidOperationException("Poverenia sa nezmestia do existujúcich nastavení; neboli skrátené ani uložené.")
    End If
    ' An empty ID is accepted only when the secret yields a registration key.
    If String.IsNullOrEmpty(noveId) AndAlso LHostingDemoProtokol.KlucZUlozenejHodnoty(novySecret) Is Nothing Then
      Throw New InvalidOperationException("Chýba registračný kľúč.")
    End If

    Using uof As New UnitOfWorkEcoSun(ADE)
      uof.LockingOption = LockingOption.Optimistic
      uof.OptimisticLockingReadBehavior = CType(4, OptimisticLockingReadBehavior)
      uof.OdmietnutZlucenieKonfliktov = True

      Dim nastavenia = uof.GetObjectByKey(Of tNastaveniaOasisGlobal)(nastaveniaOid)
      ' If exactly these values are already stored, it returns without committing. A repeated save
      ' therefore succeeds even when the caller's original values are stale.
      If nastavenia IsNot Nothing AndAlso
         String.Equals(If(nastavenia.eFakturaDemoClientID, String.Empty), If(noveId, String.Empty), StringComparison.Ordinal) AndAlso
         String.Equals(If(nastavenia.eFakturaDemoClientSecret, String.Empty), novySecret, StringComparison.Ordinal) AndAlso
         (Not ibaOdosielanie.HasValue OrElse nastavenia.eFakturaDemoIbaOdosielanie = ibaOdosielanie.Value) Then
        Exit Sub
      End If

      ' A missing record, or stored values that differ from the caller's originals, means another
      ' station changed them. Example: the caller read "A", another station saved "B", and this
      ' call with povodneId "A" throws.
      If nastavenia Is Nothing OrElse
         Not String.Equals(If(nastavenia.eFakturaDemoClientID, String.Empty), If(povodneId, String.Empty), StringComparison.Ordinal) OrElse
         Not String.Equals(If(nastavenia.eFakturaDemoClientSecret, String.Empty), If(povodnySecret, String.Empty), StringComparison.Ordinal) Then
        Throw New InvalidOperationException("Demo nastavenia zmenila iná stanica. Načítajte ich znova a zopakujte akciu.")
      End If

      ' The scope flag may change only when saving a registration key. With client credentials, a
      ' differing stored flag aborts the save.
      If ibaOdosielanie.HasValue Then
        If String.IsNullOrEmpty(noveId) AndAlso LHostingDemoProtokol.KlucZUlozenejHodnoty(novySecret) IsNot Nothing Then
          nastavenia.eFakturaDemoIbaOdosielanie = ibaOdosielanie.Value
        ElseIf nastavenia.eFakturaDemoIbaOdosielanie <> ibaOdosielanie.Value Then
          Throw New InvalidOperationException("Rozsah demo registrácie medzitým zmenila iná stanica. Zopakujte načítanie.")
        End If
      End If
      nastavenia.eFakturaDemoClientID = If(noveId, String.Empty)
      nastavenia.eFakturaDemoClientSecret = novySecret
      uof.CommitChanges()
    End Using
  End Sub

  ''' <summary>
  ''' Validates locally first, and no request is sent if that fails. A body over 32768 characters or
  ''' invalid JSON yields a generic message.
  ''' </summary>
  Async Function DemoRegistraciaAsync(req As eFakturaDemoRegistraciaReq, httpClient As HttpClient) As Task(Of eFakturaDemoRegistraciaRsp)
    Dim url As String
    Dim rsp As eFakturaDemoRegistraciaRsp
    Dim kodInterfejsu As String = "YOUR_INTERFACE_CODE"
    Dim zakladneUrl As String = "https://demo-registracia.example/api-server"
    Dim errorPoverujuci As Boolean = False

    ' TrimEnd prevents a double slash if the base URL ends with "/".
    url = $"{zakladneUrl.TrimEnd("/"c)}/api/{kodInterfejsu}/eFakturaDemoRegistracia"

    Dim localError = LHostingDemoProtokol.OverPoziadavku(req)
    If localError IsNot Nothing Then
      rsp = New eFakturaDemoRegistraciaRsp()
      rsp.Message = localError
      Return rsp
    End If

    Using content As New StringContent(JsonConvert.SerializeObject(req), Encoding.UTF8, "application/json")
      Using resp = Await httpClient.PostAsync(url, content).ConfigureAwait(False)
        Dim body As String = Await resp.Content.ReadAsStringAsync().ConfigureAwait(False)
        Dim result As eFakturaDemoRegistraciaRsp = Nothing
        Try
          If body.Length > 32768 Then Throw New InvalidOperationException()
          result = JsonConvert.DeserializeObject(Of eFakturaDemoRegistraciaRsp)(body)
        Catch
          rsp = New eFakturaDemoRegistraciaRsp()
          rsp.Message = "Registračný server vrátil neplatnú odpoveď. Registračný kľúč zostáva uložený."
          Return rsp
        End Try
        If result Is Nothing Then
          rsp = New eFakturaDemoRegistraciaRsp()
          rsp.Message = "Registračný server nevrátil výsledok."
          Return rsp
        End If
        ' Keeps the server's message, but forces failure and drops any credentials, so an error
        ' status never hands credentials to the caller. Example: HTTP 500 with an empty message
        ' gives "Registrácia zlyhala (HTTP 500)."
        If Not resp.IsSuccessStatusCode Then
          result.Ok = False
          result.ClientID = Nothing
          result.ClientSecret = Nothing
          If String.IsNullOrWhiteSpace(result.Message) Then result.Message = "Registrácia zlyhala (HTTP " & CInt(resp.StatusCode).ToString() & ")."
        End If
        Return result
      End Using
    End Using
  End Function

End Class
