' Stores LHosting demo registration state as tEswEFakturaDemoRegistracia rows through XPO, and
' filters its collection queries by the config's DataEnvironmentId and IntegratorId. Each
' operation opens its own short UnitOfWorkEcoSun with optimistic locking that throws on conflicts.
' Vytvor inserts a row whose key IdPreDic derives from the dic, so a second insert for the same
' dic hits the same key. SkusZamknut then claims the row with a random token and a timed lease.
' The returned ZamokRegistracie reads and saves only while that lease holds, renews it on each
' save and clears it on Dispose. ZoZaznamu and DoZaznamu map between rows and StavRegistracie and
' check identity against the config in both directions.
Imports System.Security.Cryptography
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions

Public NotInheritable Class LHostingDemoUlozisko
    ''' <summary>
    ''' Length of a lease. A claimed row stays locked until ZamokDoUtc passes, and each Uloz moves
    ''' ZamokDoUtc 15 minutes past the time of the save.
    ''' </summary>
    Private Shared ReadOnly TrvanieZamku As TimeSpan = TimeSpan.FromMinutes(15)

    Private ReadOnly ade As AplikaciaDataEcosun
    Private ReadOnly config As LHostingDemoIntegratorNastavenia

    Public Sub New(ade As AplikaciaDataEcosun, config As LHostingDemoIntegratorNastavenia)
        Me.ade = ade
        Me.config = config
        ' Validating here also covers a config that was not built through Nacitaj, before
        ' Kriterium and IdPreDic use its ids.
        config.Over()
    End Sub

    Private Function NovaUow() As UnitOfWorkEcoSun
        Dim uow As New UnitOfWorkEcoSun(Me.ade)
        ' With Optimistic locking and ThrowException read behavior, a row changed by another
        ' session after it was loaded makes the commit throw LockingException. SkusZamknut relies
        ' on this to lose a race cleanly.
        uow.LockingOption = LockingOption.Optimistic
        uow.OptimisticLockingReadBehavior = OptimisticLockingReadBehavior.ThrowException
        uow.OdmietnutZlucenieKonfliktov = True
        Return uow
    End Function
    Private Function Kriterium() As CriteriaOperator
        Return CriteriaOperator.Parse("[DataEnvironmentId] = ? And [IntegratorId] = ?", Me.config.DataEnvironmentId, Me.config.IntegratorId)
    End Function
    ''' <summary>
    ''' Derives a deterministic key by hashing "environment|integrator|dic" in UTF-8 with SHA-256
    ''' and keeping the first 16 of the 32 bytes as the Guid. For example, "E1|I1|1234567890" always
    ''' yields the same Oid, so two creators for one dic collide on the primary key instead of
    ''' adding two rows.
    ''' </summary>
    Public Function IdPreDic(dic As String) As Guid
        OverDic(dic)

        Using sha = SHA256.Create()
            Return New Guid(sha.ComputeHash(Encoding.UTF8.GetBytes($"{Me.config.DataEnvironmentId}|{Me.config.IntegratorId}|{dic}")).Take(16).ToArray())
        End Using
    End Function

    Private Shared Sub OverDic(dic As String)
        ' Only exactly ten ASCII digits pass. \A and \z reject a trailing newline, [0-9] excludes
        ' other Unicode digits, and Nothing is tested as empty, so it fails.
        If Not Regex.IsMatch(If(dic, String.Empty), "\A[0-9]{10}\z") Then Throw New InvalidOperationException("Neplatné DIČ registračnej žiadosti.")
    End Sub

    ''' <summary>
    ''' Returns Nothing when no row matches. Two or more rows for one dic in this environment throw
    ''' instead of returning either one.
    ''' </summary>
    Public Function Nacitaj(dic As String) As LHostingDemoRegistracnyPostup.StavRegistracie
        OverDic(dic)

        Using uow = NovaUow()
            Using rows = New XPCollection(Of tEswEFakturaDemoRegistracia)(uow, CriteriaOperator.And(Kriterium(), CriteriaOperator.Parse("[ZakaznikDIC] = ?", dic)))
                If rows.Count > 1 Then Throw New InvalidOperationException("Nejednoznačná registrácia DIČ v databáze.")
                Return If(rows.Count = 0, Nothing, ZoZaznamu(rows(0)))
            End Using
        End Using
    End Function

    Public Function NacitajVsetky() As List(Of LHostingDemoRegistracnyPostup.StavRegistracie)
        Using uow = NovaUow()
            Using rows = New XPCollection(Of tEswEFakturaDemoRegistracia)(uow, Kriterium())
                ' ToList materializes inside the Using blocks, before the collection and session
                ' are disposed. ZoZaznamu checks each row's identity, so a single bad row makes
                ' the whole call throw.
                Return rows.Select(Function(row) ZoZaznamu(row)).ToList()
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Returns True only when this call inserted the row, and False when a row with the derived key
    ''' already exists.
    ''' </summary>
    Public Function Vytvor(stav As LHostingDemoRegistracnyPostup.StavRegistracie) As Boolean
        OverIdentitu(stav)
        ' Requiring the IdPreDic key is what makes the existence check and the key collision act
        ' as duplicate detection.
        If stav.Id <> IdPreDic(stav.Dic) Then Throw New InvalidOperationException("Neplatný identifikátor novej žiadosti.")
        Try
            Using uow = NovaUow()
                If uow.GetObjectByKey(Of tEswEFakturaDemoRegistracia)(stav.Id) IsNot Nothing Then Return False
                DoZaznamu(New tEswEFakturaDemoRegistracia(uow) With {.Oid = stav.Id}, stav)
                uow.CommitChanges()
            End Using
            Return True
        Catch te As ConstraintViolationException
            If Nacitaj(stav.Dic) Is Nothing Then Throw
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns Nothing when another holder's lease is still running or a concurrent claim wins the
    ''' commit. A missing or ambiguous row throws.
    ''' </summary>
    Public Function SkusZamknut(dic As String) As ZamokRegistracie
        Dim token As Guid = Guid.NewGuid()
        Try
            Using uow = NovaUow()
                Using rows = New XPCollection(Of tEswEFakturaDemoRegistracia)(uow, CriteriaOperator.And(Kriterium(), CriteriaOperator.Parse("[ZakaznikDIC] = ?", dic)))
                    If rows.Count <> 1 Then Throw New InvalidOperationException("Registračný riadok neexistuje alebo je nejednoznačný.")
                    Dim row = rows(0)
                    ' A lease counts as free when the token is empty or ZamokDoUtc is null or
                    ' already past. This lets a new worker take over the expired lease of a worker
                    ' that stopped.
                    If row.ZamokToken <> Guid.Empty AndAlso row.ZamokDoUtc.GetValueOrDefault() > DateTime.UtcNow Then Return Nothing

                    ' A fresh token per claim means an earlier holder whose lease was taken over
                    ' no longer matches in OverZamok.
                    row.ZamokToken = token
                    row.ZamokDoUtc = DateTime.UtcNow.Add(TrvanieZamku)
                    uow.CommitChanges()
                    Return New ZamokRegistracie(Me, row.Oid, token)
                End Using
            End Using
        Catch ex As LockingException
            Return Nothing
        End Try
    End Function

    Private Sub OverIdentitu(stav As LHostingDemoRegistracnyPostup.StavRegistracie)
        If stav Is Nothing OrElse stav.Id = Guid.Empty OrElse stav.DataEnvironmentId <> Me.config.DataEnvironmentId OrElse stav.IntegratorId <> Me.config.IntegratorId Then
            Throw New InvalidOperationException("Neplatné prostredie registračného záznamu.")
        End If
        OverDic(stav.Dic)
    End Sub
    ''' <summary>
    ''' Null timestamps become DateTime.MinValue here, and DoZaznamu turns MinValue back into
    ''' Nothing, so null dates survive a round trip.
    ''' </summary>
    Private Function ZoZaznamu(row As tEswEFakturaDemoRegistracia) As LHostingDemoRegistracnyPostup.StavRegistracie
        Dim stav As New LHostingDemoRegistracnyPostup.StavRegistracie With {
            .Id = row.Oid,
            .Dic = row.ZakaznikDIC,
            .Nazov = row.ZakaznikNazov,
            .Email = row.ZakaznikFeedbackMail,
            .IbaOdosielanie = row.IbaOdosielanie,
            .ZEcoSunOnline = row.ZEcoSunOnline,
            .Faza = CType(row.Stav, eLHostingDemoFaza),
            .ClientId = row.ClientID,
            .Sprava = row.Sprava,
            .DataEnvironmentId = row.DataEnvironmentId,
            .IntegratorId = row.IntegratorId,
            .OdtlacokRegistracnehoKluca = row.OdtlacokRegistracnehoKluca,
            .VytvoreneUtc = If(row.VytvoreneUtc, DateTime.MinValue),
            .ZmenaUtc = If(row.ZmenaUtc, DateTime.MinValue),
            .FazaOdUtc = If(row.FazaOdUtc, DateTime.MinValue),
            .ParticipantId = row.ParticipantId,
            .AktivaciaId = row.AktivaciaId,
            .AktivaciaKey = row.AktivaciaKey,
            .AktivaciaPotvrdena = row.AktivaciaPotvrdena,
            .SietOverena = row.SietOverena,
            .WebhookHttpStatus = row.WebhookHttpStatus,
            .WebhookPrijimacStatus = row.WebhookPrijimacStatus,
            .ClientName = row.ClientName,
            .ClientKey = row.ClientKey,
            .ClientPokus = row.ClientPokus,
            .ObnovaPovolena = row.ObnovaPovolena,
            .ObnovuPovolil = row.ObnovuPovolil,
            .Notifikacia = row.Notifikacia,
            .PoslednaChyba = row.PoslednaChyba,
            .ObnedorNotifikaciaHash = row.ObnedorNotifikaciaHash,
            .ObnedorNotifikaciaUtc = If(row.ObnedorNotifikaciaUtc, DateTime.MinValue)
        }
        ' The mapped identity must match the config, so a row from another environment or
        ' integrator, or one with a malformed dic, is never returned.
        OverIdentitu(stav)
        stav.ClientSecret = row.ClientSecret
        Return stav
    End Function

    Private Sub DoZaznamu(row As tEswEFakturaDemoRegistracia, stav As LHostingDemoRegistracnyPostup.StavRegistracie)
        OverIdentitu(stav)
        If row.Oid <> stav.Id Then Throw New InvalidOperationException("Zápis patrí inému riadku.")
        ' Credentials longer than 100 characters are refused, not truncated.
        If If(stav.ClientId, String.Empty).Length > 100 OrElse If(stav.ClientSecret, String.Empty).Length > 100 Then
            Throw New InvalidOperationException("Poverenia sa nezmestia do pôvodných polí ClientID/ClientSecret; neboli skrátené ani uložené.")
        End If
        ' A row with a non-empty DataEnvironmentId counts as existing, and then its identity
        ' fields must equal stav's. A freshly created row has no DataEnvironmentId yet, so it
        ' takes them all.
        If Not String.IsNullOrEmpty(row.DataEnvironmentId) AndAlso (row.DataEnvironmentId <> stav.DataEnvironmentId OrElse row.IntegratorId <> stav.IntegratorId OrElse row.ZakaznikDIC <> stav.Dic OrElse row.IbaOdosielanie <> stav.IbaOdosielanie OrElse row.ZEcoSunOnline <> stav.ZEcoSunOnline) Then Throw New InvalidOperationException("Identita existujúcej registrácie sa nesmie zmeniť.")

        ' The change time is also written back onto the caller's stav, so the caller holds the
        ' same value that is stored.
        stav.ZmenaUtc = DateTime.UtcNow
        row.ZakaznikDIC = stav.Dic : row.ZakaznikNazov = stav.Nazov : row.ZakaznikFeedbackMail = stav.Email
        row.IbaOdosielanie = stav.IbaOdosielanie : row.ZEcoSunOnline = stav.ZEcoSunOnline
        ' The phase passes between the two enums by numeric value, so their members must keep
        ' matching numbers.
        row.Stav = CType(stav.Faza, tEswEFakturaDemoRegistracia.eEswEFakturaDemoRegistraciaStav)
        row.ClientID = stav.ClientId : row.Sprava = stav.Sprava : row.DataEnvironmentId = stav.DataEnvironmentId : row.IntegratorId = stav.IntegratorId
        row.OdtlacokRegistracnehoKluca = stav.OdtlacokRegistracnehoKluca
        row.VytvoreneUtc = If(stav.VytvoreneUtc <> DateTime.MinValue, CType(stav.VytvoreneUtc, DateTime?), Nothing) : row.ZmenaUtc = If(stav.ZmenaUtc <> DateTime.MinValue, CType(stav.ZmenaUtc, DateTime?), Nothing) : row.FazaOdUtc = If(stav.FazaOdUtc <> DateTime.MinValue, CType(stav.FazaOdUtc, DateTime?), Nothing)
        row.ParticipantId = stav.ParticipantId : row.AktivaciaId = stav.AktivaciaId : row.AktivaciaKey = stav.AktivaciaKey : row.AktivaciaPotvrdena = stav.AktivaciaPotvrdena : row.SietOverena = stav.SietOverena
        row.WebhookHttpStatus = stav.WebhookHttpStatus : row.WebhookPrijimacStatus = stav.WebhookPrijimacStatus : row.ClientName = stav.ClientName : row.ClientKey = stav.ClientKey : row.ClientPokus = stav.ClientPokus
        row.ObnovaPovolena = stav.ObnovaPovolena : row.ObnovuPovolil = stav.ObnovuPovolil : row.Notifikacia = stav.Notifikacia : row.PoslednaChyba = stav.PoslednaChyba
        row.ObnedorNotifikaciaHash = stav.ObnedorNotifikaciaHash : row.ObnedorNotifikaciaUtc = If(stav.ObnedorNotifikaciaUtc <> DateTime.MinValue, CType(stav.ObnedorNotifikaciaUtc, DateTime?), Nothing) : row.ClientSecret = stav.ClientSecret
    End Sub

    ''' <summary>
    ''' Handle for one claimed row, identified by the row key and the token written by SkusZamknut.
    ''' Every read and write re-checks ownership against the database.
    ''' </summary>
    Public NotInheritable Class ZamokRegistracie
        Implements IDisposable

        Private ReadOnly ulozisko As LHostingDemoUlozisko
        Private ReadOnly id As Guid
        Private ReadOnly token As Guid
        Private disposed As Boolean

        Friend Sub New(ulozisko As LHostingDemoUlozisko, id As Guid, token As Guid)
            Me.ulozisko = ulozisko : Me.id = id : Me.token = token
        End Sub

        Private Function OverZamok(uow As UnitOfWorkEcoSun) As tEswEFakturaDemoRegistracia
            If disposed Then Throw New ObjectDisposedException(NameOf(ZamokRegistracie))
            Dim row = uow.GetObjectByKey(Of tEswEFakturaDemoRegistracia)(Me.id)
            ' Ownership is lost when the row is gone, another claim replaced the token, or the
            ' lease has expired. Each of these throws rather than let a stale worker read or
            ' write.
            If row Is Nothing OrElse row.ZamokToken <> Me.token OrElse row.ZamokDoUtc.GetValueOrDefault() <= DateTime.UtcNow Then Throw New InvalidOperationException("Spracovanie žiadosti už nevlastní tento worker. Externý zápis sa nesmie opakovať.")
            Return row
        End Function

        Public Function Nacitaj() As LHostingDemoRegistracnyPostup.StavRegistracie
            Using uow = Me.ulozisko.NovaUow()
                Return Me.ulozisko.ZoZaznamu(OverZamok(uow))
            End Using
        End Function
        ''' <summary>
        ''' The ownership check, the field copy and the lease renewal share one session and one
        ''' commit. Optimistic locking makes the commit throw if another session changed the row in
        ''' between.
        ''' </summary>
        Public Sub Uloz(stav As LHostingDemoRegistracnyPostup.StavRegistracie)
            Me.ulozisko.OverIdentitu(stav)
            If stav.Id <> Me.id Then Throw New InvalidOperationException("Zámok patrí inej žiadosti.")
            Using uow = Me.ulozisko.NovaUow()
                Dim row = OverZamok(uow)
                Me.ulozisko.DoZaznamu(row, stav)
                row.ZamokDoUtc = DateTime.UtcNow.Add(LHostingDemoUlozisko.TrvanieZamku)
                uow.CommitChanges()
            End Using
        End Sub

        ''' <summary>
        ''' disposed is set before the database work, so any later Nacitaj or Uloz throws
        ''' ObjectDisposedException. The lease is cleared only while the row still carries this
        ''' token, which leaves a takeover by another claim untouched.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            If Me.disposed Then Return
            Me.disposed = True
            Using uow = Me.ulozisko.NovaUow()
                Dim row = uow.GetObjectByKey(Of tEswEFakturaDemoRegistracia)(Me.id)
                If row Is Nothing OrElse row.ZamokToken <> Me.token Then Return
                row.ZamokToken = Guid.Empty : row.ZamokDoUtc = Nothing
                uow.CommitChanges()
            End Using
        End Sub
    End Class
End Class
