' Builds and sends notification e-mails for a work record (tPraca) and for a workflow record
' (tWfs). Each public send method first reloads the passed record into this instance's unit of
' work by Oid. If asked, it copies the record's attachments to temp files. It then picks the
' stored mail template that best fits the agenda and recipient post, and merges the record into an
' RTF template to produce the two mail texts. Finally it hands everything to MailyEcoSun.Posli.
' The constructor must run first, because every method relies on the unit of work and application
' data it stores.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class WfsSchvalovanie
    Public lUow As UnitOfWorkEcoSun
    Public lAplData As AplikaciaData

    ''' <summary>
    ''' Each instance opens its own unit of work, so records created in another unit of work are
    ''' looked up again by Oid before they are used.
    ''' </summary>
    Public Sub New(lAplikaciaData As AplikaciaData)
        lUow = New UnitOfWorkEcoSun(lAplikaciaData)
        lAplData = lAplikaciaData
    End Sub
    'posiela mail rôznym osobám v závislosti od agendy a resp. stien
    Public Sub PosliNotifikaciu(komuPoslatMaily() As String, komuPoslatKopia() As String, postyPreMaily As Dictionary(Of String, String()), lVyjazdOldUow As tPraca, lPostSablona As String, lPoslatPrilohy As Boolean, rocny As Boolean)
        ' The cast requires lAplData to be an AplikaciaDataEcosun, or an InvalidCastException is
        ' thrown. A non-empty global address here redirects every notification.
        Dim SchvalovanieMailPreVsetkyNotifSpravy = CType(lAplData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieMailPreVsetkyNotifSpravy
        Dim MailKomu() As String

        Dim lPrilohy() As IO.FileInfo = Nothing
        Dim lVyjazd As tPraca = Nothing
        Dim output As IO.StringWriter = New IO.StringWriter

        ' When the global address is set, both the To and Cc lists become that one address. The
        ' caller's arrays are only replaced locally, because they are passed ByVal.
        If Not SchvalovanieMailPreVsetkyNotifSpravy.IsEmpty Then
            MailKomu = {SchvalovanieMailPreVsetkyNotifSpravy}
            komuPoslatKopia = {SchvalovanieMailPreVsetkyNotifSpravy}
        Else
            MailKomu = komuPoslatMaily
        End If

        ' Reloads the record into lUow so that attachments and the mail merge read objects from
        ' this unit of work. Without a passed record, lVyjazd stays Nothing.
        If Not lVyjazdOldUow Is Nothing Then
            lVyjazd = lUow.FindObject(Of tPraca)(CriteriaOperator.Parse("Oid = ?", lVyjazdOldUow.Oid))
        End If

        'poslat prílohy 
        If lPoslatPrilohy Then lPrilohy = GetPrilohyArr(lVyjazd)

        ' The null-conditional chain gives Nothing if the record, its performer or the mail is
        ' missing. That value is still sent as the first entry of the sender array.
        Dim mailOdosielatela = lVyjazd?.Vykonal?.Mail?.Cislo
        Dim PredmetEmailu As String = String.Empty
        Dim PredmetTela As String = String.Empty

        ' By ByRef position, the first text returned by the merge lands in PredmetEmailu and the
        ' second in PredmetTela. Posli then receives them in the reverse order.
        getTeloAPredmetSablonyVyjazdu(lVyjazd, PredmetEmailu, PredmetTela, False, lPostSablona, rocny)
        Dim res = MailyEcoSun.Posli(MailKomu, komuPoslatKopia, {mailOdosielatela, "faktury@firma.example"}, PredmetTela, PredmetEmailu, Fw.Base.eMailyFormatTela.HTML, Fw.Base.eMailySposobOdoslania.BezDat, lPrilohy)
        If res Then
            output.WriteLine("Emaily s výkazom boli úspešne odoslaný počtu osob: " + CStr(MailKomu.Count))
        Else
            output.WriteLine("Emaily s výkazom neboli odoslaný")
        End If
    End Sub
    ''' <summary>
    ''' Converts each attachment to a temp file through tWfs.PrilohaTempSubor and skips attachments
    ''' for which it returns Nothing.
    ''' </summary>
    Private Function GetPrilohyArr(lVyjazd As tPraca) As IO.FileInfo()
        Dim Prilohy As New List(Of IO.FileInfo)

        If lVyjazd.Prilohy.Count > 0 Then
            For Each Priloha As tPriloha In lVyjazd.Prilohy
                Dim SuborPriloha As IO.FileInfo = tWfs.PrilohaTempSubor(lUow.AplikaciaData, Priloha, "")
                If Not SuborPriloha Is Nothing Then Prilohy.Add(SuborPriloha)
            Next
        End If

        ' In VB, New T(n) {} has upper bound n, so the array holds Count + 1 elements and the last
        ' one stays Nothing. For example, 2 files give a 3-element array with index 2 empty, and 0
        ' files give one Nothing element.
        Dim res As IO.FileInfo() = New IO.FileInfo(Prilohy.Count) {}
        Prilohy.CopyTo(res)
        Return res
    End Function
    ''' <summary>
    ''' Wraps the single record in a collection because the merge works on collections. Only the
    ''' posts "Zástupca vlastníkov" and "Fakturant" produce text, so for any other post both ByRef
    ''' strings keep their incoming values.
    ''' </summary>
    Private Sub getTeloAPredmetSablonyVyjazdu(lVyjazd As tPraca, ByRef teloSpravy As String, ByRef teloPredmet As String, DajRtf As Boolean, lPost As String, rocny As Boolean)
        Dim nazovSablonyMailu As String = VratNazovSablonyPreVyjazd(lPost)

        Dim data As New XPCollectionSun(lUow, GetType(tPraca), False)
        data.Add(lVyjazd)
        If lPost.Equals("Zástupca vlastníkov") Then
            MailyMerge.DajTeloAPredmetSablony(lAplData, data, teloSpravy, teloPredmet, "MailyMerge_ReportZVyjazdu.rtf", nazovSablonyMailu, True, "Schvaľovanie", DajRtf)
        ElseIf lPost.Equals("Fakturant") Then
            ' The yearly variant uses a fixed template file name and ignores the one looked up by
            ' post.
            If rocny Then
                MailyMerge.DajTeloAPredmetSablony(lAplData, data, teloSpravy, teloPredmet, "MailyMerge_StvrtrocnyPrehladVyjazdov.rtf", "StvrtrocnyPrehladVyjazdovMinulyRok_MailyMerge_StvrtrocnyPrehladVyjazdov.rtf", True, "Schvaľovanie", DajRtf)
            Else
                MailyMerge.DajTeloAPredmetSablony(lAplData, data, teloSpravy, teloPredmet, "MailyMerge_StvrtrocnyPrehladVyjazdov.rtf", nazovSablonyMailu, True, "Schvaľovanie", DajRtf)
            End If
        End If

    End Sub
    'vráti názov šablony
    Private Function VratNazovSablonyPreVyjazd(lPost As String) As String
        Dim res As String = String.Empty
        Dim qAdresatiSablony As New XPQuery(Of tWfsSablonyMailov)(lUow)
        Dim sorted As New SortedDictionary(Of Integer, tWfsSablonyMailov)
        Dim count As Integer = 0
        ' Templates qualify if their agenda is Výjazdy and they either have no addressee posts or
        ' their post text contains lPost. Each candidate is scored: +1 for the agenda, which every
        ' candidate has, and +1 for containing lPost. A template naming "Fakturant" therefore
        ' scores 2 and beats a generic one scoring 1. Among templates with equal scores, the first
        ' one enumerated is kept.
        Dim lAdresatiSablony = From sm In qAdresatiSablony Where sm.Agenda = eWfsAgenda.Výjazdy AndAlso (sm.AdresatiPosty Is Nothing Or sm.AdresatiPostyText.Contains(lPost))

        For Each lSabl As tWfsSablonyMailov In lAdresatiSablony
            count = 0
            'čím je shoda vačšia tým je šablona špecifickejšia
            If lSabl.Agenda = eWfsAgenda.Výjazdy Then count = count + 1
            If Not lSabl.AdresatiPostyText Is Nothing AndAlso lSabl.AdresatiPostyText.Contains(lPost) Then count = count + 1
            'šablón môže byť viacej
            If Not sorted.ContainsKey(count) Then sorted.Add(count, lSabl)
        Next
        ' Reverse walks the sorted keys from highest to lowest, so the first pair is the best
        ' score. With no candidates, the result stays an empty string.
        For Each keyValuePair As KeyValuePair(Of Integer, tWfsSablonyMailov) In sorted.Reverse
            res = keyValuePair.Value.CestaNazovSuboru
            Exit For
        Next
        Return res
    End Function

    'posiela mail dodávateľovi
    Public Sub PosliNotifikaciuDodavatelovi(komuPoslatMail As String, mailOdosielatela As String, lWfsOldUow As tWfs, lPostSablona As String, lPoslatPrilohy As Boolean, lAgenda As eWfsAgenda)
        Dim SchvalovanieMailPreVsetkyNotifSpravy = CType(lAplData, AplikaciaDataEcosun).Nastavenia.Global.SchvalovanieMailPreVsetkyNotifSpravy
        Dim lPrilohy() As IO.FileInfo = Nothing
        Dim lWfs As tWfs = Nothing

        ' A non-empty global address replaces the single supplier recipient. No copy address is
        ' ever sent from this method.
        If Not SchvalovanieMailPreVsetkyNotifSpravy.IsEmpty Then
            komuPoslatMail = SchvalovanieMailPreVsetkyNotifSpravy
        End If

        If Not lWfsOldUow Is Nothing Then
            lWfs = lUow.FindObject(Of tWfs)(CriteriaOperator.Parse("Oid = ?", lWfsOldUow.Oid))
        End If

        'poslat prílohy 
        If lPoslatPrilohy Then lPrilohy = GetPrilohyArr(lWfs)

        Dim PredmetEmailu As String = String.Empty
        Dim PredmetTela As String = String.Empty
        getTeloAPredmetSablonyWfs(lWfs, PredmetEmailu, PredmetTela, False, lAgenda)
        ' The send result is not checked here.
        MailyEcoSun.Posli(komuPoslatMail, String.Empty, mailOdosielatela, PredmetTela, PredmetEmailu, Fw.Base.eMailyFormatTela.HTML, Fw.Base.eMailySposobOdoslania.BezDat, lPrilohy)
    End Sub
    ''' <summary>
    ''' Same attachment conversion as the tPraca overload, applied to the workflow record.
    ''' </summary>
    Private Function GetPrilohyArr(lWfs As tWfs) As IO.FileInfo()
        Dim Prilohy As New List(Of IO.FileInfo)

        If lWfs.Prilohy.Count > 0 Then
            For Each Priloha As tPriloha In lWfs.Prilohy
                Dim SuborPriloha As IO.FileInfo = tWfs.PrilohaTempSubor(lUow.AplikaciaData, Priloha, "")
                If Not SuborPriloha Is Nothing Then Prilohy.Add(SuborPriloha)
            Next
        End If

        Dim res As IO.FileInfo() = New IO.FileInfo(Prilohy.Count) {}
        Prilohy.CopyTo(res)
        Return res
    End Function

    Private Sub getTeloAPredmetSablonyWfs(lWfs As tWfs, ByRef teloSpravy As String, ByRef teloPredmet As String, DajRtf As Boolean, lAgenda As eWfsAgenda)
        Dim nazovSablonyMailu As String = VratNazovSablonyPreDodavatela(lAgenda)

        Dim data As New XPCollectionSun(lUow, GetType(tWfs), False)
        data.Add(lWfs)
        ' Only the confirmed-invoice agenda uses the confirmation template, and every other agenda
        ' value falls through to the rejected-invoice template.
        If lAgenda = eWfsAgenda.Dodávateľ_potvrdená_faktúra Then
            MailyMerge.DajTeloAPredmetSablony(lAplData, data, teloSpravy, teloPredmet, "MailyMerge_DodavatelPotvrdenaFaktura.rtf", nazovSablonyMailu, True, "Schvaľovanie", DajRtf)
        Else
            MailyMerge.DajTeloAPredmetSablony(lAplData, data, teloSpravy, teloPredmet, "MailyMerge_DodavatelZamietnutaFaktura.rtf", nazovSablonyMailu, True, "Schvaľovanie", DajRtf)

        End If

    End Sub
    'vráti názov šablony
    Private Function VratNazovSablonyPreDodavatela(lAgenda As eWfsAgenda) As String
        Dim res As String = String.Empty
        Dim qAdresatiSablony As New XPQuery(Of tWfsSablonyMailov)(lUow)
        Dim sorted As New SortedDictionary(Of Integer, tWfsSablonyMailov)
        Dim count As Integer = 0
        ' The post is fixed to the supplier, so the scoring mirrors the work-record version, with
        ' the agenda coming from the caller instead of Výjazdy.
        Dim lPost As String = "Dodávateľ"
        Dim lAdresatiSablony = From sm In qAdresatiSablony Where sm.Agenda = lAgenda AndAlso (sm.AdresatiPosty Is Nothing Or sm.AdresatiPostyText.Contains(lPost))

        For Each lSabl As tWfsSablonyMailov In lAdresatiSablony
            count = 0
            'čím je shoda vačšia tým je šablona špecifickejšia
            If lSabl.Agenda = lAgenda Then count = count + 1
            If Not lSabl.AdresatiPostyText Is Nothing AndAlso lSabl.AdresatiPostyText.Contains(lPost) Then count = count + 1
            'šablón môže byť viacej
            If Not sorted.ContainsKey(count) Then sorted.Add(count, lSabl)
        Next
        For Each keyValuePair As KeyValuePair(Of Integer, tWfsSablonyMailov) In sorted.Reverse
            res = keyValuePair.Value.CestaNazovSuboru
            Exit For
        Next
        Return res
    End Function

End Class
