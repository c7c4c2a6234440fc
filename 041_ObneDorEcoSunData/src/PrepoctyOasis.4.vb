' Runs three batch recalculations for PrepoctyOasis. Each reports progress through the Priebeh
' event and returns a StringBuilder of result lines. The first sets two payment fields on every
' tSaldo record, committing every ten records. The other two resolve a list of catalog Oids and
' then work through it in blocks of 1000, each block in its own unit of work. All of them share
' the uowPrepocet field and the PomocneFunkcie.ProgressCancelled flag, which is cleared after an
' interrupted loop so the next run starts normally.
Imports System.Text
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

Partial Public Class PrepoctyOasis
  Implements IDisposable

  ''' <summary>
  ''' Oids are read through the passed uow, but each record is loaded and changed in uowPrepocet,
  ''' which is replaced during the loop. The builder gets a header line only when rows exist, plus a
  ''' line if the run is interrupted.
  ''' </summary>
  Public Function PrepocetNorritecUhrad(ByVal uow As UnitOfWorkEcoSun) As System.Text.StringBuilder
    Dim saldo As tSaldo = Nothing
    Dim sb As New StringBuilder
    Dim dotaz As XPQuery(Of tSaldo)
    Dim norritecOid As IQueryable(Of Guid)
    Dim cislo_Norritec As Int32

    RaiseEvent Priebeh("Aktualizácia norritec úhrad", "Načítanie saldo úhrad", "1", -1, False, False)

    ' The working unit of work lives in the shared field, and every record changed below belongs
    ' to it until it is committed.
    uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)

    dotaz = New XPQuery(Of tSaldo)(uow)
    norritecOid = From norritec In dotaz Select norritec.Oid

    RaiseEvent Priebeh("Aktualizácia norritec úhrad", String.Empty, norritecOid.Count.ToString, -10, True, False)

    ' When the table is empty, no header line is written and an empty builder is returned.
    If norritecOid.Count > 0 Then sb.AppendLine(String.Format("&WAktualizácia norritec úhrad {0}", norritecOid.Count))

    cislo_Norritec = 0
    ' norritecOid is a query, so each Count call runs it against the database again. The loop
    ' enumerates it once.
    For Each oid As Guid In norritecOid
      ' Cancellation is checked before the counter is incremented, so the reported number counts
      ' only records already changed. The flag is cleared so the next run does not stop at once.
      If PomocneFunkcie.ProgressCancelled = True Then
        PomocneFunkcie.ProgressCancelled = False
        sb.AppendLine(String.Format("&VPrepočet bol prerušený ({0}/{1})", cislo_Norritec, norritecOid.Count))
        Exit For
      End If

      cislo_Norritec = cislo_Norritec + 1

      ' Every tenth record, pending changes are committed and a fresh unit of work is opened, so
      ' no unit of work holds more than ten records. Example: the counter reaches 10 before record
      ' 10 is loaded, so records 1 to 9 are saved here and record 10 goes into the new unit of
      ' work.
      If cislo_Norritec Mod 10 = 0 Then
        uowPrepocet.CommitChanges()
        uowPrepocet.Dispose()
        uowPrepocet = New UnitOfWorkEcoSun(oAplikaciaData)
      End If

      ' Loading by key in the current uowPrepocet makes the change tracked by the unit of work
      ' that will be committed.
      saldo = uowPrepocet.GetObjectByKey(Of tSaldo)(oid)

      RaiseEvent Priebeh(String.Format("{0}/{1} Saldo {2}", cislo_Norritec, norritecOid.Count, saldo.CisloDokladu), String.Empty, String.Empty, cislo_Norritec, True, False)

      saldo.UhradaBankou = -1
      saldo.Uhrada = -1
    Next

    ' The last commit saves whatever came after the last multiple of ten. With 23 rows, records 20
    ' to 23 are saved here.
    If Not uowPrepocet Is Nothing Then
      uowPrepocet.CommitChanges()
      uowPrepocet.Dispose()
    End If

    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

    Return sb

  End Function

  ''' <summary>
  ''' The global setting StarySposobPrepoctuKariet picks the algorithm. The other path always runs
  ''' on its own data layer and writes the audit log by default.
  ''' </summary>
  Public Function PrepocetStavovPriemCenyVsetky2(ByVal lenTrebaPrepocet As Boolean, Optional ByVal zoznamKatalogOid As List(Of Guid) = Nothing) As System.Text.StringBuilder
    If oAplikaciaData.Nastavenia.GlobalOasis.StarySposobPrepoctuKariet = True Then
      Return PrepocetStavovPriemCenyVsetky2a(lenTrebaPrepocet, zoznamKatalogOid)
    Else
      Return PrepocetStavovPriemCenyVsetky2b(lenTrebaPrepocet, True, zoznamKatalogOid)
    End If
  End Function

  ''' <summary>
  ''' novy algoritmus
  ''' </summary>
  Public Function PrepocetStavovPriemCenyVsetky2b(ByVal lenTrebaPrepocet As Boolean, ByVal NovyDatalayer As Boolean, Optional ByVal zoznamKatalogOid As List(Of Guid) = Nothing, Optional ByVal ZapisDoAditLog As Boolean = True) As System.Text.StringBuilder
    ' Catalogs are handled in blocks of 1000. For each block, the catalogs, their cards,
    ' movements, objects and daily sales are loaded once, and each catalog is recalculated from
    ' these bulk sets by PrepocetJednejKomplet.
    Dim sb As New StringBuilder

    Dim nazov As String = "Prepočet stavov a priemerných cien"
    RaiseEvent Priebeh(nazov, "Inicializácia prepočtu", "1", -1, False, False)

    ' The initialization phase is announced with a total of 6, and steps 1 to 3 are reported
    ' below.
    RaiseEvent Priebeh(nazov, String.Empty, 6.ToString(), -10, True, False)

    RaiseEvent Priebeh("Inicializácia prepočtu", String.Empty, String.Empty, 1, True, False)

    Dim AppDataPrepocet As AplikaciaDataEcosun
    ' With NovyDatalayer, a clone of the application data gets its own default data layer on the
    ' same connection string, with the schema expected to exist already. That data layer is
    ' disposed at the end. Otherwise the shared application data is used.
    If NovyDatalayer = True Then
      AppDataPrepocet = CType(Me.oAplikaciaData.Clone, AplikaciaDataEcosun)
      AppDataPrepocet.PrepocetKariet = True ' bez notifikacii do GRIDov
      AppDataPrepocet._DictionarySun = Nothing
      AppDataPrepocet.NastavDefaultDataLayerSun(AppDataPrepocet.SpolocneAppData.ConnectStringSun, DB.AutoCreateOption.SchemaAlreadyExists)
    Else
      AppDataPrepocet = oAplikaciaData
    End If

    uowPrepocet = New UnitOfWorkEcoSun(AppDataPrepocet)

    RaiseEvent Priebeh("Výmaz neplatných záznamov", String.Empty, String.Empty, 2, True, False)
    ' ZmazSirotyPol runs in the working unit of work before any catalog is selected.
    Call ZmazSirotyPol(uowPrepocet)

    RaiseEvent Priebeh("Načítanie katalógových kariet", String.Empty, String.Empty, 3, True, False)


    Dim katalogOid As List(Of Guid)
    ' An explicit list takes priority. Otherwise lenTrebaPrepocet selects catalogs where either a
    ' card or the catalog itself is flagged, and Distinct removes repeats when several cards share
    ' a catalog. Without the flag, every catalog is selected.
    If zoznamKatalogOid Is Nothing Then
      If lenTrebaPrepocet = True Then
        'prepoctu su podrobene aj priznake v katalogu.
        katalogOid = (From k In uowPrepocet.Query(Of tKarta)() Where k.TrebaPrepocet = True Or k.Katalog.TrebaPrepocet = True Select k.Katalog.Oid).Distinct.ToList
      Else
        katalogOid = (From k In uowPrepocet.Query(Of tKatalog)() Select k.Oid).ToList
      End If
    Else
      katalogOid = zoznamKatalogOid
    End If
    Dim count As Int32 = katalogOid.Count

    ' Counts go to the command-line log only when the -rPREPSKL switch is present.
    If LogPrikazovehoRiadka.JePrikaz("-rPREPSKL") = True Then
      LogPrikazovehoRiadka.Info(String.Format("Počet katalógových kariet vybraných na prepočet: {0}.", count))
      If count = 0 Then LogPrikazovehoRiadka.Info("Na prepočet sa nenašli žiadne katalógové karty.")
    End If

    If count > 0 Then
      sb.AppendLine(String.Format("&W{0} ({1})", nazov, count))
    End If


    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

    ' The audit entry records how many catalogs were selected before any processing begins.
    If ZapisDoAditLog = True Then DataSpolFun.ZapisLog(AppDataPrepocet, "Funkcia", "Prepočet OASIS", String.Format("Prepočet stavov a priemerných cien ({0} kariet)", count), "", Guid.Empty)


    RaiseEvent Priebeh(nazov, "Inicializácia prepočtu", "1", -1, False, False)

    Dim cislo_Karty As Int32 = 0

    RaiseEvent Priebeh(nazov, String.Empty, count.ToString, -10, True, False)

    ' The upper bound only caps the loop, which really ends when Skip runs past the list. Example:
    ' 2500 Oids give blocks of 0–999, 1000–1999 and 2000–2499, and the fourth block is empty and
    ' exits.
    For navystupovy_Subblok_Prepoctu As Int32 = 1 To 10000000

      ' Each block has its own unit of work, disposed by Using, so objects from earlier blocks are
      ' not kept.
      Using uow_Blok As New UnitOfWorkEcoSun(AppDataPrepocet)
        Dim aktualny_Subblok_OidKatalogov = katalogOid.Select(Function(o) o).Skip((navystupovy_Subblok_Prepoctu - 1) * 1000).Take(1000).ToList

        If aktualny_Subblok_OidKatalogov.Count = 0 Then Exit For

        ' The PredClearUpdateList handler is attached only for this block's unit of work and
        ' removed before it is disposed.
        AddHandler uow_Blok.PredClearUpdateList, AddressOf PredClearUpdateList

        Dim akualna_Bulk_Karta = (From o In uow_Blok.Query(Of TKatalog)() Where aktualny_Subblok_OidKatalogov.Contains(o.Oid) Select o).ToList
        Dim akualna_Bulk_Karta_Karta = (From o In uow_Blok.Query(Of TKarta)() Where aktualny_Subblok_OidKatalogov.Contains(o.Katalog.Oid) Select o).ToList


        ' Movements, objects and daily sales are fetched once per block, not once per catalog.
        Dim akualna_Bulk_Pohyb = DajPohybyKariet(aktualny_Subblok_OidKatalogov)
        Dim akualna_Bulk_Obj = DajPohybyObj(aktualny_Subblok_OidKatalogov)
        Dim akualna_Bulk_Denny = DajDennyPredaj(aktualny_Subblok_OidKatalogov)

        For Each o_Karta As tKatalog In akualna_Bulk_Karta

          ' On cancel, the audit and command-line messages record how many catalogs were done, and
          ' the inner loop ends. The flag stays set so the check after Using also stops the block
          ' loop.
          If PomocneFunkcie.ProgressCancelled = True Then
            If ZapisDoAditLog = True Then DataSpolFun.ZapisLog(AppDataPrepocet, "Funkcia", "Prepočet OASIS", String.Format("Prerušený prepočet stavov a priemerných cien"), $"Na zázname {cislo_Karty}", Guid.Empty)
            If LogPrikazovehoRiadka.JePrikaz("-rPREPSKL") = True Then
              LogPrikazovehoRiadka.Upozornenie($"Prepočet kariet bol prerušený po spracovaní {cislo_Karty} z {count} katalógových kariet.")
            End If
            sb.AppendLine(String.Format("&VPrepočet bol prerušený ({0}/{1})", cislo_Karty, count))
            Exit For
          End If

          cislo_Karty = cislo_Karty + 1

          ' The flag is set on each processed catalog before its recalculation and is not reset in
          ' this method.
          o_Karta.AplikacnaLogikaVypnuta = True

          RaiseEvent Priebeh($"{cislo_Karty}/{count} Karta {o_Karta.Cislo}", String.Empty, String.Empty, cislo_Karty, True, False)

          ' Cards are matched by reference with Is. This works because catalogs and cards are
          ' loaded in the same uow_Blok, so each catalog has a single instance.
          Dim akualna_Bulk_Karta_Katalogu = akualna_Bulk_Karta_Karta.Where(Function(kp) kp.Katalog Is o_Karta).Select(Function(kp) kp).ToList

          o_Karta.PrepocetJednejKomplet(akualna_Bulk_Pohyb, akualna_Bulk_Obj, akualna_Bulk_Denny, akualna_Bulk_Karta_Katalogu)

        Next

        RemoveHandler uow_Blok.PredClearUpdateList, AddressOf PredClearUpdateList

      End Using

      If PomocneFunkcie.ProgressCancelled = True Then Exit For

    Next


    ' Clearing the flag here keeps a later run from stopping immediately.
    PomocneFunkcie.ProgressCancelled = False

    ' The working unit of work is disposed. The clone's data layer is released only when it was
    ' created in this method.
    If Not uowPrepocet Is Nothing Then uowPrepocet.Dispose()
    If NovyDatalayer = True AndAlso AppDataPrepocet IsNot Nothing Then AppDataPrepocet.DisposeDefaultDataLayerSun()

    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)
    If LogPrikazovehoRiadka.JePrikaz("-rPREPSKL") = True Then
      LogPrikazovehoRiadka.Info(String.Format("Počet spracovaných katalógových kariet: {0}.", cislo_Karty))
    End If

    Return sb

  End Function

  ''' <summary>
  ''' Uses the same block pattern as the recalculation and calls ZmenaSadzbyDPH for each catalog
  ''' with that catalog's cards. Nothing is appended to the builder, so it is returned empty.
  ''' </summary>
  Public Function ZmenaSadziebDPH(ByVal NovyDatalayer As Boolean, ByVal zoznamKatalogOid As List(Of Guid), ByVal pNovaSadzba As tDphSadzba, ByVal starePercento As Decimal, ByVal DatumPlatnosti As Date, ByVal CharakterCienZmenaDPH As tKatalog.CharakterCenyZmenaDPH, Optional ByVal ZapisDoAditLog As Boolean = True) As System.Text.StringBuilder
    Dim sb As New StringBuilder
    Dim onova_Sadzba As tDphSadzba = Nothing

    Dim nazov As String = "Zmena sadzby DPH"
    RaiseEvent Priebeh(nazov, "Inicializácia prepočtu", "1", -1, False, False)
    RaiseEvent Priebeh(nazov, String.Empty, 6.ToString(), -10, True, False)
    RaiseEvent Priebeh("Inicializácia prepočtu", String.Empty, String.Empty, 1, True, False)

    Dim AppDataPrepocet As AplikaciaDataEcosun
    If NovyDatalayer = True Then
      AppDataPrepocet = CType(Me.oAplikaciaData.Clone, AplikaciaDataEcosun)
      AppDataPrepocet.PrepocetKariet = True ' bez notifikacii do GRIDov
      AppDataPrepocet._DictionarySun = Nothing
      AppDataPrepocet.NastavDefaultDataLayerSun(AppDataPrepocet.SpolocneAppData.ConnectStringSun, DB.AutoCreateOption.SchemaAlreadyExists)
    Else
      AppDataPrepocet = oAplikaciaData
    End If

    uowPrepocet = New UnitOfWorkEcoSun(AppDataPrepocet)


    RaiseEvent Priebeh("Načítanie katalógových kariet", String.Empty, String.Empty, 2, True, False)

    Dim katalogOid As List(Of Guid)
    If zoznamKatalogOid Is Nothing Then
      ' With no list given, every catalog is selected, with no flag filter.
      katalogOid = (From k In uowPrepocet.Query(Of tKatalog)() Select k.Oid).ToList
    Else
      katalogOid = zoznamKatalogOid
    End If
    Dim count As Int32 = katalogOid.Count


    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

    If ZapisDoAditLog = True Then DataSpolFun.ZapisLog(AppDataPrepocet, "Funkcia", "Prepočet OASIS", String.Format("Zmena sadzby DPH ({0} kariet)", count), "", Guid.Empty)


    RaiseEvent Priebeh(nazov, "Inicializácia", "1", -1, False, False)
    RaiseEvent Priebeh(nazov, String.Empty, count.ToString, -10, True, False)


    Dim cislo_Karty As Int32 = 0

    For navystupovy_Subblok_Prepoctu As Int32 = 1 To 10000000

      Using uow_Blok As New UnitOfWorkEcoSun(AppDataPrepocet)
        ' The new rate is reloaded into the block's unit of work because the passed instance
        ' belongs to another session.
        If onova_Sadzba Is Nothing Then onova_Sadzba = uow_Blok.GetObjectByKey(Of tDphSadzba)(pNovaSadzba.Oid)

        Dim aktualny_Subblok_OidKatalogov = katalogOid.Select(Function(o) o).Skip((navystupovy_Subblok_Prepoctu - 1) * 1000).Take(1000).ToList

        If aktualny_Subblok_OidKatalogov.Count = 0 Then Exit For

        AddHandler uow_Blok.PredClearUpdateList, AddressOf PredClearUpdateList

        Dim akualna_Bulk_Katalog = (From o In uow_Blok.Query(Of TKatalog)() Where aktualny_Subblok_OidKatalogov.Contains(o.Oid) Select o).ToList
        Dim akualna_Bulk_Karta = (From o In uow_Blok.Query(Of TKarta)() Where aktualny_Subblok_OidKatalogov.Contains(o.Katalog.Oid) Select o).ToList


        For Each o_Katalog As tKatalog In akualna_Bulk_Katalog

          ' Here cancellation writes only the audit entry and adds no line to the builder.
          If PomocneFunkcie.ProgressCancelled Then
            If ZapisDoAditLog = True Then DataSpolFun.ZapisLog(AppDataPrepocet, "Funkcia", "Prepočet OASIS", String.Format("Prerušená zmena sadzby DPH"), $"Na zázname {cislo_Karty}", Guid.Empty)
            Exit For
          End If

          cislo_Karty = cislo_Karty + 1

          RaiseEvent Priebeh($"{cislo_Karty}/{count} Karta {o_Katalog.Cislo}", String.Empty, String.Empty, cislo_Karty, True, False)

          Dim akualna_Bulk_Karta_Katalogu = akualna_Bulk_Karta.Where(Function(kp) kp.Katalog Is o_Katalog).Select(Function(kp) kp).ToList

          ' When the previous block's unit of work is disposed, the stored rate is disposed with
          ' it, so the rate is loaded again from the current block.
          If onova_Sadzba.IsDisposed Then onova_Sadzba = uow_Blok.GetObjectByKey(Of tDphSadzba)(pNovaSadzba.Oid)

          ZmenaSadzbyDPH(o_Katalog, onova_Sadzba, starePercento, DatumPlatnosti, CharakterCienZmenaDPH, akualna_Bulk_Karta_Katalogu)

        Next

        RemoveHandler uow_Blok.PredClearUpdateList, AddressOf PredClearUpdateList

      End Using

      If PomocneFunkcie.ProgressCancelled = True Then Exit For

    Next


    PomocneFunkcie.ProgressCancelled = False


    If Not uowPrepocet Is Nothing Then uowPrepocet.Dispose()
    If NovyDatalayer = True AndAlso AppDataPrepocet IsNot Nothing Then AppDataPrepocet.DisposeDefaultDataLayerSun()

    RaiseEvent Priebeh(String.Empty, String.Empty, String.Empty, -3, False, False)

    Return sb

  End Function

End Class
