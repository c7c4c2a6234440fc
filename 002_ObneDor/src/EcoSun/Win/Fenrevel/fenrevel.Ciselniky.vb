' Builds a Money S3 XML export of issued invoices and saves it as one UTF-8 file. SpustitTXT is
' the entry point: it rejects a null collection and passes the rest to S3XmlBezHelpera. That
' method walks the selected documents, appends one FaktVyd element per invoice to an in-memory
' StringWriter, and saves the text through StrToFileUTF8 into the directory given to the
' constructor only after the last invoice. Every leaf element goes through PridajVystupRiadok,
' which replaces XML-sensitive characters and transliterates some diacritics via
' ZnakyBezDiakritiky. An exception on any invoice ends the export before anything is written.
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Imports System.IO
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports System.Xml

Namespace EcoSun.Win.Fenrevel

    ''' <summary>
    ''' Exporter that reuses the ExportToXML base and adds the Money S3 layout; the instance keeps
    ''' the target directory between construction and export.
    ''' </summary>
    Public Class ExportToXmlMoneyS3
        Inherits ExportToXML

        Dim tempUserDirectory As String
        Dim lPohodaFS As tDokladFS
        Dim poradoveCislo As Integer
        Dim pocetKodov As Integer
        ''' <summary>
        ''' Receives the full path of the written file during the export, so after a run it points
        ''' at the last generated XML.
        ''' </summary>
        Dim Subor As FileInfo
        Dim llake As Integer

        ''' <summary>
        ''' Output directory for the generated file, combined with the file name when saving.
        ''' </summary>
        Dim DirS3 As String
        Dim lTpoh As String

        ''' <summary>
        ''' lDirMRP becomes the output directory, and tpoh is kept in lTpoh.
        ''' </summary>
        Public Sub New(lAplikaciaData As AplikaciaData, lDirMRP As String, tpoh As String)
            MyBase.New(lAplikaciaData)
            DirS3 = lDirMRP
            lTpoh = tpoh
        End Sub

        ''' <summary>
        ''' Returns False with a message when no collection is passed; otherwise returns whether the
        ''' file was saved. A non-null but empty collection still produces a file with an empty
        ''' invoice list.
        ''' </summary>
        Public Function SpustitTXT(oznacene1 As XPCollectionSun) As Boolean
            If oznacene1 Is Nothing Then
                Info.Oznam("Žiadne doklady do XML pre Money S3.")
                Return False
            End If

            Return S3XmlBezHelpera(oznacene1)

        End Function

        ''' <summary>
        ''' Composes the whole document in memory and writes it in one step, so the disk is touched
        ''' only after every invoice has been serialised. The collection's Session must be a
        ''' UnitOfWorkEcoSun; both casts below fail otherwise.
        ''' </summary>
        Private Function S3XmlBezHelpera(oznacene1 As XPCollectionSun) As Boolean

            Dim lOK As Boolean = True
            Dim lVystup As StringWriter
            ' Counts the processed invoices and ends up in the file name.
            Dim lStoLinii As Integer = 0
            Dim lNastaveniaEcosun As NastaveniaEcoSun = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
            Dim laplikacia As AplikaciaDataEcosun = CType(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun
            Dim lOrganizacia As tOrganizacia = Nothing

            lOrganizacia = lNastaveniaEcosun.Global.VlastnaOrganizacia

            Dim lSort As New SortingCollection
            lSort.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))

            lVystup = New StringWriter

            lVystup.WriteLine("<?xml version=""1.0"" encoding=""UTF-8""?>")
            ' Both fiscal-year attributes take the year from the application data.
            lVystup.WriteLine(String.Format("<MoneyData HospRokOd=""{0} - 1 - 1"" hospRokDo=""{1} - 12 - 31"" description=""Fakturoid"">", laplikacia.Rok(), laplikacia.Rok))

            lVystup.WriteLine(" <SeznamFaktVyd>")

            ' Each item of the collection is treated as a tDokladPEVE; the Try wraps one invoice,
            ' so the element for that invoice is the unit of failure.
            For Each pDoklad As tDokladPEVE In oznacene1
                Try
                    ' Incremented before anything is written for the invoice, so after a complete
                    ' loop it equals the number of invoices exported.
                    lStoLinii = lStoLinii + 1
                    lVystup.WriteLine(" <FaktVyd>")
                    PridajVystupRiadok(lVystup, "Doklad", pDoklad.CisloFa.ToString)
                    PridajVystupRiadok(lVystup, "Popis", pDoklad.Popis)
                    PridajVystupRiadok(lVystup, "Vystaveno", pDoklad.DatumV.ToString("yyyy-MM-dd"))
                    PridajVystupRiadok(lVystup, "DatUcPr", pDoklad.Datum.ToString("yyyy-MM-dd"))
                    PridajVystupRiadok(lVystup, "PlnenoDPH", pDoklad.DatumDanPln.ToString("yyyy-MM-dd"))

                    PridajVystupRiadok(lVystup, "Splatno", pDoklad.DatumSplatnosti.ToString("yyyy-MM-dd"))
                    ' Movement type code 219 selects a different VAT code here and adds the
                    ' StatMOSS element further down; every other code uses the second literal.
                    ' Like all values, these literals pass through ZnakyBezDiakritiky, so the Ř in
                    ' them is written as R.
                    If pDoklad.Typ.TypPohybu.Kod = 219 Then
                        PridajVystupRiadok(lVystup, "KodDPH", "19Ř24_OSSZ")
                    Else
                        PridajVystupRiadok(lVystup, "KodDPH", "19Ř01,02")
                    End If

                    PridajVystupRiadok(lVystup, "Uhrazeno", pDoklad.Saldo?.DatumPoslednejUhrady.ToString("yyyy-MM-dd"))
                    PridajVystupRiadok(lVystup, "Uhrada", pDoklad.FormaUhrady.ToString)

                    ' Only the first VAT line decides the simplified-document flag, and the
                    ' element is left out entirely when the invoice has no VAT lines.
                    If pDoklad.DphPolozky.Count > 0 Then
                        Dim sadzba As tDph = pDoklad.DphPolozky(0)
                        PridajVystupRiadok(lVystup, "ZjednD", If(sadzba.ZjednodusenyDoklad = True, "1", "0"))
                    End If

                    PridajVystupRiadok(lVystup, "VarSymbol", pDoklad.VS)
                    PridajVystupRiadok(lVystup, "Ucet", "UC")
                    PridajVystupRiadok(lVystup, "CObjednavk", "")
                    PridajVystupRiadok(lVystup, "Druh", "N")

                    ' Booleans are written as "1"/"0", the same convention used for ZjednD above.
                    PridajVystupRiadok(lVystup, "Dobropis", If(pDoklad.Dobropis, "1", "0"))
                    PridajVystupRiadok(lVystup, "PredKontac", "FV001")
                    PridajVystupRiadok(lVystup, "Poznamka", pDoklad.PoznamkaText)
                    PridajVystupRiadok(lVystup, "TextZaFa", pDoklad.TextSpodnyText)
                    PridajVystupRiadok(lVystup, "TextPredDL", pDoklad.TextVrchnyText)
                    PridajVystupRiadok(lVystup, "DateUpom1", "")

                    ' Country of the customer's billing address as its two-letter code, emitted
                    ' only for movement type 219.
                    If pDoklad.Typ.TypPohybu.Kod = 219 Then
                        PridajVystupRiadok(lVystup, "StatMOSS", pDoklad.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2)
                    End If
                    ' The foreign-currency block appears only when the invoice has a currency;
                    ' Celkem carries the invoice total in that currency.
                    If pDoklad.Mena IsNot Nothing Then
                        lVystup.WriteLine(" <Valuty>")
                        lVystup.WriteLine("    <Mena>")
                        PridajVystupRiadok(lVystup, "Kod", pDoklad.Mena.KodMeny)
                        PridajVystupRiadok(lVystup, "Mnozstvi", pDoklad.Mena.PocetMeny.ToString)
                        ' The Marie flag switches the exchange-rate formatting from
                        ' ToStringInvariant(2, 2) to ToStringInvariant(3, 3).
                        If laplikacia.SpolocneAppDataEcoSun.Marie Then
                            PridajVystupRiadok(lVystup, "Kurs", pDoklad.Kurz.ToStringInvariant(3, 3))
                        Else
                            PridajVystupRiadok(lVystup, "Kurs", pDoklad.Kurz.ToStringInvariant(2, 2))
                        End If
                        lVystup.WriteLine("    </Mena>")
                        PridajVystupRiadok(lVystup, "Celkem", pDoklad.CmCelkom.ToStringInvariant(2, 2))
                        lVystup.WriteLine(" </Valuty>")
                    End If
                    ' Business and billing addresses of the customer are both taken from its
                    ' billing address, so the ObchAdresa and FaktAdresa blocks always carry the
                    ' same data.
                    lVystup.WriteLine(" <DodOdb>")
                    PridajVystupRiadok(lVystup, "ObchNazev", pDoklad.Organizacia?.Nazov)
                    lVystup.WriteLine(" <ObchAdresa>")
                    PridajVystupRiadok(lVystup, "Ulice", pDoklad.Organizacia?.FakturacnaAdresa?.Ulica)
                    PridajVystupRiadok(lVystup, "Misto", pDoklad.Organizacia?.FakturacnaAdresa?.Mesto)
                    PridajVystupRiadok(lVystup, "PSC", pDoklad.Organizacia?.FakturacnaAdresa?.PSC)
                    PridajVystupRiadok(lVystup, "Stat", pDoklad.Organizacia?.FakturacnaAdresa?.Stat?.Stat)
                    PridajVystupRiadok(lVystup, "KodStatu", pDoklad.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2)
                    lVystup.WriteLine(" </ObchAdresa>")
                    PridajVystupRiadok(lVystup, "FaktNazev", pDoklad.Organizacia?.Nazov)
                    PridajVystupRiadok(lVystup, "ICO", pDoklad.Organizacia?.ICO)
                    PridajVystupRiadok(lVystup, "DIC", pDoklad.Organizacia?.ICDPH)
                    lVystup.WriteLine(" <FaktAdresa>")
                    PridajVystupRiadok(lVystup, "Ulice", pDoklad.Organizacia?.FakturacnaAdresa?.Ulica)
                    PridajVystupRiadok(lVystup, "Misto", pDoklad.Organizacia?.FakturacnaAdresa?.Mesto)
                    PridajVystupRiadok(lVystup, "PSC", pDoklad.Organizacia?.FakturacnaAdresa?.PSC)
                    PridajVystupRiadok(lVystup, "Stat", pDoklad.Organizacia?.FakturacnaAdresa?.Stat?.Stat)
                    PridajVystupRiadok(lVystup, "KodStatu", pDoklad.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2)
                    lVystup.WriteLine(" </FaktAdresa>")
                    PridajVystupRiadok(lVystup, "Nazev", pDoklad.Organizacia?.Nazov)
                    PridajVystupRiadok(lVystup, "PlatceDPH", "1")
                    lVystup.WriteLine(" </DodOdb>")

                    lVystup.WriteLine(" <KonecPrij>")

                    ' Final recipient: without a delivery address, the customer's name and billing
                    ' address are repeated; otherwise the delivery address is used.
                    If pDoklad.AdresaDorucenia Is Nothing Then

                        PridajVystupRiadok(lVystup, "Nazev", pDoklad.Organizacia?.Nazov)
                        lVystup.WriteLine(" <Adresa>")
                        PridajVystupRiadok(lVystup, "Ulice", pDoklad.Organizacia?.FakturacnaAdresa?.Ulica)
                        PridajVystupRiadok(lVystup, "Misto", pDoklad.Organizacia?.FakturacnaAdresa?.Mesto)
                        PridajVystupRiadok(lVystup, "PSC", pDoklad.Organizacia?.FakturacnaAdresa?.PSC)
                        PridajVystupRiadok(lVystup, "Stat", pDoklad.Organizacia?.FakturacnaAdresa?.Stat?.Stat)
                        PridajVystupRiadok(lVystup, "KodStatu", pDoklad.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2)
                        lVystup.WriteLine(" </Adresa>")
                        PridajVystupRiadok(lVystup, "ICO", pDoklad.Organizacia?.ICO)
                        PridajVystupRiadok(lVystup, "DIC", pDoklad.Organizacia?.ICDPH)
                        PridajVystupRiadok(lVystup, "Nazev", pDoklad.Organizacia?.Nazov)
                    Else
                        'Ak existuje adresa dorucenia a prevádzky
                        If pDoklad.AdresaDorucenia.Prevadzka Is Nothing Then
                            PridajVystupRiadok(lVystup, "Nazev", pDoklad.Organizacia?.Nazov)
                        Else
                            PridajVystupRiadok(lVystup, "Nazev", pDoklad.AdresaDorucenia.Prevadzka.Nazov)
                        End If
                        lVystup.WriteLine(" <Adresa>")
                        PridajVystupRiadok(lVystup, "Ulice", pDoklad.AdresaDorucenia?.Ulica)
                        PridajVystupRiadok(lVystup, "Misto", pDoklad.AdresaDorucenia?.Mesto)
                        PridajVystupRiadok(lVystup, "PSC", pDoklad.AdresaDorucenia?.PSC)
                        PridajVystupRiadok(lVystup, "Stat", pDoklad.AdresaDorucenia?.Stat?.Stat)
                        PridajVystupRiadok(lVystup, "KodStatu", pDoklad.AdresaDorucenia?.Stat?.Skratka2)
                        lVystup.WriteLine(" </Adresa>")
                        PridajVystupRiadok(lVystup, "ICO", pDoklad.Organizacia?.ICO)
                        PridajVystupRiadok(lVystup, "DIC", pDoklad.Organizacia?.ICDPH)
                        If pDoklad.AdresaDorucenia.Prevadzka Is Nothing Then
                            PridajVystupRiadok(lVystup, "Nazev", pDoklad.Organizacia?.Nazov)
                        Else
                            PridajVystupRiadok(lVystup, "Nazev", pDoklad.AdresaDorucenia.Prevadzka.Nazov)
                        End If
                    End If

                    PridajVystupRiadok(lVystup, "PlatceDPH", "1")
                    lVystup.WriteLine(" </KonecPrij>")

                    lVystup.WriteLine(" <SeznamPolozek>")

                    ' Items are sorted by their row order so the XML lists them in the same
                    ' sequence as the document, matching the Poradi value written for each item.
                    Dim polObjednavky = (From x As tPolFS In pDoklad.Polozky Order By x.PoradieRiadku Ascending).ToList
                    For Each pPolozka As tPolFS In polObjednavky
                        lVystup.WriteLine(" <Polozka>")

                        ' Stock card types map to fixed PolozkaTyp strings; an unlisted type and
                        ' an item without a stock card both become "neskladova".
                        If pPolozka.SkladKarta IsNot Nothing Then
                            Select Case pPolozka.SkladKarta.Typ
                                Case eTypKarty.Výrobok
                                    PridajVystupRiadok(lVystup, "PolozkaTyp", "vyrobok")
                                Case eTypKarty.Materiál
                                    PridajVystupRiadok(lVystup, "PolozkaTyp", "material")
                                Case eTypKarty.Tovar
                                    PridajVystupRiadok(lVystup, "PolozkaTyp", "tovar")
                                Case eTypKarty.Obal
                                    PridajVystupRiadok(lVystup, "PolozkaTyp", "obal")
                                Case eTypKarty.Komis
                                    PridajVystupRiadok(lVystup, "PolozkaTyp", "komis")
                                Case Else
                                    PridajVystupRiadok(lVystup, "PolozkaTyp", "neskladova")
                            End Select
                        Else
                            PridajVystupRiadok(lVystup, "PolozkaTyp", "neskladova")
                        End If

                        ' Description fallback: the item's Popis if not empty, else its Nazov,
                        ' else the catalogue name of its stock card, else an empty string.
                        PridajVystupRiadok(lVystup, "Popis", If(pPolozka.Popis.IsNotEmpty, pPolozka.Popis, If(pPolozka.Nazov.IsNotEmpty, pPolozka.Nazov, If(pPolozka.SkladKarta IsNot Nothing, pPolozka.SkladKarta.Katalog.Nazov, ""))))

                        PridajVystupRiadok(lVystup, "PocetMJ", pPolozka.Vydaj.ToStringInvariant(2, 2))
                        ' The VAT rate element is left empty when the item has no VAT rate.
                        PridajVystupRiadok(lVystup, "SazbaDPH", If(pPolozka.DphSadzba Is Nothing, "", pPolozka.DphSadzba.Percento.ToStringInvariant(0, 0)))
                        PridajVystupRiadok(lVystup, "Cena", pPolozka.CenaBezDph.ToStringInvariant(2, 0))
                        PridajVystupRiadok(lVystup, "CenaTyp", "0")
                        ' The currency price is filled only for invoices with a currency,
                        ' mirroring the Valuty block on the header; otherwise "0".
                        If pDoklad.Mena IsNot Nothing Then
                            PridajVystupRiadok(lVystup, "Valuty", pPolozka.CmCenaBezDph.ToStringInvariant(2, 0))
                        Else
                            PridajVystupRiadok(lVystup, "Valuty", "0")
                        End If
                        PridajVystupRiadok(lVystup, "Poradi", pPolozka.PoradieRiadku.ToStringInvariant(0, 0))
                        ' The non-stock block with unit "ks" and Zaloha 0 is written for every
                        ' item, whatever PolozkaTyp was chosen above.
                        lVystup.WriteLine(" <NesklPolozka>")
                        PridajVystupRiadok(lVystup, "MJ", "ks")
                        PridajVystupRiadok(lVystup, "Zaloha", "0")
                        lVystup.WriteLine(" </NesklPolozka>")
                        lVystup.WriteLine(" </Polozka>")

                    Next
                    lVystup.WriteLine(" </SeznamPolozek>")

                    ' Supplier data comes from the invoice's own VlastnaOrganizacia, with one
                    ' address used for both Adresa and ObchAdresa and the bank details from its
                    ' main account.
                    lVystup.WriteLine(" <MojeFirma>")
                    PridajVystupRiadok(lVystup, "Nazev", pDoklad.VlastnaOrganizacia?.Nazov)
                    lVystup.WriteLine(" <Adresa>")
                    PridajVystupRiadok(lVystup, "Ulice", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.Ulica)
                    PridajVystupRiadok(lVystup, "Misto", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.Mesto)
                    PridajVystupRiadok(lVystup, "PSC", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.PSC)
                    PridajVystupRiadok(lVystup, "Stat", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Stat)
                    PridajVystupRiadok(lVystup, "KodStatu", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Skratka2)
                    lVystup.WriteLine(" </Adresa>")
                    PridajVystupRiadok(lVystup, "ObchNazev", pDoklad.VlastnaOrganizacia?.Nazov)
                    lVystup.WriteLine(" <ObchAdresa>")
                    PridajVystupRiadok(lVystup, "Ulice", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.Ulica)
                    PridajVystupRiadok(lVystup, "Misto", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.Mesto)
                    PridajVystupRiadok(lVystup, "PSC", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.PSC)
                    PridajVystupRiadok(lVystup, "Stat", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Stat)
                    PridajVystupRiadok(lVystup, "KodStatu", pDoklad.VlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Skratka2)

                    lVystup.WriteLine(" </ObchAdresa>")
                    PridajVystupRiadok(lVystup, "ICO", pDoklad.VlastnaOrganizacia?.ICO)
                    PridajVystupRiadok(lVystup, "DIC", pDoklad.VlastnaOrganizacia?.ICDPH)
                    PridajVystupRiadok(lVystup, "Banka", pDoklad.VlastnaOrganizacia?.HlavnyUcet?.BankUstav?.Nazov)
                    PridajVystupRiadok(lVystup, "Ucet", pDoklad.VlastnaOrganizacia?.HlavnyUcet?.IBAN)
                    PridajVystupRiadok(lVystup, "KodBanky", pDoklad.VlastnaOrganizacia?.HlavnyUcet?.BankUstav?.Kod)
                    ' Currency symbol and code are fixed literals for every invoice, independent
                    ' of pDoklad.Mena.
                    PridajVystupRiadok(lVystup, "MenaSymb", "Kč")
                    PridajVystupRiadok(lVystup, "MenaKod", "CZK")
                    lVystup.WriteLine(" </MojeFirma>")
                    lVystup.WriteLine(" </FaktVyd>")
                Catch ex As Exception
                    ' Tags the exception with the invoice and document numbers so the caller can
                    ' tell which document failed; Throw rethrows the same exception, and the
                    ' partial XML is discarded.
                    ex.Data("Číslo FA") = pDoklad.CisloFa
                    ex.Data("Číslo DL") = pDoklad.Cislo

                    Throw

                End Try
            Next
            lVystup.WriteLine(" </SeznamFaktVyd>")
            lVystup.WriteLine("</MoneyData>")
            Dim lMenoSuboru As String
            ' The name carries the invoice count, e.g. exporting 5 invoices writes
            ' "MoneyS3__Spolu_5.xml" into DirS3, replacing a previous export of the same count.
            lMenoSuboru = "MoneyS3__Spolu_" & lStoLinii.ToString & ".xml"
            Subor = New FileInfo(Path.Combine(DirS3, lMenoSuboru))
            ' The result of this method is exactly the save result: True once the text is written,
            ' False if StrToFileUTF8 caught an error.
            lOK = StrToFileUTF8(lVystup.ToString, Subor.FullName)

            Return lOK

        End Function

        ''' <summary>
        ''' Writes Text to the path, overwriting an existing file unless PridavatNaKoniecSuboru is
        ''' True, in which case it appends. Any exception (missing directory, access denied) is
        ''' swallowed and reported as False rather than thrown.
        ''' </summary>
        Public Shared Function StrToFileUTF8(Text As String, Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean
            Dim f As New FileInfo(Subor)
            Dim wr As StreamWriter
            StrToFileUTF8 = True
            Try
                ' Create new StreamWriter
                wr = New StreamWriter(Subor, PridavatNaKoniecSuboru, System.Text.Encoding.GetEncoding("utf-8"))
                ' Write file
                wr.Write(Text)
                ' Closing the writer flushes the buffered text into the file.
                wr.Close()

            Catch ex As Exception
                ' Reached on any exception from opening, writing or closing.
                StrToFileUTF8 = False

            End Try
        End Function

        ''' <summary>
        ''' Writes one element as tab-indented "&lt;tag&gt;value&lt;/tag&gt;" on its own line; the
        ''' value is never XML-escaped, so characters that would break the markup are replaced
        ''' instead. Example: "A&amp;B &lt;1&gt;" becomes "A and B  lt 1 gt ", and a double quote
        ''' becomes "-".
        ''' </summary>
        Private Sub PridajVystupRiadok(ByRef pVystup As StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 1)
            pHodnota.IfEmpty(String.Empty)
            ' Replacement order matters: "&" goes first, so the ampersand-free words inserted for
            ' ">" and "<" are not altered again.
            pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ").Replace("""", "-")
            Dim lMojPopis As String = ZnakyBezDiakritiky(pHodnota)
            ' StrDup builds pPocetTAB tab characters for the indent; every shown call uses the
            ' default of one tab.
            pVystup.WriteLine(String.Format("{0}<{1}>{2}</{3}>", StrDup(pPocetTAB, vbTab), pTag, lMojPopis, pTag))
        End Sub

        ''' <summary>
        ''' Replaces the listed characters with plain ones before writing; characters outside the
        ''' list, such as č in "Kč", are left as they are.
        ''' </summary>
        Function ZnakyBezDiakritiky(lPovodneZnaky As String) As String
            Dim lNovyText As String = String.Empty
            lNovyText = lPovodneZnaky
            ' The two strings are aligned by position, both 17 characters long: the character at
            ' each index of the first is replaced by the one at the same index of the second, e.g.
            ' Ř with R and ß with s. Keep both the same length when editing.
            Dim pPovodneZnaky As String = "ŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
            Dim pZmenene As String = "RUulsESLlesYuoOUs"
            lNovyText = Retazce.ChrTran(lNovyText, pPovodneZnaky, pZmenene)
            Return lNovyText
        End Function

    End Class

End Namespace
