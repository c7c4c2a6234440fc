' Runs the save-time bookkeeping of a tPripad case object in XPO. Unless application logic is
' switched off, OnSaving follows a fixed sequence. It refreshes tasks, the branch text and the
' five level fields from the parent chain. It then applies steps switched on by SpolocneAppData
' flags, such as splitting revenue across interventions, building text fields from stored Oid
' lists, creating folder shortcuts as attachments and sending notices when the state changed.
' OnSaved adds a contact-importance task for the organisation and sends a further e-mail, and the
' remaining members supply log text, access type, save-ban lifting and reference clearing.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata

Partial Public Class tPripad
    Inherits XpoEcoSun
    Implements iOpravnenia, iBilancia, iSpravy

#Region " Vlastnosti "

    Protected Overrides Sub OnSaving()
        ' With application logic switched off, none of the derived fields, folders or notices
        ' below are touched and only the base save runs.
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaving()
        Else
            ' The tree fields are recomputed on every save, so changing Popis, Cislo or the parent
            ' case is reflected in VetvaPripadu and Uroven1 to Uroven5 for this case and, through
            ' AktualizujVetvy, for its sub-cases.
            AktualizujUlohy()
            AktualizujVetvy()
            AktualizujUrovne()

            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Nortevik Then DokoncitVsetkyUlohy()

            If Uow.AplikaciaData.SpolocneAppData.Zaldera Then lPriorityZaldera.ZmenaPriorityZALDERA()

            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Kanal Then
                ' Each intervention gets an equal share, for example Vynosy 900 across 3
                ' interventions gives 300 each; with no interventions the loop body never runs, so
                ' the division is never reached.
                For Each oZ As tZasahPripad In Zasahy
                    oZ.Suma = Vynosy / Zasahy.Count
                Next
            End If

            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Cyreza Then AktualizujPolozkyKalendar()

            If DirectCast(oAplikaciaData, AplikaciaDataEcosun).SpolocneAppData.Zaldera Then
                ' Subcategory text is rebuilt from the Oid list in PodKategorieOid using each
                ' tPodKategoriaPripadu name; only business cases (Obchod) then get the folder
                ' tree.
                PodKategorie = VytvorTextyzOid(Me, "PodKategorieOid", GetType(tPodKategoriaPripadu), NameOf(tPodKategoriaPripadu.Nazov))
                If Typ = eTypPripadu.Obchod Then VygenerovatAdresarePreZaldera()
            End If

            ' Both display texts are rebuilt on each save from the stored Oid lists, rendered with
            ' the tUzivatel login name.
            DalsiZodpovedniText = VytvorTextyzOid(Me, NameOf(DalsiZodpovedni), GetType(tUzivatel), "LoginMeno")
            Sleduje = VytvorTextyzOid(Me, NameOf(SledujuOid), GetType(tUzivatel), "LoginMeno")
            If oAplikaciaData.SpolocneAppData.AldeRix Then
                ' When both Zaldera and AldeRix are on, this assignment overwrites the
                ' subcategory text built above.
                PodKategorie = VytvorTextyzOid(Me, NameOf(PodKategorieOid), GetType(tTypPravo), "Nazov")
                ' Set by member name through SetMemberValue, filled from the Oid lists of tHS
                ' numbers and tNormaUroven names.
                SetMemberValue("DalsieHS", VytvorTextyzOid(Me, "DalsieHsOid", GetType(tHS), NameOf(tHS.Cislo)))
                SetMemberValue("IntSmernica", VytvorTextyzOid(Me, "IntSmernicaOid", GetType(tNormaUroven), "Nazov"))

                ' PopisPrac is regenerated from the dated Zadanie tasks, so manual edits to it are
                ' replaced on save under AldeRix.
                PopisPrac = DajPopisZadani()
            End If


            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.MelreZo Then
                If Not Stav Is Nothing Then
                    ' A notice goes out only when a state is set and it differs by reference from
                    ' StavPred, so saving without a state change sends nothing.
                    If Not Stav Is StavPred Then
                        ' Using disposes the notifier as soon as the state-change notice has been
                        ' started.
                        Using oNotify As New NotifikacieMelreZo(AplikaciaDataEcoSun)
                            oNotify.StartZmenaStavuNa(Me)
                        End Using
                    End If
                End If
            End If

            If AplikaciaDataEcoSun.SpolocneAppDataEcoSun.ObneDorDat Then
                If Not Stav Is Nothing Then
                    If Not Stav Is StavPred Then
                        NotifikacieObnedor()
                    End If
                End If
            End If

            If IsDeleted Then
                'vyčistím zavislosti na podpripadoch (tie su prykrate volani skor nez nadradeny)
                For Each oPP As tPripad In PodPripady
                    oPP.Pripad = Nothing
                Next
            End If

            ' The base save runs last so that every field set above is part of the same save.
            MyBase.OnSaving()
        End If
    End Sub

    Private Sub NotifikacieObnedor()
        ' Only service cases get these mails; any other type leaves the method without effect.
        If Typ = eTypPripadu.Servis Then
            Dim lFrom As String = String.Empty
            Dim lBody As String = String.Empty

            ' A one-item collection holding only this case is the data source for the template
            ' merge below.
            Dim lCol As New XPCollectionSun(Uow, Me.GetType, False)
            lCol.Add(Me)
            Dim oMailSablona As tSablonaMail = Nothing

            ' The state text picks the template by its exact name, including any trailing space; a
            ' state not listed, or a name with no matching template, leaves oMailSablona Nothing
            ' and no mail is sent.
            Select Case Stav.Stav
                Case "Zaradená na riešenie"
                    oMailSablona = (From o In Uow.Query(Of tSablonaMail)() Where o.Nazov = "Pracujeme na požiadavke").FirstOrDefault
                Case "Vyriešená"
                    oMailSablona = (From o In Uow.Query(Of tSablonaMail)() Where o.Nazov = "Vaša požiadavka bola vyriešená ").FirstOrDefault
                Case "Zaradená na analýzu"
                    oMailSablona = (From o In Uow.Query(Of tSablonaMail)() Where o.Nazov = "Analýza požiadavky ").FirstOrDefault
                Case "V riešení"
                    oMailSablona = (From o In Uow.Query(Of tSablonaMail)() Where o.Nazov = "Požiadavka je v riešení ").FirstOrDefault
            End Select

            If Not oMailSablona Is Nothing Then
                Dim lRes = MailyEcoSun.Start(AplikaciaDataEcoSun)
                ' The merge fills lBody as RTF and lFrom from the template file; the body is
                ' converted to HTML before sending.
                MailyMerge.DajTeloAPredmetSablony(AplikaciaDataEcoSun, lCol, lBody, lFrom, oMailSablona.CestaNazovSuboru, oMailSablona.CestaNazovSuboru, True, "Mail", True)
                ' Sending needs a contact person with a mail record whose address (Cislo) is not
                ' empty.
                If Not Osoba Is Nothing AndAlso Not Osoba.Mail Is Nothing AndAlso Osoba.Mail.Cislo.IsNotEmpty Then
                    ' The web app queues the mail on the server; the desktop app sends it
                    ' directly.
                    If AplikaciaDataEcoSun.SpolocneAppData.JeWebApp Then
                        Dim Res As Boolean = MailyEcoSun.Posli(Osoba.Mail.Cislo, String.Empty, String.Empty, lFrom, Retazce.Rtf2Html(lBody), eMailyFormatTela.HTML, eMailySposobOdoslania.WebAppZaradNaServer, New IO.FileInfo() {})
                    Else
                        Dim Res As Boolean = MailyEcoSun.Posli(Osoba.Mail.Cislo, String.Empty, String.Empty, lFrom, Retazce.Rtf2Html(lBody), eMailyFormatTela.HTML, eMailySposobOdoslania.Rovno, New IO.FileInfo() {})
                    End If


                End If


            End If
        End If
    End Sub

    Private Sub NacitajPriradeneho()
        ' Only for orders under Welsalio or Bratetra, and only when the organization has an
        ' assigned person.
        If (Uow.AplikaciaData.SpolocneAppData.Welsalio OrElse Uow.AplikaciaData.SpolocneAppData.Bratetra) _
            AndAlso (Not Organizacia?.Priradeny Is Nothing) _
            AndAlso (Typ = eTypPripadu.Zákazka) Then
            ' The organisation's assigned person becomes the responsible user, and EndEdit closes
            ' the edit.
            Zodpovedny = Organizacia.Priradeny
            EndEdit()
        End If
    End Sub

    Private Function DajPopisZadani() As String
        'presunutá sem logika z LO_EcoSunVBData.vb, kvôli funkcionalite kalendára
        'string		napĺňa v pripadoch		lKalPripad.PopisPrac
        Dim lPoPr As New Text.StringBuilder

        ' Tasks are taken in date order, so lines appear oldest first.
        For Each oU In From u As tUloha In Ulohy Order By u.Datum
            ' A task without an activity yields Nothing here, which does not equal "Zadanie", so
            ' it is skipped; with no matching task the result is an empty string.
            If oU.Aktivita?.Nazov = "Zadanie" Then
                lPoPr.AppendLine(oU.Datum.ToString("dd.MM.yyyy") & ": " & oU.PopisAktivity)
            End If
        Next

        Return lPoPr.ToString
    End Function

    Private Function VygenerovatPodadresar(lAdresar As String, lPodadresarNazov As String) As String
        ' Returns the combined path whether or not it already existed, so callers can chain
        ' further subfolders under it.
        lAdresar = IO.Path.Combine(lAdresar, lPodadresarNazov)
        If Not My.Computer.FileSystem.DirectoryExists(lAdresar) Then
            Subory.AdresarKontrolaVytvor(lAdresar, True)
        End If
        Return lAdresar
    End Function

    Private Sub VytvoritZastupcuAVlozitDoPriloh(lAdresarCesta As String, lAdresarNazov As String)
        Dim lKat As tKategoriaPrilohy

        ' Nothing is created when the folder is missing, for example when creating it failed.
        If My.Computer.FileSystem.DirectoryExists(lAdresarCesta) Then
            Subory.CreateShortCut(lAdresarCesta, lAdresarCesta, lAdresarNazov)
            Dim oPri As New tPriloha(Uow)
            oPri.Pripad = Me
            ' Expects the shortcut inside the folder itself, named after the folder with a .lnk
            ' extension; the attachment is then filled from that file.
            Dim lFiPre As New System.IO.FileInfo(lAdresarCesta & "\" & lAdresarNazov & ".lnk")
            PridajPrilohu.NaplnPrilohuZoSuboru(lFiPre.FullName, My.Resources.Pro_tPripad_ZastupcaPreAdresar, lFiPre.CreationTime, False, oPri, lFiPre, Uow.AplikaciaData, False, False)
            ' These labels must match the folder names passed from VygenerovatAdresarePreZaldera
            ' exactly; any other name gets no category or tag. If no category has the given name,
            ' FindObject returns Nothing and the category stays empty.
            Select Case lAdresarNazov
                Case "Podklady došlé od zadávateľa (CRM)"
                    lKat = Uow.FindObject(Of tKategoriaPrilohy)(CriteriaOperator.Parse("Nazov = ?", "Podklady došlé od zadávateľa"))
                    oPri.Kategoria = lKat
                    oPri.Tag1 = "PrilohyZaldera1"
                Case "Podklady zaslané dodávateľom (CRM)"
                    lKat = Uow.FindObject(Of tKategoriaPrilohy)(CriteriaOperator.Parse("Nazov = ?", "Podklady zaslané dodávateľom"))
                    oPri.Kategoria = lKat
                    oPri.Tag1 = "PrilohyZaldera2"
                Case "CP nacenená došlá od dodavateľov (CRM)"
                    lKat = Uow.FindObject(Of tKategoriaPrilohy)(CriteriaOperator.Parse("Nazov = ?", "CP nacenená došlá od dodávateľa"))
                    oPri.Kategoria = lKat
                    oPri.Tag1 = "PrilohyZaldera3"
                Case "CP zaslaná zákazníkovi (CRM)"
                    lKat = Uow.FindObject(Of tKategoriaPrilohy)(CriteriaOperator.Parse("Nazov = ?", "CP zaslaná zákazníkovi"))
                    oPri.Kategoria = lKat
                    oPri.Tag1 = "PrilohyZaldera4"
                Case "Pracovná ponuka (CRM)"
                    lKat = Uow.FindObject(Of tKategoriaPrilohy)(CriteriaOperator.Parse("Nazov = ?", "Pracovná ponuka"))
                    oPri.Kategoria = lKat
                    oPri.Tag1 = "PrilohyZaldera5"
            End Select

            ' The attachment is added to this case even if no category matched.
            Prilohy.Add(oPri)

        End If
    End Sub
    Private Sub VygenerovatAdresarePreZaldera()
        ' An empty root setting skips all folder work.
        Dim lAdresar = DirectCast(oAplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.KorenovyAdresarCP
        Dim lPodadresar As String
        ' Folder name is Cislo, organisation name and Popis, for example Cislo "12", organisation
        ' "X", Popis "Roof" gives "12 X – Roof"; without Cislo it starts with the organisation
        ' name, and Organizacia must be set here.
        Dim lPodadresarN = Me.Cislo

        If Not String.IsNullOrEmpty(lAdresar) Then
            If String.IsNullOrEmpty(lPodadresarN) Then
                lPodadresarN = Organizacia.Nazov
            Else
                lPodadresarN = lPodadresarN & " " & Organizacia.Nazov
            End If
            If Not String.IsNullOrEmpty(Me.Popis) Then
                lPodadresarN = lPodadresarN & " – " & Me.Popis
            End If

            lPodadresar = VygenerovatPodadresar(lAdresar, lPodadresarN)
            Dim lKontakt = VygenerovatPodadresar(lPodadresar, "Kontakty")
            Dim lOcenovanie = VygenerovatPodadresar(lPodadresar, "Oceňovanie")
            Dim lRealizacia = VygenerovatPodadresar(lPodadresar, "Realizácia")
            Dim lCPDorucene As String
            Dim lCPZaslane As String
            Dim lCPPostup As String
            Dim lPracovnaPonuka As String
            ' Shortcuts and attachments are made only for folders that did not exist yet, so
            ' saving again does not add duplicate attachments; Kontakty and Realizácia get folders
            ' but no attachment.
            If Not My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(lOcenovanie, "CP nacenená došlá od dodavateľov (CRM)")) Then
                lCPDorucene = VygenerovatPodadresar(lOcenovanie, "CP nacenená došlá od dodavateľov (CRM)")
                Call VytvoritZastupcuAVlozitDoPriloh(lCPDorucene, "CP nacenená došlá od dodavateľov (CRM)")
            End If
            If Not My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(lOcenovanie, "Podklady zaslané dodávateľom (CRM)")) Then
                lCPDorucene = VygenerovatPodadresar(lOcenovanie, "Podklady zaslané dodávateľom (CRM)")
                Call VytvoritZastupcuAVlozitDoPriloh(lCPDorucene, "Podklady zaslané dodávateľom (CRM)")
            End If
            If Not My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(lOcenovanie, "CP zaslaná zákazníkovi (CRM)")) Then
                lCPZaslane = VygenerovatPodadresar(lOcenovanie, "CP zaslaná zákazníkovi (CRM)")
                Call VytvoritZastupcuAVlozitDoPriloh(lCPZaslane, "CP zaslaná zákazníkovi (CRM)")
            End If

            If Not My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(lOcenovanie, "Podklady došlé od zadávateľa (CRM)")) Then
                lCPPostup = VygenerovatPodadresar(lOcenovanie, "Podklady došlé od zadávateľa (CRM)")
                Call VytvoritZastupcuAVlozitDoPriloh(lCPPostup, "Podklady došlé od zadávateľa (CRM)")
            End If
            If Not My.Computer.FileSystem.DirectoryExists(IO.Path.Combine(lOcenovanie, "Pracovná ponuka (CRM)")) Then
                lPracovnaPonuka = VygenerovatPodadresar(lOcenovanie, "Pracovná ponuka (CRM)")
                Call VytvoritZastupcuAVlozitDoPriloh(lPracovnaPonuka, "Pracovná ponuka (CRM)")
            End If
        End If
    End Sub

    Private Function GetTextVetvy() As String
        ' With PripadVetvaAjCislo the branch label is "Cislo Popis", otherwise just Popis.
        If DirectCast(Uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.PripadVetvaAjCislo Then
            Return Cislo & " " & Popis
        Else
            Return Popis
        End If
    End Function

    Private Sub AktualizujUrovne()
        ' All five levels are cleared first so stale values from an earlier, deeper parent chain
        ' do not remain.
        Uroven1 = ""
        Uroven2 = ""
        Uroven3 = ""
        Uroven4 = ""
        Uroven5 = ""
        Dim lTexty As New List(Of String)
        lTexty.Add(GetTextVetvy())

        Dim lUroven As Integer
        ' Visited Oids stop the walk when the parent chain loops back on itself.
        Dim lOidyUz As New List(Of Guid)

        Dim lPrip = Pripad

        Do Until lPrip Is Nothing
            If lOidyUz.Contains(lPrip.Oid) Then
                Exit Do
            End If
            lOidyUz.Add(lPrip.Oid)

            lTexty.Add(lPrip.GetTextVetvy)
            lPrip = lPrip.Pripad
        Loop

        lUroven = 1
        ' Texts were collected from this case upward, so reading them in reverse puts the root
        ' first: a case C under B under A gives Uroven1 A, Uroven2 B, Uroven3 C; with seven
        ' entries only the root and the four below it are kept, dropping this case and its parent.
        For i = lTexty.Count - 1 To 0 Step -1
            If lUroven < 6 Then
                SetMemberValue("Uroven" & lUroven.ToString, lTexty(i))
            End If
            lUroven += 1
        Next
    End Sub
    Private Sub AktualizujVetvy()

        ' A detected parent loop stops the descent, so sub-cases in the loop are not visited again
        ' and again.
        If NastavVetvuPripadu() = False Then Exit Sub

        ' Each sub-case rebuilds its own branch from its own parent chain, which now runs through
        ' this case.
        For Each oP As tPripad In PodPripady
            oP.AktualizujVetvy()
        Next
    End Sub
    Private Function NastavVetvuPripadu() As Boolean
        Dim lNadriad As tPripad
        Dim lOidyUz As New List(Of Guid)
        ' Starts from this case's own label and prepends each ancestor, so A over B over C gives
        ' "A » B » C"; an empty own label is replaced by the parent's label instead of leaving a
        ' leading separator.
        Dim lVetva As String = GetTextVetvy()

        lNadriad = Me.Pripad
        Do Until lNadriad Is Nothing
            If lOidyUz.Contains(lNadriad.Oid) Then
                lOidyUz = Nothing
                ' On a loop the text built so far is stored and False tells AktualizujVetvy not to
                ' recurse.
                VetvaPripadu = lVetva
                Return False
            End If
            If Not lNadriad Is Nothing Then
                lOidyUz.Add(lNadriad.Oid)
            End If
            If lVetva.IsEmpty Then
                lVetva = lNadriad.GetTextVetvy()
            Else
                lVetva = lNadriad.GetTextVetvy & " » " & lVetva
            End If
            lNadriad = lNadriad.Pripad
        Loop
        lOidyUz = Nothing

        VetvaPripadu = lVetva
        Return True
    End Function

    <System.ComponentModel.DXDisplayName(GetType(tPripad), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Dim lRet = String.Empty
            Dim lPopis = String.Empty
            Dim lZodpovedny = String.Empty

            ' Popis is shortened to 100 characters; a missing responsible user leaves the login
            ' part empty.
            lPopis = Retazce.SkratText(Popis, 100)
            If Not Zodpovedny Is Nothing Then lZodpovedny = Zodpovedny.LoginMeno
            lRet = String.Format("{0}, {1} (D: {2})", lPopis, lZodpovedny, Datum.ToString("d.MM.yyyy"))

            Return lRet
        End Get
    End Property

    Protected Overrides Sub OnSaved()
        If AplikacnaLogikaVypnuta Then
            MyBase.OnSaved()
        Else
            ' The base OnSaved runs first, then the contact-importance task for the organisation
            ' and the Obdalio mail.
            MyBase.OnSaved()
            If Not Organizacia Is Nothing Then
                Dim lU = tOrganizacia.PridajUlohuDolezitostKontaktu(Organizacia)
            End If
            ObdalioOdosliEmail()
        End If
    End Sub

    Public Overrides Sub MaOpravnenieNaDeleteZapis()
        MyBase.MaOpravnenieNaDeleteZapis()
        ' NastavenySaveDelete is set on every call, before the save-ban check.
        NastavenySaveDelete = True
        ' This only lifts an existing save ban. The responsible user, and with AldeRix any user
        ' listed in DalsiZodpovedni, may save again.
        If ZakazanySave Then
            ' With full write rights on the agenda for this object, the branch is empty and
            ' ZakazanySave is left as it is.
            If Uow.DajOpravnenieAgenda(Me, Me.GetType, eOpravnenieAgendaCo.Zapis, Nothing) = eOpravnenieAgendaUzivatel.Plne Then
            Else
                If Not Zodpovedny Is Nothing AndAlso Zodpovedny.Oid.Equals(Uow.AplikaciaData.AktualnyUzivatel.Oid) Then
                    ZakazanySave = False
                End If
                If oAplikaciaData.SpolocneAppData.AldeRix Then
                    ' DalsiZodpovedni is searched as text for the current user's Oid string.
                    If DalsiZodpovedni?.Contains(Uow.AplikaciaData.AktualnyUzivatel.Oid.ToString) Then
                        ZakazanySave = False
                    End If
                End If
            End If
        End If
    End Sub

    Public ReadOnly Property TypPristupu As eTypPristupuZodpovedny
        Get
            ' Full write rights for Typ=0 make every user count as owner; otherwise the checks run
            ' in order and the first match wins, so a user who is both record owner and
            ' responsible gets Vlastník.
            If Uow.DajOpravnenieAgenda(Nothing, Me.ClassInfo.ClassType, eOpravnenieAgendaCo.Zapis, CriteriaOperator.Parse("Typ=0")) = eOpravnenieAgendaUzivatel.Plne Then
                Return eTypPristupuZodpovedny.Vlastník
            Else
                If Me.VlastnikZaznamu = Uow.AplikaciaData.AktualnyUzivatel.Oid Then
                    Return eTypPristupuZodpovedny.Vlastník
                ElseIf Not Zodpovedny Is Nothing AndAlso Zodpovedny.Oid.Equals(Uow.AplikaciaData.AktualnyUzivatel.Oid) Then
                    Return eTypPristupuZodpovedny.Zodpovedný
                ElseIf DalsiZodpovedni?.Contains(Uow.AplikaciaData.AktualnyUzivatel.Oid.ToString) Then
                    Return eTypPristupuZodpovedny.ĎalšíZodpovedný
                Else
                    Return eTypPristupuZodpovedny.Nič
                End If
            End If
        End Get
    End Property

    <PersistentAlias("Popis")>
    <System.ComponentModel.DXDisplayName(GetType(tPripad), "EcoSunDataRes", "LogText", "LogText")>
    <ShowInGrid(InGrid.False)>
    <GroupField("Doplnkové polia")>
    Public ReadOnly Property LogText As String
        Get
            ' The alias maps LogText to Popis, so the value equals Popis and can also be used in
            ' persistent criteria.
            Return CStr(EvaluateAlias("LogText"))
        End Get
    End Property

    Public Overrides Function ClearReferences(theObject As Object, member As DevExpress.Xpo.Metadata.XPMemberInfo) As Object
        ' Only references held by these object types are cleared here; for them, reference
        ' checking on the referencing object is also switched off, through late binding on Object.
        If TypeOf theObject Is tOrganizacia OrElse TypeOf theObject Is tAdresa OrElse TypeOf theObject Is tOsoba _
            OrElse TypeOf theObject Is tKomunikacneCislo OrElse TypeOf theObject Is tVycisleniePravo OrElse TypeOf theObject Is tSuvisiacaOrganizacia _
            OrElse TypeOf theObject Is tPosta OrElse TypeOf theObject Is tPriloha OrElse TypeOf theObject Is tSaldoPol Then
            XPObjectObneDor.ClearMemberValue(theObject, member)
            theObject.KontrolovatReferencie = False
        End If
        ' The base handling runs for every object, including those cleared above.
        Return MyBase.ClearReferences(theObject, member)
    End Function
#End Region
#Region "Import"

#End Region

End Class
