' Builds a Shoptet XML product feed from warehouse cards and moves files to and from the shop.
' PripravDataPreXMLSpecial gathers web-enabled cards from the configured export warehouses into
' one entry per catalog item, with summed stock, prices and in-stock variants.
' PoskladajXmlSuborSpecial turns that dictionary into SHOP/SHOPITEM XML in the shared Vystup
' buffer, writes it to a file and empties the buffer. PosliSuborNaFTP, or its shared twin, uploads
' such a file over FTP and can delete it afterwards, and StiahniSuborZWebu saves a downloaded
' order XML locally. Small helpers indent tags, wrap CDATA, format decimals and cache the exchange
' rate and global settings.
Imports System.Net.Http
Imports System.Xml.Serialization
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Data.zenbeto

Partial Public Class WebObchodShoptet
    Inherits WebObchodBase

    ''' <summary>
    ''' Per-catalog accumulator: stock is summed across warehouses, prices come from the first card
    ''' seen, and variants with stock are collected.
    ''' </summary>
    Private Class tStavCena
        Public Stav As Decimal
        Private _predajnaCena As Decimal
        Private _standardnaCena As Decimal
        Private _nakupCena As Decimal
        ''' <summary>
        ''' The getters round to two places with Math.Round's default banker's rounding, so a stored
        ''' 12.345 reads as 12.34 and 12.355 as 12.36. The setters keep the full value.
        ''' </summary>
        Public Property PredajnaCena() As Decimal
            Get
                Return Math.Round(_predajnaCena, 2)
            End Get
            Set(ByVal value As Decimal)
                _predajnaCena = value
            End Set
        End Property

        Public Property StandardnaCena() As Decimal
            Get
                Return Math.Round(_standardnaCena, 2)
            End Get
            Set(ByVal value As Decimal)
                _standardnaCena = value
            End Set
        End Property
        Public Property NakupCena() As Decimal
            Get
                Return Math.Round(_nakupCena, 2)
            End Get
            Set(ByVal value As Decimal)
                _nakupCena = value
            End Set
        End Property

        ''' <summary>
        ''' Stays Nothing until the first variant card with positive stock is added for this
        ''' catalog.
        ''' </summary>
        Public Varianty As List(Of tVariant)

    End Class

