Option Compare Text

Imports ObneDor.EcoSun.Data
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo

Namespace EcoSun.Win.Fenrevel

Public Class ExportToXmlBiztalk
    Inherits ExportToXML

    Dim tempUserDirectory As String

    Public Property IncludeEDI As Boolean

    Private Enum eBiztalkVerzia
        povodna = 0
        ediCisla
    End Enum

    Private ReadOnly Property verzia As eBiztalkVerzia
        Get
            Dim lVerzia As eBiztalkVerzia = eBiztalkVerzia.povodna
            If ADE.SpolocneAppDataEcoSun.Lanrebex Then
                lVerzia = eBiztalkVerzia.ediCisla
            End If
            Return lVerzia
        End Get
    End Property

    Dim lPohodaFS As tDokladFS
    Dim poradoveCislo, pocetKodov As Integer
    Dim Subor As IO.FileInfo
    Dim llake As Integer
    Dim DirMRP As String
    Dim lTpoh As String
    Private ReadOnly Property ADE As AplikaciaDataEcosun
        Get
            Return DirectCast(oAplikaciaData, AplikaciaDataEcosun)
        End Get
    End Property

    Public Sub New(lAplikaciaData As AplikaciaData, lDirMRP As String, tpoh As String)
        MyBase.New(lAplikaciaData)
        DirMRP = lDirMRP
        lTpoh = tpoh
    End Sub

    Public Function SpustitTXT(oznacene1 As XPCollectionSun) As Boolean
        If oznacene1 Is Nothing Then
            Info.Oznam("Žiadne doklady do XML pre Biztalk.")
            Return False
        End If
        Return BiztalkXmlBezHelpera(oznacene1)
    End Function

    Private Function BiztalkXmlBezHelpera(oznacene1 As XPCollectionSun) As Boolean
        Dim vysledok As Boolean = True
        Dim lVystup As IO.StringWriter
        Dim poradoveCislo As Integer = 0
        Dim ulohaNastavenia As NastaveniaEcoSun = DirectCast(oznacene1.Session, UnitOfWorkEcoSun).AplikaciaDataEcoSun.Nastavenia
        Dim vlastnaOrganizacia As tOrganizacia = Nothing
        vlastnaOrganizacia = ulohaNastavenia.Global.VlastnaOrganizacia
        Dim sort As New SortingCollection
        sort.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))
        Dim inyVlastnaOrganizacia As Boolean
        Dim lEDIAdresaDorucenia As String
        Dim lEDIOdberatel As String
        Dim lEDIFakturacneMiesto As String
        Dim lEDIPrevadzkaDorucovania As String
        For Each uloha As tDokladFS In oznacene1
            poradoveCislo += 1
            If uloha.Tpoh = eTpoh.PE AndAlso DirectCast(uloha, tDokladPEVE).VS = "" Then
                Continue For
            End If
            inyVlastnaOrganizacia = uloha.VlastnaOrganizacia.ICO = "14056461"
            lEDIAdresaDorucenia = uloha.VlastnaOrganizacia.EAN
            lEDIOdberatel = uloha.Organizacia.EAN
            lEDIFakturacneMiesto = uloha.Organizacia.EDIFakturacneMiesto
            If lEDIFakturacneMiesto.IsEmpty Then
                lEDIFakturacneMiesto = lEDIOdberatel
            End If
            lEDIPrevadzkaDorucovania = lEDIOdberatel
            If uloha.AdresaDorucenia?.Prevadzka?.EAN?.IsNotEmpty Then
                lEDIPrevadzkaDorucovania = uloha.AdresaDorucenia.Prevadzka.EAN
            End If

            lVystup = New IO.StringWriter
            If verzia = eBiztalkVerzia.ediCisla Then
                lVystup.WriteLine("<?xml version=""1.0"" encoding=""UTF-16""?>")
            End If
            lVystup.WriteLine("<biztalk_1>")
            lVystup.WriteLine(" <header>")
            lVystup.WriteLine("  <delivery>")
            If verzia = eBiztalkVerzia.ediCisla Then
                lVystup.WriteLine("   <message>")
                lVystup.WriteLine("     <messageID></messageID>")
                lVystup.WriteLine("     <interchange></interchange>")
                lVystup.WriteLine("   </message>")
            End If
            lVystup.WriteLine("   <to>")
            lVystup.WriteLine("    <state>")

            If IncludeEDI Then
                PridajVystupRiadok(lVystup, "ediid", lEDIOdberatel)
            Else
                lVystup.WriteLine(If(verzia = eBiztalkVerzia.ediCisla, $"     <ediid>{lEDIOdberatel}</ediid>", "     <ediid/>"))
            End If
            lVystup.WriteLine("    </state>")
            lVystup.WriteLine("   </to>")
            lVystup.WriteLine("   <from>")
            lVystup.WriteLine("    <state>")

            If IncludeEDI Then
                PridajVystupRiadok(lVystup, "ediid", lEDIAdresaDorucenia)
            Else
                lVystup.WriteLine(If(verzia = eBiztalkVerzia.ediCisla, $"     <ediid>{lEDIAdresaDorucenia}</ediid>", "     <ediid/>"))
            End If
            lVystup.WriteLine("    </state>")
            lVystup.WriteLine("   </from>")
            lVystup.WriteLine("  </delivery>")
            lVystup.WriteLine("  <manifest>")
            lVystup.WriteLine("   <document>")
            lVystup.WriteLine("    <name>xml_document</name>")
            If uloha.Tpoh = eTpoh.VE Then

                If verzia = eBiztalkVerzia.ediCisla Then
                    PridajVystupRiadok(lVystup, "userdocid", uloha.CisloFa.ToString)
                Else
                    PridajVystupRiadok(lVystup, "userdocid", uloha.Cislo.ToString)
                End If

            ElseIf uloha.Tpoh = eTpoh.PE Then
                PridajVystupRiadok(lVystup, "userdocid", DirectCast(uloha, tDokladPEVE).VS)
            Else
                PridajVystupRiadok(lVystup, "userdocid", uloha.Cislo.ToString)
            End If
            lVystup.WriteLine("    <message_number></message_number>")
            If verzia = eBiztalkVerzia.ediCisla Then
                lVystup.WriteLine("    <description>XML správa IS Ecosun pre XML2EDI</description>")
            End If
            lVystup.WriteLine("   </document>")
            lVystup.WriteLine("  </manifest>")
            lVystup.WriteLine(" </header>")
            lVystup.WriteLine(" <body>")
            lVystup.WriteLine($"  <xml_document type_identifier=""INVOIC"" {If(verzia = eBiztalkVerzia.povodna, "version_number=""2003""", "version_number=""2.21"" subversion_number=""090515""")}>")
            lVystup.WriteLine("   <form_header>")
            PridajVystupRiadok(lVystup, "delivery_date", uloha.Datum.ToString("yyyy-MM-dd"))
            If inyVlastnaOrganizacia Then
                PridajVystupRiadok(lVystup, "free_text_1", "Vedený v registri: Okresný úrad Vzorovo, Číslo živnostenského registra: 100-0000")
            End If
            If uloha.Tpoh = eTpoh.VE Then

                If verzia = eBiztalkVerzia.ediCisla Then
                    PridajVystupRiadok(lVystup, "userdocid", uloha.CisloFa.ToString)
                Else
                    PridajVystupRiadok(lVystup, "userdocid", uloha.Cislo.ToString)
                End If

            ElseIf uloha.Tpoh = eTpoh.PE Then
                PridajVystupRiadok(lVystup, "userdocid", DirectCast(uloha, tDokladPEVE).VS)
            Else
                PridajVystupRiadok(lVystup, "userdocid", uloha.Cislo.ToString)
            End If
            lVystup.WriteLine("    <document_type>380</document_type>")
            lVystup.WriteLine("    <message_function>9</message_function>")
            PridajVystupRiadok(lVystup, "document_date", uloha.Datum.ToString("yyyy-MM-dd"))
            lVystup.WriteLine("    <document_date_format>102</document_date_format>")
            lVystup.WriteLine("    <payment_means>42</payment_means>")
            lVystup.WriteLine("    <country_origin></country_origin>")
            lVystup.WriteLine("    <special_condition></special_condition>")
            PridajVystupRiadok(lVystup, "date_of_issue", uloha.Datum.ToString("yyyy-MM-dd"))
            PridajVystupRiadok(lVystup, "date_of_tax", uloha.DatumDanPln.ToString("yyyy-MM-dd"))


            If verzia = eBiztalkVerzia.ediCisla Then
                PridajVystupRiadok(lVystup, "date_of_delivery", uloha.Datum.ToString("yyyy-MM-dd"))
            End If
            PridajVystupRiadok(lVystup, "due_date", uloha.DatumSplatnosti.ToString("yyyy-MM-dd"))
            If uloha.Mena IsNot Nothing Then
                PridajVystupRiadok(lVystup, "currancy_code", uloha.Mena.KodMeny)
            Else
                PridajVystupRiadok(lVystup, "currancy_code", "EUR")
            End If

            lVystup.WriteLine("    <currency_rate_value></currency_rate_value>")
            lVystup.WriteLine("    <currency_code_target>EUR</currency_code_target>")
            lVystup.WriteLine("    <exchange_rate></exchange_rate>")
            lVystup.WriteLine("    <date_of_exchange_rate></date_of_exchange_rate>")

            If verzia = eBiztalkVerzia.ediCisla Then
                Dim jeMetro As Boolean = uloha.Organizacia.Nazov.ToLower.Contains("metro cash")
                If jeMetro Then
                    lVystup.WriteLine("    <free_text_1>OR OS ZZ vložka č.1234/Z Oddiel Sro</free_text_1>")
                Else
                    lVystup.WriteLine($"    <free_text_1>{If(uloha.VlastnaOrganizacia.ObchodnyRegister.IsNotEmpty, uloha.VlastnaOrganizacia.ObchodnyRegister, ADE.Nastavenia.Global.ObchodnyRegister)}</free_text_1>")
                End If
                If uloha.Organizacia.BriletorForma <> eBRILETOR.Ziadne Then
                    If jeMetro Then
                        lVystup.WriteLine("    <free_text_2>Povolení distribuce METRO Cash & Carry SR s.r.o. ,e.č.- 520031100016</free_text_2>")
                    Else
                        lVystup.WriteLine($"    <free_text_2>{EnumHelper.GetDescription(uloha.Organizacia.BriletorForma)} {uloha.Organizacia.Nazov}, e.č.- {uloha.Organizacia.BriletorCislo}</free_text_2>")
                    End If
                End If
                If uloha.VlastnaOrganizacia.BriletorForma <> eBRILETOR.Ziadne Then
                    If jeMetro Then
                        lVystup.WriteLine("    <free_text_3>Povolení prodeje LANREBEX s.r.o. ,e.č.- 500000000001</free_text_3>")
                    Else
                        lVystup.WriteLine($"    <free_text_3>{EnumHelper.GetDescription(uloha.VlastnaOrganizacia.BriletorForma)} {uloha.VlastnaOrganizacia.Nazov}, e.č.- {uloha.VlastnaOrganizacia.BriletorCislo}</free_text_3>")
                    End If
                End If

            End If
            lVystup.WriteLine("    <referencies>")
            lVystup.WriteLine("     <contract_number></contract_number>")
            PridajVystupRiadok(lVystup, "order_number", uloha.CisloExternejOBJ)
            PridajVystupRiadok(lVystup, "date_of_order", uloha.Datum.ToString("yyyy-MM-dd"))
            lVystup.WriteLine("     <date_of_order_format>102</date_of_order_format>")
            PridajVystupRiadok(lVystup, "supplier_order_number", uloha.CisloFa.ToString)
            lVystup.WriteLine("     <date_of_supplier_order_format>102</date_of_supplier_order_format>")
            PridajVystupRiadok(lVystup, "delivery_note_number", uloha.Cislo.ToString)
            lVystup.WriteLine("     <date_of_delivery_note></date_of_delivery_note>")
            lVystup.WriteLine("     <date_of_delivery_note_format>102</date_of_delivery_note_format>")
            lVystup.WriteLine("     <date_of_despatch_advice_format>102</date_of_despatch_advice_format>")
            lVystup.WriteLine("     <receipt_number></receipt_number>")
            lVystup.WriteLine("     <date_of_receipt></date_of_receipt>")
            lVystup.WriteLine("     <date_of_receipt_format>102</date_of_receipt_format>")
            If verzia = eBiztalkVerzia.ediCisla Then
                PridajVystupRiadok(lVystup, "despatch_advice_number", uloha.Cislo.ToString)
                PridajVystupRiadok(lVystup, "date_of_despatch_advice", uloha.Datum.ToString("yyyy-MM-dd"))
            ElseIf verzia = eBiztalkVerzia.povodna Then
                If uloha.Tpoh = eTpoh.VE Then
                    PridajVystupRiadok(lVystup, "despatch_advice_number", uloha.Cislo.ToString)
                ElseIf uloha.Tpoh = eTpoh.PE Then
                    PridajVystupRiadok(lVystup, "despatch_advice_number", DirectCast(uloha, tDokladPEVE).VS)
                Else
                    PridajVystupRiadok(lVystup, "despatch_advice_number", uloha.Cislo.ToString)
                End If

            Else
                PridajVystupRiadok(lVystup, "despatch_advice_number", uloha.Cislo.ToString)
                PridajVystupRiadok(lVystup, "date_of_despatch_advice", uloha.Datum.ToString("yyyy-MM-dd"))
            End If
            lVystup.WriteLine("    </referencies>")
            lVystup.WriteLine("    <buyer>")
            PridajVystupRiadok(lVystup, "party_qualifier", "BY")
            If inyVlastnaOrganizacia Then
                PridajVystupRiadok(lVystup, "fiscal_id", uloha.Organizacia.ICDPH)
            End If

            If IncludeEDI Then
                PridajVystupRiadok(lVystup, "party_ean", lEDIOdberatel)
            Else
                lVystup.WriteLine(If(verzia = eBiztalkVerzia.povodna, "     <party_ean/>", $"     <party_ean>{lEDIOdberatel}</party_ean>"))
            End If
            PridajVystupRiadok(lVystup, "party_name_1", uloha.Organizacia.Nazov)
            PridajVystupRiadok(lVystup, "country_code", uloha.Organizacia?.FakturacnaAdresa?.Stat?.Skratka2)
            lVystup.WriteLine(If(verzia = eBiztalkVerzia.povodna, "     <place_of_delivery_ean/>", $"     <place_of_delivery_ean>{lEDIPrevadzkaDorucovania}</place_of_delivery_ean>"))
            lVystup.WriteLine(If(verzia = eBiztalkVerzia.povodna, "     <invoice_place_ean/>", $"     <invoice_place_ean>{lEDIFakturacneMiesto}</invoice_place_ean>"))

            If uloha.Organizacia IsNot Nothing Then
                PridajVystupRiadok(lVystup, "company_id", uloha.Organizacia.ICO)
                PridajVystupRiadok(lVystup, "tax_id", uloha.Organizacia.ICDPH)
                PridajVystupRiadok(lVystup, If(verzia = eBiztalkVerzia.ediCisla, "business_name_1", "business_name"), uloha.Organizacia.Nazov)
            Else
                PridajVystupRiadok(lVystup, "company_id", "")
                PridajVystupRiadok(lVystup, "tax_id", "")
                PridajVystupRiadok(lVystup, "business_name", "")
            End If
            If uloha.FakturacnaAdresa IsNot Nothing Then
                PridajVystupRiadok(lVystup, "street_1", If(uloha.FakturacnaAdresa.UlicaPlusCislo.IsEmpty, "", uloha.FakturacnaAdresa.UlicaPlusCislo))
                PridajVystupRiadok(lVystup, "place", If(uloha.FakturacnaAdresa.Mesto.IsEmpty, "", uloha.FakturacnaAdresa.Mesto))
                PridajVystupRiadok(lVystup, "postcode", If(uloha.FakturacnaAdresa.PSC.IsEmpty, "", uloha.FakturacnaAdresa.PSC.Replace(" ", "")))
            Else
                PridajVystupRiadok(lVystup, "street_1", "")
                PridajVystupRiadok(lVystup, "place", "")
                PridajVystupRiadok(lVystup, "postcode", "")
            End If
            lVystup.WriteLine("    </buyer>")
            lVystup.WriteLine("    <delivery_place>")
            PridajVystupRiadok(lVystup, "party_qualifier", "DP")
            PridajVystupRiadok(lVystup, "party_ean", lEDIOdberatel)
            lVystup.WriteLine("    </delivery_place>")
            lVystup.WriteLine("    <store>")
            PridajVystupRiadok(lVystup, "party_qualifier", "SN")
            PridajVystupRiadok(lVystup, "party_ean", "")
            lVystup.WriteLine("    </store>")
            lVystup.WriteLine("    <invoices>")
            PridajVystupRiadok(lVystup, "party_qualifier", "IV")
            PridajVystupRiadok(lVystup, "party_ean", "")
            lVystup.WriteLine("    </invoices>")
            lVystup.WriteLine("    <supplier>")
            PridajVystupRiadok(lVystup, "party_qualifier", "SU")

            If inyVlastnaOrganizacia Then
                PridajVystupRiadok(lVystup, "fiscal_id", vlastnaOrganizacia.ICDPH)
            End If

            If IncludeEDI Then
                PridajVystupRiadok(lVystup, "party_ean", lEDIAdresaDorucenia)
            Else
                lVystup.WriteLine(If(verzia = eBiztalkVerzia.povodna, "     <party_ean/>", $"     <party_ean>{lEDIAdresaDorucenia}</party_ean>"))
            End If
            PridajVystupRiadok(lVystup, "party_name_1", vlastnaOrganizacia.Nazov)

            If vlastnaOrganizacia IsNot Nothing Then
                PridajVystupRiadok(lVystup, "company_id", vlastnaOrganizacia.ICO)
                PridajVystupRiadok(lVystup, "tax_id", vlastnaOrganizacia.ICDPH)
                PridajVystupRiadok(lVystup, If(verzia = eBiztalkVerzia.ediCisla, "business_name_1", "business_name"), vlastnaOrganizacia.Nazov)
            Else
                PridajVystupRiadok(lVystup, "company_id", "")
                PridajVystupRiadok(lVystup, "tax_id", "")
                PridajVystupRiadok(lVystup, "business_name", "")
            End If
            If vlastnaOrganizacia?.FakturacnaAdresa IsNot Nothing Then
                PridajVystupRiadok(lVystup, "street_1", If(vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo.IsEmpty, "", vlastnaOrganizacia.FakturacnaAdresa.UlicaPlusCislo))
                PridajVystupRiadok(lVystup, "place", If(vlastnaOrganizacia.FakturacnaAdresa.Mesto.IsEmpty, "", vlastnaOrganizacia.FakturacnaAdresa.Mesto))
                PridajVystupRiadok(lVystup, "postcode", If(vlastnaOrganizacia.FakturacnaAdresa.PSC.IsEmpty, "", vlastnaOrganizacia.FakturacnaAdresa.PSC.Replace(" ", "")))
            Else
                PridajVystupRiadok(lVystup, "street_1", "")
                PridajVystupRiadok(lVystup, "place", "")
                PridajVystupRiadok(lVystup, "postcode", "")
            End If
            PridajVystupRiadok(lVystup, "country_code", vlastnaOrganizacia?.FakturacnaAdresa?.Stat?.Skratka2)

            If uloha.Tpoh = eTpoh.VE Then

                If verzia = eBiztalkVerzia.ediCisla Then
                    PridajVystupRiadok(lVystup, "variable_symbol", uloha.CisloFa.ToString)
                Else
                    PridajVystupRiadok(lVystup, "variable_symbol", uloha.Cislo.ToString)
                End If

            ElseIf uloha.Tpoh = eTpoh.PE Then
                PridajVystupRiadok(lVystup, "variable_symbol", DirectCast(uloha, tDokladPEVE).VS)
            Else
                PridajVystupRiadok(lVystup, "variable_symbol", uloha.Cislo.ToString)
            End If
            If verzia = eBiztalkVerzia.ediCisla Then
                lVystup.WriteLine($"     <account_number>{vlastnaOrganizacia.HlavnyUcet.IBAN}</account_number>")
                lVystup.WriteLine($"     <bank_code>{vlastnaOrganizacia.HlavnyUcet.KodBanky}</bank_code>")
                If inyVlastnaOrganizacia Then
                    lVystup.WriteLine($"     <bank_name>{vlastnaOrganizacia.HlavnyUcet.BankUstav.Nazov}</bank_name>")
                    lVystup.WriteLine($"     <swift>{vlastnaOrganizacia.HlavnyUcet.Swift}</swift>")
                    lVystup.WriteLine($"     <iban>{vlastnaOrganizacia.HlavnyUcet.IBAN}</iban>")
                End If
                lVystup.WriteLine($"     <constant_symbol>{DirectCast(uloha, tDokladPEVE).KS}</constant_symbol>")
                lVystup.WriteLine("     <specific_symbol></specific_symbol>")
            End If
            If inyVlastnaOrganizacia Then
                PridajVystupRiadok(lVystup, "account_number", vlastnaOrganizacia.HlavnyUcet.IBAN)
                PridajVystupRiadok(lVystup, "bank_code", vlastnaOrganizacia.HlavnyUcet.KodBanky)
                PridajVystupRiadok(lVystup, "iban", vlastnaOrganizacia.HlavnyUcet.IBAN)
            End If
            lVystup.WriteLine("    </supplier>")
            lVystup.WriteLine("    <seller>")
            PridajVystupRiadok(lVystup, "party_qualifier", "SE")
            PridajVystupRiadok(lVystup, "party_ean", "")
            lVystup.WriteLine("    </seller>")
            lVystup.WriteLine("    <storehouse>")
            PridajVystupRiadok(lVystup, "party_qualifier", "SF")
            PridajVystupRiadok(lVystup, "storehouse_ean", "")
            lVystup.WriteLine("    </storehouse>")
            lVystup.WriteLine("   </form_header>")
            lVystup.WriteLine("<line_items>")
            Dim pocetPoloziek As Integer = 0

            For Each lPolozkaEco In uloha.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
                pocetPoloziek += 1
                lVystup.WriteLine("<item>")
                Select Case verzia
                    Case eBiztalkVerzia.povodna
                        PridajVystupRiadok(lVystup, "item_number", lPolozkaEco.PoradieRiadku.ToString)
                        PridajVystupRiadok(lVystup, "despatch_advice_number", lPolozkaEco.DokladFS.Cislo.ToString)
                        PridajVystupRiadok(lVystup, "article_ean", lPolozkaEco.SkladKarta?.Katalog.EAN)
                        PridajVystupRiadok(lVystup, "article_number", If(lPolozkaEco.SkladKarta?.Katalog Is Nothing, lPolozkaEco.Cislo, lPolozkaEco.SkladKarta?.Katalog.Cislo))
                        PridajVystupRiadok(lVystup, "article_number_buyer", lPolozkaEco.SkladKarta?.Katalog.KatalogoveCislo)
                        PridajVystupRiadok(lVystup, "item_type", "")
                        PridajVystupRiadok(lVystup, "quantity", If(lPolozkaEco.Vydaj = 0, lPolozkaEco.Prijem.ToStringInvariant(2, 2), lPolozkaEco.Vydaj.ToStringInvariant(2, 2)))
                        PridajVystupRiadok(lVystup, "quantity_free", "")
                        PridajVystupRiadok(lVystup, "quantity_delivered", "")
                        PridajVystupRiadok(lVystup, "number_of_units", "")
                        PridajVystupRiadok(lVystup, "allowance", "")
                        PridajVystupRiadok(lVystup, "MJ", If(lPolozkaEco.SkladKarta?.Katalog Is Nothing, lPolozkaEco.MJ?.Kod, lPolozkaEco.SkladKarta?.Katalog.MJ?.Kod))
                        PridajVystupRiadok(lVystup, "gross_price", lPolozkaEco.CenaDph.ToStringInvariant(3, 3))
                        PridajVystupRiadok(lVystup, "net_price", lPolozkaEco.CenaBezDph.ToStringInvariant(3, 3))
                        PridajVystupRiadok(lVystup, "total_price", ((lPolozkaEco.Vydaj + lPolozkaEco.Prijem) * lPolozkaEco.CenaBezDph).ToStringInvariant(2, 2))
                        PridajVystupRiadok(lVystup, "vat_rate", If(lPolozkaEco.DphSadzba Is Nothing, "", lPolozkaEco.DphSadzba.Percento.ToStringInvariant(0, 0)))
                        lVystup.WriteLine("   <order_number/>")
                        If uloha.Tpoh = eTpoh.VE Then

                            If verzia = eBiztalkVerzia.ediCisla Then
                                PridajVystupRiadok(lVystup, "supplier_order_number", uloha.CisloFa.ToString)
                            Else
                                PridajVystupRiadok(lVystup, "supplier_order_number", uloha.Cislo.ToString)
                            End If

                        ElseIf uloha.Tpoh = eTpoh.PE Then
                            PridajVystupRiadok(lVystup, "supplier_order_number", DirectCast(uloha, tDokladPEVE).VS)
                        Else
                            PridajVystupRiadok(lVystup, "supplier_order_number", uloha.Cislo.ToString)
                        End If
                        PridajVystupRiadok(lVystup, "specification", If(lPolozkaEco.Popis.IsNotEmpty, lPolozkaEco.Popis, If(lPolozkaEco.Nazov.IsNotEmpty, lPolozkaEco.Nazov, If(lPolozkaEco.SkladKarta IsNot Nothing, lPolozkaEco.SkladKarta.Katalog.Nazov, ""))))
                    Case eBiztalkVerzia.ediCisla
                        PridajVystupRiadok(lVystup, "item_number", pocetPoloziek.ToString)
                        PridajVystupRiadok(lVystup, "article_ean", lPolozkaEco.Katalog?.Cislo)
                        PridajVystupRiadok(lVystup, "article_name", lPolozkaEco.Katalog?.Nazov)
                        PridajVystupRiadok(lVystup, "unit", lPolozkaEco.MJ?.Kod)
                        PridajVystupRiadok(lVystup, "quantity", (lPolozkaEco.Vydaj + lPolozkaEco.Prijem).ToStringInvariant(3, 3))

                        PridajVystupRiadok(lVystup, "net_price", lPolozkaEco.CenaBezDph.ToStringInvariant(3, 3))
                        PridajVystupRiadok(lVystup, "gross_price", lPolozkaEco.CenaBezDph.ToStringInvariant(3, 3))
                        PridajVystupRiadok(lVystup, "vat_rate", lPolozkaEco.DphSadzba.Percento.ToStringInvariant(0, 0))
                        PridajVystupRiadok(lVystup, "total_price", lPolozkaEco.SpoluBezDPH.ToStringInvariant(2, 2))
                End Select
                lVystup.WriteLine("</item>")
            Next
            lVystup.WriteLine("</line_items>")
            lVystup.WriteLine("<summary>")
            PridajVystupRiadok(lVystup, "number_of_items", pocetPoloziek.ToString)
            lVystup.WriteLine("  <tax_details>")
            PridajVystupRiadok(lVystup, "basis_of_vat_0", uloha.ZakladNulova.ToStringInvariant(2, 2))
            lVystup.WriteLine("    <vat_rate_1.2>5</vat_rate_1.2>")
            PridajVystupRiadok(lVystup, "basis_of_vat_1.2", uloha.ZakladZnizena1.ToStringInvariant(2, 2))
            PridajVystupRiadok(lVystup, "vat_1.2", uloha.DphZnizena1.ToStringInvariant(2, 2))
            lVystup.WriteLine("    <vat_rate_1>19</vat_rate_1>")
            PridajVystupRiadok(lVystup, "basis_of_vat_1", uloha.ZakladZnizena2.ToStringInvariant(2, 2))
            PridajVystupRiadok(lVystup, "vat_1", uloha.DphZnizena2.ToStringInvariant(2, 2))
            lVystup.WriteLine("    <vat_rate_2>23</vat_rate_2>")
            PridajVystupRiadok(lVystup, "basis_of_vat_2", uloha.ZakladZakladna.ToStringInvariant(2, 2))
            PridajVystupRiadok(lVystup, "vat_2", uloha.DphZakladna.ToStringInvariant(2, 2))
            PridajVystupRiadok(lVystup, "total_vat", (uloha.DphZnizena + uloha.DphZakladna).ToStringInvariant(2, 2))
            lVystup.WriteLine("  </tax_details>")
            lVystup.WriteLine("  <monetary_amounts>")
            PridajVystupRiadok(lVystup, "price_invoiced", uloha.Celkom.ToStringInvariant(2, 2))
            PridajVystupRiadok(lVystup, "items_price", uloha.Zaklad.ToStringInvariant(2, 2))
            PridajVystupRiadok(lVystup, "taxable_amount", uloha.Zaklad.ToStringInvariant(2, 2))
            PridajVystupRiadok(lVystup, "remains_unsettled", uloha.Celkom.ToStringInvariant(2, 2))
            lVystup.WriteLine("    <rounding_difference>0</rounding_difference>")
            lVystup.WriteLine("  </monetary_amounts>")
            lVystup.WriteLine("</summary>")
            lVystup.WriteLine("  </xml_document>")
            lVystup.WriteLine(" </body>")
            lVystup.WriteLine("</biztalk_1>")

            Dim FileObsah As String = lVystup.ToString
            If verzia = eBiztalkVerzia.ediCisla Then
                FileObsah = FileObsah.Replace("&", "&amp;")
            End If

            Dim lNazovSuboru As String

            lNazovSuboru = If(verzia = eBiztalkVerzia.povodna, $"Biztalk_DL_{uloha.Cislo}_FV_{uloha.CisloFa}.xml", $"INVOIC_DL_{uloha.Cislo}_FV_{uloha.CisloFa}.xml")

            Subor = New IO.FileInfo(IO.Path.Combine(DirMRP, lNazovSuboru))

            vysledok = StrToFile(FileObsah, Subor.FullName, If(verzia = eBiztalkVerzia.povodna, System.Text.Encoding.GetEncoding("utf-8"), System.Text.Encoding.Unicode))
            If verzia = eBiztalkVerzia.ediCisla Then
                XMLHelper.FormatujXML(Subor.FullName, True, vbTab, vbCrLf)
            End If

        Next
        Return vysledok
    End Function

    Public Shared Function StrToFile(Text As String, Subor As String, kodovanie As System.Text.Encoding, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean
        Dim PomFile As New IO.FileInfo(Subor)
        Dim PVystup As IO.StreamWriter
        Dim llOK As Boolean = True
        Try
            PVystup = New IO.StreamWriter(Subor, PridavatNaKoniecSuboru, kodovanie)
            PVystup.Write(Text)
            PVystup.Close()
        Catch ex As Exception
            llOK = False
        End Try
        Return llOK

    End Function

    Private Sub PridajVystupRiadok(ByRef pVystup As System.IO.StringWriter, ByVal pTag As String, ByVal pHodnota As String, Optional ByVal pPocetTAB As Integer = 1)
        pHodnota.IfEmpty(String.Empty)
        pHodnota = pHodnota.Replace("&", If(verzia = eBiztalkVerzia.povodna, " and ", "&")).Replace("'", "").Replace(">", " gt ").Replace("<", " lt ").Replace("#", " xxx ").Replace("""", "-")

        Dim novaHodnota As String = ZnakyBezDiakritiky(pHodnota)
        pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag}>{novaHodnota}</{pTag}>")
    End Sub

    Public Function ZnakyBezDiakritiky(lPovodneZnaky As String) As String
        Dim lNoveZnaky As String = String.Empty
        lNoveZnaky = lPovodneZnaky
        Dim lPovodne As String = "ŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
        Dim lNove As String = "RUulsESLlesYuoOUs"

        lNoveZnaky = Retazce.ChrTran(lNoveZnaky, lPovodne, lNove)
        Return lNoveZnaky
    End Function

    Protected Friend Sub SzamlakXmlRiadky()
        Dim lPlatobnyPoukaz As String = ""

        pocetKodov = 0

        Dim poradoveCislo As Integer = 0
        Dim sort As New SortingCollection
        sort.Add(New SortProperty("CisloFA", DevExpress.Xpo.DB.SortingDirection.Descending))
        For Each riadok As tDokladFS In MainCollection
            lXml.AddElementByParentIndex("Faktury", "Faktura", pocetKodov)
            lXml.AddElementByParentIndex("Faktura", "Hlavicka", pocetKodov)
            invoiceHeader(riadok)
            lXml.AddElementByParentIndex("Faktura", "Polozky", pocetKodov)
            invoiceItems(riadok, poradoveCislo)
            invoiceSummary(riadok)

            pocetKodov += 1
        Next
    End Sub

    Public Sub invoiceHeader(riadokHeader As tDokladFS)
        If riadokHeader.Tpoh = eTpoh.VE Then
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka", "Hlavicka", pocetKodov, 0, "VariabilnySymbol", riadokHeader.CisloFa.ToString)
        ElseIf riadokHeader.Tpoh = eTpoh.PE Then
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka", "Hlavicka", pocetKodov, 0, "VariabilnySymbol", DirectCast(riadokHeader, tDokladPEVE).VS)
        Else
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka", "Hlavicka", pocetKodov, 0, "VariabilnySymbol", riadokHeader.CisloFa.ToString)
        End If

        invoicePartner(riadokHeader)
        invoiceInfo(riadokHeader)
    End Sub

    Public Sub invoicePartner(riadokPartner As tDokladFS)
        lXml.AddElementByParentIndex("Hlavicka", "Organizacia", pocetKodov)

        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "ID", riadokPartner.Organizacia.ICO)
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Ico", riadokPartner.Organizacia.ICO)
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "DIC", riadokPartner.Organizacia.DIC)
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "IcDPH", riadokPartner.Organizacia.ICDPH)
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Firma", riadokPartner.Organizacia.Nazov)
        If riadokPartner.FakturacnaAdresa Is Nothing Then
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Psc", "")
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Mesto", "")
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Ulica", "")
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Email", "")
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Telefon", "")
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Stat", "")
        Else
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Psc", riadokPartner.FakturacnaAdresa.PSC)
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Mesto", riadokPartner.FakturacnaAdresa.Mesto)
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Ulica", riadokPartner.FakturacnaAdresa.UlicaPlusCislo)
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Email", "")
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Telefon", "")
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Stat", riadokPartner.FakturacnaAdresa.Stat?.Skratka2)
        End If
    End Sub

    Public Sub invoiceInfo(riadokPartner As tDokladFS)
        lXml.AddElementByParentIndex("Hlavicka", "Info", pocetKodov)
        If riadokPartner.Mena IsNot Nothing Then
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Kod", riadokPartner.Mena.KodMeny)
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Kurz", riadokPartner.Kurz.ToStringInvariant(6, 6))
        Else
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Kod", "sk")
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Kurz", "0.000000")
        End If

        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Datum1", riadokPartner.Datum.ToString("yyyy-MM-dd"))
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Datum", riadokPartner.DatumDanPln.ToString("yyyy-MM-dd"))
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "PocetDni", (riadokPartner.DatumSplatnosti - riadokPartner.DatumDanPln).ToString)
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "cObchPripadu", "")
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "cisloKvDPH", riadokPartner.ICDPH)
        If riadokPartner.Tpoh = eTpoh.VE Then
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "internyVariabilnySymbol", riadokPartner.CisloFa.ToString)
        ElseIf riadokPartner.Tpoh = eTpoh.PE Then
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "internyVariabilnySymbol", DirectCast(riadokPartner, tDokladPEVE).VS)
        Else
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "internyVariabilnySymbol", riadokPartner.CisloFa.ToString)
        End If
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "dodaciList", riadokPartner.Cislo.ToString)
        lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "faktura", riadokPartner.CisloFa.ToString)
    End Sub

    Public Sub invoiceItems(riadokDetail As tDokladFS, ByRef indexPolozky As Integer)
        Dim i As Integer = 0

        For Each Polozka As tPolFS In riadokDetail.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
            lXml.AddElementByParentIndex("Polozky", "Polozka", pocetKodov)
            lXml.AddElementByParentIndex("Polozka", "Popis", pocetKodov)
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, i, "MaterialovaSkupina", If(Polozka.Katalog Is Nothing, "Tovar", If(Polozka.Katalog.KartaSkupina Is Nothing, "Tovar", Polozka.Katalog.KartaSkupina.Nazov)))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, i, "NazovPolozky", If(Polozka.Katalog Is Nothing, "bez nazvu", Polozka.Katalog?.Nazov))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, i, "MJ", If(Polozka.Katalog Is Nothing, "ks", Polozka.MJ?.Kod))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, i, "DPH", If(Polozka.DphSadzba Is Nothing, "", Polozka.DphSadzba.Percento.ToStringInvariant(0, 0)))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, i, "CisloPolozky", If(Polozka.Katalog Is Nothing, "bez cisla", Polozka.Katalog?.Cislo))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, i, "sklad", If(Polozka.SkladKarta Is Nothing, "bez skladu", Polozka.SkladKarta.Sklad?.Cislo))
            lXml.AddElementByParentIndex("Polozka", "Mnozstvo", pocetKodov)
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Mnozstvo", "Mnozstvo", indexPolozky, i, "Kusy", If(Polozka.Prijem = 0, Polozka.Vydaj.ToStringInvariant(4, 4), Polozka.Prijem.ToStringInvariant(4, 4)))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Mnozstvo", "Mnozstvo", indexPolozky, i, "CenaBezDph", Polozka.CenaBezDph.ToStringInvariant(4, 4))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Mnozstvo", "Mnozstvo", indexPolozky, i, "CenaSDph", Polozka.CenaDph.ToStringInvariant(4, 4))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Mnozstvo", "Mnozstvo", indexPolozky, i, "CenaZahr", Polozka.CmCenaBezDph.ToStringInvariant(4, 4))
            i += 1
            indexPolozky += 1
        Next
    End Sub

    Public Sub invoiceSummary(riadokSummary As tDokladFS)
        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "FakturovanaSuma", riadokSummary.Celkom.ToStringInvariant(2, 2))
        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "celkomSDPH", riadokSummary.Celkom.ToStringInvariant(2, 4))
        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "celkomBEZDPH", riadokSummary.Zaklad.ToStringInvariant(2, 4))
        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "celkomDPH", riadokSummary.Dph.ToStringInvariant(2, 4))

        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "zakladnaSpolu", riadokSummary.CelkomZakladna.ToStringInvariant(2, 4))
        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "zakladnaZaklad", riadokSummary.ZakladZakladna.ToStringInvariant(2, 4))
        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "zakladnaDph", riadokSummary.DphZakladna.ToStringInvariant(2, 4))

        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "znizenaSpolu", riadokSummary.CelkomZnizena.ToStringInvariant(2, 4))
        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "znizenaZaklad", riadokSummary.ZakladZnizena.ToStringInvariant(2, 4))
        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "znizenaDph", riadokSummary.DphZnizena.ToStringInvariant(2, 4))

        lXml.SetElementValueByParentPath("//Faktury/Faktura", "Faktura", pocetKodov, 0, "nulovaZaklad", riadokSummary.ZakladNulova.ToStringInvariant(2, 4))
    End Sub

End Class
End Namespace
