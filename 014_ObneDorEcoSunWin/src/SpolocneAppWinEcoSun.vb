' Runs the EcoSun-specific parts of the shared Windows application layer: annual data conversion
' across accounting years, e-mailing exported documents, choosing the template body and subject,
' the EcoSun view types, and licence limits on new records. For mail, control runs from posliSubor
' through DajTeloAPredmetSablony. It then goes either to posielanieEmailuCrmOknom, which may split
' attachments with FevaPrilohy before calling PosliMail per batch, or straight to
' MailyEcoSun.PosliVratVysledok. posliSubor sets PribalitInuPrilohu, which
' posielanieEmailuCrmOknom and FevaPrilohy later read, so it must run first. Option Compare Text
' makes every string "=" in this file case-insensitive, including year names and licence property
' names.
Option Compare Text

Imports System.IO
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win

Public Class SpolocneAppWinEcoSun
    Inherits SpolocneAppWin
    Public Sub New()
    End Sub

    ''' <summary>
    ''' After the base conversion, walks the accounting years from the earliest Zaciatok onward. If
    ''' no open application window matches a year, it asks for one to be generated under the key
    ''' "year;01;type", unless ROTDict already holds that key. It then converts the yearly tables
    ''' through the first window whose year matches. All BolaZmenaUzivatelov flags are saved
    ''' together by the single CommitChanges at the end.
    ''' </summary>
    Public Overrides Sub VyvolajKonverziuRocnychDat(Optional PreAkyTyp As eAplikaciaTyp = eAplikaciaTyp.eApUctovnictvo)
        MyBase.VyvolajKonverziuRocnychDat(PreAkyTyp)
        Using uow = New UnitOfWorkEcoSun(Me.oAppWin.AplikaciaData)

            Dim stoSort = New SortingCollection
            Dim xpColl = New Fw.Data.XPCollectionSun(Of tUctovnyRok)(uow)
            stoSort.Add(New SortProperty("Zaciatok", DevExpress.Xpo.DB.SortingDirection.Ascending))
            xpColl.Sorting = stoSort
            Dim bol, bolApp As Boolean
            bol = False
            bolApp = False

            For Each rok As tUctovnyRok In xpColl
                bol = False
                bolApp = False
                For Each kvpApp As KeyValuePair(Of String, AplikaciaWin) In Me.oAppWin.oAplikaciaMain.ApWinDict
                    If kvpApp.Value.AplikaciaData.ROT.AppRok.Rok.ToString = rok.Nazov Then
                        bolApp = True
                        Exit For
                    End If
                Next
                If bolApp = False Then
                    ' For a year named "2023", the key is "2023;01;" followed by the integer value
                    ' of PreAkyTyp.
                    Dim format = $"{rok.Nazov};{"01"};{CInt(PreAkyTyp)}"
                    If Not String.IsNullOrEmpty(format) Then
                        If Not Me.oAppWin.oAplikaciaMain.ROTDict.ROT.ContainsKey(format) Then
                            Me.oAppWin.SpolocneAppWin.GenerujAppWin(format, True)
                        End If
                    End If

                End If
                ' ApWinDict is read again here, after any generation step above, so a window that
                ' GenerujAppWin added to it can be matched in this loop.
                For Each kvp As KeyValuePair(Of String, AplikaciaWin) In Me.oAppWin.oAplikaciaMain.ApWinDict
                    ' The bol guard lets only one window per year run KonvertujRocneTabulky, even
                    ' when several open windows share that year.
                    If kvp.Value.AplikaciaData.ROT.AppRok.Rok.ToString = rok.Nazov AndAlso Not bol Then
                        kvp.Value.SpolocneAppWin.KonvertujRocneTabulky(kvp.Value.AplikaciaData, True)
                        bol = True
                    End If
                Next
                ' Becomes True when no window converted this year's tables, and False otherwise.
                rok.BolaZmenaUzivatelov = Not bol
            Next
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' When Feva is on and PribalitInuPrilohu is set, attachments are split into batches by
    ''' FevaPrilohy and one mail goes out per batch. The returned flag and pEmaily reflect only the
    ''' last batch sent, because each PosliMail call overwrites both. Otherwise a single mail
    ''' carries all the given attachments.
    ''' </summary>
    Public Overrides Function posielanieEmailuCrmOknom(ByVal lSunObjekt As XPObjectObneDor, ByVal predmet As String, ByVal ltelo As String, ByVal listek As List(Of String), ByVal lPrilohy As List(Of FileInfo), textOkna As String, ByVal lformatMailu As eMailyFormatTela, ByRef pEmaily As String) As Boolean
        Dim lPredmet As String = predmet
        Dim odeslano As Boolean

        ' VB "And" on Booleans evaluates both sides; the result is True only when both flags are
        ' set.
        If Me.oAppWin.AplikaciaData.SpolocneAppData.Feva And PribalitInuPrilohu Then
            Dim lFevaPrilohy = FevaPrilohy(lSunObjekt, lPrilohy)
            Dim i = 0
            For Each prilohy In lFevaPrilohy
                i += 1
                If i = 1 Then
                End If
                ' Every batch gets the suffix, including the first one holding the original files;
                ' for example, predmet "Faktura" gives "Faktura - atesty 1", then "Faktura -
                ' atesty 2".
                lPredmet = predmet & " - atesty " & i.ToString
                odeslano = PosliMail(lSunObjekt, lPredmet, ltelo, listek, prilohy, textOkna, lformatMailu, pEmaily)
            Next
        Else
            odeslano = PosliMail(lSunObjekt, predmet, ltelo, listek, lPrilohy, textOkna, lformatMailu, pEmaily)
        End If
        Return odeslano
    End Function

    ''' <summary>
    ''' Builds a UrobEmail and may switch the sender to the one set on the document type. It then
    ''' picks which stored attachments to add, based on the application flags and the document kind,
    ''' and lets PripravEmail handle the sending. Afterwards it gathers the actual recipients into
    ''' pEmaily and closes the mail object. The result is UrobEmail.poslalSom.
    ''' </summary>
    Private Function PosliMail(lSunObjekt As XPObjectObneDor, predmet As String, ltelo As String, listek As List(Of String), lPrilohy As List(Of FileInfo), textOkna As String, lformatMailu As eMailyFormatTela, ByRef pEmaily As String) As Boolean
        Dim oEmailUs As New UrobEmail(Me.oAppWin, predmet, ltelo, lSunObjekt, listek, lPrilohy, lformatMailu)

        '22.2.2021
        Dim jeOvp As Boolean = TypeOf lSunObjekt Is tDokladOVPFD

        'nastavenie alternativneho email odosielatela podla typu dokladu
        If TypeOf lSunObjekt Is tDoklad _
           AndAlso DirectCast(lSunObjekt, tDoklad).Typ?.OdosielatelMailuMeno.IsNotEmpty _
           AndAlso DirectCast(lSunObjekt, tDoklad).Typ?.OdosielatelMailuAdresa.IsNotEmpty Then
            ' The sender is switched only when both the name and the address on the document type
            ' are non-empty.
            MailyEcoSun.NastavOdosielatela(DirectCast(lSunObjekt, tDoklad).Typ.OdosielatelMailuMeno, DirectCast(lSunObjekt, tDoklad).Typ.OdosielatelMailuAdresa)
        End If
        'spracovanie poslania email
        pEmaily = String.Empty
        ' The null-conditional chain yields Nothing when any link is missing, and VB treats
        ' Nothing here as False, so a document without a unit of work takes the Else branch.
        If lSunObjekt?.Uow?.AplikaciaData?.SpolocneAppData?.Evvevio OrElse lSunObjekt?.Uow?.AplikaciaData?.SpolocneAppData?.Spoma Then
            ' For a collective document, the stored attachments of every document in ZberneDl are
            ' written to temp files and sent together; the collective document's own Prilohy are
            ' not added here.
            If TypeOf lSunObjekt Is tDokladVE AndAlso DirectCast(lSunObjekt, tDokladVE).ZberneDl.Count > 0 Then

                Dim prilohy = New List(Of FileInfo)
                For Each item As tDokladVE In DirectCast(lSunObjekt, tDokladVE).ZberneDl
                    For Each prilStare As tPrilohaRocna In item.Prilohy
                        Dim filek As FileInfo = prilStare.UlozSuborDoTemp
                        prilohy.Add(filek)
                    Next
                Next
                oEmailUs.PripravEmail(textOkna, jeOvp, prilohy)
            ElseIf TypeOf lSunObjekt Is tDokladVE AndAlso DirectCast(lSunObjekt, tDokladVE).FA AndAlso DirectCast(lSunObjekt, tDokladVE).DL Then
                Dim prilohy = New List(Of FileInfo)
                For Each prilStare As tPrilohaRocna In DirectCast(lSunObjekt, tDokladVE).Prilohy
                    Dim filek As FileInfo = prilStare.UlozSuborDoTemp
                    prilohy.Add(filek)
                Next
                oEmailUs.PripravEmail(textOkna, jeOvp, prilohy)
            Else
                oEmailUs.PripravEmail(textOkna, jeOvp, Nothing)
            End If
        Else
            ' Under Welbenex every VE document sends its own stored attachments.
            If lSunObjekt?.Uow?.AplikaciaData?.SpolocneAppData?.Welbenex AndAlso TypeOf lSunObjekt Is tDokladVE Then
                Dim prilohy = New List(Of FileInfo)
                For Each prilStare As tPrilohaRocna In DirectCast(lSunObjekt, tDokladVE).Prilohy
                    Dim filek As FileInfo = prilStare.UlozSuborDoTemp
                    prilohy.Add(filek)
                Next
                oEmailUs.PripravEmail(textOkna, jeOvp, prilohy)
            Else
                oEmailUs.PripravEmail(textOkna, jeOvp, Nothing)
            End If
        End If
        ' Recipients are collected only for a mail that was actually sent; otherwise pEmaily stays
        ' empty from the reset above.
        If oEmailUs.poslalSom AndAlso oEmailUs.otEmail IsNot Nothing Then
            If oEmailUs.otEmail.Komu.IsNotEmpty Then
                pEmaily = String.Format("{0}; {1}", pEmaily, oEmailUs.otEmail.Komu)
            End If
            If oEmailUs.otEmail.KopiaEmail.IsNotEmpty Then
                pEmaily = String.Format("{0}; {1}", pEmaily, oEmailUs.otEmail.KopiaEmail)
            End If
            If oEmailUs.otEmail.Skryte.IsNotEmpty Then
                pEmaily = String.Format("{0}; {1}", pEmaily, oEmailUs.otEmail.Skryte)
            End If
            ' Example: Komu "a@x", no copy, Skryte "b@y" gives "; a@x; b@y", and trimming spaces
            ' and semicolons from both ends leaves "a@x; b@y".
            pEmaily = pEmaily.Replace(";;", ";").Trim(" "c, ";"c)
        End If
        oEmailUs.Koniec()

        ' poslalSom is read after Koniec, so Koniec must not clear it.
        PosliMail = oEmailUs.poslalSom
        oEmailUs = Nothing

    End Function
    Private Function FevaPrilohy(lSunObjekt As XPObjectObneDor, lPrilohy As List(Of FileInfo)) As List(Of List(Of FileInfo))
        Dim uow = lSunObjekt.Uow
        Dim SpracPrilohy As List(Of FileInfo) = New List(Of FileInfo)
        Dim FevaSez As List(Of List(Of FileInfo)) = New List(Of List(Of FileInfo))
        FevaSez.Add(SpracPrilohy)
        Dim file = Path.Combine(lPrilohy(0).DirectoryName, "Atest.zip")
        ' Default size limit of 15728640 bytes, which is 15 × 1024 × 1024.
        Dim max As Long = 15728640
        If uow.AplikaciaData.SpolocneAppData.Feva AndAlso lPrilohy IsNot Nothing AndAlso lPrilohy.Count > 0 AndAlso PribalitInuPrilohu Then
            ' feva.dat in the application directory must exist and have at least one line. The
            ' first line is the limit, and a line that does not parse leaves max at 0, which the
            ' next check turns back into the default.
            Dim riadk As String() = IO.File.ReadAllLines($"{uow.AplikaciaData.Cesty.Adresar}\feva.dat")
            Long.TryParse(riadk(0), max)
            If max = 0 Then max = 15728640
            ' The invoice number comes from Retazce.IbaCisla applied to the first attachment's
            ' file name, and is looked up as tDokladVE.CisloFa.
            Dim cf As Integer = Retazce.IbaCisla(lPrilohy(0).Name).ToInteger
            Dim doklad = DirectCast(uow.FindObject(GetType(tDokladVE), CriteriaOperator.Parse($"{NameOf(tDokladVE.CisloFa)}=?", cf)), tDokladVE)
            If doklad IsNot Nothing Then
                ' The running size starts from the byte lengths of the files passed in, and those
                ' files all go into the first batch.
                Dim aktualnaVelkost As Long = (From p In lPrilohy Select p).Sum(Function(x) x.Length)
                SpracPrilohy.AddRange(lPrilohy)
                For Each pol As tPolFS In doklad.Polozky
                    If pol.Katalog?.Prilohy.Count > 0 Then
                        For Each prilohatest As tPrilohaRocna In pol.Katalog.Prilohy
                            ' When Kategoria is Nothing, the comparison is against Nothing and
                            ' fails, so that attachment is skipped.
                            If prilohatest.Kategoria?.Nazov.ToUpper = "ATEST" Then
                                ' Each ATEST file is written under a path fetched anew from
                                ' Cesty.TempNewGuid.
                                Dim pathAtest As String = uow.AplikaciaData.Cesty.TempNewGuid
                                Dim fpa As FileInfo = New FileInfo($"{pathAtest}\{prilohatest.NazovSuboru}")
                                Subory.StrToFile(prilohatest.Data, fpa.FullName, False)
                                ' Example with the default limit: given files total 10000000 bytes
                                ' and an atest of 6000000 brings the total to 16000000, so that
                                ' atest opens a new batch and the counter restarts at 0. A
                                ' following atest of 5000000 then stays in that new batch.
                                aktualnaVelkost += prilohatest.Velkost
                                If aktualnaVelkost > max Then
                                    SpracPrilohy = New List(Of FileInfo)
                                    SpracPrilohy.Add(fpa)
                                    FevaSez.Add(SpracPrilohy)
                                    aktualnaVelkost = 0
                                Else
                                    SpracPrilohy.Add(fpa)
                                End If
                            End If
                        Next
                    End If
                Next

            End If
        End If
        Return FevaSez
    End Function

    ''' <summary>
    ''' Stores in_PribalitInuPrilohu for the mail methods, finds the document to mail and fills body
    ''' and subject from its template. In editRtf mode it only opens the template editor and returns
    ''' False. Otherwise it sends either through the interactive mail window or directly, and
    ''' records the outcome in lInfoList when one is given.
    ''' </summary>
    Public Overrides Function posliSubor(lExporTlacObj As ExportTlacObj, otvorOkno As Boolean, lInfoList As InfoList, textOkna As String, editRtf As Boolean, ByRef pEmaily As String, in_PribalitInuPrilohu As Boolean) As Boolean
        Dim odeslano As Boolean = False

        Me.PribalitInuPrilohu = in_PribalitInuPrilohu

        pEmaily = String.Empty
        If lExporTlacObj.oGroupsReports IsNot Nothing Then
            lExporTlacObj.odpoved = String.Concat("Súbor:", lExporTlacObj.oGroupsReports.NamePage, " Pre subjekt:", lExporTlacObj.oGroupsReports.Komu)
            Dim pFileInfos As FileInfo()
            ReDim pFileInfos(lExporTlacObj.Subory.Count)
            Dim idx As Integer = 0
            For Each item As System.IO.FileInfo In lExporTlacObj.Subory
                pFileInfos(idx) = item
                idx += 1
            Next
            Dim vlastnaOrganizacia = (DirectCast(Me.oAppWin.AplikaciaData, AplikaciaDataEcosun)).Nastavenia.Global.VlastnaOrganizacia

            Dim pTelo As String = String.Empty
            Dim pPredmet As String = String.Empty
            Dim xpobj As XPObjectObneDor = Nothing

            ' Without an attached object, the document is loaded by TypObjektu and Oid in a new
            ' unit of work. When TypObjektu is Nothing, xpobj stays Nothing and the template step
            ' leaves body and subject empty, so the defaults below apply.
            If lExporTlacObj.oGroupsReports.Objekt Is Nothing Then
                Dim uow = New UnitOfWorkEcoSun(Me.oAppWin.AplikaciaData)
                If lExporTlacObj.oGroupsReports.TypObjektu IsNot Nothing Then
                    xpobj = DirectCast(uow.FindObject(lExporTlacObj.oGroupsReports.TypObjektu, CriteriaOperator.Parse("Oid = ? ", lExporTlacObj.oGroupsReports.Oid)), XPObjectObneDor)
                End If
            Else
                xpobj = lExporTlacObj.XpObjekty(0)
            End If

            DajTeloAPredmetSablony(xpobj, lExporTlacObj, pTelo, pPredmet, editRtf)
            ' Editing a template sends nothing, and the jump returns odeslano as False.
            If editRtf Then GoTo KONIEC
            Dim formatMailu As eMailyFormatTela = Nothing
            ' An empty template body falls back to plain text made from the organisation's name,
            ' its billing address and a generated-by line; a template body is sent as RTF.
            If pTelo.IsEmpty Then
                formatMailu = eMailyFormatTela.Text
                pTelo = $"{vlastnaOrganizacia?.Nazov}{vbNewLine}{vlastnaOrganizacia?.FakturacnaAdresa?.CelaAdresa}{vbNewLine}{vbNewLine}Správa generovaná programom EcoSun"
            Else
                formatMailu = eMailyFormatTela.RTF
            End If
            If pPredmet.IsEmpty Then
                ' Subject from the distinct descriptions: one gives "FA 1", two give "FA 1, FA 2",
                ' and three or more give "FA 1, .., FA 3". The organisation name is then appended
                ' in parentheses.
                Dim listt = (From lst In lExporTlacObj.ListPopisov Select lst).Distinct.ToList
                If listt.Count = 1 Then
                    pPredmet = listt.FirstOrDefault
                ElseIf listt.Count = 2 Then
                    pPredmet = $"{listt.FirstOrDefault}, {listt.LastOrDefault}"
                Else
                    pPredmet = $"{listt.FirstOrDefault}, .., {listt.LastOrDefault}"
                End If
                pPredmet = $"{pPredmet} ({vlastnaOrganizacia.Nazov})"
            End If
            ' The interactive path pre-fills the recipient with the group's address when there is
            ' one and passes all exported files as attachments.
            If otvorOkno Then
                Dim listek = New List(Of String)
                If Not String.IsNullOrEmpty(lExporTlacObj.oGroupsReports.Email) Then
                    listek.Add(lExporTlacObj.oGroupsReports.Email)
                End If
                Dim prilohy As List(Of FileInfo) = New List(Of FileInfo)
                prilohy.AddRange(lExporTlacObj.Subory)
                odeslano = Me.posielanieEmailuCrmOknom(xpobj, pPredmet, pTelo, listek, prilohy, textOkna, formatMailu, pEmaily)

            Else

                ' With no address the document is marked boloZle and logged, and no sending is
                ' attempted.
                If String.IsNullOrEmpty(lExporTlacObj.oGroupsReports.Email) Then
                    lExporTlacObj.boloZle = True
                    If lInfoList IsNot Nothing Then
                        lInfoList.PridajRiadok($"{pPredmet}{String.Empty}", $"{lExporTlacObj.oGroupsReports.Komu} - nemá mailovú adresu", EnumObrazok.Error)
                    End If
                Else
                    Try

                        ' Direct send with empty copy and blind-copy fields; the tuple holds
                        ' success and the message that is logged on failure.
                        Dim pe As (Boolean, String) = MailyEcoSun.PosliVratVysledok(lExporTlacObj.oGroupsReports.Email, String.Empty, String.Empty, pPredmet, pTelo, formatMailu, eMailySposobOdoslania.RTFaAttachmenty, pFileInfos)
                        odeslano = pe.Item1
                        If Not odeslano Then
                            lExporTlacObj.boloZle = True
                            If lInfoList IsNot Nothing Then
                                lInfoList.PridajRiadok(pPredmet, pe.Item2, EnumObrazok.Error)
                            End If
                            Return odeslano
                        Else
                            If lInfoList IsNot Nothing Then
                                lInfoList.PridajRiadok(pPredmet, $"{lExporTlacObj.oGroupsReports.Komu} - {lExporTlacObj.oGroupsReports.Email}", EnumObrazok.Ok)
                            End If
                        End If
                    Catch ex As Exception
                        ' The exception goes to the error log, and the failure is listed when
                        ' lInfoList is given.
                        GlobalDataError.WriteErrorLog(ex, oAppWin?.AplikaciaData)
                        If lInfoList IsNot Nothing Then
                            lExporTlacObj.boloZle = True
                            lInfoList.PridajRiadok($"'{pPredmet}' neposlaná. ({lExporTlacObj.oGroupsReports.Komu}) - chýba pri odosielaní.", String.Empty, EnumObrazok.Error)
                        End If
                    End Try
                End If
            End If

        End If
KONIEC:

        Return odeslano
    End Function

    ''' <summary>
    ''' Puts all exported objects into a collection of the report's object type and lets lXpObjekt
    ''' fill body and subject through the ByRef parameters. This returns a template file name. In
    ''' editRtf mode with a name returned, it resolves the template path and opens a modal RTF
    ''' editor over that template and its subject companion.
    ''' </summary>
    Public Overridable Sub DajTeloAPredmetSablony(lXpObjekt As XPObjectObneDor _
                                                  , lExporTlacObj As ExportTlacObj _
                                                  , ByRef teloSpravy As String _
                                                  , ByRef teloPredmet As String _
                                                  , ByVal editRtf As Boolean)

        If lXpObjekt IsNot Nothing Then
            Dim lCol = New XPCollectionSun(lXpObjekt.Uow, lExporTlacObj.oGroupsReports.TypObjektu, False)
            For Each ponStvorLok As XPObjectObneDor In lExporTlacObj.XpObjekty
                lCol.Add(ponStvorLok)
            Next
            Dim nazovSuboruSablony = lXpObjekt.DajTeloAPredmetSablony(lCol, lExporTlacObj.oGroupsReports.TypDokladu, teloSpravy, teloPredmet, editRtf)
            If editRtf Then
                If Not nazovSuboruSablony.IsEmpty Then
                    'odsimulovanie zadania v kódoch spravy a predmet
                    Dim sablony As String = ""
                    Dim subPredmet As String = Nothing
                    Dim nazovSuboraLokSpravy As String = String.Empty
                    Dim lPrikazovanyXpS = MailyMerge.DajCestuSablony(lXpObjekt.Uow.AplikaciaData, nazovSuboruSablony, nazovSuboruSablony, True, nazovSuboraLokSpravy, "Oasis")
                    sablony = lPrikazovanyXpS
                    Dim fiInfoSab = New FileInfo(sablony)
                    ' The subject template sits beside the body template: "C:\S\Faktura.rtf" gives
                    ' "C:\S\Faktura_Predmet.rtf".
                    subPredmet = $"{Retazce.AddBs(fiInfoSab.DirectoryName)}{fiInfoSab.Name.Replace(fiInfoSab.Extension, "")}_Predmet.rtf"
                    Dim rtf = New RichEditorN(sablony, subPredmet, False, Me.oAppWin, Nothing, lCol, "Sablona")
                    rtf.SetSimpleView()
                    rtf.ShowDialog()
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' These overrides give the base class the EcoSun types it asks for under each property.
    ''' </summary>
    Public Overrides ReadOnly Property TypDashu As Type
        Get
            Return GetType(DashPrehladBaseEcoSun)
        End Get
    End Property

    Public Overrides ReadOnly Property TypSnapu As Type
        Get
            Return GetType(SnapPrehladBaseEcoSun)
        End Get
    End Property

    Public Overrides ReadOnly Property TypReportu As Type
        Get
            Return GetType(ReportPrehladBaseEcoSun)
        End Get
    End Property

    Public Overrides ReadOnly Property TypRpt As Type
        Get
            Return GetType(rptDataEcoSun)
        End Get
    End Property

    Public Overrides ReadOnly Property TypHromadnejZmeny As Type
        Get
            Return GetType(HromadnaZmenaEcoSun)
        End Get
    End Property

    ''' <summary>
    ''' Delegates to parGlobalne.AutoStartHesloReg with the same arguments.
    ''' </summary>
    Public Overrides Function AutoStartHesloReg(AplikaciaData As AplikaciaData, Zapis As Boolean, Optional akeHeslo As String = Nothing) As String
        Return parGlobalne.AutoStartHesloReg(AplikaciaData, Zapis, akeHeslo)
    End Function

    ''' <summary>
    ''' Checks limits only in add mode; any other mode returns True. A demo key, or a demo flag set
    ''' in the licence, uses DemoPocet as the limit; otherwise the limit is the licence property
    ''' named by NazovProperty. A limit of -1 means no limit. If the row count reaches the limit,
    ''' adding is refused, a warning is shown and, inside a parent panel, browsing is blocked.
    ''' </summary>
    Public Overrides Function LicenciaPocet(uow As UnitOfWorkSun, lTableType As Type, NazovProperty As String, form As _frmEditDetail, DemoNazovProperty As String, DemoPocet As Integer, Optional kriteria As CriteriaOperator = Nothing) As Boolean
        Dim povolit As Boolean = True
        Dim pocet As Integer
        Dim ValObj As Object
        Dim PovolenyPocet As Integer = 0
        Dim demokluc As Boolean = True
        If form.EditMod = Fw.Win.EditMod.Pridavanie Then
            demokluc = DirectCast(Me.oAppWin.AplikaciaData, AplikaciaDataEcosun).SpolocneAppData.JeDemoKluc
            If demokluc = False Then
                demokluc = CBool(DirectCast(Me.oAppWin.AplikaciaData, AplikaciaDataEcosun).Licencie.GetMemberValue(DemoNazovProperty))
            End If

            If demokluc Then
                PovolenyPocet = DemoPocet
            Else
                ' An empty property name, or VTZ limit names under a Nove24 licence, mean there is
                ' no limit.
                If NazovProperty = String.Empty Then
                    PovolenyPocet = -1
                ElseIf DirectCast(Me.oAppWin.AplikaciaData, AplikaciaDataEcosun).Licencie.Nove24 AndAlso (NazovProperty = "AppVtzLimit" OrElse NazovProperty = "AppVtzLimitZar") Then
                    PovolenyPocet = -1
                Else
                    PovolenyPocet = CInt(DirectCast(Me.oAppWin.AplikaciaData, AplikaciaDataEcosun).Licencie.GetMemberValue(NazovProperty))
                End If
            End If
            If PovolenyPocet = -1 Then
                povolit = True
            Else
                ' If Evaluate returns Nothing, no count is made and adding stays allowed.
                ValObj = uow.Evaluate(lTableType, CriteriaOperator.Parse("Count()"), kriteria)
                If ValObj IsNot Nothing Then
                    If lTableType Is GetType(tOrganizacia) Then
                        ' Organisations are counted one less. With a limit of 5 and 6 rows, pocet
                        ' is 5, which reaches the limit, so adding is refused.
                        pocet = CInt(ValObj) - 1
                    ElseIf lTableType Is GetType(tPamPracovnyPomer) Then
                        ' Only employment records still open on the first day of the current
                        ' period count; year 2024 with Obdobie 3 gives 1 March 2024, so records
                        ' ended before that day are excluded.
                        Dim lPri As DateTime = New Date(CInt(Me.oAppWin.AplikaciaData.ROT.AppRok.Rok), Me.oAppWin.AplikaciaData.ROT.Obdobie, 1)
                        Dim krit2 = CriteriaOperator.Parse("Koniec IS NULL OR Koniec >= ?", lPri)
                        ValObj = uow.Evaluate(lTableType, CriteriaOperator.Parse("Count()"), GroupOperator.Combine(GroupOperatorType.And, kriteria, krit2))
                        pocet = CInt(ValObj)
                    Else
                        pocet = CInt(ValObj)
                    End If

                    ' The check is "reaches", not "exceeds": with a limit of 3 and 3 existing
                    ' rows, a fourth is refused.
                    If pocet >= PovolenyPocet Then
                        povolit = False
                    End If
                End If
            End If


            If povolit = False Then
                Info.Vystraha($"Nie je možné vytvoriť viac ako {PovolenyPocet.ToString} záznamov !")
                If form.ParentPanel IsNot Nothing Then
                    form.ZakazPrezeranie = True
                End If

            End If
        End If
        Return povolit
    End Function
End Class
