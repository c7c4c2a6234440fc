' Imports Helios orders into the ecosun data as order documents with lines, creating missing
' units, catalog entries and warehouse cards along the way. ImportujObjednavky drives the run
' inside one unit of work: for each order it skips numbers already stored, finds the supplier
' organization, builds a header, resolves each item to a card and adds a line, then commits. Every
' message goes through LogZapisInfo to a file log, optionally to the returned text and to the
' FuncNaplnInfoSpravu callback. The first failure stops the run, but orders committed before it
' stay saved.
Imports System.Text
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Public Class HeliosPrepojenie

    ''' <summary>
    ''' Application data shared by every unit of work opened here and by the file logger.
    ''' </summary>
    Private ReadOnly _ade As AplikaciaDataEcosun
    Private Const LoggerFileName As String = "HeliosPrepojenie"
    ''' <summary>
    ''' Optional callback that receives every message passed to LogZapisInfo, after it is written to
    ''' the file log.
    ''' </summary>
    Public FuncNaplnInfoSpravu As Action(Of String) = Nothing

    Public Sub New(ADE As AplikaciaDataEcosun)
        _ade = ADE
    End Sub

    ''' <summary>
    ''' Funkcia pre naimportovanie objednavok zo systemu Helios
    ''' </summary>
    ''' <param name="icoDodavatela">String</param>
    ''' <param name="typDokladu">tDokladTyp</param>
    ''' <param name="objed">List(Of HeliosOrderResponse)</param>
    ''' <param name="logInfo">Boolean</param>
    ''' <returns>(Success As Boolean, Logger As String)</returns>
    Public Function ImportujObjednavky(icoDodavatela As String, typDokladu As tDokladTyp, objed As List(Of HeliosOrderResponse), Optional logInfo As Boolean = False) As (Success As Boolean, Logger As String)
        ExtensionGuardClauses.ThrowIfNullOrEmpty(icoDodavatela, NameOf(icoDodavatela))
        ExtensionGuardClauses.ThrowIfNull(typDokladu, NameOf(typDokladu))
        ExtensionGuardClauses.ThrowIfNullOrEmpty(objed, NameOf(objed))

        Dim strBuilder As New StringBuilder

        LogZapisInfo("Spustenie importu objednávok")

        Using uow As New UnitOfWorkEcoSun(_ade)

            ' The document type is fetched again by Oid inside this unit of work, so the headers
            ' reference an object owned by the same session that commits them.
            Dim jpTypDokladu As tDokladTyp = uow.FindObject(Of tDokladTyp)(CriteriaOperator.Parse($"{NameOf(XPObjectBase.Oid)} = ?", typDokladu.Oid))

            For Each calOrder In objed
                Try
                    ' The check runs against the same unit of work, so an order number committed
                    ' earlier in this batch is also reported as a duplicate and skipped.
                    If JeObjednavkaNaimportovana(calOrder.OrderNumber, uow) Then
                        LogZapisInfo($"Duplicitna objednavka č.:{calOrder.OrderNumber}", strBuilder)
                        Continue For
                    End If

                    'nacitaj organizáciu
                    Dim vOrg As tOrganizacia = NacitajOrganizaciu(icoDodavatela, uow)
                    ' A missing organization ends the whole import with False; orders already
                    ' committed in earlier iterations are not rolled back.
                    If vOrg Is Nothing Then
                        LogZapisInfo($"Nepodarilo sa najst organizaciu ICO:{icoDodavatela}", strBuilder)
                        Return (False, strBuilder.ToString)
                    End If

                    'založ doklad sklady
                    Dim hlavicka As tDokladOVPFD = ZalozHlavicku(jpTypDokladu, vOrg, calOrder, uow)

                    'naplnMaterialy
                    For Each itemPolozky In calOrder.Items
                        'založ karty
                        Dim jpMJ As tMJ = NacitajMernuJednotku(itemPolozky.Unit, uow)
                        Dim jpKatalog As tKatalog = NacitajKatalog(itemPolozky.Code, itemPolozky.Title, jpMJ, uow)
                        Dim sklady As List(Of tSklad) = ZoznamSkladov(uow)

                        ' Every warehouse gets a card for the item code, created when missing, so
                        ' the product exists in all warehouses, not only in the one the line uses.
                        For Each sklad In sklady
                            NacitajKartu(itemPolozky.Code, jpKatalog, sklad, uow)
                        Next

                        ' The line uses the card of the first warehouse in the list, which
                        ' NacitajKartu finds among the uncommitted objects created just above.
                        ' With no warehouses, First throws and the catch ends the import.
                        Dim itemKarta As tKarta = NacitajKartu(itemPolozky.Code, jpKatalog, sklady.First, uow)

                        Dim itemPolozka As tPolOPF = ZalozPolozku(hlavicka, itemPolozky, itemKarta, uow)
                        If itemPolozka IsNot Nothing Then
                            hlavicka.Polozky.Add(itemPolozka)
                        End If
                    Next
                    hlavicka.Prepocet()

                    uow.CommitChanges()

                    ' After the first commit, the order number and external number are written
                    ' again while AplikacnaLogikaVypnuta is set; the flag is reset before the
                    ' second commit saves them.
                    hlavicka.AplikacnaLogikaVypnuta = True
                    hlavicka.VS_OBJ = calOrder.OrderNumber
                    hlavicka.CisloExternejOBJ = calOrder.ExtID
                    hlavicka.AplikacnaLogikaVypnuta = False

                    uow.CommitChanges()

                    LogZapisInfo($"Spracoval som objednavku c:{calOrder.OrderNumber}", strBuilder)

                Catch ex As Exception
                    ' The full exception text goes only to the file log. The returned text gets
                    ' just the order number, and the function returns False, leaving earlier
                    ' committed orders in place.
                    LogZapisInfo($"Nastala chyba pri spracovania objednavky c:{calOrder.OrderNumber} chyba: {ex.ToString()}")
                    'pridaj do loggera chybu
                    strBuilder.AppendLine($"Nastala chyba pri spracovania objednavky c:{calOrder.OrderNumber}")
                    Return (False, strBuilder.ToString)
                End Try
            Next

        End Using

        LogZapisInfo("Koniec importu objednávok")

        ' True is returned only when every order was processed or skipped as a duplicate. The text
        ' holds the per-order lines but not the start and end messages.
        Return (True, strBuilder.ToString)
    End Function

    ''' <summary>
    ''' Založenie položky dokladu Ovp
    ''' </summary>
    ''' <param name="OasisHlavicka"></param>
    ''' <param name="jjKarta"></param>
    ''' <param name="uow"></param>
    ''' <returns></returns>
    Private Shared Function ZalozPolozku(OasisHlavicka As tDokladOVPFD, item As HeliosOrderItemResponse, jjKarta As tKarta, uow As UnitOfWorkEcoSun) As tPolOPF
        ' The quantity is copied to both Prijem and Prijem_mj. The unit and VAT rate come from the
        ' card and its catalog, not from the Helios item.
        Dim polozka As New tPolOPF(uow)
        polozka.SetDokladFenrevel(OasisHlavicka)
        polozka.SkladKarta = jjKarta
        polozka.MJ = jjKarta.Katalog.MJ
        polozka.DphSadzba = jjKarta.DphSadzba
        polozka.Prijem = item.Quantity
        polozka.Prijem_mj = polozka.Prijem
        polozka.Nazov = item.Title

        Return polozka
    End Function

    ''' <summary>
    ''' Založenie hlavicky OVPFD
    ''' </summary>
    ''' <param name="jjDokladtyp"></param>
    ''' <param name="organizacia"></param>
    ''' <param name="doklad"></param>
    ''' <param name="uow"></param>
    ''' <returns></returns>
    Private Function ZalozHlavicku(jjDokladtyp As tDokladTyp, organizacia As tOrganizacia, doklad As HeliosOrderResponse, uow As UnitOfWorkEcoSun) As tDokladOVPFD
        ' All header dates come from the current clock, not from the order's docdate. Datum,
        ' DatumDanPln and DatumSplatnosti get today's date without time, and DatumV gets the full
        ' timestamp.
        Dim hlavicka As New tDokladOVPFD(uow)

        hlavicka.VS_OBJ = doklad.OrderNumber
        hlavicka.OBJ = True
        hlavicka.Zdroj = eZdrojOBJD.HeliosApi
        hlavicka.OznacX = "M"
        hlavicka.Typ = jjDokladtyp
        hlavicka.CisloExternejOBJ = doklad.ExtID
        hlavicka.Datum = Date.Now.Date
        hlavicka.DatumDanPln = Date.Now.Date
        hlavicka.DatumV = Date.Now
        hlavicka.DatumSplatnosti = Date.Now.Date
        hlavicka.Organizacia = organizacia

        Return hlavicka
    End Function

    ''' <summary>
    ''' Kontrola, či už nie je doklad naimportovaný
    ''' </summary>
    ''' <param name="orderNumber">String</param>
    ''' <param name="uow">UnitOfwork</param>
    ''' <returns>Boolean - ak už je naimportovaný, tak return True</returns>
    Private Function JeObjednavkaNaimportovana(orderNumber As String, uow As UnitOfWorkEcoSun) As Boolean
        ExtensionGuardClauses.ThrowIfNullOrEmpty(orderNumber, NameOf(orderNumber))
        ExtensionGuardClauses.ThrowIfNull(uow, NameOf(uow))

        ' Duplicates are detected only by VS_OBJ equal to the Helios order number, regardless of
        ' document type or organization. An empty order number throws above, which the caller
        ' turns into a failed import.
        Dim skObj As tDokladOVPFD = uow.FindObject(Of tDokladOVPFD)(CriteriaOperator.Parse($"{NameOf(tDokladOVPFD.VS_OBJ)} = ? ", orderNumber))
        If skObj Is Nothing Then Return False

        Return True
    End Function

    ''' <summary>
    ''' Načíta zoznam skladov
    ''' </summary>
    ''' <param name="uow">UnitOfWork</param>
    Private Function ZoznamSkladov(uow As UnitOfWorkEcoSun) As List(Of tSklad)
        ' Loads every warehouse with no sort order, so which one comes first depends on the query
        ' result.
        Dim sklady As List(Of tSklad) = New XPQuery(Of tSklad)(uow).ToList

        Return sklady
    End Function

    ''' <summary>
    ''' Načíta a ak neexistuje, tak založí kartu do DB
    ''' </summary>
    ''' <param name="code">String - iCislo</param>
    ''' <param name="sklad">tSklad</param>
    ''' <param name="katalog">tKatalog</param>
    ''' <param name="uow">UnitOfWork</param>
    ''' <returns>tKarta</returns>
    Private Function NacitajKartu(code As String, katalog As tKatalog, sklad As tSklad, uow As UnitOfWorkEcoSun) As tKarta
        ExtensionGuardClauses.ThrowIfNullOrEmpty(code, NameOf(code))
        ExtensionGuardClauses.ThrowIfNull(katalog, NameOf(katalog))

        Dim sCislo As String = If(code = "", ".", code)

        Dim filter As CriteriaOperator = CriteriaOperator.Parse($"({NameOf(tKarta.Katalog)}.{NameOf(tKatalog.Cislo)} = ?) And ({NameOf(tKarta.Sklad)}.{NameOf(tSklad.Cislo)} = ?)", sCislo, sklad.Cislo)

        'over existenciu karty
        Dim karta As tKarta = uow.FindObject(Of tKarta)(PersistentCriteriaEvaluationBehavior.InTransaction, filter)

        If karta IsNot Nothing Then
            Return karta
        Else
            ' New cards are warehouse cards of type Tovar, linked to the given catalog entry and
            ' warehouse. They are saved only when the caller commits.
            karta = New tKartaSkladova(uow)

            karta.Typ = eTypKarty.Tovar
            karta.Katalog = katalog
            karta.Sklad = sklad

        End If

        Return karta
    End Function

    ''' <summary>
    ''' Načíta a ak neexistuje, tak založí katalóg do DB
    ''' </summary>
    ''' <param name="iCislo">String</param>
    ''' <param name="nazov">String</param>
    ''' <param name="mernaJednotka">tMJ</param>
    ''' <param name="uow">UnitOfWork</param>
    ''' <returns>tKatalog</returns>
    Private Shared Function NacitajKatalog(iCislo As String, nazov As String, mernaJednotka As tMJ, uow As UnitOfWorkEcoSun) As tKatalog
        Dim katalog As tKatalog = uow.FindObject(Of tKatalog)(CriteriaOperator.Parse($"{NameOf(tKatalog.Cislo)} = ? ", iCislo))
        If katalog IsNot Nothing Then Return katalog

        katalog = New tKatalog(uow)
        katalog.Cislo = iCislo
        katalog.Nazov = nazov
        katalog.KatalogoveCislo = iCislo

        ' The VAT rate of a new entry is the tDphSadzba whose Percento equals the base rate from
        ' application data. If none matches, DphSadzba stays Nothing.
        katalog.DphSadzba = uow.FindObject(Of tDphSadzba)(CriteriaOperator.Parse($"{NameOf(tDphSadzba.Percento)} = ?", uow.AplikaciaDataEcoSun.ZakladnaSadzbaDPH))

        katalog.MJ = mernaJednotka

        Return katalog
    End Function

    ''' <summary>
    ''' Načíta a ak neexistuje, tak založí mernú jednotku
    ''' </summary>
    ''' <param name="strMJ"></param>
    ''' <param name="uow"></param>
    ''' <returns></returns>
    Private Shared Function NacitajMernuJednotku(strMJ As String, uow As UnitOfWorkEcoSun) As tMJ
        Dim jcInfo = uow.GetClassInfo(GetType(tMJ))
        ' The allowed length comes from the mapped size of the Kod column, and a longer unit is
        ' cut to its first 8 characters. For example, a size of 8 and "KILOGRAMS" gives
        ' "KILOGRAM".
        Dim iVelkPolaMJ As Integer = jcInfo.GetMember(NameOf(tMJ.Kod)).MappingFieldSize

        If strMJ.Length > iVelkPolaMJ Then
            strMJ = strMJ.Substring(0, 8)
        End If

        Dim mernaJednotka As tMJ = uow.FindObject(Of tMJ)(CriteriaOperator.Parse($"{NameOf(tMJ.Kod)} = ?", strMJ))
        If mernaJednotka IsNot Nothing Then Return mernaJednotka

        mernaJednotka = New tMJ(uow) With {.Kod = strMJ}
        Return mernaJednotka
    End Function

    Private Sub LogZapisInfo(text As String, Optional strBuilder As StringBuilder = Nothing)
        If strBuilder IsNot Nothing Then strBuilder.AppendLine(text)
        ' A logger is opened and disposed for each message, so every line is written to the
        ' HeliosPrepojenie txt log separately.
        Using fileLogger As IFileLogger = Logger.GetLogger(_ade, LoggerFileName, False, True, True, "txt", "")
            fileLogger.ReportInfo(text)
        End Using

        ' tu pripad, kedy je načítanie typu DOC sprevádzané aj výpisom do formulára
        If FuncNaplnInfoSpravu IsNot Nothing Then FuncNaplnInfoSpravu(text)
    End Sub

    ''' <summary>
    ''' Načíta organizáciu podľa IČO
    ''' </summary>
    ''' <param name="icoOrganizacie"></param>
    ''' <param name="uow"></param>
    ''' <returns></returns>
    Private Function NacitajOrganizaciu(icoOrganizacie As String, uow As UnitOfWorkEcoSun) As tOrganizacia
        Dim OrganizaciaICO = icoOrganizacie
        ' Returns the first organization whose ICO matches exactly, or Nothing when none does.
        Dim vOrganizacia = uow.Query(Of tOrganizacia)().FirstOrDefault(Function(o) o.ICO = OrganizaciaICO)
        Return vOrganizacia
    End Function

End Class