#Region "Genersovanie objednavky Special XML"
    ''' <summary>
    ''' Returns an empty dictionary when no export warehouses are configured. Keys are catalog
    ''' objects, so cards of the same item in different warehouses merge into one entry.
    ''' </summary>
    Private Function PripravDataPreXMLSpecial() As Dictionary(Of tKatalog, tStavCena)
        Dim cenyNaKarte As New CenyNaKarte(False)

        Dim cena As Decimal
        Dim cenaNah1 As Decimal
        Dim cenaNah2 As Decimal
        Dim zoznamSkladov As New XPCollectionSun(Of tSklad)(Uow)
        Dim lSkladyExp As List(Of tSklad)
        Dim zoznam As New Dictionary(Of tKatalog, tStavCena)
        Dim zoznamKariet As List(Of tKarta)
        If Not WebZaznam.KartyExpSklady.IsEmpty() Then
            ' Warehouses are matched when the text form of their Oid is contained in
            ' KartyExpSklady.
            lSkladyExp = zoznamSkladov.Where(Function(skl) WebZaznam.KartyExpSklady.Contains(skl.Oid.ToString())).Select(Function(skl) skl).ToList()

            ' The price calculator is configured for today, the export price level and bottom-up
            ' VAT, then set as the unit of work's helper object before any card price is read.
            cenyNaKarte.ZaDatum = Now.Date
            cenyNaKarte.CenovaHladina = WebZaznam.KartyExpCena
            cenyNaKarte.CenaVypocet = eDphVypocet.Zdola
            Uow.PomocnyObjekt = cenyNaKarte
            For Each lSklad As tSklad In lSkladyExp
                ' Cards of this warehouse whose catalog is flagged for the web and whose
                ' WebObchody text contains this shop's Oid.
                zoznamKariet = New XPQuery(Of tKarta)(Uow).Where(Function(kar) kar.Sklad.Oid = lSklad.Oid And kar.Katalog.WebObchod And kar.Katalog.WebObchody.Contains(WebZaznam.Oid.ToString())).Select(Function(kar) kar).ToList
                ' The warehouse flag and PripravPoliaPreCenuKarty are refreshed per warehouse,
                ' before its cards are priced.
                cenyNaKarte.SkladNeviazany = lSklad.Neviazany
                cenyNaKarte.PripravPoliaPreCenuKarty(Uow)
                For Each karta As tKarta In zoznamKariet
                    cena = 0
                    cenaNah1 = 0
                    cenaNah2 = 0
                    ' Only the first card of a catalog sets the prices. Cards from later
                    ' warehouses just add stock, so 3 pieces in A and 2 in B give Stav 5 with A's
                    ' prices.
                    If Not zoznam.ContainsKey(karta.Katalog) Then
                        ' novy typ, aj neexistuje rovnaky typ karty pod inym skladom
                        cena = karta.NajlepsiaCena
                        cenaNah1 = karta.PlatnaCenaSDPH

                        ' Cards in an unbound warehouse take the card's own purchase price; other
                        ' cards take the catalog's purchase price.
                        If lSklad.Neviazany Then
                            cenaNah2 = karta.CenaNakupBezDph
                        Else
                            cenaNah2 = karta.Katalog.CenaNakupBezDph
                        End If
                        zoznam.Add(karta.Katalog, New tStavCena With {.Stav = karta.Stav, .PredajnaCena = cena, .StandardnaCena = cenaNah1, .NakupCena = cenaNah2})

                    Else 'Ak uz v zozname existuje doklad tovaru navysime jeho mnozstvo.
                        zoznam(karta.Katalog).Stav += karta.Stav
                    End If

                    If karta.Varianty.Count > 0 Then

                        ' Only variants with positive stock are taken. Each warehouse appends its
                        ' own entries, so one variant can appear once per warehouse.
                        For Each KartaVariant As tKarta In karta.Varianty.Cast(Of Object).Where(Function(kVar) kVar.Stav > 0)
                            If zoznam.Item(karta.Katalog).Varianty Is Nothing Then
                                zoznam(karta.Katalog).Varianty = New List(Of tVariant)
                            End If

                            zoznam(karta.Katalog).Varianty.Add(New tVariant With {.stav = KartaVariant.Stav, .variantKod = KartaVariant.Katalog.VariantKod, .cisloVariantKod = KartaVariant.Katalog.CisloVariantKod})

                        Next

                    End If
                Next
                zoznamKariet.Clear()
            Next
        End If
        zoznamKariet = Nothing
        cenyNaKarte = Nothing
        Return zoznam
    End Function


    ''' <summary>
    ''' Appends to Vystup, so the buffer must be empty on entry. Only items whose variant type is
    ''' Ziadny or Sumarny become SHOPITEM elements; pocet counts them for the log.
    ''' </summary>
    Private Sub PoskladajXmlSuborSpecial(ByVal SuborVystup As String, zoznam As Dictionary(Of tKatalog, tStavCena))
        Vystup &= $"<?xml version=""1.0"" encoding=""Windows-1250""?>{vbCrLf}"
        Vystup &= $"<SHOP>{vbCrLf}"
        Dim pocet As Integer

        For Each kar As KeyValuePair(Of tKatalog, tStavCena) In zoznam

            If kar.Key.VariantTyp = tKatalog.eVariantTyp.Ziadny OrElse
                kar.Key.VariantTyp = tKatalog.eVariantTyp.Sumarny Then
                pocet += 1
                PridajVystupRiadokOpen("SHOPITEM", 1)
                PridajVystupRiadok("NAME", CDATA(kar.Key.Nazov), 2)
                ' In MelroNix mode no category is written, and otherwise only when the item has a
                ' group with a non-empty name.
                If Not (ADE.SpolocneAppData.MelroNix) Then
                    If kar.Key.KartaSkupina?.Nazov.IsNotEmpty Then
                        PridajVystupRiadokOpen("CATEGORIES", 2)
                        PridajVystupRiadok("CATEGORY", kar.Key.KartaSkupina.Nazov, 3)
                        PridajVystupRiadokClose("CATEGORIES", 2)
                    End If
                End If


                ' The branch is chosen by the catalog's own Varianty collection, but the variant
                ' rows below come from the variants gathered in kar.Value.
                If kar.Key.Varianty IsNot Nothing AndAlso kar.Key.Varianty.Count > 0 Then
                    PridajVystupRiadokOpen("VARIANTS", 2)
                    ' In MelroNix mode there is no row for the parent item, only the variant
                    ' rows.
                    If Not (ADE.SpolocneAppData.MelroNix) Then ' ak export je pre normu
                        ' The parent's own row uses the catalog's Stav, not the stock summed
                        ' across warehouses.
                        PridajVystupRiadokOpen("VARIANT", 3)
                        PridajVystupRiadok("CODE", kar.Key.Cislo, 4)
                        ' The decimal is turned into text with the current culture, and commas
                        ' become dots, so 12,5 is written as 12.5.
                        PridajVystupRiadok("PRICE_VAT", CType(kar.Value.StandardnaCena, String).Replace(",", "."), 4)
                        PridajVystupRiadok("PURCHASE_PRICE", CType(kar.Value.NakupCena, String).Replace(",", "."), 4)
                        PridajVystupRiadok("CURRENCY", If(ADE.Nastavenia.Global.DomacaMena?.KodMeny, String.Empty), 4)
                        PridajVystupRiadokOpen("STOCK", 4)
                        PridajVystupRiadok("AMOUNT", kar.Key.Stav.ToStringInvariant(-1, -1), 5)
                        PridajVystupRiadokClose("STOCK", 4)
                        PridajVystupRiadokOpen("PARAMETERS", 4)
                        PridajVystupRiadokOpen("PARAMETER", 5)

                        PridajVystupRiadok("NAME", "Názov", 6)
                        PridajVystupRiadok("VALUE", CDATA(kar.Key.Nazov), 6)

                        PridajVystupRiadokClose("PARAMETER", 5)
                        PridajVystupRiadokClose("PARAMETERS", 4)
                        PridajVystupRiadokClose("VARIANT", 3)
                    End If

                    ' Every variant row repeats the parent's prices. Only the code, the stock and
                    ' the parameter value differ.
                    For Each [variant] As tVariant In kar.Value.Varianty
                        PridajVystupRiadokOpen("VARIANT", 3)
                        PridajVystupRiadok("CODE", [variant].cisloVariantKod, 4)
                        PridajVystupRiadok("PRICE_VAT", CType(kar.Value.StandardnaCena, String).Replace(",", "."), 4)
                        PridajVystupRiadok("PURCHASE_PRICE", CType(kar.Value.NakupCena, String).Replace(",", "."), 4)
                        PridajVystupRiadok("CURRENCY", If(ADE.Nastavenia.Global.DomacaMena?.KodMeny, String.Empty), 4)
                        PridajVystupRiadokOpen("STOCK", 4)
                        PridajVystupRiadok("AMOUNT", [variant].stav.ToStringInvariant(-1, -1), 5)
                        PridajVystupRiadokClose("STOCK", 4)
                        PridajVystupRiadokOpen("PARAMETERS", 4)

                        PridajVystupRiadokOpen("PARAMETER", 5)
                        ' The parameter name shown for variants depends on the mode: size in
                        ' MelroNix mode, name otherwise.
                        If ADE.SpolocneAppData.MelroNix Then
                            PridajVystupRiadok("NAME", "Veľkosť", 6)
                        Else
                            PridajVystupRiadok("NAME", "Názov", 6)
                        End If

                        PridajVystupRiadok("VALUE", [variant].variantKod, 6)

                        PridajVystupRiadokClose("PARAMETER", 5)

                        PridajVystupRiadokClose("PARAMETERS", 4)

                        PridajVystupRiadokClose("VARIANT", 3)
                    Next

                    PridajVystupRiadokClose("VARIANTS", 2)

                Else
                    ' An item without variants gets its fields directly under SHOPITEM, with the
                    ' stock summed from all warehouses.
                    PridajVystupRiadok("CODE", kar.Key.Cislo, 2)
                    PridajVystupRiadok("PRICE_VAT", CType(kar.Value.StandardnaCena, String).Replace(",", "."), 2)
                    PridajVystupRiadok("PURCHASE_PRICE", CType(kar.Value.NakupCena, String).Replace(",", "."), 2)
                    PridajVystupRiadok("CURRENCY", If(ADE.Nastavenia.Global.DomacaMena?.KodMeny, String.Empty), 2)
                    PridajVystupRiadokOpen("STOCK", 2)
                    PridajVystupRiadok("AMOUNT", kar.Value.Stav.ToStringInvariant(-1, -1), 3)
                    PridajVystupRiadokClose("STOCK", 2)
                End If


                PridajVystupRiadokClose("SHOPITEM", 1)
            End If
        Next

        Vystup &= $"</SHOP>{vbCrLf}"

        ' The result of the write only decides the log message. Vystup is cleared in both cases,
        ' ready for the next build.
        If Subory.StrToFile(Vystup, SuborVystup, False, "") Then
            LogZapis($"Súbor: ""{SuborVystup}"", počet položiek: {pocet}.")
        Else
            LogZapis($"Súbor: ""{SuborVystup}"" - chyba zápisu!")
        End If
        Vystup = String.Empty
    End Sub
