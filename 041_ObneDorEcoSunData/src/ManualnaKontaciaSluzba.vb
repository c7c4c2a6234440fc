' Manages a manual posting for a tDokladFS invoice (Fa set). It copies the automatically computed
' tKontacia rows into a stored tManualnaKontacia header with tManualnaKontaciaPol items, lets
' those rows be edited and saved under validation, and removes them again. The editor entry points
' Aktivuj, Uloz and Vypni run in a fixed order: permission check, clean unit of work check,
' validation against a freshly computed automatic posting, registration of every object they write
' in the unit of work's ManualnaKontaciaPovoleneZapisy and ManualnaKontaciaZmenaRezimu sets, then
' commit through ZapisZmenu. OverZapis is the per-object write guard, and it compares revisions
' optimistically through ReviziaKontacnychVstupov. PripravCommit rechecks revisions recorded by
' OverPredGenerovanim and, when OchranaBeznychZapisovZapnuta is on, guards every pending change.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.Metadata
Imports System.Globalization
Imports System.Text
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

Public NotInheritable Class ManualnaKontaciaSluzba

#Region "Metódy pre prácu z UI"


    ''' <summary>
    ''' Shared, process-wide switch. When True, ZapisZmenu skips its own OverZapis call,
    ''' OdstranKontaciu skips the database lookup on delete, OverZapis applies its full checks to
    ''' ordinary writes, and PripravCommit guards every pending object instead of returning after
    ''' the revision checks.
    ''' </summary>
    Friend Shared OchranaBeznychZapisovZapnuta As Boolean = False

    ''' <summary>
    ''' Members copied by name between tKontacia and tManualnaKontaciaPol in DajRiadky and
    ''' AktualizujRiadky, and joined into the row key in Rozdiely. Both types must expose each name,
    ''' because the access goes through GetMemberValue and SetMemberValue.
    ''' </summary>
    Private Shared ReadOnly Polia As String() = {
        "Datum", "ObdobieMesiac", "DruhDokladu", "CisloDokladu", "Ucet", "HS", "Zakazka",
        "MaDat", "Dal", "MaDatCM", "DalCM", "Mena", "Kurz", "Organizacia", "VS", "Poznamka"}
    ''' <summary>
    ''' Persistent members whose changes do not count as real edits in OverCistyDoklad and
    ''' OverZapis.
    ''' </summary>
    Private Shared ReadOnly TechnickePolia As New HashSet(Of String) From {
        "Oid", "OptimisticLockField", "LogZmenilLogin", "LogDatumZmeny", "LogVytvorilLogin",
        "LogDatumVytvorenia", "OznacX", "OznacV", "OznacVX", "ReviziaKontacnychVstupov"}
    ''' <summary>
    ''' Posting flags and journal links that OverZapis still lets change on a tDokladFS in manual
    ''' mode.
    ''' </summary>
    Private Shared ReadOnly UctovnePoliaDokladu As New HashSet(Of String) From {
        "ZauctFa", "ZauctSkl", "DennikDokladFa", "DennikDokladSkl"}
    ''' <summary>
    ''' Every member is Shared, so the class is never instantiated.
    ''' </summary>
    Private Sub New()
    End Sub


    ''' <summary>
    ''' Bežné riadky manuálnej kontácie z uloženého stavu.
    ''' </summary>
    Public Shared Function DajRiadky(kontacia As tManualnaKontacia) As XPCollectionSun(Of tKontacia)
        If kontacia Is Nothing Then Throw New ExceptionValidaciaCommit("Chýba uložená manuálna kontácia FA.")
        ' Rows are new tKontacia objects in the posting's own unit of work. Deleted items are
        ' skipped, and the rest come out ordered by Poradie, which AktualizujRiadky numbers from
        ' 1.
        Dim riadky = New XPCollectionSun(Of tKontacia)(kontacia.Uow, False)
        For Each pol In kontacia.Polozky _
            .Where(Function(p) Not p.IsDeleted) _
            .OrderBy(Function(p) p.Poradie)
            Dim r = New tKontacia(kontacia.Uow)
            For Each pole In Polia
                r.SetMemberValue(pole, pol.GetMemberValue(pole))
            Next
            ' The item stores the type as an Integer, so it is cast back to the enum here.
            r.TypKontacie = CType(pol.TypKontacie, eTypKontacie)
            ' Keeping RiadokId and the item reference lets AktualizujRiadky update the same stored
            ' item when these rows are saved back.
            r.ManualnyRiadokId = pol.RiadokId
            r.ManualnaKontaciaPol = pol
            riadky.Add(r)
        Next
        Return riadky
    End Function

    Public Shared Function MozemUpravovat(doklad As tDokladFS) As Boolean
        ' True only for an invoice that is persisted, not deleted, not yet posted and without a
        ' journal document. Otherwise OverOpravnenia rejects every editor action.
        Return doklad IsNot Nothing AndAlso
            doklad.Fa AndAlso
            Not doklad.NovyZaznam AndAlso
            Not doklad.IsDeleted AndAlso
            Not doklad.ZauctFa AndAlso
            doklad.DennikDokladFa Is Nothing
    End Function

    Private Shared Sub OverOpravnenia(doklad As tDokladFS)
        If Not MozemUpravovat(doklad) Then Throw New ExceptionValidaciaCommit("Manuálnu kontáciu možno meniť iba na uloženej faktúre bez vytvorenej účtovnej dávky.")
        ' Checking for a null current user here guards the lock check below, which dereferences
        ' AktualnyUzivatel.Oid.
        If doklad.ZakazanySave OrElse doklad.oAplikaciaData.AktualnyUzivatel Is Nothing OrElse
            doklad.oAplikaciaData.AktualnyUzivatel.Pristup("FENREVEL_Uctovanie") = ePristup.Ziadny Then Throw New ExceptionValidaciaCommit("Nemáte oprávnenie meniť kontáciu tohto dokladu.")

        If doklad.OAplikaciaData.JeZamknutyRokPreAplikaciu(doklad.ClassInfo) Then Throw New ExceptionValidaciaCommit("Účtovný rok je zamknutý.")
        ' Guid.Empty means the document is not locked. A lock held by the current user is
        ' accepted.
        If doklad.ZamknutyDoklad <> Guid.Empty AndAlso doklad.ZamknutyDoklad <> doklad.oAplikaciaData.AktualnyUzivatel.Oid Then Throw New ExceptionValidaciaCommit("Doklad uzamkol iný používateľ.")
    End Sub

    Private Shared Function Autor(uow As UnitOfWorkEcoSun) As String
        ' Returns an empty string when no user is logged in.
        Return If(uow.AplikaciaData.AktualnyUzivatel?.LoginMeno, String.Empty)
    End Function

    ''' <summary>
    ''' Aktivuje manuálnu kontáciu FA a uloží doklad spolu s kontáciou.
    ''' </summary>
    Public Shared Sub Aktivuj(doklad As tDokladFS, dovod As String)
        OverOpravnenia(doklad)
        If doklad.ManualnaKontaciaFA IsNot Nothing Then Throw New ExceptionValidaciaCommit("Doklad už má manuálnu kontáciu FA.")
        ' Unsaved edits to the invoice or its parts would otherwise be committed together with the
        ' new posting.
        OverCistyDoklad(doklad)

        ' The starting rows are the automatic posting. It is compared with itself, so the
        ' technical-field and control-sum checks pass, and rows without an account are accepted
        ' only at activation.
        Dim riadky = VypocitajAutomaticku(doklad)
        OverRiadky(riadky, riadky, True)

        Dim uow = doklad.Uow
        Dim kontacia As New tManualnaKontacia(uow) With {
            .DokladOid = doklad.Oid,
            .DokladTyp = doklad.GetType.FullName,
            .DokladOznacenie = doklad.CisloFa.ToString,
            .Aktivoval = Autor(uow),
            .Aktivovane = uow.AplikaciaData.Teraz,
            .DovodAktivacie = dovod
        }
        ' The header must be in the permitted set before commit, or OverZapis rejects it with the
        ' editor-only error.
        uow.ManualnaKontaciaPovoleneZapisy.Add(kontacia)
        AktualizujRiadky(kontacia, riadky)
        ' Lets the write guard accept the change of the document's ManualnaKontaciaFA link.
        uow.ManualnaKontaciaZmenaRezimu.Add(doklad)
        doklad.ManualnaKontaciaFA = kontacia
        ZapisZmenu(doklad)
    End Sub

    ''' <summary>
    ''' Uloží zmeny manuálnej kontácie.
    ''' </summary>
    Public Shared Sub Uloz(doklad As tDokladFS, riadky As IEnumerable(Of tKontacia), ocakavanaRevizia As Long, dovod As String)
        OverOpravnenia(doklad)
        OverCistyDoklad(doklad)
        Dim stav = doklad.ManualnaKontaciaFA
        ' A missing link means another commit removed the posting, so the user is asked to reload.
        If stav Is Nothing Then Throw New ExceptionValidaciaCommit("Kontácia bola zmenená. Načítajte ju znova.")
        ' ocakavanaRevizia is the revision the caller loaded. Any commit in between raises
        ' ReviziaKontacnychVstupov and makes this check fail.
        OverAktualnyStav(doklad, ocakavanaRevizia)
        Dim riadkyList = riadky.ToList()
        ' Edited rows are validated against a fresh automatic posting. Technical fields and
        ' non-item sums must stay equal to it, and every row needs an account.
        Dim vypocitane = VypocitajAutomaticku(doklad)
        OverRiadky(riadkyList, vypocitane)
        doklad.Uow.ManualnaKontaciaPovoleneZapisy.Add(stav)
        stav.Upravil = Autor(doklad.Uow)
        stav.Upravene = doklad.oAplikaciaData.Teraz()
        stav.DovodZmeny = dovod
        AktualizujRiadky(stav, riadkyList)
        doklad.Uow.ManualnaKontaciaZmenaRezimu.Add(doklad)
        ZapisZmenu(doklad)
    End Sub

    ''' <summary>
    ''' Vypne manuálnu kontáciu FA a predpíše účtovanie automaticky pri budúcej dávke.
    ''' </summary>
    Public Shared Sub Vypni(doklad As tDokladFS, ocakavanaRevizia As Long, dovod As String)
        OverOpravnenia(doklad)
        OverCistyDoklad(doklad)
        OverAktualnyStav(doklad, ocakavanaRevizia)
        ' Deleting the posting clears the link. The next batch generation then sees no manual
        ' posting.
        OdstranKontaciu(doklad)
        ZapisZmenu(doklad)
    End Sub

    Friend Shared Sub OdstranKontaciu(doklad As tDokladFS, Optional priVymaze As Boolean = False)
        Dim stav = doklad.ManualnaKontaciaFA

        ' On document deletion the posting Oid is read from the database rather than from the
        ' in-memory link, which may already have been changed. A document missing in the database
        ' gives Guid.Empty, and nothing is removed.
        If priVymaze AndAlso Not OchranaBeznychZapisovZapnuta AndAlso Not doklad.NovyZaznam Then
            Dim stavDok = StavDokladu(doklad, povolChybajuci:=True)
            Dim oid As Guid = If(stavDok IsNot Nothing, CType(stavDok(0), Guid?), Nothing).GetValueOrDefault()
            stav = If(oid = Nothing, Nothing, doklad.Uow.GetObjectByKey(Of tManualnaKontacia)(oid, True))
            ' Reloads the items so that the delete loop below sees the stored rows.
            stav?.Polozky.Reload()
        End If

        If stav Is Nothing Then Return
        doklad.Uow.ManualnaKontaciaPovoleneZapisy.Add(stav)
        doklad.Uow.ManualnaKontaciaZmenaRezimu.Add(doklad)
        ' The link is cleared before the deletes, so the document no longer points at a deleted
        ' header.
        doklad.ManualnaKontaciaFA = Nothing
        ' ToList takes a snapshot, so deleting items does not change the collection being
        ' enumerated. Each item is registered before deletion so that OverZapis accepts it.
        For Each pol In stav.Polozky.Where(Function(p) Not p.IsDeleted).ToList()
            doklad.Uow.ManualnaKontaciaPovoleneZapisy.Add(pol)
            doklad.Uow.Delete(pol)
        Next
        doklad.Uow.Delete(stav)
    End Sub

    Private Shared Sub ZapisZmenu(doklad As tDokladFS)
        ' The previous value of the flag is kept and restored in Finally, so nested callers that
        ' had already disabled the logic keep their setting.
        Dim docasneVypnutieAplikacnejLogiky = doklad.AplikacnaLogikaVypnuta
        Try
            doklad.AplikacnaLogikaVypnuta = True
            ' Raising the revision makes every other session holding the old value fail
            ' OverAktualnyStav or the revision check in OverZapis.
            doklad.ReviziaKontacnychVstupov += 1
            ' zEditora True lets the document pass the editor-only rule on ManualnaKontaciaFA.
            If Not OchranaBeznychZapisovZapnuta Then OverZapis(doklad, False, True)
            doklad.Uow.CommitChanges()
        Finally
            ' Runs even when the commit fails. The permission sets and the verified-document mark
            ' never outlive one editor operation, so a later ordinary commit does not inherit
            ' them.
            doklad.Uow.ManualnaKontaciaOvereneDoklady.Remove(doklad)
            doklad.AplikacnaLogikaVypnuta = docasneVypnutieAplikacnejLogiky
            doklad.Uow.ManualnaKontaciaPovoleneZapisy.Clear()
            doklad.Uow.ManualnaKontaciaZmenaRezimu.Clear()
        End Try
    End Sub

