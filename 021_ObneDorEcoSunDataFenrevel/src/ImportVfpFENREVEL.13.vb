' Imports legacy VFP/DBF data into the XPO model for a business document: it attaches scanned
' files, pulls the VAT, item and procurement-cost rows for each document, and creates or updates
' payment lines with their advance-invoice links. The Pridaj* methods build a DbfImportHelper with
' the current document and movement type, plus a filter expression on the document's record key,
' and pass it to ImportDbf. Row handlers such as ImportON and ImportUhrada read that document back
' from the helper. The Kontrola handlers only compare DBF values with existing objects and log
' differences. They share the InfoText field and the NenajdenyObjekt counter with the rest of the
' class.
Imports System.IO
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base.ExtensionsString
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Dbf.Import

Partial Public Class ImportVfpFENREVEL
    Inherits ImportVfpEcosun

    ''' <summary>
    ''' Looks for files named after the document in the oasisw\dokumenty\doklady folder under Cesta
    ''' and adds each match to the document's attachments. It stops quietly if there is no
    ''' application data, the folder check fails, or nothing matches.
    ''' </summary>
    Private Sub PridajDokumentyDokladu(ByVal newdoklad As tDokladFS, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkEcoSun, ByVal tpoh As MovementType)
        Dim NazovSubor As String = ""
        Dim fi As FileInfo
        Dim NewPrilohaD As tPrilohaNpBase
        NewPrilohaD = New tPrilohaRocna(luow)
        Dim ldat As AplikaciaDataEcosun = luow.AplikaciaDataEcoSun
        If ldat Is Nothing Then
            Exit Sub
        End If

        Dim Subory() As System.IO.FileInfo
        Dim dir As DirectoryInfo

        Dim Cesta As String = Me.Cesta
        ' Cesta is concatenated without a separator, so it must end with a backslash for the path
        ' to reach the subfolder.
        Dim ocesta As String = Cesta & "oasisw\dokumenty\doklady\"
        dir = New DirectoryInfo(ocesta)

        If Not ObneDor.Fw.Base.Subory.AdresarKontrola(dir.FullName) Then
            Exit Sub
        End If
        Dim tt As String = ""
        ' The file prefix is the opposite of the movement type: VE gives "pe" and PE gives "ve".
        ' Any other type leaves the prefix empty, so the pattern starts with "_f-" or "_d-".
        If tpoh = MovementType.VE Then
            tt = "pe"
        ElseIf tpoh = MovementType.PE Then
            tt = "ve"
        End If
        Dim pocet As Long = 0
        ' A positive Cislo is preferred. With tpoh VE and Cislo 125 the pattern is "pe_f-125_*.*".
        ' Only when Cislo is zero or less is CisloFa used with the "_d-" marker. If both are zero,
        ' nothing is attached.
        If newdoklad.Cislo > 0 Then
            Subory = dir.GetFiles(tt + "_f-" + newdoklad.Cislo.ToString & "_*.*", SearchOption.TopDirectoryOnly)
            pocet = Subory.Count
            If pocet = 0 Then
                Exit Sub
            End If
            For Each fis As System.IO.FileInfo In Subory
                fi = New FileInfo(fis.FullName)
                PridajPrilohu.NaplnPrilohuZoSuboru(fi.FullName, "Importované Oasisw\dokumenty\doklady\*.*", fi.CreationTime, False, NewPrilohaD, fi, ldat, False, False)
                newdoklad.Prilohy.Add(NewPrilohaD)
            Next
        Else
            If newdoklad.CisloFa > 0 Then
                Subory = dir.GetFiles(tt + "_d-" + newdoklad.CisloFa.ToString & "_*.*", SearchOption.TopDirectoryOnly)
                pocet = Subory.Count
                If pocet = 0 Then
                    Exit Sub
                End If
                For Each fis As System.IO.FileInfo In Subory
                    fi = New FileInfo(fis.FullName)
                    PridajPrilohu.NaplnPrilohuZoSuboru(fi.FullName, "Importované Oasisw\dokumenty\doklady\*.*", fi.CreationTime, False, NewPrilohaD, fi, ldat, False, False)
                    newdoklad.Prilohy.Add(NewPrilohaD)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Imports the VAT rows of dph.dbf from the ObneDor folder as VatItem, restricted to rows whose
    ''' Zaznam equals the document's Zaz_hpr. When newdoklad is Nothing, the filter stays empty and
    ''' the helper carries no document.
    ''' </summary>
    Private Sub PridajDPHDokladu(ByVal newdoklad As tDokladFS, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkEcoSun)
        Dim dbfhelp As New ImportVfp.DbfImportHelper
        Dim klucovyVyraz As String = String.Empty
        If newdoklad IsNot Nothing Then
            Dim poh As tDokladPEVE = newdoklad
            dbfhelp.DokladFS = newdoklad
            dbfhelp.Tpoh = letpoh
            Dim Priznak As String = String.Empty
            Priznak = String.Format(" Zaznam={0}", DajVyrazPreHladanie(newdoklad.Zaz_hpr))
            klucovyVyraz = Priznak
        End If
        ImportDbf(ObneDorCesta, "dph.dbf", GetType(VatItem), klucovyVyraz, dbfhelp, luow, False, True)
        dbfhelp.Dispose()
        dbfhelp = Nothing
    End Sub

    ''' <summary>
    ''' Same as PridajDPHDokladu but for a tDokladOPF: the document goes into DokladOBJ rather than
    ''' DokladFS, and the filter matches Zaz_hov instead of Zaz_hpr.
    ''' </summary>
    Private Sub PridajDPHDokladuPDF(ByVal newdoklad As tDokladOPF, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkEcoSun)
        Dim dbfhelp As New ImportVfp.DbfImportHelper
        Dim klucovyVyraz As String = String.Empty
        If newdoklad IsNot Nothing Then
            Dim poh As tDokladOPF = newdoklad
            dbfhelp.DokladOBJ = newdoklad
            dbfhelp.Tpoh = letpoh
            Dim Priznak As String = String.Empty
            Priznak = String.Format(" Zaz_hov={0}", DajVyrazPreHladanie(newdoklad.Zaz_hov))
            klucovyVyraz = Priznak
        End If
        ImportDbf(ObneDorCesta, "dph.dbf", GetType(VatItem), klucovyVyraz, dbfhelp, luow, False, True)
        dbfhelp.Dispose()
        dbfhelp = Nothing
    End Sub

    ''' <summary>
    ''' Imports the document's item rows as SalesItem, selected by Zaz_hpr. The helper holds the
    ''' document and movement type so the row handler knows where the items belong.
    ''' </summary>
    Private Sub PridajPolozkyDokladu(ByVal newdoklad As tDokladFS, ByVal letpoh As MovementType, ByVal luow As UnitOfWorkEcoSun)
        Dim dbfhelp As New ImportVfp.DbfImportHelper
        Dim klucovyVyraz As String = String.Empty
        If newdoklad IsNot Nothing Then
            dbfhelp.DokladFS = newdoklad
            dbfhelp.Tpoh = letpoh
            Dim Priznak As String = String.Empty
            Priznak = String.Format(" Zaz_hpr={0}", DajVyrazPreHladanie(newdoklad.Zaz_hpr))
            klucovyVyraz = Priznak
        End If
        ' Items are read from the accounting data folder, while VAT rows come from the ObneDor
        ' folder.
        ImportDbf(FenrevelCestaSubor, "pol.dbf", GetType(SalesItem), klucovyVyraz, dbfhelp, luow, False, False)
        dbfhelp.Dispose()
        dbfhelp = Nothing
    End Sub

    ''' <summary>
    ''' Imports the procurement-cost rows of obnak.dbf for one document. The existing ON items are
    ''' prepared for reuse first, and ImportON then takes each row's item from the same collection
    ''' through DajRecyklovanyAleboNovy.
    ''' </summary>
    Private Sub PridajON(ByVal newdoklad As tDokladPE, ByVal luow As UnitOfWorkEcoSun)
        newdoklad.ONPolozky.Recykluj(Nothing)
        Dim dbfhelp As New ImportVfp.DbfImportHelper
        Dim klucovyVyraz As String = String.Empty
        If Not newdoklad Is Nothing Then
            dbfhelp.DokladFS = newdoklad
            Dim proc As String = newdoklad.Zaz_hpr
            ' A document without Zaz_hpr has no key to filter on, so the helper is released and
            ' nothing is imported.
            If String.IsNullOrEmpty(proc) Then
                dbfhelp.Dispose()
                dbfhelp = Nothing
                Exit Sub
            End If
            Dim Priznak As String = String.Empty
            Priznak = String.Format(" Zaz_hpr={0}", DajVyrazPreHladanie(newdoklad.Zaz_hpr))
            klucovyVyraz = Priznak
        End If
        ImportDbf(FenrevelCestaSubor, "obnak.dbf", GetType(tON), klucovyVyraz, dbfhelp, luow, False, True)
        dbfhelp.Dispose()
        dbfhelp = Nothing
    End Sub

    ''' <summary>
    ''' Row handler for obnak.dbf. It expects ImportHelper.DokladFS to hold the document set by
    ''' PridajON, reuses or creates an ON item on it, logs the progress line, and copies the date,
    ''' cost document number, amount and text from the DBF record.
    ''' </summary>
    Public Sub ImportON(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)
        Dim dbf As Obnak = DajVfpDbf(Of Obnak)(row)
        Dim dokladFS As tDokladFS = ImportHelper.DokladFS
        Dim newON As tON = dokladFS.ONPolozky.DajRecyklovanyAleboNovy(Nothing)
        Dim aaa As String = String.Empty
        aaa = " Nový obst.náklad"
        InfoText = String.Format("{0} č. {1} ON: {2}", aaa, dokladFS.Cislo, dbf.onc.ToString)
        ImportPriebeh(ImportHelper.Priebeh & InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)
        newON.Doklad = dokladFS
        newON.Datum = dbf.datum_ex
        newON.DokladON = dbf.cdfak
        newON.ON1 = dbf.onc
        newON.Popis = dbf.text_on
    End Sub

    ''' <summary>
    ''' Check handler that compares one stock-card row from the DBF with the matching tKarta, found
    ''' by catalog number and warehouse number. Nothing is changed; missing cards and value
    ''' differences both raise NenajdenyObjekt and are logged.
    ''' </summary>
    Private Sub ImportKontrolaDranodor(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal importHelper As ImportVfp.DbfImportHelper)
        Dim dbf As Dranodor = DajVfpDbf(Of Dranodor)(row)
        Dim karta As tKarta = Nothing
        Dim ZaheTlacit As Boolean = False
        karta = uow.FindObject(Of tKarta)(CriteriaOperator.Parse($"{NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ? And {NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)}=?",
                                                                  dbf.cmat, dbf.sklad))
        InfoText = String.Format("cmat  {0} sklad: {1}", dbf.cmat, dbf.sklad)
        If karta Is Nothing Then
            ZaheTlacit = True
            NenajdenyObjekt += 1
        Else
            'Stav
            Dim lst As Boolean = karta.Katalog.Charakter <> eCharakterKarty.Sluzba
            If lst Then
                If Not String.IsNullOrEmpty(dbf.obdnet) Then
                    Dim iObdobie As Integer = dbf.obdnet
                    ' Member names are built from the period and the one before it. For example,
                    ' obdnet 3 gives Stav02 and CenaPriem02 for the opening state and Stav03,
                    ' CenaPriem03, PrijemSklad03 and ON03 for the closing state. Period 1 gives
                    ' the previous suffix "00".
                    Dim strObdobiePred As String = (iObdobie - 1).ToString.PadLeft(2, "0"c)
                    Dim strObdobie As String = iObdobie.ToString.PadLeft(2, "0"c)
                    Dim Stavpred As String = "Stav" & strObdobiePred
                    Dim CP_pred As String = "CenaPriem" & strObdobiePred
                    Dim Stav As String = "Stav" & strObdobie
                    Dim CP As String = "CenaPriem" & strObdobie
                    Dim SkladOn As String = "PrijemSklad" & strObdobie
                    Dim OnCol As String = "ON" & strObdobie


                    ' The prices are read from the catalog but the quantities from the card,
                    ' because the card holds per-warehouse stock.
                    Dim cpPred As Decimal = karta.Katalog.GetMemberValue(CP_pred)
                    Dim cenap As Decimal = karta.Katalog.GetMemberValue(CP)
                    Dim stvPred As Decimal = CDec(karta.GetMemberValue(Stavpred))
                    Dim stv As Decimal = CDec(karta.GetMemberValue(Stav))
                    Dim prsklad As Decimal = CDec(karta.GetMemberValue(SkladOn))
                    Dim ppon As Decimal = CDec(karta.GetMemberValue(OnCol))
                    Dim tl As String = ""
                    ' Quantities must match exactly, while prices and procurement cost only count
                    ' as different when they differ by more than lCitlivostDranodor. Each
                    ' difference adds one line to tl.
                    If dbf.poc_ks <> stvPred Then tl += $"  Stavu OD: {Stavpred} VFP: {dbf.poc_ks} NET: {stvPred}{vbCrLf}"
                    If Math.Abs(dbf.cp_poc - cpPred) > lCitlivostDranodor Then tl += $" CP od: {CP_pred} VFP: {dbf.cp_poc} NET: {cpPred}{vbCrLf}"
                    If dbf.kon_ks <> stv Then tl += $" Stavu: {Stav} VFP: {dbf.kon_ks} NET: {stv}{vbCrLf}"
                    If Math.Abs(dbf.cp_kon - cenap) > lCitlivostDranodor Then tl += $" CP: {CP} VFP:{dbf.cp_kon} NET: {cenap}{vbCrLf}"
                    If Math.Abs(dbf.o_nakl - ppon) > lCitlivostDranodor Then tl += $" ON: VFP: {dbf.o_nakl} NET: {ppon}{vbCrLf}"
                    If Not tl.IsEmpty Then
                        zapisLogovyRiadok("&C Problém rozdiel " & InfoText & vbCrLf & tl & vbCrLf)
                        NenajdenyObjekt += 1
                    End If
                End If
            End If
        End If


        ' The progress line is written for every row, with the running count of missing or
        ' differing cards.
        ImportPriebeh(importHelper.Priebeh & String.Format(" Nenájdená  {0}  {1}", NenajdenyObjekt, InfoText), String.Empty, String.Empty, -7, False, False)
        If ZaheTlacit Then
            zapisLogovyRiadok("&C Nenájdená karta v OASIS.NET " & InfoText)
        End If
    End Sub


    ''' <summary>
    ''' Check handler for payment balances. It finds the tSaldo by document number and by a
    ''' receivable or payable type taken from the import kind, then logs a difference in the total
    ''' or in the paid amount. Only a missing tSaldo raises NenajdenyObjekt.
    ''' </summary>
    Private Sub ImportKontrolaUhrada(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal importHelper As ImportVfp.DbfImportHelper)
        Dim dbf As Net_VeSaldo = DajVfpDbf(Of Net_VeSaldo)(row)
        Dim cisdok As String = dbf.cisdok1
        Dim saldo As tSaldo = Nothing
        Dim ZaheTlacit As Boolean = False
        Dim typ As eTypNorritec
        ' For any import kind other than UhradyKoVE or UhradyKoPE, typ keeps the enum's default
        ' value, and the search uses that.
        If importHelper.TypImp = eVfpFenrevelImport.UhradyKoVE Then
            typ = eTypNorritec.Pohľadávky
        ElseIf importHelper.TypImp = eVfpFenrevelImport.UhradyKoPE Then
            typ = eTypNorritec.Záväzky
        End If
        saldo = uow.FindObject(Of tSaldo)(CriteriaOperator.Parse($"{NameOf(tSaldo.CisloDokladu)} = ? And {NameOf(tSaldo.Typ)}=?", cisdok, typ))
        InfoText = String.Format("č.dokladu  {0} Záznam: {1}", dbf.cisdok1, dbf.firma)
        If saldo Is Nothing Then
            ZaheTlacit = True
            NenajdenyObjekt += 1
        Else
            If saldo.Predpis <> dbf.suma_dphs Then
                zapisLogovyRiadok("&C" & InfoText & $" Rozdiel v hlavicke dokladu VFP{dbf.suma_dphs} NET:{saldo.Predpis} ")
            End If
            If saldo.Uhrada <> dbf.kolko Then
                zapisLogovyRiadok("&C" & InfoText & $" Rozdiel v uhrade dokladu VFP{dbf.kolko} NET:{saldo.Uhrada} ")
            End If
        End If

        ImportPriebeh(importHelper.Priebeh & String.Format(" Nenájdený  {0}  {1}", NenajdenyObjekt, InfoText), String.Empty, String.Empty, -7, False, False)
        If ZaheTlacit Then
            zapisLogovyRiadok("&C Nenájdený doklad v net " & InfoText)
        End If

    End Sub

    ''' <summary>
    ''' Renumbering pass over payment rows. A row with no existing tSaldoPol is only logged, never
    ''' created. An existing one gets the DBF document number, with application logic switched off
    ''' on both the item and its header before the change.
    ''' </summary>
    Private Sub ImportUhradaZrovanie(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal importHelper As ImportVfp.DbfImportHelper)
        Dim dbf As Fenrevel_Uhra = DajVfpDbf(Of Fenrevel_Uhra)(row)
        Dim zaznam As String = dbf.zaznam
        Dim SaldoPol As tSaldoPol = Nothing
        Dim novy As Boolean = False
        SaldoPol = uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse("Zaznam=?", zaznam))
        If SaldoPol Is Nothing Then
            novy = True
        End If
        Dim Pretext As String = String.Empty
        If novy Then
            Pretext = " Nová úhrada "
        Else
            Pretext = " Oprava úhrady "
        End If
        InfoText = String.Format("{0} č. {1} Záznam: {2}", Pretext, dbf.cdok, zaznam)
        ImportPriebeh(importHelper.Priebeh & InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)

        If Not novy Then
            SaldoPol.AplikacnaLogikaVypnuta = True
            If SaldoPol.Saldo IsNot Nothing Then
                SaldoPol.Saldo.AplikacnaLogikaVypnuta = True
            End If
            SaldoPol.CisloDokladu = dbf.cdok
        End If
    End Sub
    ''' <summary>
    ''' Row handler that creates or updates a payment item (tSaldoPol) keyed by the DBF zaznam. It
    ''' attaches the item to the helper's document or balance header, fills its fields, recomputes
    ''' the header's paid total, and continues into the advance-invoice handling when the row points
    ''' to one.
    ''' </summary>
    Public Sub ImportUhrada(ByVal row As DataRow, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper)
        Dim dbf As Fenrevel_Uhra = DajVfpDbf(Of Fenrevel_Uhra)(row)
        Dim zaznam As String = dbf.zaznam
        Dim SaldoPol As tSaldoPol = Nothing
        Dim novy As Boolean = False
        SaldoPol = uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse("Zaznam=?", zaznam))
        Dim doklad As tDoklad = Nothing
        Dim Saldo As tSaldo = Nothing
        ' A new item gets its record owner through lOrginalOID right after creation. A found item
        ' is overwritten field by field below.
        If SaldoPol Is Nothing Then
            SaldoPol = New tSaldoPol(uow)
            lOrginalOID.PridelVlastnikaZaznamu(SaldoPol)
            novy = True
        End If
        doklad = Nothing
        Saldo = Nothing

        ' For VE and PE the document from DokladFS wins over SaldoFS. The row's zaznam1 is stored
        ' so that the payment on the advance invoice it came from can be found later.
        If ImportHelper.Tpoh = MovementType.VE Or ImportHelper.Tpoh = MovementType.PE Then
            If ImportHelper.DokladFS IsNot Nothing Then
                doklad = ImportHelper.DokladFS
            ElseIf ImportHelper.SaldoFS IsNot Nothing Then
                Saldo = ImportHelper.SaldoFS
            End If
            SaldoPol.VfpZaznam1 = dbf.zaznam1
        Else
            If ImportHelper.DokladOBJ IsNot Nothing Then
                doklad = ImportHelper.DokladOBJ
            ElseIf ImportHelper.SaldoFS IsNot Nothing Then
                Saldo = ImportHelper.SaldoFS
            End If
            ' Other movement types are the advance-invoice side. Any earlier invoice payments
            ' whose VfpZaznam1 points to this row's zaznam get linked back to this item here.
            ' ImportUhradaFA makes the same link from the invoice side, so the link forms
            ' whichever row is imported first.
            Dim strafaUhrada As XPCollection(Of tSaldoPol) = New XPCollection(Of tSaldoPol)(uow, CriteriaOperator.Parse($"{NameOf(tSaldoPol.VfpZaznam1)} = ?", dbf.zaznam))
            For Each Uhr As tSaldoPol In strafaUhrada
                Uhr.ZdrojovaUhradaPF = SaldoPol
                Uhr.zPredfaktury = True
            Next
        End If
        Dim Pretext As String = String.Empty
        If novy Then
            Pretext = " Nová úhrada"
        Else
            Pretext = " Oprava úhrady"
        End If
        InfoText = $"{Pretext} č.{dbf.cdok} Záznam: {dbf.zaznam}"
        ImportPriebeh(ImportHelper.Priebeh & InfoText, String.Empty, String.Empty, -7, False, False)
        zapisLogovyRiadok(InfoText)

        SaldoPol.Typ = eSaldoPolTyp.Úhrada
        SaldoPol.Zaznam = zaznam
        SaldoPol.Uhrada = dbf.uhciast
        SaldoPol.Datum = dbf.datum_u
        SaldoPol.CisloDokladu = dbf.cdok
        SaldoPol.Poznamka = dbf.poznam & dbf.poznam1

        ' The related objects are looked up by their DBF codes through DajObjekt, and the payment
        ' form is mapped from its text code by DajFormuUhrady.
        SaldoPol.DruhDokladu = DajObjekt(Of tDruhUctDokladu)("Druh", dbf.ddu, uow, False)
        SaldoPol.FormaUhrady = DajFormuUhrady(dbf.for_uh)
        SaldoPol.Ucet = DajObjekt(Of tUcetAnalytika)("Ucet", dbf.canuuh, uow, False)
        SaldoPol.HS = DajObjekt(Of CostCenter)("Cislo", dbf.hsuh, uow, False)
        If doklad IsNot Nothing Then
            SaldoPol.Saldo = doklad.Saldo
            If TypeOf doklad Is tDokladFS Then
                If doklad.Saldo IsNot Nothing Then
                    ' For an FS document, the header receives the document's Zaz_hpr, which links
                    ' the balance header to the source record key.
                    doklad.Saldo.Zaz_hpr = CType(doklad, tDokladFS).Zaz_hpr
                End If
            End If
            ' The document must be a tDokladFenrevelShop, or this cast throws.
            SaldoPol.Kurz = CType(doklad, tDokladFenrevelShop).Kurz
        ElseIf Saldo IsNot Nothing Then
            SaldoPol.Saldo = Saldo
        End If
        ' The comparison ignores case and surrounding spaces, so " eur" also leaves Mena as
        ' Nothing and marks a payment in the home currency. Any other code is looked up by
        ' KodMeny.
        If dbf.mena.ToUpper.Trim <> "EUR" Then
            SaldoPol.Mena = DajObjekt(Of tMena)("KodMeny", dbf.mena, uow, False)
        Else
            SaldoPol.Mena = Nothing
        End If

        SaldoPol.CmUhrada = dbf.sum_zah
        SaldoPol.Zakazka = DajObjekt(Of tPripad)("Cislo", dbf.czak, uow, False)
        ' ZauctUhr is True only for exactly "A". Any other value, including a lowercase "a", gives
        ' False.
        SaldoPol.ZauctUhr = dbf.zaucuhr = "A"
        If doklad IsNot Nothing Then
            SaldoPol.OidZdroj = doklad.Oid
        End If

        ' Without a header the payment is only logged. The Madat/Dal fill, the total recalculation
        ' and both advance-invoice steps are skipped.
        If SaldoPol.Saldo Is Nothing Then
            InfoText = $"&V Položka norritec: {SaldoPol.Typ.ToString} {SaldoPol.CisloDokladu} z {SaldoPol.Datum.ToShortDateString} ({SaldoPol.Zaznam}) nemá hlavičku norritec. (VFP:{dbf.cdok.ToString},{dbf.cisdok1.ToString})"
            zapisLogovyRiadok(InfoText)
        Else
            SaldoPol.NaplnMadatDal()
            SaldoPol.Saldo.SumujUhradene(True)
            ' When the row carries an advance-invoice number and the source is an OPF document,
            ' the item takes the number from cisdok1p and an advance-invoice document is found or
            ' created for it. A payment attached only to SaldoFS has no doklad, so neither branch
            ' runs.
            If dbf.cisdok4 <> 0 And TypeOf doklad Is tDokladOPF Then
                SaldoPol.CisloDokladu = dbf.cisdok1p
                ImportUhradaPDF(dbf, uow, ImportHelper, SaldoPol)
            End If
            If dbf.zaznam1.IsNotEmpty And TypeOf doklad Is tDokladFS Then
                ImportUhradaFA(dbf, uow, ImportHelper, SaldoPol)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Links an invoice payment to the advance payment it was drawn from, found by the row's
    ''' zaznam1. The advance flag, Oid and year are copied from that source. If the source is not
    ''' imported yet, the loop in ImportUhrada links it later.
    ''' </summary>
    Private Sub ImportUhradaFA(ByVal oasuhr As Fenrevel_Uhra, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper, ByVal saldopol As tSaldoPol)
        Dim odkial As tSaldoPol = uow.FindObject(Of tSaldoPol)(CriteriaOperator.Parse("Zaznam=?", oasuhr.zaznam1))
        If Not odkial Is Nothing Then
            saldopol.zPreddavku = odkial.Preddavok
            saldopol.zPredfaktury = True

            saldopol.PreddavokOid = odkial.PreddavokOid
            saldopol.PreddavokRok = odkial.PreddavokRok
            saldopol.ZdrojovaUhradaPF = odkial
        End If

    End Sub
    ''' <summary>
    ''' Finds or creates the advance-invoice document for a payment by CisloFa (cisdok4) and Zaz_hpr
    ''' (zaznam). A pdf_typ starting with "31" selects tDokladPDFV and any other value selects
    ''' tDokladPDFD. pdf_typ must hold at least two characters, or Substring throws.
    ''' </summary>
    Private Sub ImportUhradaPDF(ByVal oasuhr As Fenrevel_Uhra, ByVal uow As UnitOfWorkEcoSun, ByVal ImportHelper As ImportVfp.DbfImportHelper, ByVal saldopol As tSaldoPol)
        Dim doklad As tDokladPDF = Nothing

        If oasuhr.pdf_typ.Substring(0, 2) = "31" Then
            doklad = uow.FindObject(Of tDokladPDFV)(CriteriaOperator.Parse("CisloFa=? And Zaz_hpr=?", oasuhr.cisdok4, oasuhr.zaznam))

            If doklad Is Nothing Then
                doklad = New tDokladPDFV(uow)
                doklad.Zaz_hpr = oasuhr.zaznam
                doklad.CisloFa = oasuhr.cisdok4
            End If
        Else
            doklad = uow.FindObject(Of tDokladPDFD)(CriteriaOperator.Parse("CisloFa=? And Zaz_hpr=?", oasuhr.cisdok4, oasuhr.zaznam))
            If doklad Is Nothing Then
                doklad = New tDokladPDFD(uow)
                doklad.Zaz_hpr = oasuhr.zaznam
                doklad.CisloFa = oasuhr.cisdok4
            End If
        End If
        PriradUhraduKPreddavku(doklad, saldopol, ImportHelper.DokladOBJ)
    End Sub

    ''' <summary>
    ''' Binds the payment and the advance-invoice document in both directions. When the OPF source
    ''' is given, it also fills the document from that source: properties, type, numbering, account,
    ''' dates, rate, items and totals.
    ''' </summary>
    Private Sub PriradUhraduKPreddavku(ByVal lDokladPDF As tDokladPDF, ByVal ltSaldoPol As tSaldoPol, ByVal ltDokladOPF As tDokladOPF)
        ' Each call gives the document a new Oid, including a document that ImportUhradaPDF found,
        ' and the payment's PreddavokOid below follows that new value.
        lDokladPDF.Oid = Guid.NewGuid

        Dim uow As UnitOfWorkEcoSun = lDokladPDF.Session
        lDokladPDF.ZdrojovaUhrada = ltSaldoPol
        ltSaldoPol.Preddavok = True
        ltSaldoPol.PreddavokOid = lDokladPDF.Oid
        ltSaldoPol.PreddavokRok = uow.AplikaciaData.ROT.AppRok.Rok


        If ltDokladOPF IsNot Nothing Then
            lDokladPDF.OidZdroj = ltDokladOPF.Oid
            lDokladPDF.Tabulka = ltDokladOPF.GetType.ToString
            lDokladPDF.RokZdroja = uow.AplikaciaData.ROT.AppRok.Rok
            lDokladPDF.AplikacnaLogikaVypnuta = True
            ' Properties are copied from the OPF with application logic off. Account, balance
            ' header and Predpis are then cleared, so the new document does not share them with
            ' its source.
            lDokladPDF.ImportPropertyFrom(ltDokladOPF, False)
            lDokladPDF.Ucet = Nothing
            lDokladPDF.Saldo = Nothing
            lDokladPDF.Predpis = Nothing
            ' A negative SumaPrePreddavok marks the document as a credit note.
            If ltSaldoPol.SumaPrePreddavok < 0 Then lDokladPDF.Dobropis = True
            Dim KodytPDFF As Integer = lDokladPDF.DajKodPDFF(ltDokladOPF.Typ.TypPohybu.Kod)
            lDokladPDF.DatumV = Now
            lDokladPDF.DL = True
            lDokladPDF.FA = True
            ' The movement type is crossed: a PDFV document gets Tpoh PDFD with a fallback code of
            ' 350, and a PDFD document gets PDFV with a fallback of 300. The fallback applies when
            ' DajKodPDFF returns 0, and the type is then found by movement type and code.
            If TypeOf lDokladPDF Is tDokladPDFV Then
                lDokladPDF.Tpoh = MovementType.PDFD
                If KodytPDFF = 0 Then
                    KodytPDFF = 350
                End If
                lDokladPDF.Typ = uow.FindObject(GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", lDokladPDF.Tpoh, KodytPDFF))
            ElseIf TypeOf lDokladPDF Is tDokladPDFD Then
                lDokladPDF.Tpoh = MovementType.PDFV
                If KodytPDFF = 0 Then
                    KodytPDFF = 300
                End If
                lDokladPDF.Typ = uow.FindObject(GetType(tDokladTyp), CriteriaOperator.Parse("TypPohybu.Tpoh =? and TypPohybu.Kod =?", lDokladPDF.Tpoh, KodytPDFF))
            End If
            ' A number is assigned only when CisloFa is still 0. The account is then taken from
            ' the type just looked up, so this order must stay.
            If lDokladPDF.CisloFa = 0 Then lDokladPDF.SetCislo(lDokladPDF.Typ, eNastav.CisloFA)
            lDokladPDF.Ucet = lDokladPDF.Typ.Ucet
            lDokladPDF.Datum = ltSaldoPol.Datum
            lDokladPDF.DatumDanPln = ltSaldoPol.Datum

            lDokladPDF.Kurz = ltSaldoPol.Kurz
            ' A non-zero rate from the payment turns off entry in the foreign currency.
            If ltSaldoPol.Kurz <> 0 Then
                lDokladPDF.ZadavatVCudzejMene = False
            End If
            lDokladPDF.NaplnPolozkyzPF(ltDokladOPF, lDokladPDF, ltSaldoPol)
            lDokladPDF.Sumcen(False)
            ' Predpis was cleared above, so it is non-null here only if the item fill or Sumcen
            ' created one. That record is then pointed back at this document.
            If lDokladPDF.Predpis IsNot Nothing Then
                lDokladPDF.Predpis.OidZdroj = lDokladPDF.Oid
            End If
        End If

    End Sub

    ''' <summary>
    ''' Maps the DBF payment-form code to the enum by exact, case-sensitive match, so "pp" or "PP "
    ''' gives Nedefinovane. "IP" maps to ImportSaldo, and any unknown code or Nothing falls to
    ''' Nedefinovane.
    ''' </summary>
    Private Function DajFormuUhrady(ByVal for_uh As String) As eFormaUhrady
        Select Case for_uh
            Case "PP"
                Return eFormaUhrady.PP
            Case "HOT"
                Return eFormaUhrady.HOT
            Case "ZAP"
                Return eFormaUhrady.ZAP
            Case "ID"
                Return eFormaUhrady.ID
            Case "KR"
                Return eFormaUhrady.KR
            Case "IP"
                Return eFormaUhrady.ImportSaldo
            Case "DOB"
                Return eFormaUhrady.DOB
            Case Else
                Return eFormaUhrady.Nedefinovane
        End Select

    End Function
End Class