#End Region

    ''' <summary>
    ''' Never sets vrat to True, so the caller must start it as True. If no FTP connection is set or
    ''' the file is missing, nothing changes.
    ''' </summary>
    Private Sub PosliSuborNaFTP(ByRef vrat As Boolean,
                      ByRef pChyba As String, ByVal SuborVystup As String,
                      ByVal poUspesnomOdoslaniOdstranLokalnySubor As Boolean)

        Dim lokalnySuborInfo As IO.FileInfo = New IO.FileInfo(SuborVystup)

        If WebZaznam.PripojenieFTP IsNot Nothing AndAlso lokalnySuborInfo.Exists Then
            Dim login As PrenosFTP
            Dim chyba As String = String.Empty


            login = New PrenosFTP(WebZaznam.PripojenieFTP)
            login.UploadFile(lokalnySuborInfo, chyba)

            ' Upload failure is detected only by UploadFile returning non-empty error text. The
            ' local file is then kept.
            If chyba.IsNotEmpty Then
                pChyba = chyba
                LogZapis($" ""{Now}"". Chyba pri odosielaní XML na FTP pre Shoptet: ""{chyba}"".")
                vrat = False
            Else
                If poUspesnomOdoslaniOdstranLokalnySubor Then
                    ' A failed delete after a successful upload still reports failure, appending
                    ' its message to pChyba.
                    Try
                        lokalnySuborInfo.Delete()
                    Catch ex As Exception
                        Dim _preKonkatenaciu As String = $" Nepodarilo sa odstrániť XML: {ex.Message}"
                        pChyba &= _preKonkatenaciu
                        LogZapis($" ""{Now}"". {_preKonkatenaciu}.")
                        vrat = False
                    End Try
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same steps as PosliSuborNaFTP without logging, taking the shop record as a parameter so no
    ''' instance is needed.
    ''' </summary>
    Private Shared Sub PosliSuborNaFtpShared(WebZaznam As tWebObchod,
                       ByRef vrat As Boolean,
                       ByRef pChyba As String, ByVal SuborVystup As String,
                       ByVal poUspesnomOdoslaniOdstranLokalnySubor As Boolean)

        Dim lokalnySuborInfo As IO.FileInfo = New IO.FileInfo(SuborVystup)

        If WebZaznam.PripojenieFTP IsNot Nothing AndAlso lokalnySuborInfo.Exists Then
            Dim login As PrenosFTP
            Dim chyba As String = String.Empty


            login = New PrenosFTP(WebZaznam.PripojenieFTP)
            login.UploadFile(lokalnySuborInfo, chyba)

            If chyba.IsNotEmpty Then
                pChyba = chyba
                vrat = False
            Else
                If poUspesnomOdoslaniOdstranLokalnySubor Then
                    Try
                        lokalnySuborInfo.Delete()
                    Catch ex As Exception
                        Dim _preKonkatenaciu As String = $" Nepodarilo sa odstrániť XML: {ex.Message}"
                        pChyba &= _preKonkatenaciu
                        vrat = False
                    End Try
                End If
            End If
        End If
    End Sub

    Private Function StiahniSuborZWebu(pChyba As String, localCesta As String, adresaWeb As String) As IO.FileInfo
        Dim stiahnutySubor As IO.FileInfo = Nothing
        ' The time uses dots between hours, minutes and seconds because colons are not allowed in
        ' Windows file names.
        Dim casText As String = Now.ToString("yyyy-MM-dd HH.mm.ss")
        Dim cestaSuboru As String = IO.Path.Combine(localCesta, $"Objednavky {casText}.xml")
        Using klient As New HttpClient()
            Try
                ' .Result blocks until the download ends, and a failure arrives wrapped in an
                ' AggregateException, so the inner message is appended.
                Dim obsah As String = klient.GetStringAsync(adresaWeb).Result
                IO.File.WriteAllText(cestaSuboru, obsah)
                stiahnutySubor = New IO.FileInfo(cestaSuboru)
            Catch ex As Exception
                pChyba = ex.Message
                If ex.InnerException IsNot Nothing Then pChyba &= ex.InnerException.Message
            End Try
        End Using
        ' Returns Nothing when the download or the write fails.
        Return stiahnutySubor
    End Function

    Private Function DajCDec(cislo As Decimal) As String
        Return cislo.ToStringInvariant(2, -1)
    End Function

    Private Function DajCDec(cislo As Object) As String
        Return CDec(cislo).ToStringInvariant(2, -1)
    End Function

    ''' <summary>
    ''' The value is inserted unescaped, so text that may contain markup characters is passed
    ''' through CDATA first.
    ''' </summary>
    Private Sub PridajVystupRiadok(pTag As String, pHodnota As String, kolkokratTab As Integer)
        Dim taby As String = DajTabs(kolkokratTab)
        Vystup &= $"{taby}<{pTag}>{pHodnota}</{pTag}>{vbCrLf}"
    End Sub

    Private Sub PridajVystupRiadokOpen(pTag As String, kolkokratTab As Integer)
        Dim taby As String = DajTabs(kolkokratTab)
        Vystup &= $"{taby}<{pTag}>{vbCrLf}"
    End Sub

    Private Sub PridajVystupRiadokClose(pTag As String, kolkokratTab As Integer)
        Dim taby As String = DajTabs(kolkokratTab)
        Vystup &= $"{taby}</{pTag}>{vbCrLf}"
    End Sub

    ''' <summary>
    ''' Returns kolkokratTab tab characters, for example three tabs for 3; zero or a negative count
    ''' gives an empty string.
    ''' </summary>
    Private Function DajTabs(kolkokratTab As Integer) As String
        Dim taby As String = String.Empty
        If kolkokratTab > 0 Then
            For i As Integer = 1 To kolkokratTab
                taby &= vbTab
            Next
        End If
        Return taby
    End Function

    ''' <summary>
    ''' Wraps text so that characters such as &amp; and &lt; in names stay literal in the XML.
    ''' </summary>
    Private Function CDATA(text As String) As String
        Return "<![CDATA[" & text & "]]>"
    End Function

    Private Function GetExchangeRate(pUow As UnitOfWorkEcoSun, mena As tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency) As tKurzovyListok
        ' The exchange rate list is loaded only on the first call for this instance.
        If Not bolKurzovyListokNacitany Then
            pUow.AplikaciaDataEcoSun.SpolocneAppDataEcoSun.NacitajKurzListok()
            bolKurzovyListokNacitany = True
        End If
        ' One rate record is cached without regard to currency, so after the first hit every call
        ' returns it. Before that, only CZK finds a record.
        If odlozenyKurzovyListok Is Nothing Then
            Select Case mena
                Case tWebObchodExportovanyTag.ShoptetKarty.ShopItem.eShoptetCurrency.CZK
                    ' Picks the CZK record with the latest Datum.
                    Me.odlozenyKurzovyListok = New XPQuery(Of tKurzovyListok)(pUow).Where(Function(kl) kl.Mena.KodMeny = "CZK").OrderBy(Function(kl) kl.Datum).LastOrDefault()
            End Select
        End If
        Return odlozenyKurzovyListok
    End Function

    Private ReadOnly Property NastaveniaGlobalFenrevel As tNastaveniaOasisGlobal
        Get
            ' The global settings are read once and kept for later calls.
            If _nastaveniaGlobalFenrevel Is Nothing Then _nastaveniaGlobalFenrevel = ADE.Nastavenia.GlobalOasis
            Return _nastaveniaGlobalFenrevel
        End Get
    End Property

    <XmlRoot("ORDERS")>
    Partial Public Class ShoptetObjednavka
        ''' <summary>
        ''' XmlElement on the list makes each order serialize as a repeated ORDER element directly
        ''' under ORDERS, with no wrapper element.
        ''' </summary>
        <XmlElement("ORDER")>
        Public ORDERS As List(Of ShoptetObjednavka.ORDER)
    End Class

End Class

Partial Class WebObchodShoptet
#Region "Shoptet varianty"
    ''' <summary>
    ''' One in-stock variant: cisloVariantKod is written as the variant CODE and variantKod as the
    ''' parameter VALUE.
    ''' </summary>
    Private Class tVariant
        Public stav As Decimal
        Public variantKod As String
        Public cisloVariantKod As String

    End Class
#End Region

End Class
