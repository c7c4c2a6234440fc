' Runs the box-based production mode. A production plan is turned into a daily cycle, and box
' scans and master corrections are recorded against it. Aktivuj must come first: it creates the
' cycle, the machine station, the reservation, one row per shift and usually the first DL. After
' that, Vyber and Zapocitaj record scans. Pokracuj, Ukonci, StornoPoslednej, UlozSmenu and
' RozhodniTlac are master actions on that cycle, and Prehlad and Riadky report it per shift. Every
' public method opens its own UnitOfWorkEcoSun with optimistic locking and commits once at the
' end, so an exception thrown before CommitChanges leaves nothing written. Zmen and Audit keep a
' revision counter and an audit row on the cycle.
Imports DevExpress.Xpo

''' <summary>
''' Rules are enforced by throwing InvalidOperationException, or UnauthorizedAccessException for the
''' group check, always before the single commit of the calling method.
''' </summary>
Public Class TorteVanSluzba
    ''' <summary>
    ''' Application context shared by every method: settings, the current user, the application year
    ''' and the source of each unit of work.
    ''' </summary>
    Private ReadOnly ade As AplikaciaDataEcosun

    Public Sub New(ByVal aplikacia As AplikaciaDataEcosun)
        ade = aplikacia
    End Sub

    Private Sub OverRezim()
        ' Every public method except Prehlad passes through this check, either directly or through
        ' OverMajstra.
        If Not TorteVanVypocet.Zapnuty(ade) Then Throw New InvalidOperationException("Krabicový režim VeldeTro je vypnutý.")
    End Sub

    ''' <summary>
    ''' Admin-group users pass at once. Other users pass only when a master group is configured and
    ''' their own group has the same Oid. A missing setting, user or group is rejected.
    ''' </summary>
    Public Sub OverMajstra()
        OverRezim()
        If ade.IsAdminSkupina Then Return
        Dim grp = ade.Nastavenia.GlobalOasis.BjMajsterSkupina
        If grp IsNot Nothing AndAlso ade.AktualnyUzivatel IsNot Nothing AndAlso ade.AktualnyUzivatel.Skupina IsNot Nothing AndAlso ade.AktualnyUzivatel.Skupina.Oid = grp.Oid Then Return
        Throw New UnauthorizedAccessException("Operácia vyžaduje skupinu majstrov VeldeTro alebo administrátora.")
    End Sub

    ''' <summary>
    ''' Loads the cycle through the caller's unit of work, so later changes to it are saved by that
    ''' caller's commit.
    ''' </summary>
    Private Function Cyklus(ByVal uow As UnitOfWorkEcoSun, ByVal oid As Guid) As tTorteVanCyklus
        Dim cyk As tTorteVanCyklus = uow.GetObjectByKey(Of tTorteVanCyklus)(oid)
        If cyk Is Nothing Then Throw New InvalidOperationException("Výrobný cyklus neexistuje.")
        Return cyk
    End Function

    ''' <summary>
    ''' Finds or creates the station record of one machine in one department, and ties it to a
    ''' workstation. With verification on, a station can move to another workstation only while none
    ''' of its reservations is unfinished.
    ''' </summary>
    Private Function Stanica(ByVal uow As UnitOfWorkEcoSun, ByVal stroj As Guid, ByVal oddelenie As Guid, ByVal pracovisko As Guid,
        Optional ByVal overitPracovisko As Boolean = True) As tTorteVanStanica
        ' Both Guids use format "N", 32 hex digits without hyphens, so the key is the 32-character
        ' department id, a colon, then the 32-character machine id.
        Dim kluc = oddelenie.ToString("N") & ":" & stroj.ToString("N")
        Dim zaznam = (New XPQuery(Of tTorteVanStanica)(uow)).SingleOrDefault(Function(x) x.Kluc = kluc)
        If zaznam Is Nothing Then
            zaznam = New tTorteVanStanica(uow) With {.Oid = Guid.NewGuid(), .Kluc = kluc, .PracoviskoOid = pracovisko}
        End If
        If overitPracovisko AndAlso zaznam.PracoviskoOid <> pracovisko Then
            If (New XPQuery(Of tTorteVanRezervacia)(uow)).Any(Function(x) x.StanicaKluc = kluc AndAlso Not x.Ukoncena) Then
                Throw New InvalidOperationException("Stroj používa iné nástupnícke pracovisko. Najprv ukončite jeho cykly.")
            End If
            zaznam.PracoviskoOid = pracovisko
        End If
        ' The record is modified on every call, even with verification off. Under the optimistic
        ' locking set by the callers, concurrent commits that pass through the same station can
        ' therefore collide instead of both succeeding.
        zaznam.Revizia += 1
        Return zaznam
    End Function

    ''' <summary>
    ''' Audit copies this counter, so callers bump it before auditing when they want the audit row
    ''' to carry the new revision.
    ''' </summary>
    Private Sub Zmen(ByVal c As tTorteVanCyklus)
        c.Revizia += 1
    End Sub

    ''' <summary>
    ''' The audit row is created in the cycle's own unit of work and is saved only by the caller's
    ''' commit. It needs a current user, because its Oid is read without a null check.
    ''' </summary>
    Private Sub Audit(ByVal c As tTorteVanCyklus, ByVal operacia As String, ByVal detail As String, Optional ByVal dl As tTorteVanDl = Nothing)
        Dim a As New tTorteVanAudit(c.Uow) With {.Oid = Guid.NewGuid(), .Cyklus = c, .Revizia = c.Revizia, .Dl = dl,
            .Operacia = operacia, .Detail = detail, .Cas = Date.Now, .Pocitac = Environment.MachineName, .UzivatelOid = ade.AktualnyUzivatel.Oid}
    End Sub

    Private Function Smena(ByVal c As tTorteVanCyklus, ByVal typ As eTypZmeny) As tTorteVanSmena
        ' Activation creates exactly one row per shift type. SingleOrDefault returns Nothing when
        ' the row is missing and throws when there is more than one.
        Dim s = (New XPQuery(Of tTorteVanSmena)(c.Uow)).SingleOrDefault(Function(x) x.Cyklus.Oid = c.Oid AndAlso x.Smena = typ)
        If s Is Nothing Then Throw New InvalidOperationException("Smena cyklu neexistuje.")
        Return s
    End Function

    ''' <summary>
    ''' Returns every scan linked to the cycle, including reversal scans created by StornoPoslednej.
    ''' </summary>
    Private Function Skeny(ByVal c As tTorteVanCyklus) As List(Of tBjScan)
        Return (New XPQuery(Of tBjScan)(c.Uow)).Where(Function(s) s.BoxCyklus.Oid = c.Oid).ToList()
    End Function

    ''' <summary>
    ''' Good count for the whole cycle: the effective quantities of good scans plus the GoodKorekcia
    ''' of every shift. For example, good scans worth 50 and 50 with corrections +3 and −1 give 102.
    ''' </summary>
    Private Function Good(ByVal c As tTorteVanCyklus) As Integer
        Dim dobre = Skeny(c).Where(Function(s) s.Typ = tBjScan.eTypScan.Dobry).Sum(Function(s) s.BoxEfektivneMnozstvo)
        Return dobre + (New XPQuery(Of tTorteVanSmena)(c.Uow)).Where(Function(s) s.Cyklus.Oid = c.Oid).ToList().Sum(Function(s) s.GoodKorekcia)
    End Function

    Private Function NovyDl(ByVal c As tTorteVanCyklus, ByVal mnozstvo As Integer) As tTorteVanDl
        ' The quantity must lie between 1 and one full box (BaliciMnozstvo). A partial box is
        ' allowed, but zero or more than a box is not.
        If mnozstvo <= 0 OrElse mnozstvo > c.BaliciMnozstvo Then Throw New InvalidOperationException("Neplatné množstvo krabice.")
        ' Poradie numbers the DLs 1, 2, 3 and so on. The other methods find the current DL by
        ' looking for Poradie = PosledneDl.
        c.PosledneDl += 1
        Return New tTorteVanDl(c.Uow) With {.Oid = Guid.NewGuid(), .Cyklus = c, .Poradie = c.PosledneDl, .Mnozstvo = mnozstvo, .PocetKopii = 2, .Stav = TorteVanStavDl.Caka}
    End Function

    ''' <summary>
    ''' Master-only. Validates the plan against the workstation, warehouse, working day and barcode
    ''' rules, then creates the cycle and its dependent records in one commit and returns the new
    ''' cycle Oid.
    ''' </summary>
    Public Function Aktivuj(ByVal planOid As Guid, ByVal pracoviskoOid As Guid, ByVal pocitac As String) As Guid
        OverMajstra()
        Using uow = New UnitOfWorkEcoSun(ade)
            ' These session settings are set the same way in every method, so each commit fails on
            ' conflicting concurrent changes instead of merging them.
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Dim plan = uow.GetObjectByKey(Of tBjPlanVyroby)(planOid)
            Dim pracovisko = uow.GetObjectByKey(Of tBjPracovisko)(pracoviskoOid)
            If plan Is Nothing OrElse pracovisko Is Nothing OrElse plan.Vyrobok Is Nothing OrElse plan.Resin Is Nothing Then Throw New InvalidOperationException("Doplňte plán, pracovisko, výrobok a resin.")
            If plan.Vyrobok.Katalog Is Nothing OrElse plan.Resin.Katalog Is Nothing OrElse plan.Resin.Sklad Is Nothing Then Throw New InvalidOperationException("Výrobok a resin musia mať platnú kartu, katalóg a sklad.")
            ' The resin's warehouse number must match the configured one, compared without regard
            ' to case.
            If Not String.Equals(plan.Resin.Sklad.Cislo, TorteVanVypocet.SkladResinu(ade), StringComparison.OrdinalIgnoreCase) Then Throw New InvalidOperationException("Resin nepatrí do nastaveného skladu VeldeTro.")
            ' Only a plan dated on the current working day, as TorteVanVypocet.PracovnyDen
            ' computes it, can be activated.
            If plan.Datum.Date <> TorteVanVypocet.PracovnyDen(Date.Now) Then Throw New InvalidOperationException("Aktivovať možno iba plán aktuálneho pracovného dňa.")
            If pracovisko.Stroj Is Nothing OrElse pracovisko.Oddelenie Is Nothing OrElse plan.Stroj Is Nothing OrElse plan.Oddelenie Is Nothing OrElse pracovisko.Stroj.Oid <> plan.Stroj.Oid OrElse pracovisko.Oddelenie.Oid <> plan.Oddelenie.Oid Then Throw New InvalidOperationException("Pracovisko nezodpovedá stroju a oddeleniu plánu.")
            If String.IsNullOrWhiteSpace(pracovisko.TlaciarenID) OrElse String.IsNullOrWhiteSpace(pocitac) Then Throw New InvalidOperationException("Zadajte tlačiareň pracoviska a názov výrobného počítača.")
            ' A plan can be activated at most once. Later work goes through the cycle created
            ' here.
            If (New XPQuery(Of tTorteVanCyklus)(uow)).Any(Function(x) x.PlanVyroby.Oid = planOid) Then Throw New InvalidOperationException("Plán už bol aktivovaný. Použite jeho tlačový cyklus.")
            ' The window runs from 06:00 on the plan date up to, but not including, 06:00 the next
            ' day. For a plan dated the 10th, a scan at 05:59 on the 11th still blocks activation.
            ' Only scans of this workstation that belong to no cycle count.
            If (New XPQuery(Of tBjScan)(uow)).Any(Function(x) x.Pracovisko.Oid = pracoviskoOid AndAlso
                    x.Datum >= plan.Datum.Date.AddHours(6) AndAlso x.Datum < plan.Datum.Date.AddDays(1).AddHours(6) AndAlso x.BoxCyklus Is Nothing) Then
                Throw New InvalidOperationException("Pracovisko už dnes obsahuje pôvodné kusové skeny. Prepnite režim na hranici pracovného dňa.")
            End If
            ' When the plan has no package unit, the product's catalogue must offer exactly one
            ' unit of type Balenie. That unit is then written back to the plan.
            Dim balenie = plan.BjBalenie
            If balenie Is Nothing Then
                Dim k = plan.Vyrobok.Katalog.VsetkyMJ.Cast(Of tMjPV)().Where(Function(x) x.Typ = eTypMJ.Balenie).ToList()
                If k.Count <> 1 Then Throw New InvalidOperationException("V pláne vyberte jednoznačné balenie.")
                balenie = k(0) : plan.BjBalenie = balenie
            End If
            Dim mnozstvo As Integer = TorteVanVypocet.Balenie(balenie)
            If balenie.Katalog.Oid <> plan.Vyrobok.Katalog.Oid Then Throw New InvalidOperationException("Balenie nepatrí výrobku.")
            ' The other cycles of the same machine and department on the same working day. They
            ' are used for the workstation check and the shift-mode check below.
            Dim cykly = (New XPQuery(Of tTorteVanCyklus)(uow)).Where(Function(x) x.PracovnyDen = plan.Datum.Date AndAlso x.StrojOid = plan.Stroj.Oid AndAlso x.OddelenieOid = plan.Oddelenie.Oid).ToList()
            If cykly.Any(Function(x) x.Pracovisko.Oid <> pracovisko.Oid) Then
                Throw New InvalidOperationException("Stroj už dnes používa iné aktívne pracovisko. Vyberte nástupnícke pracovisko.")
            End If
            ' Called with verification on, so a station still held by another workstation's
            ' unfinished reservation stops activation here.
            Dim stanicaStroja = Me.Stanica(uow, plan.Stroj.Oid, plan.Oddelenie.Oid, pracovisko.Oid)
            Dim kod = If(plan.Vyrobok.Katalog.Cislo, String.Empty).Trim()
            ' The allowed characters are checked case-sensitively, so lowercase letters are
            ' rejected as well as anything outside digits, A–Z and "-. $/+%". A code starting with
            ' "BJ:" is also refused.
            If kod.Length = 0 OrElse kod.StartsWith("BJ:", StringComparison.OrdinalIgnoreCase) OrElse
                kod.Any(Function(ch) Not "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ-. $/+%".Contains(ch)) Then
                Throw New InvalidOperationException("Kód výrobku nie je platný pre Code 39 alebo koliduje s riadením.")
            End If
            ' All cycles of one machine and day must share the current two-shift setting. A change
            ' of that setting takes effect only on a day that has no cycles yet.
            If cykly.Any(Function(x) x.DvojZmenka <> ade.Nastavenia.GlobalOasis.DvojZmenka) Then Throw New InvalidOperationException("Režim smien možno zmeniť až v novom pracovnom dni.")
            ' The cycle keeps a text copy of the plan, product and resin details, so later edits
            ' to those records do not change it. AktivnyKluc combines the workstation id with the
            ' uppercased product code.
            Dim novyCyklus = New tTorteVanCyklus(uow) With {.Oid = Guid.NewGuid(), .PlanVyroby = plan, .Pracovisko = pracovisko, .PracovnyDen = plan.Datum.Date,
                .AktivnyKluc = pracovisko.Oid.ToString("N") & ":" & kod.ToUpperInvariant(), .VyrobokOid = plan.Vyrobok.Oid, .StrojOid = plan.Stroj.Oid, .OddelenieOid = plan.Oddelenie.Oid,
                .StrojText = plan.Stroj.Nazov, .LeaderText = plan.Leader, .OperatorText = plan.OperatorPlanVyroby, .ResinMaker = plan.Resin.Katalog.Kategoria4?.Nazov,
                .ResinGrade = plan.Resin.Katalog.Kategoria2?.Nazov, .ResinColor = plan.Resin.Katalog.Kategoria3?.Nazov, .BaliciMnozstvo = mnozstvo, .KodVyrobku = kod,
                .NazovVyrobku = plan.Vyrobok.Katalog.Nazov, .FirmaText = ade.Nastavenia.Global.VlastnaOrganizacia?.Nazov, .ResinKod = plan.Resin.Katalog.Cislo,
                .ResinNazov = plan.Resin.Katalog.Nazov, .ResinText = plan.Resin.Katalog.Cislo & " " & plan.Resin.Katalog.Nazov,
                .Tlaciaren = pracovisko.TlaciarenID, .Pocitac = pocitac.Trim(), .BalenieOid = balenie.Oid, .DvojZmenka = ade.Nastavenia.GlobalOasis.DvojZmenka,
                .LimitGood = plan.Plan}
            ' The reservation key is the station key, a colon and the uppercased code. It is
            ' stamped with the current application year, which Ukonci looks up again later.
            Dim rezervacia = New tTorteVanRezervacia(uow) With {.Oid = Guid.NewGuid(), .Kluc = stanicaStroja.Kluc & ":" & kod.ToUpperInvariant(),
                .StanicaKluc = stanicaStroja.Kluc, .CyklusOid = novyCyklus.Oid, .Rok = CInt(ade.ROT.AppRok.Rok)}
            ' Creates two shift rows in two-shift mode and three otherwise. These are the rows
            ' that Smena and Riadky expect to find.
            For Each typ In If(novyCyklus.DvojZmenka, New eTypZmeny() {eTypZmeny.Ranná, eTypZmeny.Poobedná},
                New eTypZmeny() {eTypZmeny.Ranná, eTypZmeny.Poobedná, eTypZmeny.Nočná})
                Dim s = New tTorteVanSmena(uow) With {.Oid = Guid.NewGuid(), .Cyklus = novyCyklus, .Smena = typ}
            Next
            ' When the limit is below one full box, the cycle starts paused with no DL. For
            ' example, a limit of 40 with a box of 50 gets no DL until Pokracuj. Otherwise the
            ' first DL is for a full box.
            If novyCyklus.LimitGood < mnozstvo Then
                novyCyklus.Stav = TorteVanStavCyklu.Pozastaveny
            Else
                NovyDl(novyCyklus, mnozstvo)
            End If
            Audit(novyCyklus, "Aktivácia", "Denný cyklus; prvý DL.")
            uow.CommitChanges()
            Return novyCyklus.Oid
        End Using
    End Function

    ''' <summary>
    ''' Read-only lookup. Returns the open cycle on the workstation whose product code equals the
    ''' trimmed input exactly, case included. Nothing is committed.
    ''' </summary>
    Public Function Vyber(ByVal pracoviskoOid As Guid, ByVal kod As String) As Guid
        OverRezim()
        Using uow = New UnitOfWorkEcoSun(ade)
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            ' Only the workstation and state filters run in the query. The code comparison runs in
            ' memory after the first ToList.
            Dim aktivne = (New XPQuery(Of tTorteVanCyklus)(uow)).Where(Function(c) c.Pracovisko.Oid = pracoviskoOid AndAlso c.Stav <> TorteVanStavCyklu.Ukonceny).ToList().
                Where(Function(c) String.Equals(c.KodVyrobku, kod.Trim(), StringComparison.Ordinal)).ToList()
            ' Zero matches and duplicate matches are both rejected.
            If aktivne.Count <> 1 Then Throw New InvalidOperationException("Výrobok nemá jednoznačný otvorený plán na tomto pracovisku.")
            If aktivne(0).PracovnyDen <> TorteVanVypocet.PracovnyDen(Date.Now) Then Throw New InvalidOperationException("Vyžaduje sa odovzdanie pracovného dňa na pulte majstra.")
            Return aktivne(0).Oid
        End Using
    End Function

    ''' <summary>
    ''' Records one scan. Without chybaOid it is a good box that consumes the current printed DL.
    ''' With chybaOid it is a defect of quantity 1. The method returns the quantity recorded.
    ''' </summary>
    Public Function Zapocitaj(ByVal cyklusOid As Guid, ByVal chybaOid As Guid?, ByVal operacia As Guid,
        Optional ByVal ocakavanyDl As Guid? = Nothing, Optional ByVal smenaDokoncenia As eTypZmeny? = Nothing) As Integer
        OverRezim()
        ' Choosing the shift by hand is a master action. It is allowed only to finish a box
        ' belonging to an earlier working day.
        If smenaDokoncenia IsNot Nothing Then OverMajstra()
        Using uow = New UnitOfWorkEcoSun(ade)
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Dim c = Cyklus(uow, cyklusOid) : Dim cas = Date.Now
            If smenaDokoncenia IsNot Nothing AndAlso c.PracovnyDen = TorteVanVypocet.PracovnyDen(cas) Then Throw New InvalidOperationException("Ručný výber smeny je určený iba na dokončenie krabice starého pracovného dňa.")
            ' Without a manual shift, the cycle must be open and belong to today's working day.
            If c.Stav = TorteVanStavCyklu.Ukonceny OrElse (c.PracovnyDen <> TorteVanVypocet.PracovnyDen(cas) AndAlso smenaDokoncenia Is Nothing) Then Throw New InvalidOperationException("Cyklus je ukončený alebo vyžaduje odovzdanie pracovného dňa.")
            Dim styp = If(smenaDokoncenia IsNot Nothing, smenaDokoncenia.Value, TorteVanVypocet.Smena(cas, c.DvojZmenka))
            Dim s = Smena(c, styp)
            If s.Uzavreta Then Throw New InvalidOperationException("Smena je uzavretá.")
            Dim opId = operacia.ToString("N")
            ' The operation Guid makes a retried call idempotent: a second call with the same Guid
            ' is refused instead of counting the box twice.
            If Skeny(c).Any(Function(x) x.BoxIdOperacie = opId) Then Throw New InvalidOperationException("Táto operácia už bola uložená. Obnovte prehľad.")
            Dim dl As tTorteVanDl = Nothing : Dim mnozstvo = 1 : Dim chyba As tBjChyba = Nothing
            If chybaOid IsNot Nothing Then
                chyba = uow.GetObjectByKey(Of tBjChyba)(chybaOid.Value)
                If chyba Is Nothing Then Throw New InvalidOperationException("Vyberte typ chyby.")
            Else
                ' Good boxes need an active cycle and the latest DL in state Vytlaceny. When
                ' ocakavanyDl is given, it must also be that same DL.
                If c.Stav <> TorteVanStavCyklu.Aktivny Then Throw New InvalidOperationException("Cyklus je pozastavený.")
                dl = (New XPQuery(Of tTorteVanDl)(uow)).SingleOrDefault(Function(x) x.Cyklus.Oid = c.Oid AndAlso x.Poradie = c.PosledneDl)
                If dl Is Nothing OrElse dl.Stav <> TorteVanStavDl.Vytlaceny OrElse
                    (ocakavanyDl IsNot Nothing AndAlso dl.Oid <> ocakavanyDl.Value) Then Throw New InvalidOperationException("Očakávaný DL nie je pripravený alebo bol už spotrebovaný.")
                mnozstvo = dl.Mnozstvo
            End If
            ' Taken before the new scan exists, so the limit check below adds this box's quantity
            ' explicitly.
            Dim gPrev = Good(c)
            ' An existing production result is updated step by step. Good adds to Dobre, and a
            ' defect adds a breakdown row of its Chyba.
            If s.Vysledok IsNot Nothing Then
                If chyba Is Nothing Then
                    s.Vysledok.Dobre += mnozstvo
                Else
                    Dim rozpis = New tBjRozpis(uow) With {.VysledokVyroby = s.Vysledok, .Chyba = chyba, .Mnozstvo = mnozstvo}
                End If
            End If
            Dim skener As tBjScan = New tBjScan(uow) With {.Oid = Guid.NewGuid(), .Datum = cas, .Pracovisko = c.Pracovisko, .Produkt = uow.GetObjectByKey(Of tKarta)(c.VyrobokOid),
                .Typ = If(chybaOid Is Nothing, tBjScan.eTypScan.Dobry, tBjScan.eTypScan.Chybny), .Chyba = chyba, .BoxCyklus = c, .BoxDl = dl, .BoxMnozstvo = mnozstvo,
                .BoxPracovnyDen = c.PracovnyDen, .BoxSmena = styp, .BoxIdOperacie = opId, .DvojZmenka = c.DvojZmenka}
            Zmen(c)
            If dl IsNot Nothing Then
                dl.Stav = TorteVanStavDl.Spotrebovany
                ' A new full-box DL is issued only on the same working day and only if one more
                ' box still fits under the limit. With gPrev 100, a box of 50 and a limit of 200:
                ' 100 + 50 + 50 = 200 ≤ 200, so a DL is issued. With a limit of 180 the cycle
                ' pauses.
                If c.PracovnyDen = TorteVanVypocet.PracovnyDen(cas) AndAlso gPrev + mnozstvo + c.BaliciMnozstvo <= c.LimitGood Then
                    NovyDl(c, c.BaliciMnozstvo)
                Else
                    c.Stav = TorteVanStavCyklu.Pozastaveny
                End If
            End If
            Audit(c, If(chybaOid Is Nothing, "Krabica", "NG"), mnozstvo.ToString(), dl)
            uow.CommitChanges() : Return mnozstvo
        End Using
    End Function

    ''' <summary>
    ''' Master resumes the cycle with a new Good limit and a DL of the given quantity. This is also
    ''' the way to get a replacement DL.
    ''' </summary>
    Public Sub Pokracuj(ByVal cyklusOid As Guid, ByVal mnozstvo As Integer, ByVal novyLimit As Decimal)
        OverMajstra()
        Using uow = New UnitOfWorkEcoSun(ade)
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Dim c = Cyklus(uow, cyklusOid)
            If c.Stav = TorteVanStavCyklu.Ukonceny OrElse c.PracovnyDen <> TorteVanVypocet.PracovnyDen(Date.Now) Then
                Throw New InvalidOperationException("Pokračovať možno v otvorenom pláne aktuálneho dňa.")
            End If
            Dim dobre = Good(c)
            ' The new limit must cover what is already good plus the new DL. With Good 150 and a
            ' quantity of 50, any limit below 200 is rejected.
            If novyLimit < dobre + mnozstvo Then Throw New InvalidOperationException("Množstvo prekračuje povolený limit.")
            Dim posledny = (New XPQuery(Of tTorteVanDl)(uow)).SingleOrDefault(Function(x) x.Cyklus.Oid = c.Oid AndAlso x.Poradie = c.PosledneDl)
            ' A last DL whose print is still being sent, or has an unknown result, must first be
            ' settled through RozhodniTlac.
            If posledny IsNot Nothing AndAlso (posledny.Stav = TorteVanStavDl.OdosielaSa OrElse posledny.Stav = TorteVanStavDl.Neznamy) Then
                Throw New InvalidOperationException("Najprv vyriešte rozpracovanú alebo nejasnú tlač.")
            End If
            ' A last DL that was not consumed is invalidated, so Zapocitaj cannot use its label
            ' any more. The audit text tells the user to remove that label.
            If posledny IsNot Nothing AndAlso posledny.Stav <> TorteVanStavDl.Spotrebovany Then posledny.Stav = TorteVanStavDl.Zneplatneny
            Dim staryLimit = c.LimitGood : c.LimitGood = novyLimit : c.Stav = TorteVanStavCyklu.Aktivny : Zmen(c)
            ' Bumps PosledneDl, so the DL issued here becomes the current one.
            Dim dl = NovyDl(c, mnozstvo)
            Audit(c, "Pokračovanie / náhradný DL", "Limit " & staryLimit.ToString() & " -> " & novyLimit.ToString() & "; množstvo " & mnozstvo.ToString() & ". Odstráňte pôvodný nepoužitý štítok.", dl)
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Master ends the cycle with a required reason. Every unconsumed DL is invalidated, and the
    ''' reservation is released.
    ''' </summary>
    Public Sub Ukonci(ByVal cyklusOid As Guid, ByVal dovod As String)
        OverMajstra()
        If String.IsNullOrWhiteSpace(dovod) Then Throw New InvalidOperationException("Zadajte dôvod a stav rozpracovanosti.")
        Using uow = New UnitOfWorkEcoSun(ade)
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Dim c = Cyklus(uow, cyklusOid)
            If c.Stav = TorteVanStavCyklu.Ukonceny Then Throw New InvalidOperationException("Cyklus už je ukončený.")
            For Each dl In (New XPQuery(Of tTorteVanDl)(uow)).Where(Function(x) x.Cyklus.Oid = c.Oid).ToList()
                ' One uncertain print anywhere in the cycle stops the whole operation before the
                ' commit, even if earlier DLs were already marked.
                If dl.Stav = TorteVanStavDl.OdosielaSa OrElse dl.Stav = TorteVanStavDl.Neznamy Then Throw New InvalidOperationException("Najprv vyriešte nejasnú tlač a odoberte neplatné štítky.")
                If dl.Stav <> TorteVanStavDl.Spotrebovany Then dl.Stav = TorteVanStavDl.Zneplatneny
            Next
            ' AktivnyKluc is replaced with a value unique to this cycle, so it no longer carries
            ' the workstation and product code.
            c.Stav = TorteVanStavCyklu.Ukonceny : c.AktivnyKluc = "U:" & c.Oid.ToString("N")
            ' Verification is off here, so this only touches the station's revision inside this
            ' commit.
            Me.Stanica(uow, c.StrojOid, c.OddelenieOid, c.Pracovisko.Oid, False)
            ' Single throws when the application year differs from the year stored at activation,
            ' or when no reservation exists.
            Dim r = (New XPQuery(Of tTorteVanRezervacia)(uow)).Single(Function(x) x.CyklusOid = c.Oid AndAlso x.Rok = CInt(ade.ROT.AppRok.Rok))
            ' Marking the reservation finished frees the station for another workstation under
            ' Stanica's check. Its key is also made unique to the reservation.
            r.Ukoncena = True : r.Kluc = "U:" & r.Oid.ToString("N") : Zmen(c)
            Audit(c, "Ukončenie / odovzdanie", dovod)
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Master reverses the most recent scan of the cycle by adding a reversal scan that points to
    ''' it, never by deleting anything.
    ''' </summary>
    Public Sub StornoPoslednej(ByVal cyklusOid As Guid, ByVal dovod As String)
        OverMajstra()
        If String.IsNullOrWhiteSpace(dovod) Then Throw New InvalidOperationException("Zadajte dôvod storna.")
        Using uow = New UnitOfWorkEcoSun(ade)
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Dim c = Cyklus(uow, cyklusOid)
            Dim sken = Skeny(c)
            ' Holds the scans that have already been reversed. The next line then skips both those
            ' scans and the reversal scans themselves.
            Dim stornovane = New HashSet(Of Guid)(sken.Where(Function(x) x.BoxStornovany IsNot Nothing).Select(Function(x) x.BoxStornovany.Oid))
            ' The latest remaining scan by Datum is picked. For scans A, B and C where C reverses
            ' B, the candidates are only A.
            Dim posledny = sken.Where(Function(x) x.BoxStornovany Is Nothing AndAlso Not stornovane.Contains(x.Oid)).OrderByDescending(Function(x) x.Datum).FirstOrDefault()
            If posledny Is Nothing Then Throw New InvalidOperationException("Nie je čo stornovať.")
            Dim s = Smena(c, posledny.BoxSmena)
            If s.Uzavreta Then Throw New InvalidOperationException("Najprv znovu otvorte smenu po kontrole skladu.")
            ' Rebuilds this shift's totals for the check. Single expects exactly one row for the
            ' cycle and shift.
            Dim riadok = Riadky(uow, c.PracovnyDen, c.Pracovisko.Oid).Single(Function(x) x.CyklusOid = c.Oid AndAlso x.Smena = posledny.BoxSmena)
            If posledny.Typ = tBjScan.eTypScan.Chybny AndAlso riadok.NGCelkom < posledny.BoxMnozstvo Then Throw New InvalidOperationException("Storno by vytvorilo záporné NG.")
            Dim novyGood = riadok.GoodCelkom - If(posledny.Typ = tBjScan.eTypScan.Dobry, posledny.BoxMnozstvo, 0)
            ' The reversal must not push Good below zero or below the amount already received into
            ' stock.
            If novyGood < 0 OrElse (s.Vysledok IsNot Nothing AndAlso novyGood < s.Vysledok.PrijemNaSklad) Then Throw New InvalidOperationException("Storno vyžaduje najprv skladovú opravu.")
            ' Copies the original's shift, day, DL and quantity. It gets a fresh operation id, so
            ' Zapocitaj's duplicate check never matches it.
            Dim zrusenie = New tBjScan(uow) With {.Oid = Guid.NewGuid(), .Datum = Date.Now, .Pracovisko = c.Pracovisko, .Produkt = posledny.Produkt,
                .Typ = posledny.Typ, .Chyba = posledny.Chyba, .BoxCyklus = c, .BoxDl = posledny.BoxDl, .BoxMnozstvo = posledny.BoxMnozstvo,
                .BoxStornovany = posledny, .BoxPracovnyDen = posledny.BoxPracovnyDen, .BoxSmena = posledny.BoxSmena, .BoxIdOperacie = Guid.NewGuid().ToString("N")}
            ' Reversing a good box invalidates the current DL and pauses an open cycle, so
            ' counting resumes only after Pokracuj issues a new DL.
            If posledny.Typ = tBjScan.eTypScan.Dobry Then
                For Each dl In (New XPQuery(Of tTorteVanDl)(uow)).Where(Function(x) x.Cyklus.Oid = c.Oid AndAlso x.Poradie = c.PosledneDl).ToList()
                    If dl.Stav = TorteVanStavDl.OdosielaSa OrElse dl.Stav = TorteVanStavDl.Neznamy Then Throw New InvalidOperationException("Najprv vyriešte nejasnú tlač.")
                    If dl.Stav <> TorteVanStavDl.Spotrebovany Then dl.Stav = TorteVanStavDl.Zneplatneny
                Next
                If c.Stav <> TorteVanStavCyklu.Ukonceny Then c.Stav = TorteVanStavCyklu.Pozastaveny
            End If
            ' Dobre is overwritten with the recomputed total. A reversed defect is offset by a
            ' negative breakdown row of the same Chyba.
            If s.Vysledok IsNot Nothing Then
                s.Vysledok.Dobre = novyGood
                If posledny.Typ = tBjScan.eTypScan.Chybny Then
                    If riadok.NGCelkom < posledny.BoxMnozstvo Then Throw New InvalidOperationException("Storno by vytvorilo záporné NG.")
                    Dim rozpisZrusenyNg = New tBjRozpis(uow) With {.VysledokVyroby = s.Vysledok, .Chyba = posledny.Chyba,
                        .Mnozstvo = -posledny.BoxMnozstvo}
                End If
            End If
            Zmen(c) : Audit(c, "Storno", dovod, posledny.BoxDl)
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Report for one working day, optionally limited to one workstation. TorteVanVypocet.Sucty
    ''' appends the summary rows after the detail rows. There is no mode check.
    ''' </summary>
    Public Function Prehlad(ByVal den As Date, Optional ByVal pracovisko As Nullable(Of Guid) = Nothing) As List(Of TorteVanRiadok)
        Using uow = New UnitOfWorkEcoSun(ade)
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Dim rows = Riadky(uow, den, pracovisko) : rows.AddRange(TorteVanVypocet.Sucty(rows)) : Return rows
        End Using
    End Function

    ''' <summary>
    ''' Builds one row per cycle and shift of the given day. Every shift row appears, even with no
    ''' scans.
    ''' </summary>
    Private Function Riadky(ByVal uow As UnitOfWorkEcoSun, ByVal den As Date, ByVal pracovisko As Nullable(Of Guid)) As List(Of TorteVanRiadok)
        Dim q = (New XPQuery(Of tTorteVanCyklus)(uow)).Where(Function(c) c.PracovnyDen = den.Date)
        If pracovisko IsNot Nothing Then q = q.Where(Function(c) c.Pracovisko.Oid = pracovisko.Value)
        Dim result As New List(Of TorteVanRiadok)
        For Each c In q.ToList()
            Dim sken = Skeny(c)
            For Each smenaCyklu In (New XPQuery(Of tTorteVanSmena)(uow)).Where(Function(s) s.Cyklus.Oid = c.Oid).ToList()
                Dim s = sken.Where(Function(x) x.BoxSmena = smenaCyklu.Smena).ToList()
                result.Add(New TorteVanRiadok With {.CyklusOid = c.Oid, .PlanOid = c.PlanVyroby.Oid, .PracoviskoOid = c.Pracovisko.Oid,
                .Pracovisko = c.Pracovisko.KodNazov, .Stroj = c.StrojText, .Produkt = c.KodVyrobku, .Nazov = c.NazovVyrobku,
                .Datum = den, .Smena = smenaCyklu.Smena, .Good = s.Where(Function(x) x.Typ = tBjScan.eTypScan.Dobry).Sum(Function(x) x.BoxEfektivneMnozstvo),
                .NG = s.Where(Function(x) x.Typ = tBjScan.eTypScan.Chybny).Sum(Function(x) x.BoxEfektivneMnozstvo),
                .Boxes = s.Where(Function(x) x.Typ = tBjScan.eTypScan.Dobry).Sum(Function(x) If(x.BoxStornovany Is Nothing, 1, -1)),
                .GoodKorekcia = smenaCyklu.GoodKorekcia, .NGKorekcia = smenaCyklu.NGKorekcia,
                .LossTime = If(smenaCyklu.PrestojPotvrdeny, CType(smenaCyklu.PrestojMin, Integer?), Nothing),
                .CasovyZaklad = TorteVanVypocet.TrvanieSmeny(c.DvojZmenka),
                .Uzavreta = smenaCyklu.Uzavreta, .Stav = c.Stav.ToString()})
            Next
        Next
        Return result
    End Function

    ''' <summary>
    ''' Master correction of one finished shift. It stores the corrections and downtime, may close
    ''' the shift, and rewrites the linked production result and its defect breakdown.
    ''' </summary>
    Public Sub UlozSmenu(ByVal cyklusOid As Guid, ByVal typ As eTypZmeny, ByVal goodKorekcia As Integer, ByVal ngKorekcia As Integer,
        ByVal prestoj As Integer, ByVal dovod As String, ByVal uzavriet As Boolean)
        OverMajstra()
        Using uow = New UnitOfWorkEcoSun(ade)
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Dim c = Cyklus(uow, cyklusOid)
            ' Corrections are allowed only after the end of the shift, as KoniecSmeny computes it.
            If Date.Now < TorteVanVypocet.KoniecSmeny(c.PracovnyDen, typ, c.DvojZmenka) Then Throw New InvalidOperationException("Korigovať možno iba ukončenú smenu.")
            ' Downtime must be between 0 and the shift duration from TrvanieSmeny, and a reason is
            ' always required.
            If prestoj < 0 OrElse prestoj > TorteVanVypocet.TrvanieSmeny(c.DvojZmenka) OrElse String.IsNullOrWhiteSpace(dovod) Then Throw New InvalidOperationException("Zadajte platný prestoj a dôvod.")
            Dim s = Smena(c, typ)
            Dim r = Riadky(uow, c.PracovnyDen, c.Pracovisko.Oid).Single(Function(x) x.CyklusOid = c.Oid AndAlso x.Smena = typ)
            Dim totalGood = r.Good + goodKorekcia : Dim totalNg = r.NG + ngKorekcia : TorteVanVypocet.Chybovost(totalGood, totalNg)
            ' The corrected Good may not fall below the stock receipt. The receipt has to be
            ' lowered first.
            If s.Vysledok IsNot Nothing AndAlso totalGood < s.Vysledok.PrijemNaSklad Then Throw New InvalidOperationException("Najprv opravte skladovú príjemku, aj pri znížení na nulu.")
            Me.Stanica(uow, c.StrojOid, c.OddelenieOid, c.Pracovisko.Oid, False)
            ' Downtime already stored by the other cycles of this workstation, day and shift. With
            ' a duration of 480, others at 300 and a new value of 200, the total is 500 > 480, so
            ' it is rejected.
            Dim staryPrestoj = (New XPQuery(Of tTorteVanSmena)(uow)).Where(Function(x) x.Cyklus.Pracovisko.Oid = c.Pracovisko.Oid AndAlso x.Cyklus.PracovnyDen = c.PracovnyDen AndAlso x.Smena = typ AndAlso x.Cyklus.Oid <> c.Oid).ToList().Sum(Function(x) x.PrestojMin)
            If staryPrestoj + prestoj > TorteVanVypocet.TrvanieSmeny(c.DvojZmenka) Then Throw New InvalidOperationException("Súčet prestojov výrobkov presahuje trvanie smeny pracoviska.")
            ' Built before the assignments below, so the audit text keeps the old values next to
            ' the new ones.
            Dim stary = typ.ToString() & "; GoodKorekcia " & s.GoodKorekcia.ToString() & " -> " & goodKorekcia.ToString() & "; NGKorekcia " & s.NGKorekcia.ToString() & " -> " & ngKorekcia.ToString() & "; prestoj " & s.PrestojMin.ToString() & " -> " & prestoj.ToString() & "; potvrdený " & s.PrestojPotvrdeny.ToString() & " -> True; uzavretá " & s.Uzavreta.ToString() & " -> " & uzavriet.ToString() & ". "
            s.GoodKorekcia = goodKorekcia : s.NGKorekcia = ngKorekcia : s.PrestojMin = prestoj : s.PrestojPotvrdeny = True : s.Dovod = dovod
            s.Uzavreta = uzavriet : Zmen(c)
            Audit(c, If(uzavriet, "Uzavretie smeny", "Korekcia / otvorenie smeny"), stary & dovod)
            Dim zmena = (New XPQuery(Of tBjZmena)(uow)).Where(Function(x) x.Typ = typ).ToList()
            If zmena.Count <> 1 Then Throw New InvalidOperationException("Číselník smien nie je jednoznačný.")
            ' Looks up the type record with this exact name and creates it when missing, so the
            ' new production result always has one.
            Dim vyrobca = (New XPQuery(Of tTypPravo)(uow)).FirstOrDefault(Function(x) x.Nazov = "žiadny")
            If vyrobca Is Nothing Then vyrobca = New tTypPravo(uow) With {.Nazov = "žiadny"}
            Dim vysledok = s.Vysledok
            If vysledok Is Nothing Then
                ' A plan that already has a master-desk result for this shift outside the cycle is
                ' not taken over.
                Dim existujuci = (New XPQuery(Of tBjVysledokVyroby)(uow)).Where(Function(x) x.Plan.Oid = c.PlanVyroby.Oid AndAlso x.Zmena.Oid = zmena(0).Oid AndAlso x.PultMajstra).ToList()
                If existujuci.Count > 0 Then Throw New InvalidOperationException("Plán už má výsledok pultu mimo tohto krabicového cyklu.")
                vysledok = New tBjVysledokVyroby(uow) With {.Plan = c.PlanVyroby, .Zmena = zmena(0), .PultMajstra = True, .VyrobcaMaterialu = vyrobca} : s.Vysledok = vysledok
            End If
            vysledok.Dobre = totalGood : vysledok.PrestojCas = prestoj
            ' The breakdown is rebuilt from scratch. Old rows are deleted, then rows are added per
            ' Chyba from the defect scans with a nonzero sum, plus one row without Chyba for
            ' ngKorekcia.
            For Each staryRozpis In vysledok.Rozpis.Cast(Of tBjRozpis)().ToList()
                staryRozpis.Delete()
            Next
            For Each groupItem In Skeny(c).Where(Function(x) x.BoxSmena = typ AndAlso x.Typ = tBjScan.eTypScan.Chybny) _
                .GroupBy(Function(x) x.Chyba)
                Dim mnozstvo = groupItem.Sum(Function(x) x.BoxEfektivneMnozstvo)
                If mnozstvo <> 0 Then
                    Dim rozpis = New tBjRozpis(uow) With {.VysledokVyroby = vysledok, .Chyba = groupItem.Key, .Mnozstvo = mnozstvo}
                End If
            Next
            If ngKorekcia <> 0 Then
                Dim rozpisNg = New tBjRozpis(uow) With {.VysledokVyroby = vysledok, .Mnozstvo = ngKorekcia}
            End If
            uow.CommitChanges()
        End Using
    End Sub

    ''' <summary>
    ''' Master settles a DL whose print result is unclear. True confirms the paper (Potvrdeny).
    ''' False returns the DL to Caka as a manual reprint. Each decision gets a new PokusToken.
    ''' </summary>
    Public Sub RozhodniTlac(ByVal dlOid As Guid, ByVal vytlacene As Boolean)
        OverMajstra()
        Using uow = New UnitOfWorkEcoSun(ade)
            uow.TorteVanZapisVysledku = True : uow.OdmietnutZlucenieKonfliktov = True : uow.LockingOption = DevExpress.Xpo.LockingOption.Optimistic
            Dim dl As tTorteVanDl = uow.GetObjectByKey(Of tTorteVanDl)(dlOid)
            ' Consumed and invalidated DLs are final and cannot be decided again.
            If dl Is Nothing OrElse dl.Stav = TorteVanStavDl.Spotrebovany OrElse dl.Stav = TorteVanStavDl.Zneplatneny Then Throw New InvalidOperationException("DL nie je možné opakovať.")
            ' A DL stuck in OdosielaSa can be decided only on the computer stored on the cycle at
            ' activation. The name is compared without regard to case.
            If Not String.Equals(dl.Cyklus.Pocitac, Environment.MachineName, StringComparison.OrdinalIgnoreCase) AndAlso dl.Stav = TorteVanStavDl.OdosielaSa Then Throw New InvalidOperationException("Prerušenú tlač obnovte na pôvodnom tlačovom počítači po kontrole papiera.")
            ' Lock per workstation. The commit happens inside it, so the state change is saved
            ' before Dispose releases the lock.
            Using zamok = New TorteVanTlacZamok(dl.Cyklus.Pracovisko.Oid)
                If Not zamok.Ziskany Then Throw New InvalidOperationException("Tlač práve prebieha; počkajte na jej ukončenie.")
                dl.RucneOpakovanie = Not vytlacene : dl.Stav = If(vytlacene, TorteVanStavDl.Potvrdeny, TorteVanStavDl.Caka) : dl.PokusToken = Guid.NewGuid()
                Zmen(dl.Cyklus)
                Audit(dl.Cyklus, If(vytlacene, "Potvrdenie papiera", "Reprint"), "Rozhodnutie majstra po kontrole papiera.", dl)
                uow.CommitChanges()
            End Using
        End Using
    End Sub
End Class