#End Region

#Region "Interne metódy"

    Public Shared Sub OverCistyDoklad(doklad As tDokladFS)

        ' Pending saves and deletes of the whole unit of work are combined, and only XpoEcoSun
        ' objects are inspected.
        Dim zmeny = doklad.Uow.GetObjectsToSave().Cast(Of Object)().Concat(doklad.Uow.GetObjectsToDelete().Cast(Of Object)()).OfType(Of XpoEcoSun)()
        ' Rejects the action when any pending object maps to this document through Zdroje and is
        ' new, deleted, or has a changed non-technical member. For example, an unsaved price edit
        ' on one of the invoice's tPolFS items blocks the editor.
        If zmeny.Any(Function(o) Zdroje(o).Contains(doklad) AndAlso (o.NovyZaznam OrElse o.IsDeleted OrElse ZmenenePolia(o).Any(Function(p) Not TechnickePolia.Contains(p)))) Then
            Throw New ExceptionValidaciaCommit("Najprv uložte alebo zrušte rozpracované zmeny zdrojového dokladu.")
        End If
    End Sub

    Private Shared Sub AktualizujRiadky(stav As tManualnaKontacia, riadky As IEnumerable(Of tKontacia))
        Dim uow = stav.Uow
        ' Snapshot of the current items. Any item whose RiadokId does not come back in riadky is
        ' deleted at the end.
        Dim staraKontacia = stav.Polozky.Where(Function(p) Not p.IsDeleted).ToList()
        Dim zosynchronizovane = New HashSet(Of Guid)()
        Dim poradie As Integer = 0
        For Each riadok In riadky

            poradie += 1

            ' New rows get an identity here, and it becomes the RiadokId of their stored item.
            If riadok.ManualnyRiadokId = Nothing Then
                riadok.ManualnyRiadokId = Guid.NewGuid()
            End If

            ' The last argument lets the lookup also return deleted objects. A row removed earlier
            ' and then restored in the same session reuses its item.
            Dim pol = CType(uow.FindObject(GetType(tManualnaKontaciaPol), CriteriaOperator.Parse("Kontacia = ? And RiadokId = ?", stav, riadok.ManualnyRiadokId), True), tManualnaKontaciaPol)
            If pol Is Nothing Then pol = New tManualnaKontaciaPol(uow) With {.Kontacia = stav, .RiadokId = riadok.ManualnyRiadokId}
            uow.ManualnaKontaciaPovoleneZapisy.Add(pol)
            ' Clearing GCRecord restores an item that was marked deleted.
            If pol.IsDeleted Then pol.SetMemberValue("GCRecord", Nothing)
            If Not stav.Polozky.Contains(pol) Then stav.Polozky.Add(pol)
            ' Poradie follows the input order from 1, which is the order DajRiadky returns.
            pol.Poradie = poradie
            pol.TypKontacie = CInt(riadok.TypKontacie)

            For Each pole In Polia
                pol.SetMemberValue(pole, riadok.GetMemberValue(pole))
            Next

            zosynchronizovane.Add(pol.RiadokId)
        Next

        ' Items that no longer have a matching input row are removed. Each is registered first so
        ' that the write guard accepts the delete.
        For Each riadok In staraKontacia.Where(Function(p) Not zosynchronizovane.Contains(p.RiadokId))
            uow.ManualnaKontaciaPovoleneZapisy.Add(riadok)
            uow.Delete(riadok)
        Next
    End Sub

    ''' <summary>
    ''' Nevráti generované položky, ale automaticky vypočítanú kontáciu z vlastností dokladu.
    ''' </summary>
    Public Shared Function VypocitajAutomaticku(doklad As tDokladFS) As XPCollectionSun(Of tKontacia)
        ' A counter on the unit of work stays raised while the automatic rows are computed. The
        ' Finally block lowers it even when GetAutomatickeKontacieFA throws, so the count stays
        ' balanced.
        doklad.Uow.KontaciaLenCitanie += 1
        Try
            Dim riadky = doklad.GetAutomatickeKontacieFA
            For Each r In riadky
                r.DokladFA = doklad
                ' When the document has no DruhUctDokladu, the FA document kind of its type is
                ' used, or nothing when there is no type either.
                r.DruhDokladu = If(doklad.DruhUctDokladu, doklad.Typ?.DruhUctDokladuFA)
                ' CisloFa is preferred; a zero value falls back to Cislo.
                r.CisloDokladu = If(doklad.CisloFa = Nothing, doklad.Cislo, doklad.CisloFa)
                r.ObdobieMesiac = doklad.ObdobieMesiac
                ' Every row gets an identity, so OverRiadky's duplicate check and AktualizujRiadky
                ' can track it.
                If r.ManualnyRiadokId = Nothing Then r.ManualnyRiadokId = Guid.NewGuid()
            Next
            Return riadky
        Finally
            doklad.Uow.KontaciaLenCitanie -= 1
        End Try
    End Function

    ''' <summary>
    ''' Normalizes a value to text for comparison. Null becomes an empty string, an XPO object
    ''' becomes its Oid, a date becomes its invariant round-trip form, and any other value becomes
    ''' invariant text with "|" doubled, so a value "a|b" is written "a||b" before the "|" join.
    ''' </summary>
    Private Shared Function Kluc(hodnota As Object) As String
        If hodnota Is Nothing Then Return ""
        Dim xpo = TryCast(hodnota, XPObjectObneDor)
        If xpo IsNot Nothing Then Return xpo.Oid.ToString("D")
        If TypeOf hodnota Is Date Then Return CDate(hodnota).ToString("O", CultureInfo.InvariantCulture)
        Return Convert.ToString(hodnota, CultureInfo.InvariantCulture).Replace("|", "||")
    End Function

    Public Shared Function Rozdiely(riadky As IEnumerable(Of tKontacia), povodne As IEnumerable(Of tKontacia)) As String
        Dim novyList = riadky.ToList()
        Dim staryList = povodne.ToList()
        ' A row key is the numeric type followed by the keys of all Polia fields, so two rows
        ' match only when every copied field is equal.
        Dim klucRiadku = Function(k As tKontacia) CInt(k.TypKontacie).ToString(CultureInfo.InvariantCulture) & "|" & String.Join("|", Polia.Select(Function(p) Kluc(k.GetMemberValue(p))))

        ' Both key lists are sorted ordinally before comparing, so row order does not matter but
        ' duplicate rows do.
        If novyList.Select(klucRiadku).OrderBy(Function(v) v, StringComparer.Ordinal).SequenceEqual(staryList.Select(klucRiadku).OrderBy(Function(v) v, StringComparer.Ordinal)) Then Return "Bez rozdielov."

        Dim vysvetlenie = New StringBuilder()
        ' Rows are grouped by account, cost centre, order, currency and type. Amounts are compared
        ' per group.
        Dim popis = Function(k As tKontacia) String.Format("{0} / HS {1} / zákazka {2} / mena {3} / typ {4}", If(k.Ucet?.Ucet, "?"), If(k.HS?.Cislo, ""), Kluc(k.Zakazka), If(k.Mena?.KodMeny, ""), CInt(k.TypKontacie))
        For Each identita In novyList.Concat(staryList).Select(popis).Distinct().OrderBy(Function(s) s)
            Dim nove = novyList.Where(Function(k) popis(k) = identita).ToList()
            Dim stare = staryList.Where(Function(k) popis(k) = identita).ToList()
            ' Differences are new minus old. For example, new MD 120 against old MD 100 on the
            ' same group reports MD 20.00.
            Dim dMd = nove.Sum(Function(k) k.MaDat) - stare.Sum(Function(k) k.MaDat)
            Dim dDal = nove.Sum(Function(k) k.Dal) - stare.Sum(Function(k) k.Dal)
            Dim dMdCm = nove.Sum(Function(k) k.MaDatCM) - stare.Sum(Function(k) k.MaDatCM)
            Dim dDalCm = nove.Sum(Function(k) k.DalCM) - stare.Sum(Function(k) k.DalCM)

            If dMd <> 0 OrElse dDal <> 0 OrElse dMdCm <> 0 OrElse dDalCm <> 0 OrElse nove.Count <> stare.Count Then
                vysvetlenie.AppendLine($"{identita}: rozdiel MD {dMd:n2}, D {dDal:n2}, MD CM {dMdCm:n2}, D CM {dDalCm:n2}; riadkov {stare.Count} → {nove.Count}")
            End If
        Next

        ' Keys differed, but every group had equal sums and equal row counts, so only texts or the
        ' split of rows within a group changed.
        If vysvetlenie.Length = 0 Then vysvetlenie.AppendLine("Zmenili sa texty alebo rozdelenie riadkov pri rovnakých súhrnných sumách.")
        Return vysvetlenie.ToString()
    End Function


    Public Shared Sub OverRiadky(riadky As IEnumerable(Of tKontacia), povodne As IEnumerable(Of tKontacia), Optional povolitNevyplnenyUcet As Boolean = False)
        Dim zoznam = riadky.ToList()
        Dim stareRiadky = povodne.ToList()
        ' An empty list, or one where every amount is zero, is rejected before the balance checks.
        If zoznam.Count = 0 OrElse Not zoznam.Any(Function(k) k.MaDat <> 0 OrElse k.Dal <> 0 OrElse k.MaDatCM <> 0 OrElse k.DalCM <> 0) Then Throw New ExceptionValidaciaCommit("Manuálna kontácia nesmie byť prázdna ani nulová.")
        ' Total debit must equal total credit in home currency. For example, MD 100 against D 60
        ' and D 40 sums to 0 and passes.
        If zoznam.Sum(Function(k) k.MaDat - k.Dal) <> 0 Then Throw New ExceptionValidaciaCommit("Strany MD a D manuálnej kontácie musia byť vyrovnané.")
        ' Rows are grouped by currency key, and rows without a currency fall into the empty-string
        ' group. Foreign amounts must balance within each group.
        For Each cudzia In zoznam.GroupBy(Function(k) Kluc(k.Mena))
            If cudzia.Sum(Function(k) k.MaDatCM - k.DalCM) <> 0 Then Throw New ExceptionValidaciaCommit("Strany MD a D v cudzej mene musia byť vyrovnané pre každú menu.")
        Next
        For Each riadok In zoznam
            ' A deleted account is rejected even when a missing account is allowed.
            If (riadok.Ucet Is Nothing AndAlso Not povolitNevyplnenyUcet) OrElse (riadok.Ucet IsNot Nothing AndAlso riadok.Ucet.IsDeleted) Then Throw New ExceptionValidaciaCommit("Každý riadok musí mať platný účet.")
            If riadok.MaDat = 0 AndAlso riadok.Dal = 0 AndAlso riadok.MaDatCM = 0 AndAlso riadok.DalCM = 0 Then Throw New ExceptionValidaciaCommit("Prázdny riadok kontácie odstráňte alebo vyplňte jeho sumu.")
            If riadok.Mena Is Nothing AndAlso (riadok.MaDatCM <> 0 OrElse riadok.DalCM <> 0) Then Throw New ExceptionValidaciaCommit("Sumy v cudzej mene nemožno zadať na riadku bez meny.")
            If riadok.DruhDokladu Is Nothing OrElse riadok.Datum = Nothing Then Throw New ExceptionValidaciaCommit("Riadku chýba druh dokladu alebo dátum.")
            If (riadok.MaDat <> 0 AndAlso riadok.Dal <> 0) OrElse (riadok.MaDatCM <> 0 AndAlso riadok.DalCM <> 0) Then Throw New ExceptionValidaciaCommit("Na riadku vyplňte iba jednu stranu MD alebo D.")
            ' Home amounts must have at most two decimals. For example, 10.005 rounds to 10.01,
            ' differs from the value and is rejected.
            If Math.Round(riadok.MaDat, 2, MidpointRounding.AwayFromZero) <> riadok.MaDat OrElse Math.Round(riadok.Dal, 2, MidpointRounding.AwayFromZero) <> riadok.Dal Then Throw New ExceptionValidaciaCommit("Sumy v domácej mene zadávajte na dve desatinné miesta.")
            ' Cost centre is required only when both the account and the global setting ask for
            ' it.
            If riadok.Ucet IsNot Nothing AndAlso riadok.Ucet.SledovatHS AndAlso riadok.HS Is Nothing AndAlso CType(riadok.Uow, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia.GlobalPu.VyzadovatHS Then Throw New ExceptionValidaciaCommit("Vybraný účet vyžaduje hospodárske stredisko.")
            If If(riadok.Poznamka, "").Length > 100 Then Throw New ExceptionValidaciaCommit("Poznámka môže mať najviac 100 znakov.")

            ' Each row is compared with the first original row of the same type. An item-type row
            ' with no original of its type uses the first original row. Any other new type is
            ' rejected.
            Dim stary = stareRiadky.FirstOrDefault(Function(s) s.TypKontacie = riadok.TypKontacie)
            If stary Is Nothing Then
                If riadok.TypKontacie <> eTypKontacie.Polozka Then Throw New ExceptionValidaciaCommit("Typ riadka nezodpovedá automatickej kontácii dokladu.")
                stary = stareRiadky.First()
            End If
            ' These six fields must keep their original values.
            For Each pole In {"Datum", "DruhDokladu", "CisloDokladu", "Mena", "Kurz", "Organizacia"}
                If Kluc(riadok.GetMemberValue(pole)) <> Kluc(stary.GetMemberValue(pole)) Then Throw New ExceptionValidaciaCommit("Nie je možné meniť technické údaje kontácie: " & pole)
            Next
        Next

        ' Rows without an identity are ignored here. Two rows sharing a ManualnyRiadokId would
        ' overwrite the same stored item in AktualizujRiadky.
        Dim identity = zoznam.Where(Function(k) k.ManualnyRiadokId <> Nothing).GroupBy(Function(k) k.ManualnyRiadokId)
        If identity.Any(Function(g) g.Count > 1) Then Throw New ExceptionValidaciaCommit("Kontácia obsahuje duplicitnú identitu riadka.")

        OverKontrolneSumy(zoznam, stareRiadky)
    End Sub

    Private Shared Sub OverKontrolneSumy(riadky As IEnumerable(Of tKontacia), povodne As IEnumerable(Of tKontacia))

        Dim novy = riadky.ToList()
        Dim stary = povodne.ToList()
        ' Item-type rows may be redistributed freely. For every other type present in either list,
        ' all four sums must stay the same.
        For Each typ In novy.Concat(stary).Select(Function(k) k.TypKontacie).Distinct().Where(Function(t) t <> eTypKontacie.Polozka)

            Dim typNovy = novy.Where(Function(k) k.TypKontacie = typ).ToList()
            Dim typStary = stary.Where(Function(k) k.TypKontacie = typ).ToList()

            If typNovy.Sum(Function(k) k.MaDat) = typStary.Sum(Function(k) k.MaDat) AndAlso
                typNovy.Sum(Function(k) k.Dal) = typStary.Sum(Function(k) k.Dal) AndAlso
                typNovy.Sum(Function(k) k.MaDatCM) = typStary.Sum(Function(k) k.MaDatCM) AndAlso
                typNovy.Sum(Function(k) k.DalCM) = typStary.Sum(Function(k) k.DalCM) Then
                Continue For
            End If
            Throw New ExceptionValidaciaCommit("Kontácia mení kontrolnú sumu hlavičky, DPH alebo zálohy (typ " & CInt(typ).ToString() & ").")
        Next
    End Sub


    Public Shared Sub OverPredGenerovanim(doklad As tDokladFS)
        Dim kontacia = doklad.ManualnaKontaciaFA
        If kontacia Is Nothing Then Throw New ExceptionValidaciaCommit("Chýba aktívna manuálna kontácia FA.")
        ' Compares against the document's own in-memory revision, so any commit since it was
        ' loaded fails here.
        OverAktualnyStav(doklad, doklad.ReviziaKontacnychVstupov)
        Dim riadky = DajRiadky(kontacia)
        Dim vypocitane = VypocitajAutomaticku(doklad)
        OverRiadky(riadky, vypocitane)
        ' The recorded revision is rechecked in PripravCommit and lets OverZapis accept new
        ' journal rows linked to this posting.
        doklad.Uow.ManualnaKontaciaPouziteRevizie(doklad) = doklad.ReviziaKontacnychVstupov
    End Sub


#End Region

#Region "Bezpečnostné overenie zápisov a pravidlá manuálneho režimu"

    Private Shared Function StavDokladu(doklad As tDokladFS, Optional zPamate As Boolean = False, Optional povolChybajuci As Boolean = False) As Object()
        ' A new document has no stored state, so it gets an empty posting Oid and revision 0.
        If doklad.NovyZaznam Then Return {Guid.Empty, 0L}
        ' With zPamate, the first database read per document is cached in ManualnaKontaciaStavy
        ' and reused.
        If zPamate AndAlso doklad.Uow.ManualnaKontaciaStavy.ContainsKey(doklad) Then Return doklad.Uow.ManualnaKontaciaStavy(doklad)
        ' Reads the stored posting Oid and revision from the database, ignoring unsaved in-memory
        ' values.
        Using v As New XPView(doklad.Uow, doklad.GetType)
            v.Properties.Add(New ViewProperty("Kontacia", SortDirection.None, New OperandProperty("ManualnaKontaciaFA.Oid"), False, True))
            v.Properties.Add(New ViewProperty("Revizia", SortDirection.None, New OperandProperty("ReviziaKontacnychVstupov"), False, True))
            v.Criteria = New BinaryOperator("Oid", doklad.Oid)
            If v.Count = 0 Then
                If povolChybajuci Then Return Nothing
                Throw New ExceptionValidaciaCommit("Zdrojový doklad už neexistuje.")
            End If
            ' A null or DBNull posting Oid becomes Guid.Empty, and a null or DBNull revision
            ' becomes 0.
            Dim stav() As Object = {CType(If(v(0)("Kontacia") Is Nothing OrElse IsDBNull(v(0)("Kontacia")), Guid.Empty, v(0)("Kontacia")), Guid),
                                    If(v(0)("Revizia") Is Nothing OrElse IsDBNull(v(0)("Revizia")), 0L, CType(v(0)("Revizia"), Long))}
            If zPamate Then doklad.Uow.ManualnaKontaciaStavy(doklad) = stav
            Return stav
        End Using
    End Function

    Private Shared Sub OverAktualnyStav(doklad As tDokladFS, ocakavanaRevizia As Long)
        Dim stav = StavDokladu(doklad)
        ' Fails when the stored link differs from the in-memory link (Guid.Empty when none) or
        ' when the stored revision differs from the expected one.
        If CType(stav(0), Guid) <> If(doklad.ManualnaKontaciaFA?.Oid, Guid.Empty) OrElse CType(stav(1), Long) <> ocakavanaRevizia Then
            Throw New ExceptionValidaciaCommit("Kontáciu alebo doklad zmenil iný používateľ. Načítajte doklad znova.")
        End If
    End Sub

    Private Shared Function ZmenenePolia(obj As XPObjectObneDor) As List(Of String)
        ' Persistent, non-collection members whose value was modified in memory.
        Return obj.ClassInfo.Members.Cast(Of XPMemberInfo).
            Where(Function(m) m.IsPersistent AndAlso Not m.IsCollection AndAlso m.GetModified(obj)).
            Select(Function(m) m.Name).
            ToList()
    End Function

    ''' <summary>
    ''' Maps a changed object to the invoices it affects: itself, or for an item or VAT row both its
    ''' current and its previous DokladFS, so moving a row touches both documents. A saldo item
    ''' counts only when its zPredfaktury flag is set now or was set before.
    ''' </summary>
    Private Shared Function Zdroje(obj As XpoEcoSun) As List(Of tDokladFS)
        Dim zoznam As New List(Of tDokladFS)()
        Dim dokladTyp = TryCast(obj, tDokladFS)
        If dokladTyp IsNot Nothing Then zoznam.Add(dokladTyp)
        Dim pol = TryCast(obj, tPolFS)
        If pol IsNot Nothing Then
            zoznam.Add(pol.DokladFS)
            If Not pol.NovyZaznam Then zoznam.Add(TryCast(pol.GetOldValue("DokladFS", Nothing), tDokladFS))
        End If
        Dim dph = TryCast(obj, tDph)
        If dph IsNot Nothing Then
            zoznam.Add(dph.DokladFS)
            If Not dph.NovyZaznam Then zoznam.Add(TryCast(dph.GetOldValue("DokladFS", Nothing), tDokladFS))
        End If
        Dim saldoPol = TryCast(obj, tSaldoPol)
        If saldoPol IsNot Nothing AndAlso (saldoPol.zPredfaktury OrElse (Not saldoPol.NovyZaznam AndAlso CBool(saldoPol.GetOldValue("zPredfaktury", False)))) Then
            zoznam.Add(TryCast(saldoPol.Saldo?.Doklad, tDokladFS))
            If Not saldoPol.NovyZaznam Then zoznam.Add(TryCast(TryCast(saldoPol.GetOldValue("Saldo", Nothing), tSaldo)?.Doklad, tDokladFS))
        End If
        ' Nulls and duplicates are removed, so each document is checked once.
        Return zoznam.Where(Function(d) d IsNot Nothing).Distinct().ToList()
    End Function

    Friend Shared Sub OverZapis(obj As XpoEcoSun, Optional mazanie As Boolean = False, Optional zEditora As Boolean = False)
        If obj Is Nothing OrElse Not obj.ClassInfo.IsPersistent Then Return
        Dim uow = obj.Uow

        ' Posting objects pass only when an editor operation registered them. An item without a
        ' header is rejected unless it is being deleted.
        If TypeOf obj Is tManualnaKontacia OrElse TypeOf obj Is tManualnaKontaciaPol Then
            If Not uow.ManualnaKontaciaPovoleneZapisy.Contains(obj) Then Throw New ExceptionValidaciaCommit("Manuálnu kontáciu meňte cez jej editor.")
            Dim pol = TryCast(obj, tManualnaKontaciaPol)
            If pol IsNot Nothing AndAlso pol.Kontacia Is Nothing AndAlso Not mazanie Then Throw New ExceptionValidaciaCommit("Riadku chýba hlavička manuálnej kontácie.")
            Return
        End If

        Dim dennikRiadok = TryCast(obj, tDennik)
        ' With the protection off and outside the editor, only the ManualnaKontaciaFA rule
        ' applies. After it, every object except a new, not-deleting journal row linked to a
        ' manual item returns here.
        If Not OchranaBeznychZapisovZapnuta AndAlso Not zEditora Then
            Dim zdrojovyDoklad = TryCast(obj, tDokladFS)
            If zdrojovyDoklad IsNot Nothing AndAlso Not zdrojovyDoklad.NovyZaznam AndAlso Not uow.ManualnaKontaciaZmenaRezimu.Contains(zdrojovyDoklad) AndAlso zdrojovyDoklad.ClassInfo.GetMember("ManualnaKontaciaFA").GetModified(zdrojovyDoklad) Then
                Throw New ExceptionValidaciaCommit("Manuálny režim meňte cez editor kontácie.")
            End If
            If dennikRiadok Is Nothing OrElse dennikRiadok.ManualnaKontaciaPol Is Nothing OrElse Not dennikRiadok.NovyZaznam OrElse mazanie Then Return
        End If

        Dim primary = TryCast(obj, tDennikDoklad)
        ' Every journal line linked to a manual item must keep the document kind, number and
        ' period of that item.
        If primary IsNot Nothing AndAlso Not mazanie AndAlso Not primary.IsDeleted Then
            For Each polozka In primary.Polozky.Cast(Of tDennik)().Where(Function(p) p.ManualnaKontaciaPol IsNot Nothing)
                Dim manualnaPol = polozka.ManualnaKontaciaPol
                If Not (primary.DruhDokladu Is manualnaPol.DruhDokladu AndAlso primary.CisloDokladu = manualnaPol.CisloDokladu) OrElse primary.ObdobieMesiac <> manualnaPol.ObdobieMesiac Then
                    Throw New ExceptionValidaciaCommit("Nie je možné meniť identitu účtovného dokladu s manuálnou kontáciou FA.")
                End If
            Next
        End If

        ' A new unlinked row cannot join a journal document that holds manual rows of its group.
        ' When the row's GroupOid is empty, any manual row blocks it.
        If dennikRiadok IsNot Nothing AndAlso dennikRiadok.NovyZaznam AndAlso dennikRiadok.ManualnaKontaciaPol Is Nothing AndAlso dennikRiadok.DennikDoklad IsNot Nothing Then
            If dennikRiadok.DennikDoklad.Polozky.Cast(Of tDennik)().Any(Function(p) p.ManualnaKontaciaPol IsNot Nothing AndAlso (dennikRiadok.GroupOid = Guid.Empty OrElse dennikRiadok.GroupOid = p.ManualnaKontaciaPol.Kontacia.DokladOid)) Then Throw New ExceptionValidaciaCommit("Riadky manuálnej kontácie dopĺňajte v jej editore po zrušení dávky.")
        End If
        If dennikRiadok IsNot Nothing AndAlso Not dennikRiadok.NovyZaznam Then
            ' Compares with the persisted origin, so clearing or changing the link of an existing
            ' row is rejected.
            Dim staryPovod = TryCast(dennikRiadok.GetOldValue("ManualnaKontaciaPol", Nothing), tManualnaKontaciaPol)
            If staryPovod IsNot Nothing AndAlso dennikRiadok.ManualnaKontaciaPol IsNot staryPovod Then Throw New ExceptionValidaciaCommit("Pôvod riadka manuálnej kontácie nie je možné odpojiť ani zmeniť.")
        End If

        If dennikRiadok IsNot Nothing AndAlso dennikRiadok.ManualnaKontaciaPol IsNot Nothing Then
            If mazanie Then
                If dennikRiadok.DennikDoklad IsNot Nothing AndAlso Not dennikRiadok.DennikDoklad.IsDeleted AndAlso Not dennikRiadok.DennikDoklad.IsDeleting Then Throw New ExceptionValidaciaCommit("Riadok manuálnej kontácie zrušte spolu s účtovným dokladom.")
            Else
                ' A new linked row is accepted only after OverPredGenerovanim recorded a revision
                ' for the document whose current posting is this row's header.
                If dennikRiadok.NovyZaznam AndAlso Not uow.ManualnaKontaciaPouziteRevizie.Keys.Any(Function(d) d.Oid = dennikRiadok.ManualnaKontaciaPol.Kontacia.DokladOid AndAlso d.ManualnaKontaciaFA Is dennikRiadok.ManualnaKontaciaPol.Kontacia) Then Throw New ExceptionValidaciaCommit("Riadok manuálnej kontácie môže vytvoriť iba generovanie FA dávky.")
                If dennikRiadok.GroupOid <> dennikRiadok.ManualnaKontaciaPol.Kontacia.DokladOid Then Throw New ExceptionValidaciaCommit("Zdroj účtovného riadka nezodpovedá manuálnej kontácii.")
                ' These fields must equal the stored item exactly. Document kind and number are
                ' checked at journal document level above.
                For Each pole In {"Datum", "ObdobieMesiac", "Ucet", "HS", "Zakazka", "MaDat", "Dal", "MaDatCM", "DalCM", "Mena", "Kurz", "Organizacia", "VS", "Poznamka"}
                    If Kluc(dennikRiadok.GetMemberValue(pole)) <> Kluc(dennikRiadok.ManualnaKontaciaPol.GetMemberValue(pole)) Then Throw New ExceptionValidaciaCommit("Riadok dávky sa líši od uloženej manuálnej kontácie: " & pole)
                Next
            End If
        End If

        For Each zdroj In Zdroje(obj)
            If Not zdroj.NovyZaznam Then
                ' The stored state is cached only while ManualnaKontaciaPrebiehaCommit is set.
                Dim stav = StavDokladu(zdroj, uow.ManualnaKontaciaPrebiehaCommit)
                ' The document counts as manual when either the in-memory link or the stored link
                ' is set.
                Dim manualny = zdroj.ManualnaKontaciaFA IsNot Nothing OrElse CType(stav(0), Guid) <> Guid.Empty
                Dim zmenene = ZmenenePolia(obj)
                ' The one allowed deletion in manual mode: the whole document is being deleted
                ' together with this object, and it is unposted and has no journal documents.
                Dim zavrieteZrusenieManualnenychZaúctovaných = manualny AndAlso (mazanie OrElse obj.IsDeleted OrElse obj.IsDeleting) AndAlso (zdroj.IsDeleted OrElse zdroj.IsDeleting) _
                                              AndAlso Not zdroj.ZauctFa AndAlso Not zdroj.ZauctSkl AndAlso zdroj.DennikDokladFa Is Nothing AndAlso zdroj.DennikDokladSkl Is Nothing

                If manualny AndAlso Not zavrieteZrusenieManualnenychZaúctovaných Then
                    If mazanie OrElse obj.IsDeleted OrElse obj.IsDeleting OrElse obj.NovyZaznam Then Throw New ExceptionValidaciaCommit("Pri manuálnej kontácii FA možno vymazať iba celý nezaúčtovaný doklad; položky nemožno pridávať ani samostatne vymazať.")
                    For Each pole In zmenene.Where(Function(p) Not TechnickePolia.Contains(p))
                        If TypeOf obj Is tDokladFS AndAlso UctovnePoliaDokladu.Contains(pole) Then Continue For
                        If TypeOf obj Is tPolFS AndAlso pole = "CenaUctovna" Then Continue For
                        If TypeOf obj Is tSaldoPol AndAlso {"ZauctUhr", "DennikDokladOid"}.Contains(pole) Then Continue For
                        If obj Is zdroj AndAlso pole = "ManualnaKontaciaFA" AndAlso uow.ManualnaKontaciaZmenaRezimu.Contains(zdroj) Then Continue For
                        ' Document fields are allowed unless listed in ZakazanePoliaZauctFa.
                        ' ManualnaKontaciaFA passes only through the check above.
                        If obj Is zdroj AndAlso pole <> "ManualnaKontaciaFA" AndAlso Not zdroj.ZakazanePoliaZauctFa.Contains(pole) Then Continue For
                        Dim pol = TryCast(obj, tPolFS)
                        ' Item fields are allowed unless listed in ZakazanePoliaZauct. Moving an
                        ' item to another document is always rejected.
                        If pol IsNot Nothing AndAlso pole <> "DokladFS" AndAlso Not pol.ZakazanePoliaZauct.Contains(pole) Then Continue For
                        Throw New ExceptionValidaciaCommit("Pri manuálnej kontácii FA platia obmedzenia zaúčtovanej faktúry; pole " & pole & " nie je možné meniť.")
                    Next

                End If

                If obj Is zdroj AndAlso zmenene.Contains("ManualnaKontaciaFA") AndAlso Not uow.ManualnaKontaciaZmenaRezimu.Contains(zdroj) Then Throw New ExceptionValidaciaCommit("Manuálny režim meňte cez editor kontácie.")

                ' The revision is checked once per document until ZapisZmenu clears the mark. The
                ' expected value is the revision as loaded, not the in-memory one.
                If Not uow.ManualnaKontaciaOvereneDoklady.Contains(zdroj) Then
                    Dim ocakavana = CType(zdroj.GetOldValue("ReviziaKontacnychVstupov", 0L), Long)
                    If CType(stav(1), Long) <> ocakavana Then
                        Throw New ExceptionValidaciaCommit("Doklad alebo jeho položky zmenil iný používateľ. Načítajte doklad znova.")
                    End If
                    uow.ManualnaKontaciaOvereneDoklady.Add(zdroj)
                    ' Max avoids a double increment. For example, loaded 4 and raised to 5 by
                    ' ZapisZmenu gives Max(5, 5) = 5, while an ordinary edit still at 4 goes to 5.
                    zdroj.ReviziaKontacnychVstupov = Math.Max(zdroj.ReviziaKontacnychVstupov, ocakavana + 1)
                End If
            End If
        Next
    End Sub

    Friend Shared Function PripravCommit(uow As UnitOfWorkEcoSun) As Boolean

        ' Every revision recorded by OverPredGenerovanim must still match the database at commit
        ' time.
        For Each par In uow.ManualnaKontaciaPouziteRevizie
            OverAktualnyStav(par.Key, par.Value)
        Next

        ' With the protection off, no per-object checks run here.
        If Not OchranaBeznychZapisovZapnuta Then Return uow.ManualnaKontaciaOvereneDoklady.Count > 0 OrElse uow.ManualnaKontaciaPouziteRevizie.Count > 0

        ' Saves and deletes are merged and deduplicated, and each object is guarded once with its
        ' deletion state.
        Dim vsetkyZmeny = uow.GetObjectsToSave().Cast(Of Object)().Concat(uow.GetObjectsToDelete().Cast(Of Object)()).OfType(Of XpoEcoSun)().Distinct().ToList()
        For Each obj In vsetkyZmeny
            OverZapis(obj, obj.IsDeleted)
        Next
        Return uow.ManualnaKontaciaOvereneDoklady.Count > 0 OrElse uow.ManualnaKontaciaPovoleneZapisy.Count > 0
    End Function

#End Region

End Class
