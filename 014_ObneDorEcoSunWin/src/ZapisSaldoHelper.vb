' Links one document line to the saldokonto. It finds a tSaldo record or lets the user pick one,
' creates a tSaldoPol payment or a new predpis saldo for that line, writes the matched values back
' onto the line, and removes them again on request. Button clicks reach UrobAleboZobrazSaldo and
' ZrusSaldo, while batch pairing calls NastavDokladPol and then SkusUrobSaldoAutomaticky for each
' line, which runs the search cascade, VytvorUhradu, DoplnDokladPol and NastavZhoduParovania in
' that order. DokladPol, Saldo, Uhrada, Zhoda, Filter and VybraneNorritecPreRozdel are shared
' fields that each step reads from the step before, so Saldo must be set before any creation step
' runs. Splitting takes a multi-selection from the saldo grid or the items of a payment order and
' produces copies of the line, each paired by its own helper. Option Compare Text makes the string
' = and <> comparisons in this file case-insensitive.
Option Compare Text
Imports DevExpress.Data.Filtering, DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win

Public Class ZapisSaldoHelper
    Implements IDisposable
    ''' <summary>
    ''' The line being paired. NastavDokladPol replaces it together with Saldo and Uhrada, and
    ''' Dispose sets it to Nothing.
    ''' </summary>
    Public DokladPol As iPolSaldo
    ''' <summary>
    ''' The saldo being matched or created. It is set by the automatic search, by the grid choice,
    ''' by VytvorPredpis, or directly by a parent helper during splitting. VytvorUhradu,
    ''' DoplnDokladPol and OpacnaPlatba read it without a null check, so it must be filled before
    ''' they run.
    ''' </summary>
    Private Saldo As tSaldo
    ''' <summary>
    ''' The payment order chosen in VratPrikazZGridu. ZhodaSumyBvpPrikaz reads it afterwards to
    ''' compare sums.
    ''' </summary>
    Private Prikaz As tPrikazHlavicka
    Private AplikaciaWin As AplikaciaWinEcoSun
    Private WithEvents btnZapisatSaldoPol As bSimpleButton
    Private WithEvents btnZrusitSaldoPol As bSimpleButton
    ''' <summary>
    ''' Callback run after a predpis or payment is created, cancelled or removed; its Boolean result
    ''' is ignored. It is Nothing for the short constructor and for the per-copy helpers used in
    ''' splitting, and every call checks for that.
    ''' </summary>
    Private NastavPodlaNorritec As Func(Of Boolean)
    Private WithEvents OknoGridKarta As GridSaldo
    Private WithEvents OknoGridPrikaz As GridPrikazyNaUhradu
    ''' <summary>
    ''' Extra grid criteria. VratSaldoZGridu and VratPrikazZGridu each AND a currency condition onto
    ''' the current value rather than replacing it, so on a reused helper the earlier conditions
    ''' remain.
    ''' </summary>
    Public Filter As CriteriaOperator = Nothing
    ''' <summary>
    ''' Match quality of the last search. NajdiSaldoCore overwrites it with Žiadna or ViacZaznamov
    ''' when zero or several rows match, so after a failed search it describes the failure, not the
    ''' rule that was tried.
    ''' </summary>
    Public Zhoda As eSaldoParovanieZhoda
    ''' <summary>
    ''' Additional saldo records for a split, besides Saldo itself. VyhladajSaldo resets it and
    ''' VratPrikazZGridu replaces it, but NastavDokladPol leaves it alone.
    ''' </summary>
    Private VybraneNorritecPreRozdel As XPCollectionSun(Of tSaldo)
    Private WithEvents EditSaldoForm As EditSaldoManual

    Private _uhrada As tSaldoPol
    ''' <summary>
    ''' Every non-null payment assigned through this property is flagged CommitZInejAgendy,
    ''' including one loaded from an existing line in NastavDokladPol, not only newly created ones.
    ''' </summary>
    Private Property Uhrada As tSaldoPol
        Get
            Return _uhrada
        End Get
        Set(ByVal value As tSaldoPol)
            _uhrada = value
            If _uhrada IsNot Nothing Then _uhrada.CommitZInejAgendy = True
        End Set
    End Property

    Private _rozdel As Boolean = False
    ''' <summary>
    ''' When True, UrobAleboZobrazUhradu skips the direct VratSaldo lookup, always opens the grid,
    ''' and sends the choice through SpracujRozdelUhradu.
    ''' </summary>
    Public Property Rozdel As Boolean
        Get
            Return _rozdel
        End Get
        Set(value As Boolean)
            _rozdel = value
        End Set
    End Property

    Private _funkciaRozdel As Boolean = False
    Public Property FunkciaRozdel As Boolean
        Get
            Return _funkciaRozdel
        End Get
        Set(value As Boolean)
            ' Setting FunkciaRozdel also copies the value into Rozdel. Rozdel can still be changed
            ' on its own afterwards.
            _funkciaRozdel = value
            Rozdel = _funkciaRozdel
        End Set
    End Property

    ''' <summary>
    ''' Constructor without a line, buttons or callback. The caller must call NastavDokladPol before
    ''' any other method, as ParujPolozkyJU does for each item.
    ''' </summary>
    Public Sub New(lAplikaciaWin As AplikaciaWinEcoSun)
        AplikaciaWin = lAplikaciaWin
    End Sub

    ''' <summary>
    ''' NastavDokladPol runs before AplikaciaWin is assigned, which is fine because it does not read
    ''' it. The buttons and the callback may be Nothing, as in split copies, but
    ''' NastavBtnZapisDoNorritec then cannot be used.
    ''' </summary>
    Public Sub New(lDokladPol As iPolSaldo, lAplikaciaWin As AplikaciaWinEcoSun, lbtnZapisatSaldoPol As bSimpleButton, lbtnZrusitSaldoPol As bSimpleButton, lNastavPodlaNorritec As Func(Of Boolean))
        btnZapisatSaldoPol = lbtnZapisatSaldoPol
        btnZrusitSaldoPol = lbtnZrusitSaldoPol
        NastavPodlaNorritec = lNastavPodlaNorritec
        NastavDokladPol(lDokladPol)
        AplikaciaWin = lAplikaciaWin
    End Sub

    ''' <summary>
    ''' Resets only Saldo and Uhrada. Zhoda, Filter, Rozdel and VybraneNorritecPreRozdel keep their
    ''' values when the helper is reused for another line.
    ''' </summary>
    Public Sub NastavDokladPol(lDokladPol As iPolSaldo)
        DokladPol = lDokladPol
        Saldo = DokladPol.Saldo
        Uhrada = DokladPol.Uhrada
    End Sub

    Public Sub UrobSaldoAutomaticky(Optional vyhladajZhodu As eSaldoParovanieZhoda = Nothing)
        ' A line that already has a payment is left untouched, so repeated batch runs do not pair
        ' it twice.
        If DokladPol.Uhrada IsNot Nothing Then Exit Sub

        ' Passing Nothing (the enum's zero value) runs the full cascade in
        ' VyhladajSaldoAutomaticky; an explicit mode runs only that one rule.
        VyhladajSaldoAutomaticky(DokladPol.VS, vyhladajZhodu)
        If vyhladajZhodu = eSaldoParovanieZhoda.VsOrganizacia Then
            If Saldo Is Nothing AndAlso DokladPol.Organizacia IsNot Nothing AndAlso DokladPol.Organizacia.IdOrganizacie.StartsWith("0") Then
                ' In VsOrganizacia mode the search matches organization ids by prefix, so the
                ' retry strips leading zeros from the organization id; for example "00123" is
                ' retried as "123". The retry runs only when the line has an organization.
                VyhladajSaldoAutomaticky(DokladPol.Organizacia.IdOrganizacie.TrimStart("0"c), vyhladajZhodu)
            End If
        Else
            ' In other modes the retry uses the VS without leading zeros, for example "0042"
            ' becomes "42". It runs only when the first search found nothing.
            If Saldo Is Nothing AndAlso DokladPol.VS.StartsWith("0") Then VyhladajSaldoAutomaticky(DokladPol.VS.TrimStart("0"c), vyhladajZhodu)
        End If

        If Saldo IsNot Nothing Then
            ' A found saldo is paid at once with AktualizujKR allowed, and the line takes the
            ' saldo's values. Zhoda here is the value left by the search.
            VytvorUhradu(True)
            DoplnDokladPol()
            NastavZhoduParovania(Zhoda)
        End If
    End Sub

    ''' <summary>
    ''' Returns False only for ExceptionValidaciaCommit on a tPenaznyDennik line, after checking the
    ''' write state of that line's unit of work and placing the message in chyba. Every other
    ''' exception, and validation errors on other line types, propagate.
    ''' </summary>
    Public Function SkusUrobSaldoAutomaticky(ByRef chyba As String, Optional zhoda As eSaldoParovanieZhoda = Nothing) As Boolean
        chyba = Nothing
        Try
            UrobSaldoAutomaticky(zhoda)

            Return True
        Catch ex As ExceptionValidaciaCommit
            If TypeOf (DokladPol) IsNot tPenaznyDennik Then Throw
            RozuctovanieUhradyJU.OverStavZapisu(DokladPol.Uow)
            chyba = ex.Message
            Return False
        End Try
    End Function
    ''' <summary>
    ''' One helper serves every item, so Zhoda, Filter and VybraneNorritecPreRozdel carry over
    ''' between items. ToList fixes the sequence before pairing starts to modify it. Returns one
    ''' message per failed item, and an empty list when none fail.
    ''' </summary>
    Public Shared Function ParujPolozkyJU(polozky As IEnumerable(Of tPenaznyDennik), app As AplikaciaWinEcoSun, zhoda As eSaldoParovanieZhoda, Optional priebeh As Action(Of tPenaznyDennik, Integer) = Nothing) As List(Of String)
        Dim chyby As New List(Of String)
        Using helper As New ZapisSaldoHelper(app)
            Dim pocitadlo As Integer = 0
            For Each pp In polozky.ToList
                ' The counter grows before the skip checks, so messages give the item's position
                ' in the input. If the third item fails, its message begins "Položka 3".
                pocitadlo += 1
                If pp.Uhrada IsNot Nothing Then Continue For
                If String.IsNullOrWhiteSpace(pp.VS) Then Continue For
                ' In VsOrganizacia mode an item is skipped when it has an organization with a
                ' blank id. Items with no organization still go on to the VS search.
                If zhoda = eSaldoParovanieZhoda.VsOrganizacia AndAlso pp.Organizacia IsNot Nothing AndAlso String.IsNullOrWhiteSpace(pp.Organizacia.IdOrganizacie) Then Continue For

                ' Progress is reported only for items that are actually attempted, with their
                ' 1-based position.
                priebeh?.Invoke(pp, pocitadlo)

                helper.NastavDokladPol(pp)
                Dim chyba As String = Nothing
                ' A failed item is recorded and the loop continues. Any other exception ends the
                ' batch, and the Using block still disposes the helper.
                If Not helper.SkusUrobSaldoAutomaticky(chyba, zhoda) Then
                    chyby.Add($"Položka {pocitadlo}, VS {pp.VS}: {chyba}")
                    Continue For
                End If
            Next
        End Using
        Return chyby
    End Function
    ''' <summary>
    ''' The same final steps as a successful automatic pairing, but with the match chosen by the
    ''' caller. Saldo must already be set, either by this helper or by the parent helper when a copy
    ''' is processed.
    ''' </summary>
    Private Sub UrobSaldoPreRozdel(zhodaRozdel As eSaldoParovanieZhoda)
        VytvorUhradu(True)
        DoplnDokladPol()
        NastavZhoduParovania(zhodaRozdel)
    End Sub

    Private Sub NastavZhoduParovania(ZhodaParovania As eSaldoParovanieZhoda)
        ' Only bank lines store a match kind; any other line type ignores the call. Passing
        ' Nothing clears the stored kind.
        Dim DokladPolBv = TryCast(DokladPol, tBankovyDokladPol)
        If DokladPolBv Is Nothing Then Exit Sub
        DokladPolBv.ZhodaParovania = ZhodaParovania
    End Sub

    Public Sub UrobAleboZobrazSaldo()
        ' TypNorritec decides between payment and predpis; any other value does nothing.
        If DokladPol.TypNorritec = eSaldoPolTyp.Úhrada Then
            UrobAleboZobrazUhradu()
        ElseIf DokladPol.TypNorritec = eSaldoPolTyp.Predpis Then
            UrobAleboZobrazPredpis()
        End If
    End Sub

    ''' <summary>
    ''' When a new predpis is cancelled, the new saldo is deleted. NastavPodlaNorritec runs in both
    ''' cases.
    ''' </summary>
    Private Sub UrobAleboZobrazPredpis()
        If DokladPol.Saldo Is Nothing Then
            VytvorPredpis()
            If ZobrazPredpis(EditMod.Add) = DialogResult.OK Then
                ' On OK the line takes VS, organization and account from the saldo the user
                ' confirmed.
                DoplnDokladPolPredpis()
                NastavZhoduParovania(eSaldoParovanieZhoda.Predpis)
            Else
                Saldo.Delete()
            End If
            If NastavPodlaNorritec IsNot Nothing Then NastavPodlaNorritec()
        Else
            ZobrazPredpis(EditMod.Edit)
        End If
    End Sub

    Private Sub UrobAleboZobrazUhradu()
        ' Without a payment, a saldo is looked up directly or chosen in the grid and then paid,
        ' and the callback runs even if nothing was chosen. With a payment, the existing one opens
        ' in Edit mode.
        If DokladPol.Uhrada Is Nothing Then
            If VyhladajSaldo() IsNot Nothing Then
                If Rozdel Then
                    SpracujRozdelUhradu()
                Else
                    SpracujJednuUhradu()
                End If
            End If
            If NastavPodlaNorritec IsNot Nothing Then NastavPodlaNorritec()
        Else
            ' Saldo and Uhrada are filled from the line's payment only when empty, so the edit
            ' dialog receives a parent saldo even when the line's own Saldo reference is Nothing.
            If Saldo Is Nothing Then Saldo = DokladPol.Uhrada.Saldo
            If Uhrada Is Nothing Then Uhrada = DokladPol.Uhrada

            ZobrazUhradu(EditMod.Edit)
        End If
    End Sub
    Private Sub SpracujJednuUhradu()
        ' Passing False means AktualizujKR is never called on this interactive path.
        VytvorUhradu(False)
        If ZobrazUhradu(EditMod.Add) = DialogResult.OK Then
            DoplnDokladPol()
            NastavZhoduParovania(eSaldoParovanieZhoda.NeznamaZhoda)
        Else
            ' On cancel, every payment in the saldo's collection that is still NovyZaznam is
            ' deleted. That includes the one just created and any other unsaved payment held
            ' there.
            Dim collUhrad = (From u In Saldo.Uhrady Where u.NovyZaznam Select u).ToList
            Saldo.Uow.Delete(collUhrad)
        End If
    End Sub

    ''' <summary>
    ''' Splits the line across Saldo and the extra records. The original line keeps the amount typed
    ''' for Saldo, each extra saldo gets a copy of the line with its own amount, and a remainder
    ''' copy without a saldo is added when the parts do not cover the original. For example, a line
    ''' of 1000 with 600 for Saldo and 300 for one extra record gives a 300 copy and a 100
    ''' remainder.
    ''' </summary>
    Private Sub SpracujRozdelUhradu()
        Dim orgPred As tOrganizacia = DokladPol.Organizacia
        Dim ucetAnalyticaPred As tUcetAnalytika = DokladPol.Ucet
        Dim sumRozdelene As Decimal = 0
        Dim znamienko As Decimal = 1, polozka As Integer = 0
        Dim isDennik As Boolean = True
        If TypeOf (DokladPol) Is tPenaznyDennik Then
            isDennik = True
        End If
        Dim pokladnicnyDokladPol As tPokladnicnyDokladPol = TryCast(DokladPol, tPokladnicnyDokladPol)
        ' An outgoing cash document negates every part, the original and all extras alike, through
        ' znamienko.
        If pokladnicnyDokladPol IsNot Nothing AndAlso pokladnicnyDokladPol.PokladnaDoklad.PV = ePoklPohyb.Výdaj Then znamienko = -1
        Dim ciastka As Decimal = Saldo.RucneZadanaCiastkaZnamienko(isDennik) * znamienko

        'Zapis do doklad 
        If DokladPol.Devizova Then
            ' The original amount is kept in CiastkaPredRozdel before it is overwritten. It later
            ' decides the match kind and the size of the remainder.
            DokladPol.CiastkaPredRozdel = DokladPol.CiastkaCM
            DokladPol.CiastkaCM = ciastka
            'obe sa aktualizuju podla ciastkaCM
        Else
            DokladPol.CiastkaPredRozdel = DokladPol.Ciastka
            'ciastka v mene sa prepocita podla kurzu iba pre tpredkontaciu
            If pokladnicnyDokladPol Is Nothing Then DokladPol.CiastkaCM = PrepoctyOasis.DajCenuZTuzemskej(ciastka, DokladPol.Kurz, eZaokruhlenie.PrepoctyOasis)
            DokladPol.Ciastka = ciastka
            If TypeOf (DokladPol) Is tPenaznyDennik Then
                Dim tpd = CType(DokladPol, tPenaznyDennik)
                ' For the cash journal, Prijem and Vydaj are both cleared before one is set, so
                ' only one side holds the amount: overflow types go to Prijem and the rest to
                ' Vydaj. The item number is kept for the copies.
                If Saldo.Typ = eTypNorritec.PohladavkaPretok Or Saldo.Typ = eTypNorritec.ZavazokPretok Then
                    tpd.Prijem = 0
                    tpd.Vydaj = 0
                    tpd.Prijem = Saldo.RucneZadanaCiastkaZnamienko(False)
                Else
                    tpd.Prijem = 0
                    tpd.Vydaj = 0
                    tpd.Vydaj = Saldo.RucneZadanaCiastkaZnamienko(False)
                End If

                polozka = tpd.Polozka
            End If
        End If

        Dim zhoda As eSaldoParovanieZhoda = eSaldoParovanieZhoda.Ručne
        ' If the amount did not change, the split pays the whole line, and the match is recorded
        ' as NeznamaZhoda instead of Ručne.
        If DokladPol.CiastkaPredRozdel = DokladPol.Ciastka Then
            zhoda = eSaldoParovanieZhoda.NeznamaZhoda
        End If

        UrobSaldoPreRozdel(zhoda)

        ' The running total starts with the original line's part; each copy adds its own part
        ' below.
        sumRozdelene += ciastka
        Dim polSaldoPrve As iPolSaldo
        If VybraneNorritecPreRozdel IsNot Nothing Then
            For Each s In VybraneNorritecPreRozdel
                Dim ciastkaPodSaldo = s.RucneZadanaCiastkaZnamienko(isDennik) * znamienko
                polSaldoPrve = KopiaPolozkyPreRozdelenie()
                'Zapis do doklad 
                If DokladPol.Devizova Then
                    polSaldoPrve.CiastkaCM = ciastkaPodSaldo
                Else
                    'ciastka v mene sa prepocita podla kurzu iba pre tpredkontaciu
                    If pokladnicnyDokladPol Is Nothing Then
                        polSaldoPrve.CiastkaCM = PrepoctyOasis.DajCenuZTuzemskej(ciastkaPodSaldo, polSaldoPrve.Kurz, eZaokruhlenie.PrepoctyOasis)
                        polSaldoPrve.Ciastka = 0
                    End If
                    polSaldoPrve.Ciastka = ciastkaPodSaldo
                    If TypeOf (polSaldoPrve) Is tPenaznyDennik Then
                        Dim tpdKopia As tPenaznyDennik = polSaldoPrve
                        ' Copies reuse the original's item number when it is positive, so all
                        ' parts of a journal split share it.
                        If polozka > 0 Then tpdKopia.Polozka = polozka
                        If s.Typ = eTypNorritec.PohladavkaPretok Or s.Typ = eTypNorritec.ZavazokPretok Then
                            tpdKopia.Prijem = 0
                            tpdKopia.Vydaj = 0
                            tpdKopia.Prijem = s.RucneZadanaCiastkaZnamienko(False)
                        Else
                            tpdKopia.Prijem = 0
                            tpdKopia.Vydaj = 0
                            tpdKopia.Vydaj = s.RucneZadanaCiastkaZnamienko(False)
                        End If
                    End If
                End If
                ' Each copy records the original pre-split amount, so every part can be traced to
                ' the whole.
                polSaldoPrve.CiastkaPredRozdel = DokladPol.CiastkaPredRozdel
                ' A separate helper is used per copy, with no buttons and no callback.
                ' NastavPodlaNorritec therefore runs only for the original line.
                Dim helper As New ZapisSaldoHelper(polSaldoPrve, AplikaciaWin, Nothing, Nothing, Nothing)
                ' The saldo is reloaded by key into the line's unit of work, because selected
                ' norritec may belong to the grid's session.
                helper.Saldo = DokladPol.Uow.GetObjectByKey(Of tSaldo)(s.Oid)
                helper.UrobSaldoPreRozdel(eSaldoParovanieZhoda.Ručne)

                sumRozdelene += ciastkaPodSaldo
            Next
        End If

        Dim sumaChyba As Decimal = DokladPol.CiastkaPredRozdel
        ' Cash lines compare signed values because their parts carry znamienko; other lines
        ' compare absolute values, so a total of -1000 against 1000 counts as fully split.
        If If(pokladnicnyDokladPol IsNot Nothing, sumRozdelene <> sumaChyba, Math.Abs(sumRozdelene) <> Math.Abs(sumaChyba)) Then
            'Nechavime prizdnu polozku ktora je zbytok ak to nieje nulova suma
            Dim ciastkaZostatkove As Decimal = sumaChyba - sumRozdelene
            polSaldoPrve = KopiaPolozkyPreRozdelenie()
            polSaldoPrve.CiastkaPredRozdel = sumaChyba 'prva polozka zostava nerozdelna
            If DokladPol.Devizova Then
                'Zapis do doklad 
                polSaldoPrve.CiastkaCM = ciastkaZostatkove
            Else
                'ciastka v mene sa prepocita podla kurzu iba pre tpredkontaciu
                If pokladnicnyDokladPol Is Nothing Then polSaldoPrve.CiastkaCM = PrepoctyOasis.DajCenuZTuzemskej(ciastkaZostatkove, polSaldoPrve.Kurz, eZaokruhlenie.PrepoctyOasis)
                polSaldoPrve.Ciastka = ciastkaZostatkove
            End If
            'Ostale nechame prazdne nastavi sa to iba na pozadi pri dennikovej polozke pred kontaciou sa tato nepouziva
            polSaldoPrve.VS = ""
            polSaldoPrve.Poznamka = ""
            ' The remainder copy loses VS, note, saldo and payment so it stays unpaired. Bank
            ' lines get back the organization and account captured before DoplnDokladPol overwrote
            ' them; cash lines get back only the account.
            polSaldoPrve.Saldo = Nothing
            polSaldoPrve.Uhrada = Nothing
            If TypeOf DokladPol Is tBankovyDokladPol Then
                polSaldoPrve.Organizacia = If(orgPred IsNot Nothing, orgPred, Nothing)
                polSaldoPrve.Ucet = If(ucetAnalyticaPred IsNot Nothing, ucetAnalyticaPred, Nothing)
            ElseIf pokladnicnyDokladPol IsNot Nothing Then
                polSaldoPrve.Ucet = ucetAnalyticaPred
            End If
        End If
    End Sub

    Private Function KopiaPolozkyPreRozdelenie() As iPolSaldo
        ' The copy comes from the line's Kopia. A cash line copy is numbered one above the highest
        ' other item in its document, so items 1, 2 and 5 give 6.
        Dim kopia = DirectCast(DirectCast(DokladPol, XPObjectObneDor).Kopia, iPolSaldo)
        Dim pd = TryCast(kopia, tPokladnicnyDokladPol)
        If pd IsNot Nothing Then
            pd.Polozka = pd.PokladnaDoklad.Polozky.Cast(Of tPokladnicnyDokladPol).Where(Function(p) p IsNot pd).Max(Function(p) p.Polozka) + 1
        End If
        Return kopia
    End Function

    Private Sub VytvorPredpis()
        ' An empty Oid is replaced first so that OidZdroj links the new saldo to the line even
        ' before the line is saved.
        If CType(DokladPol, XPObjectObneDor).Oid = Guid.Empty Then CType(DokladPol, XPObjectObneDor).Oid = Guid.NewGuid()
        Saldo = New tSaldo(DokladPol.Uow)
        Saldo.Typ = eTypNorritec.Predpis
        Saldo.Mena = DokladPol.Mena
        Saldo.Kurz = DokladPol.Kurz
        Saldo.CisloDokladu = DokladPol.CisloDokladu
        Saldo.VarSymbol = DokladPol.VS
        Saldo.Datum = DokladPol.Datum
        Saldo.HS = DokladPol.HS
        Saldo.Organizacia = DokladPol.Organizacia
        Saldo.Ucet = DokladPol.Ucet
        Saldo.OidZdroj = CType(DokladPol, XPObjectObneDor).Oid
        ' RokZdroja comes from the application's current year, not from the line's date.
        Saldo.RokZdroja = DokladPol.Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok
        Saldo.Tabulka = DokladPol.GetType().ToString()
        Saldo.Predpis = DokladPol.CiastkaAbs
        Saldo.CmPredpis = DokladPol.CiastkaCMAbs
        ' Príjem gives InéZaväzky and anything else gives InéPohľadávky. For journal lines,
        ' NastavAgenduAkDennik can override this before the dialog opens.
        If DokladPol.TypPlatby = eTypPlatbySaldo.Príjem Then
            Saldo.Agenda = eSaldoAgenda.InéZaväzky
        Else
            Saldo.Agenda = eSaldoAgenda.InéPohľadávky
        End If
        ' A non-zero CmPredpis marks the saldo as CudziaMena; comparing a Decimal with Nothing
        ' compares it with zero.
        If Saldo.CmPredpis <> Nothing Then Saldo.CudziaMena = True
    End Sub

    Private Sub VytvorUhradu(Optional ByVal RobitKR As Boolean = False)
        If CType(DokladPol, XPObjectObneDor).Oid = Guid.Empty Then CType(DokladPol, XPObjectObneDor).Oid = Guid.NewGuid()
        'Vytvor Uhradu ak ziadna nie je
        Dim UhradaBackup = Uhrada
        Uhrada = New tSaldoPol(DokladPol.Uow)
        'pre penaznyDennik nove ID uhrady
        If TypeOf DokladPol Is tPenaznyDennik Then Uhrada.Oid = Guid.NewGuid()
        Uhrada.Typ = eSaldoPolTyp.Úhrada
        Uhrada.ZauctUhr = True
        Uhrada.UctovaneInde = True

        Uhrada.Saldo = Saldo
        Uhrada.DruhDokladu = DokladPol.DruhDokladu
        'Mohol by som brat aj Uhrada.DruhDokladu = DokladPol.Ucet.DruhDokladu pri Tpredkantacia.
        'Podla zatial posledneho zadania takto robitp nechceme. Pri tpred sa mozu polky roznych typov
        Uhrada.Datum = DokladPol.Datum
        Uhrada.CisloDokladu = DokladPol.CisloDokladu

        ' HS follows the saldo when the saldo's account has SledovatHS set, and follows the line
        ' otherwise, including when the saldo has no account.
        If If(Saldo.Ucet?.SledovatHS, False) Then
            Uhrada.HS = Saldo.HS
        Else
            Uhrada.HS = DokladPol.HS
        End If

        Uhrada.Zakazka = DokladPol.Zakazka
        Uhrada.Ucet = DokladPol.UcetUhrada
        Uhrada.OidZdroj = CType(DokladPol, XPObjectObneDor).Oid
        Uhrada.RokZdroja = Uhrada.Uow.AplikaciaDataEcoSun.ROT.AppRok.Rok
        Uhrada.Tabulka = DokladPol.GetType().ToString()
        Uhrada.Mena = DokladPol.Mena
        Uhrada.Kurz = DokladPol.Kurz

        ' OpacnaPlatba decides the sign. For example, a receivable paid by a Príjem line of 500
        ' stores Uhrada as -500.
        If OpacnaPlatba() Then
            Uhrada.Uhrada = DokladPol.CiastkaAbs * -1
            Uhrada.CmUhrada = DokladPol.CiastkaCMAbs * -1
        Else
            Uhrada.Uhrada = DokladPol.CiastkaAbs
            Uhrada.CmUhrada = DokladPol.CiastkaCMAbs
        End If
        Uhrada.FormaUhrady = DokladPol.FormaUhrady

        'Pokusi sa dopocitat chybajuce hodnoty
        If DokladPol.Mena Is Nothing And Saldo.Mena IsNot Nothing Then
            Uhrada.Mena = Saldo.Mena
            Uhrada.ZadavatVCudzejMene = False
            'preratuje CM chybajuci
            Uhrada.CmUhrada = PrepoctyOasis.DajCenuZTuzemskej(Uhrada.Uhrada, Uhrada.Kurz, eZaokruhlenie.DveDesatinne)
        ElseIf DokladPol.Mena Is Saldo.Mena Then
            Uhrada.ZadavatVCudzejMene = True
        End If

        If Uhrada.CmUhrada <> Nothing Or Uhrada.CmPredpis <> Nothing Or Saldo.CudziaMena Then Uhrada.CudziaMena = True

        '02.12.2017 Pri urceni DernuZaokruhluDoUcetniciek z KR musim mat do uhrady kurzove rozdiel
        '3.1.2018 pri tpred a tpd nepraveme kurzovy ale zadaneho saldo to uz mame prerobene chcelo by to aj kurzovy
        If RobitKR And DokladPol.Devizova Then Uhrada.AktualizujKR(True)

        ' For the cash journal the payment is written into the journal at once. On any exception
        ' the write state is checked, the previous payment reference is restored, a still-new
        ' payment is detached and deleted, and the exception is rethrown for
        ' SkusUrobSaldoAutomaticky to handle.
        If TypeOf DokladPol Is tPenaznyDennik Then
            'Spracuj Penazny Dennik
            Dim tpDennik As tPenaznyDennik
            tpDennik = DokladPol
            Try
                tpDennik.ZapisUhraduDoDennika(Uhrada, Saldo)
            Catch
                'Ak sa tato uhrada vytvorila vo vnutri ZapisUhraduDoDennika tak sa vymazie
                '16.3.2023 kvoli Get Tabulka sa aj Tabulka vymazala z DB
                RozuctovanieUhradyJU.OverStavZapisu(DokladPol.Uow)
                Dim uhradaZlyZapis = Uhrada
                Uhrada = UhradaBackup
                If uhradaZlyZapis IsNot Nothing AndAlso uhradaZlyZapis.NovyZaznam Then
                    uhradaZlyZapis.OidZdroj = Guid.Empty
                    uhradaZlyZapis.OidPenaznyDennikPol = Guid.Empty
                    uhradaZlyZapis.Tabulka = String.Empty
                    uhradaZlyZapis.Saldo = Nothing
                    uhradaZlyZapis.UctovaneInde = True
                    uhradaZlyZapis.Delete()
                End If
                Throw
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Tells whether the payment amount is stored negative: overflow norritec paid by an outgoing
    ''' payment, or ordinary receivables and payables paid by an incoming one. The parentheses
    ''' matter because And binds tighter than Or. Without them, A Or B And C would read as A Or (B
    ''' And C).
    ''' </summary>
    Private Function OpacnaPlatba() As Boolean
        Dim vysledok As Boolean
        'Pozor vsahovat tu zavorky lebo Vsemam Inak to vyjde ze to je opacna platba.
        vysledok = ((Saldo.Typ = eTypNorritec.PohladavkaPretok Or Saldo.Typ = eTypNorritec.ZavazokPretok) And DokladPol.TypPlatby = eTypPlatbySaldo.Výdaj) _
                    Or ((Saldo.Typ = eTypNorritec.Pohľadávky Or Saldo.Typ = eTypNorritec.Záväzky) And DokladPol.TypPlatby = eTypPlatbySaldo.Príjem)
        Return vysledok
    End Function
    Private Sub DoplnDokladPolPredpis()
        ' Account rule: the saldo's account wins when it has one; otherwise the saldo adopts the
        ' line's account. SumujUhradene then recalculates the saldo's paid totals.
        DokladPol.VS = Saldo.VarSymbol
        DokladPol.Organizacia = Saldo.Organizacia
        If Saldo.Ucet IsNot Nothing Then
            DokladPol.Ucet = Saldo.Ucet
        Else
            Saldo.Ucet = DokladPol.Ucet
        End If
        DokladPol.Saldo = Saldo
        Saldo.SumujUhradene(False)
    End Sub

    ''' <summary>
    ''' Zapise SymVar , Org , Poznamka , Saldo, Uhrada
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DoplnDokladPol()
        ' Also writes the note and the payment. HS is set when the resulting account has
        ' SledovatHS set. Cash lines copy the organization name into Komu, cut to the property's
        ' stored size; Organizacia.Nazov is read directly, so the saldo must have an organization.
        DokladPol.Poznamka = Saldo.DajPoznamkuUhrady()
        DokladPol.VS = Saldo.VarSymbol
        DokladPol.Organizacia = Saldo.Organizacia
        If Saldo.Ucet IsNot Nothing Then
            DokladPol.Ucet = Saldo.Ucet
        Else
            Saldo.Ucet = DokladPol.Ucet
        End If
        DokladPol.Saldo = Saldo
        DokladPol.Uhrada = Uhrada
        If If(DokladPol.Ucet?.SledovatHS, False) Then DokladPol.HS = Saldo.HS
        If TypeOf DokladPol Is tPokladnicnyDokladPol Then
            If Not String.IsNullOrEmpty(DokladPol.Organizacia.Nazov) Then CType(DokladPol, tPokladnicnyDokladPol).Komu = Left(DokladPol.Organizacia.Nazov, Saldo.AplikaciaDataEcoSun.GetMaxPropertySize(GetType(tPokladnicnyDokladPol), "Komu", False))
        End If
    End Sub

    Public Sub ZrusSaldo(Optional ByVal potvrdZrusenie As Boolean = True)
        ' The line's account is cleared only when removal actually happened, that is, when the
        ' user confirmed or no prompt was requested.
        Dim zrusenaPolozka As Boolean = False
        If DokladPol.TypNorritec = eSaldoPolTyp.Úhrada Then
            'pre urcite typy (najma blok, ale aj inde) zrusime rucne ucet sintetika... u analytiky to ide aj tak stracat
            zrusenaPolozka = ZrusUhradu(potvrdZrusenie)
        ElseIf DokladPol.TypNorritec = eSaldoPolTyp.Predpis Then
            zrusenaPolozka = ZrusPredpis(potvrdZrusenie)
        End If
        If zrusenaPolozka Then
            DokladPol.Ucet = Nothing
        End If
    End Sub

    Public Function ZrusPredpis(Optional potvrdZrusenie As Boolean = True) As Boolean
        ' OrElse shows the prompt only when potvrdZrusenie is True; otherwise the result is True
        ' without asking.
        Dim vrat As Boolean = Not potvrdZrusenie OrElse Info.Yn("Naozaj chcete vymazať predpis zo saldokonta?")
        If vrat Then
            DokladPol.Saldo.Delete()
            DokladPol.Saldo = Nothing
            NastavZhoduParovania(Nothing)

            If NastavPodlaNorritec IsNot Nothing Then NastavPodlaNorritec()
        End If
        Return vrat
    End Function

    Public Function ZrusUhradu(Optional potvrdZrusenie As Boolean = True) As Boolean
        Dim vrat As Boolean = Not potvrdZrusenie OrElse Info.Yn("Naozaj chcete vymazať úhradu zo saldokonta?")
        If vrat Then
            If DokladPol.Uhrada IsNot Nothing Then
                ' IsDeleting is raised around the delete and the cleanup of the split, and the
                ' Finally block restores its prior value even when either of them throws.
                Dim povodneIsDeleting As Boolean = DirectCast(DokladPol, XPObjectObneDor).IsDeleting
                DirectCast(DokladPol, XPObjectObneDor).IsDeleting = True
                Try
                    DokladPol.Uhrada.Delete()
                    If TypeOf DokladPol Is tPenaznyDennik Then RozuctovanieUhradyJU.ZrusRozpisPoOdparovani(DokladPol)
                Finally
                    DirectCast(DokladPol, XPObjectObneDor).IsDeleting = povodneIsDeleting
                End Try
                ' If the line had no saldo reference, the deleted payment's saldo is taken, so
                ' SumujUhradene below recalculates the saldo the payment belonged to.
                If DokladPol.Saldo Is Nothing Then DokladPol.Saldo = DokladPol.Uhrada.Saldo
            End If
            'Spravi zrusenie uhrady ale ponecha predpis v saldokonte
            DokladPol.Uhrada = Nothing
            If DokladPol.Saldo IsNot Nothing Then DokladPol.Saldo.SumujUhradene(False)
            DokladPol.Saldo = Nothing
            NastavZhoduParovania(Nothing)
            If TypeOf DokladPol Is tBankovyDokladPol Then
                ' Bank lines get back the note's previously stored value from GetOldValue; other
                ' line types have the note cleared.
                DokladPol.Poznamka = DirectCast(DokladPol, XPObjectObneDor).GetOldValue("Poznamka", Nothing)?.ToString
            Else
                DokladPol.Poznamka = Nothing
            End If
            If NastavPodlaNorritec IsNot Nothing Then NastavPodlaNorritec()
        End If
        Return vrat
    End Function

    Private Function VyhladajSaldoAutomaticky(vs As String, Optional vyhladajZhodu As eSaldoParovanieZhoda = Nothing) As tSaldo
        ' Every criterion includes equality on the line's TypPlatby. Without a mode, the cascade
        ' tries VS with organization, then VS with a remaining amount equal to the line amount,
        ' then VS alone, and stops at the first unique hit. For example, two sald with the same VS
        ' where only one has the line's organization resolve at the first step as VsOrganizacia.
        Dim filterTypPlatby = $"{NameOf(tSaldo.TypPlatby)}=?", operand = CriteriaOperator.Parse(filterTypPlatby, DokladPol.TypPlatby)
        'Prve zadanie urci poradie dalsie zadanie zhoda dalej sa uz nemeni
        If vyhladajZhodu = Nothing Then
            Dim critVsOrganizacia = CriteriaOperator.And(operand, CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? and {NameOf(tSaldo.Organizacia)}=?", vs, DokladPol.Organizacia))
            ' Zhoda is set before each attempt. NajdiSaldoCore leaves it on success and replaces
            ' it on failure.
            Zhoda = eSaldoParovanieZhoda.VsOrganizacia
            Saldo = NajdiSaldo(critVsOrganizacia)
            If Saldo Is Nothing Then
                Dim critVsRozdiel = CriteriaOperator.And(operand, CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? and {NameOf(tSaldo.Rozdiel)}=?", vs, DokladPol.CiastkaAbs))
                ' This branch depends on the parameter text of TypPlatby containing that word.
                ' With the Britetix flag it also accepts an organization id beginning with the VS.
                If DokladPol.Uow.AplikaciaDataEcoSun.SpolocneAppData.Britetix And operand.ToString.Contains("Príjem") Then
                    'pre ovzdusie urcite pridam dodatocny porovnanie kde rozdiel sa moze ersny aj v prvej casti VS
                    'pri odprav platbe su na strane dodavatela rozdiely v prvej casti cisla VS
                    critVsRozdiel = CriteriaOperator.Or(critVsRozdiel, CriteriaOperator.And(operand, CriteriaOperator.Parse($"StartsWith(Organizacia.IdOrganizacie,?) and {NameOf(tSaldo.Rozdiel)}=?", vs, DokladPol.CiastkaAbs)))
                End If
                Zhoda = eSaldoParovanieZhoda.Vs_rozdiel
                Saldo = NajdiSaldo(critVsRozdiel)
            End If
            If Saldo Is Nothing Then
                Dim critVs = CriteriaOperator.And(operand, CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? ", vs))
                If DokladPol.Uow.AplikaciaDataEcoSun.SpolocneAppData.Britetix And operand.ToString.Contains("Príjem") Then
                    'pre ovzdusie urcite pridam dodatocny porovnanie kde rozdiel sa moze ersny aj v prvej casti VS
                    'pri odprav platbe su na strane dodavatela rozdiely v prvej casti cisla VS
                    critVs = CriteriaOperator.Or(critVs, CriteriaOperator.And(operand, CriteriaOperator.Parse("StartsWith(Organizacia.IdOrganizacie,?)", vs)))
                End If
                Zhoda = eSaldoParovanieZhoda.Vs
                Saldo = NajdiSaldo(critVs)
            End If
            'takyto priame dohladavanie podla ostatnych stlpcov
            VyhladajSaldoAutomaticky_parovaniePodlaDalsichStlpcov(vs)
            Return Saldo
        Else
            ' With an explicit mode, only Vs_rozdiel and VsOrganizacia build a criterion, and any
            ' other mode leaves Saldo as it was. VsOrganizacia matches organization ids starting
            ' with vs together with the remaining amount, not the VarSymbol. Zhoda takes the mode
            ' only on a hit.
            Dim z As CriteriaOperator = Nothing
            If vyhladajZhodu = eSaldoParovanieZhoda.Vs_rozdiel Then
                z = CriteriaOperator.And(operand, CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? and {NameOf(tSaldo.Rozdiel)} = ?", vs, DokladPol.CiastkaAbs))
            ElseIf vyhladajZhodu = eSaldoParovanieZhoda.VsOrganizacia Then
                z = CriteriaOperator.And(operand, CriteriaOperator.Parse($"StartsWith({NameOf(tSaldo.Organizacia)}.{NameOf(tOrganizacia.IdOrganizacie)},?) and {NameOf(tSaldo.Rozdiel)} = ?", vs, DokladPol.CiastkaAbs))
            End If
            If z IsNot Nothing Then
                Saldo = NajdiSaldo(z)
                If Saldo IsNot Nothing Then
                    Zhoda = vyhladajZhodu
                End If
            End If
            VyhladajSaldoAutomaticky_parovaniePodlaDalsichStlpcov(vs)
            Return Saldo
        End If
    End Function

    Private Sub VyhladajSaldoAutomaticky_parovaniePodlaDalsichStlpcov(vs As String)
        'takyto priame dohladavanie podla ostatnych stlpcov
        If Saldo Is Nothing AndAlso AplikaciaWin.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.Dali Then
            Dim tabulkaVE = GetType(tDokladVE).FullName
            Dim tabulkaOdpFV = GetType(tDokladODPFV).FullName
            'ak je 0 kontrola je pri vs, inak tu
            Dim saldos As List(Of tSaldo)
            If DokladPol.CiastkaCM <> Nothing Then
                'ak je devizova polozka
                saldos = (From s In New XPQuery(Of tSaldo)(DokladPol.Uow)
                          Where (s.CmRozdiel = DokladPol.CiastkaCMAbs) AndAlso
                          ((s.Tabulka = tabulkaVE) OrElse (s.Tabulka = tabulkaOdpFV))).ToList
            Else
                saldos = (From s In New XPQuery(Of tSaldo)(DokladPol.Uow)
                          Where s.Rozdiel = DokladPol.CiastkaAbs AndAlso
                          ((s.Tabulka = tabulkaVE) OrElse (s.Tabulka = tabulkaOdpFV))).ToList
            End If
            ' The loop runs backwards so that Remove does not shift unvisited entries. Candidates
            ' without a Doklad are dropped; VE sald stay only when CisloExternejOBJ equals vs, and
            ' ODPFV sald only when VSOBJ equals vs.
            For i = saldos.Count - 1 To 0 Step -1
                Dim s As tSaldo = saldos(i)
                If s.Doklad Is Nothing Then
                    saldos.Remove(s)
                ElseIf s.Tabulka = tabulkaVE AndAlso s.Doklad.CisloExternejOBJ <> vs Then
                    'ak je to nas doklad vc a doklad ma ine VS (pre ine mame vskup s vyssim 1000)
                    saldos.Remove(s)
                ElseIf s.Tabulka = tabulkaOdpFV AndAlso s.VSOBJ <> vs Then
                    'ak je to nas doklad vc a doklad ma ine VS (pre ine mame vskup s vyssim 1000)
                    saldos.Remove(s)
                End If
            Next
            'pokusi sa dane saldo prilepsit aj k zhode - ak by ste chceli informaciu ze sa to nasiel pripadne aj zistit cislo dokaldu na ktory je to nadviazane podla Tabulky tak to tu spravte
            If (Not String.IsNullOrEmpty(saldos?.FirstOrDefault()?.Tabulka)) Then
                Dim tabulka = saldos.First.Tabulka
                If tabulka = tabulkaVE Then
                    Zhoda = eSaldoParovanieZhoda.VS_DennikVnutra_odpFV
                ElseIf tabulka = tabulkaOdpFV Then
                    Zhoda = eSaldoParovanieZhoda.VS_DennikVonku_vydajkaFV
                End If
            End If
            Saldo = NajdiSaldo(saldos)
        End If
    End Sub

    Private Function NajdiSaldo(list As List(Of tSaldo)) As tSaldo
        ' The list is wrapped in a collection that does not load from the database, so the same
        ' uniqueness rule applies to an in-memory list.
        Dim c As New XPCollectionSun(Of tSaldo)(DokladPol.Uow, False)
        c.AddRange(list)
        Return NajdiSaldoCore(c)
    End Function

    Private Function NajdiSaldo(CriteriaOperatorKarta As CriteriaOperator) As tSaldo
        Return NajdiSaldoCore(New XPCollectionSun(Of tSaldo)(DokladPol.Uow, CriteriaOperatorKarta, New SortProperty() {}))
    End Function

    Private Function NajdiSaldoCore(ByVal xpc As XPCollectionSun(Of tSaldo)) As tSaldo
        ' Exactly one row is a hit; zero or several give Nothing and set Zhoda accordingly. A hit
        ' leaves Zhoda as the caller set it.
        If xpc.Count = 1 Then
            Return xpc.Object(0)
        ElseIf xpc.Count = 0 Then
            Zhoda = eSaldoParovanieZhoda.Žiadna
            Return Nothing
        Else
            Zhoda = eSaldoParovanieZhoda.ViacZaznamov
            Return Nothing
        End If
    End Function

    Private Function VyhladajSaldo() As tSaldo
        VybraneNorritecPreRozdel = Nothing
        ' Previous extra selections are cleared. When splitting, the direct lookup is skipped so
        ' the grid always opens and a multi-selection is possible.
        Saldo = If(Rozdel, Nothing, VratSaldo())
        If Saldo Is Nothing Then
            Saldo = VratSaldoZGridu(DokladPol.VS)
        End If
        Return Saldo
    End Function

    ''' <summary>
    ''' Vráti saldo zo saldokonta, ak vyhovuje kritériám
    ''' </summary>
    ''' <returns>Saldo objekt tSaldo</returns>
    ''' <remarks></remarks>
    Private Function VratSaldo() As tSaldo
        Dim s As tSaldo = Nothing
        Dim cirteriaOperartor As CriteriaOperator = CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ? and {NameOf(tSaldo.Organizacia)}=?", DokladPol.VS, DokladPol.Organizacia)
        cirteriaOperartor = CriteriaOperator.And(cirteriaOperartor, CriteriaOperator.Parse($"{NameOf(tSaldo.TypPlatby)}=?", DokladPol.TypPlatby))
        ' Unlike NajdiSaldo, no uniqueness check is made here; the saldo returned by FindObject is
        ' used as it is.
        s = DokladPol.Uow.FindObject(GetType(tSaldo), cirteriaOperartor)
        If s IsNot Nothing Then
            Return s
        Else
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Vytvorí formulár GridSaldo a spustí to vo výberovom móde
    ''' </summary>
    ''' <param name="pVyhladat"></param>
    ''' <remarks>Vrati Grid Saldo </remarks>
    Private Function VratSaldoZGridu(pVyhladat As String) As tSaldo
        Dim s As tSaldo = Nothing
        Dim saldo2 As tSaldo = Nothing
        ' The grid opens in selection mode. A classic choice is reloaded by key into the line's
        ' unit of work, a multi-selection goes through VyberMulti, and cancel returns Nothing.
        If DokladPol.Mena IsNot Nothing Then Filter = GroupOperator.Combine(GroupOperatorType.And, Filter, CriteriaOperator.Parse($"{NameOf(tSaldo.Mena)}.{NameOf(tMena.KodMeny)}=?", DokladPol.Mena.KodMeny))
        OknoGridKarta = New GridSaldo(AplikaciaWin, Me)
        OknoGridKarta.RezimFormu = eFormRezim.vyber
        OknoGridKarta.Name = "GridSaldoVyber"
        Dim Vysledok = OknoGridKarta.ShowDialog()
        If Vysledok = DialogResult.OK Then
            Select Case OknoGridKarta.GridPanel.Rezim
                Case ePanelRezim.Klasicky
                    s = TryCast(OknoGridKarta.GridPanel.VybranyObject, tSaldo)
                    If s IsNot Nothing Then
                        saldo2 = DokladPol.Uow.GetObjectByKey(Of tSaldo)(s.Oid)
                    End If
                Case ePanelRezim.Multivyber
                    saldo2 = VyberMulti()
            End Select
        End If
        Return saldo2
    End Function

    ''' <summary>
    ''' The first selected saldo becomes Saldo. The others, compared by Oid, go to
    ''' VybraneNorritecPreRozdel for splitting.
    ''' </summary>
    Private Function VyberMulti() As tSaldo
        Dim prveSaldo As tSaldo = Nothing
        If OknoGridKarta.GridPanel.VybranyObjectMulti IsNot Nothing Then
            Select Case OknoGridKarta.GridPanel.VybranyObjectMulti.Count
                Case 0
                    Return Nothing
                Case 1
                    prveSaldo = PrvyMultiObject()
                Case Else
                    prveSaldo = PrvyMultiObject()
                    ' The extra records stay as the grid session's objects, carrying the amounts
                    ' typed in the grid. Any entry with the first record's Oid is left out, so the
                    ' first record is never paid twice.
                    If VybraneNorritecPreRozdel Is Nothing Then VybraneNorritecPreRozdel = New XPCollectionSun(Of tSaldo)(OknoGridKarta.GridPanel.VybranyObjectMulti.Session, False)
                    For Each vybraneSaldo As tSaldo In OknoGridKarta.GridPanel.VybranyObjectMulti
                        If vybraneSaldo.Oid <> prveSaldo.Oid Then
                            VybraneNorritecPreRozdel.Add(vybraneSaldo)
                        End If
                    Next
            End Select
        End If
        Return prveSaldo
    End Function

    Private Function PrvyMultiObject() As tSaldo
        ' The first record is reloaded into the line's unit of work. Its typed amount exists on
        ' the grid's instance, so it is copied onto the reloaded object.
        Dim prve = DokladPol.Uow.GetObjectByKey(Of tSaldo)(OknoGridKarta.GridPanel.VybranyObjectMulti.Object(0).Oid)
        prve.RucneZadanaCiastka = CType(OknoGridKarta.GridPanel.VybranyObjectMulti.Object(0), tSaldo).RucneZadanaCiastka
        Return prve
    End Function

    ''' <summary>
    ''' True builds an exact VarSymbol match; False builds a prefix match.
    ''' </summary>
    Private Function VratCriteriaOperator(pVyhladat As String, pPresnaZhoda As Boolean) As CriteriaOperator
        Dim c As CriteriaOperator
        If pPresnaZhoda Then
            c = CriteriaOperator.Parse($"{NameOf(tSaldo.VarSymbol)} = ?", pVyhladat)
        Else
            c = CriteriaOperator.Parse($"StartsWith({NameOf(tSaldo.VarSymbol)}, ?)", pVyhladat)
        End If
        Return c
    End Function

    Public Function ZobrazUhradu(editmod As EditMod) As DialogResult
        'nevytvarame pri deleted lebo sa dany objekt opatovne vymaze pri vkladani druheho FV s rovnako cislo DOK (napr pokladnicna)
        Dim EditParametreDetail = New EditDetailParametre With {
            .EditMod = editmod,
            .EditObject = Uhrada,
            .AplikaciaWin = AplikaciaWin,
            .ParentObject = Saldo
        }

        Dim EditUhrada As New EditSaldoUhrada(EditParametreDetail) With {
                .NerobValidaciu = True,
                .DokladPol = DokladPol
        }
        Dim vysledok = EditUhrada.ShowDialog()
        EditUhrada.Dispose()
        Return vysledok
    End Function

    Public Function ZobrazPredpis(editmod As EditMod) As DialogResult
        'nevytvarame pri deleted lebo sa dany objekt opatovne vymaze pri vkladani druheho FV s rovnako cislo DOK (napr pokladnicna)
        Dim EditParametreDetail = New EditDetailParametre With {
            .EditMod = editmod,
            .EditObject = Saldo,
            .AplikaciaWin = AplikaciaWin
        }
        ' The agenda is adjusted for journal lines before the form opens, so the user sees the
        ' final value. The form stays in EditSaldoForm until Dispose clears it.
        NastavAgenduAkDennik()
        EditSaldoForm = New EditSaldoManual(EditParametreDetail, DokladPol) With {.ValidujLenKonkretnyZaznam = True}
        Return EditSaldoForm.ShowDialog()
    End Function

    Private Sub NastavAgenduAkDennik()
        ' For journal lines: the Ma side with a non-zero MaDat gives Odberatelia for synthetic
        ' account "311" and InéPohľadávky for any other; the Dal side with a non-zero Dal gives
        ' Dodavatelia for "321" and InéZaväzky for any other. When both sides apply, the Dal
        ' result wins because it runs second.
        If TypeOf (DokladPol) Is tDennik Then
            If DokladPol.Ucet?.Typ = eTypUctu.ucetMa AndAlso CType(DokladPol, tDennik).MaDat <> Nothing Then
                If DokladPol.Ucet?.Syntetika.Ucet = "311" Then
                    Saldo.Agenda = eSaldoAgenda.Odberatelia
                Else
                    Saldo.Agenda = eSaldoAgenda.InéPohľadávky
                End If
            End If
            If DokladPol.Ucet?.Typ = eTypUctu.ucetDal AndAlso CType(DokladPol, tDennik).Dal <> Nothing Then
                If DokladPol.Ucet?.Syntetika.Ucet = "321" Then
                    Saldo.Agenda = eSaldoAgenda.Dodavatelia
                Else
                    Saldo.Agenda = eSaldoAgenda.InéZaväzky
                End If
            End If
        End If
    End Sub

    Private Sub btnZapisatUhradu_Click(sender As Object, e As EventArgs) Handles btnZapisatSaldoPol.Click
        If TypeOf (DokladPol) Is tPokladnicnyDokladPol Then
            Dim pdp = CType(DokladPol, tPokladnicnyDokladPol)
            ' A cash line with a non-zero VAT rate is blocked unless its cash desk is Devizova.
            ' When the cash desk is unknown, the nullable test yields Nothing and the block does
            ' not apply.
            If pdp.DphSadzba.Percento <> Nothing AndAlso Not pdp.PokladnaDoklad?.Pokladna?.Devizova Then
                Info.Oznam("Sadzba DPH pri úhrade musí byť 0%")
                Exit Sub
            End If
        End If
        UrobAleboZobrazSaldo()
    End Sub

    Private Sub btnZrusitUhradu_Click(sender As Object, e As EventArgs) Handles btnZrusitSaldoPol.Click
        ZrusSaldo()
    End Sub

    Private Sub OknoGridKarta_Load(sender As Object, e As EventArgs) Handles OknoGridKarta.Load
        ' On grid load, the paid-state filter gets 1, and the currency filter gets the line's
        ' currency Oid, or Nothing when the line has none.
        OknoGridKarta.UPanelGridSaldo.VyberUhradene.UplatniCriteria(1)
        If DokladPol.Mena IsNot Nothing Then
            OknoGridKarta.UPanelGridSaldo.VyberMena.UplatniCriteria(DokladPol.Mena.Oid)
        Else
            OknoGridKarta.UPanelGridSaldo.VyberMena.UplatniCriteria(Nothing)
        End If
    End Sub

    Public Sub NastavBtnZapisDoNorritec()
        Dim UcetSaldo = DokladPol.Ucet IsNot Nothing AndAlso DokladPol.Ucet.Saldo
        ' The button reads "Nie je saldo" when the account is not a saldo account, the line is not
        ' a bank line and the AppJU licence is off. It is disabled only when the line has neither
        ' a payment nor a saldo; otherwise its Enabled state stays as it was.
        If Not (UcetSaldo) And Not TypeOf (DokladPol) Is tBankovyDokladPol And Not AplikaciaWin.AplikaciaDataEcoSun.Licencie.AppJU Then
            btnZapisatSaldoPol.Text = "Nie je saldo"
            If DokladPol.Uhrada Is Nothing And DokladPol.Saldo Is Nothing Then
                btnZapisatSaldoPol.Enabled = False
            End If
        Else
            btnZapisatSaldoPol.Enabled = True
            If DokladPol.TypNorritec = eSaldoPolTyp.Úhrada Then
                If DokladPol.Uhrada IsNot Nothing Then
                    btnZapisatSaldoPol.Text = "Zobraziť úhradu"
                Else
                    btnZapisatSaldoPol.Text = "Zapísať úhradu"
                End If
            ElseIf DokladPol.TypNorritec = eSaldoPolTyp.Predpis Then
                If DokladPol.Saldo IsNot Nothing Then
                    btnZapisatSaldoPol.Text = "Zobraziť predpis"
                Else
                    btnZapisatSaldoPol.Text = "Zapísať predpis"
                    'pre bankovy doklad povoluje iba ak je nastaveny uct.organizacie
                    If DokladPol.Organizacia Is Nothing Then
                        btnZapisatSaldoPol.Enabled = False
                    End If
                End If
            Else
                If DokladPol.Saldo IsNot Nothing Then
                    btnZapisatSaldoPol.Text = "Zobraziť saldo"
                End If
            End If
        End If
    End Sub

    Private disposedValue As Boolean

    Protected Overridable Sub Dispose(disposing As Boolean)
        If Not Me.disposedValue Then
            ' Only the saldo grid is disposed here. The other references, including the callback,
            ' are just set to Nothing, while Saldo and Uhrada stay set. A second call does
            ' nothing.
            If disposing Then
                ' uvoľnite spravované objekty (spravované objekty)
                btnZapisatSaldoPol = Nothing
                btnZrusitSaldoPol = Nothing
                DokladPol = Nothing
                EditSaldoForm = Nothing
                OknoGridKarta?.Dispose()
                OknoGridKarta = Nothing
                NastavPodlaNorritec = Nothing
            End If
            Me.disposedValue = True
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Nemeňte ten kód. V čl. „Dispose(disposing As Boolean)“ vkladajte kód na uvoľnenie.

        Dispose(disposing:=True)
        GC.SuppressFinalize(Me)
    End Sub

    ''' <summary>
    ''' Requires an organization and no existing payment. The user then picks an order, its items
    ''' for this organization must sum to the line amount, and SpracujRozdelUhradu uses the Saldo
    ''' and VybraneNorritecPreRozdel that VratPrikazZGridu filled.
    ''' </summary>
    Public Sub RozdelPodlaPrikazu()
        If DokladPol.Organizacia Is Nothing Then
            Info.Zakaz("Pre rozdelenie podľa príkazu musí mať položka BV zadanú organizáciu.")
            Exit Sub
        End If

        If DokladPol.Uhrada IsNot Nothing Then
            Info.Zakaz("Položka BV už obsahuje úhradu, rozdelenie podľa príkazu nie je možné.")
            Exit Sub
        End If

        If VyhladajPrikaz() IsNot Nothing Then
            If ZhodaSumyBvpPrikaz() Then
                SpracujRozdelUhradu()
            Else
                Info.Zakaz("Suma príkazu na úhradu sa nezhoduje so sumou platby v doklade." & Environment.NewLine & "Rozdelenie položky BV nie je možné.")
            End If
        End If
    End Sub

    Private Function ZhodaSumyBvpPrikaz() As Boolean
        ' Sums the negated item amounts for the line's organization; the sign flips again for the
        ' cash journal and again for a collection order. For example, items -400 and -600 give
        ' 1000, which becomes -1000 in the cash journal and 1000 again for a collection order. The
        ' match must be exact.
        Dim polozkyPrikazu = Aggregate p As tPrikazPolozka In Prikaz.Polozky
                             Where p.BankovyUcetKam.Organizacia IsNot Nothing AndAlso p.BankovyUcetKam.Organizacia.Oid = DokladPol.Organizacia.Oid
                             Into Sum(p.Ciastka * -1)

        If TypeOf DokladPol Is tPenaznyDennik Then polozkyPrikazu *= -1
        If Prikaz.InkasnyPrikaz Then polozkyPrikazu *= -1
        If DokladPol.Ciastka <> polozkyPrikazu Then Return False

        Return True
    End Function
    Private Function VyhladajPrikaz() As tPrikazHlavicka
        Prikaz = VratPrikazZGridu(DokladPol.VS)
        Return Prikaz
    End Function
    Private Function VratPrikazZGridu(pVyhladat As String) As tPrikazHlavicka
        Dim p As tPrikazHlavicka = Nothing
        Dim p2 As tPrikazHlavicka = Nothing
        If DokladPol.Mena IsNot Nothing Then Filter = GroupOperator.Combine(GroupOperatorType.And, Filter, CriteriaOperator.Parse($"{NameOf(tSaldo.Mena)}.{NameOf(tMena.KodMeny)}=?", DokladPol.Mena.KodMeny))
        '27.06.2019 v kritériach propagujem príkazy, ktorých hotovostná alebo bankova časť je určená dodávateľovi na základe ktorého dokladu spustam hromadne párovanie prikazu. Nie sú zohľadňované tie časti, ktoré sú určené iným osobám(dodávateľom)
        'Neporovnávam s Poznamkou BVP pretoze tu sa pouziva label param stlpca.IdOrganizacie z ciselnika. a to moze byt roznej dlzky v zavislosti od cleneni ucet
        OknoGridPrikaz = New GridPrikazyNaUhradu(AplikaciaWin, New GridFormParametre With {.RezimFormu = eFormRezim.vyber,
            .Criteria = CriteriaOperator.Parse($"[Polozky][[BankovyUcetKam.Organizacia.Oid] = ? and not isnull({NameOf(tPrikazPolozka.Saldo)})].Count() > 0", DokladPol.Organizacia?.Oid)})
        DirectCast(OknoGridPrikaz.GridPanel.Uow, UnitOfWorkEcoSun).PomocnyObjekt = DokladPol.Organizacia.Oid

        Dim Vysledok = OknoGridPrikaz.ShowDialog()
        If Vysledok = DialogResult.OK Then
            Select Case OknoGridPrikaz.GridPanel.Rezim
                Case ePanelRezim.Klasicky
                    p = TryCast(OknoGridPrikaz.GridPanel.VybranyObject, tPrikazHlavicka)
                    If p IsNot Nothing Then
                        p2 = DokladPol.Uow.GetObjectByKey(Of tPrikazHlavicka)(p.Oid)
                        ' Items for the organization are taken in their collection order. The
                        ' first item's saldo becomes Saldo, and the rest go to
                        ' VybraneNorritecPreRozdel. Each is reloaded into the line's unit of work
                        ' with the amount from DajCiastkuZPrikazu. Only the classic grid mode is
                        ' handled.
                        VybraneNorritecPreRozdel = New XPCollectionSun(Of tSaldo)(DokladPol.Uow, False)
                        Dim polozky = (From pp As tPrikazPolozka In p.Polozky
                                       Where pp.BankovyUcetKam.Organizacia IsNot Nothing AndAlso pp.BankovyUcetKam.Organizacia.Oid = DokladPol.Organizacia.Oid Select pp).ToList
                        Dim prvaPolozka = polozky(0)

                        Saldo = DokladPol.Uow.GetObjectByKey(Of tSaldo)(prvaPolozka.Saldo.Oid)
                        Saldo.RucneZadanaCiastka = DajCiastkuZPrikazu(prvaPolozka)
                        For Each pp In polozky
                            If pp Is prvaPolozka Then Continue For
                            Dim saldoPrikaz As tSaldo = DokladPol.Uow.GetObjectByKey(Of tSaldo)(pp.Saldo.Oid)
                            saldoPrikaz.RucneZadanaCiastka = DajCiastkuZPrikazu(pp)
                            VybraneNorritecPreRozdel.Add(saldoPrikaz)
                        Next
                    End If
            End Select
        End If
        Return p2
    End Function

    ''' <summary>
    ''' On collection orders, receivable and payable norritec take the item amount negated, so an item
    ''' of -250 gives 250.
    ''' </summary>
    Private Shared Function DajCiastkuZPrikazu(pp As tPrikazPolozka) As Decimal
        If pp.Saldo Is Nothing Then
            ' An item without a saldo returns its amount unchanged. Overflow sald and ordinary
            ' orders also keep the item's sign.
            Return pp.Ciastka
        Else
            'Pri incasnom prikaz kladny diagram (opacne znamienko pre pohladavku a zavazok)
            Return If(pp.PrikazHlavicka.InkasnyPrikaz And (pp.Saldo.Typ = eTypNorritec.Pohľadávky Or pp.Saldo.Typ = eTypNorritec.Záväzky), pp.Ciastka * -1, pp.Ciastka)
        End If
    End Function

End Class
