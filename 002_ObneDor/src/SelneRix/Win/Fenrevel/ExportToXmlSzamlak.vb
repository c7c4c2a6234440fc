' Exports invoice documents into an XML invoice file, along two separate paths. SpustitTXT hands a
' selected collection to SzamlakXmlBezHelpera, which writes the whole XML as text into a
' StringWriter and saves it as UTF-8 to the path given to the constructor. VytvorXML instead
' initialises the inherited XML helper, and SzamlakXmlFS then fills it through SzamlakXmlRiadky
' and the invoice* methods before saving it and composing a result path under the same constructor
' path. The helper methods share the field pocetKodov as the index of the current Faktura element,
' so it must change only between invoices. Option Compare Text makes every string comparison here
' case-insensitive.
Option Compare Text

Imports System.IO
Imports System.IO.Compression
Imports System.Text
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data

Namespace SelneRix.Win.Fenrevel
    ''' <summary>
    ''' Members such as lXml, MainCollection, sourceObject, ChybaPriTvorbeXML and
    ''' VyslednaCielovaCesta are not declared in this class and are reached through the ExportToXML
    ''' base.
    ''' </summary>
    Public Class ExportToXmlSzamlak
        Inherits ExportToXML

        ''' <summary>
        ''' Not assigned anywhere in this class, so VytvorXML passes it to InicializujParametre in
        ''' its default Nothing state.
        ''' </summary>
        Private tempUserDirectory As String
        Private lPohodaFS As tDokladFS
        ''' <summary>
        ''' Incremented for each document seen by SzamlakXmlBezHelpera, skipped ones included, and
        ''' never reset, so repeated calls on one instance keep counting on.
        ''' </summary>
        Private poradoveCislo As Integer
        ''' <summary>
        ''' Zero-based index of the Faktura element being filled in the helper path; invoiceHeader,
        ''' invoicePartner, invoiceInfo, invoiceItems and invoiceSummary all address their parent
        ''' elements by it.
        ''' </summary>
        Private pocetKodov As Integer
        ''' <summary>
        ''' Built from the same string as DirMRP, yet SzamlakXmlBezHelpera writes to it as a file
        ''' while SzamlakXmlFS appends a file name to DirMRP as a directory, so which meaning the
        ''' caller's path needs depends on the path used.
        ''' </summary>
        Private ReadOnly Subor As FileInfo
        Private llake As Integer 'pocet upraveny zaznamov 1 = aktualizvany, 0 = nic sa nezmenilo
        Private DirMRP As String
        ''' <summary>
        ''' Compared with "VE" only when naming the result file; any other value, Nothing included,
        ''' yields "PE" in the name.
        ''' </summary>
        Private lTpoh As String
        Public Sub New(lAplikaciaData As AplikaciaData, lDirMRP As String, tpoh As String)
            MyBase.New(lAplikaciaData)
            DirMRP = lDirMRP
            Subor = New FileInfo(lDirMRP)
            lTpoh = tpoh
        End Sub

        ''' <summary>
        ''' A Nothing collection shows a message and returns False; an empty but existing collection
        ''' still produces a file whose Faktury element has no children.
        ''' </summary>
        Public Function SpustitTXT(oznacene1 As XPCollectionSun) As Boolean
            If oznacene1 Is Nothing Then
                Info.Oznam("Žiadne skladové karty do TXT pre BRILETOR.")

                Return False
            End If

            Return SzamlakXmlBezHelpera(oznacene1)
        End Function


        Public Sub VytvorXML()
            ' Without a source object nothing is initialised or written and VyslednaCielovaCesta
            ' stays as it was.
            If sourceObject Is Nothing Then Exit Sub
            Dim nazov As String = ""

            nazov = "FenrevelSzamlak"


            ' Must run before SzamlakXmlFS, which reads ChybaPriTvorbeXML to decide whether
            ' initialisation succeeded.
            MyBase.InicializujParametre("FenrevelSzamlak", tempUserDirectory, nazov & ".xml", nazov & ".xsd", nazov & ".xml", nazov & ".xsd", 0, False)

            SzamlakXmlFS()

        End Sub


        Friend Sub SzamlakXmlFS()
            Dim lNastaveninaSelneRix As NastaveniaSelneRix
            Dim lDanUrad As tDanovyUrad
            Dim ojOrganizacia As tOrganizacia

            ' A negative value marks a failed initialisation; the method then leaves without
            ' writing or setting the result path.
            If ChybaPriTvorbeXML < 0 Then Exit Sub

            ' The application data must be an AplikaciaDataSelnerix, otherwise CType throws
            ' InvalidCastException.
            lNastaveninaSelneRix = CType(Uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia

            lDanUrad = lNastaveninaSelneRix.Global.VlastnaOrganizacia.DanovyUrad
            ojOrganizacia = lNastaveninaSelneRix.Global.VlastnaOrganizacia

            Dim string1 = ojOrganizacia.ICDPH
            Dim string1length = ojOrganizacia.ICDPH.Length
            ' Drops the first two characters of the own organisation's VAT number, e.g. a
            ' 12-character value becomes its last 10; a value shorter than two characters makes
            ' Substring throw ArgumentOutOfRangeException.
            Dim string1sub = ojOrganizacia.ICDPH.Substring(2, string1length - 2)

            ' All invoice rows are added to the helper before the empty xmlns attributes are
            ' stripped and the document is saved.
            SzamlakXmlRiadky()

            lXml.RemoveEmptyAttributesXmlns()
            lXml.SaveXML(True)
            VyslednaCielovaCesta = DirMRP
            If VyslednaCielovaCesta <> "" Then
                ' The name is Szamlak_, then VE or PE, then year, month and day joined by
                ' underscores; month and day are not zero-padded, so a single-digit month appears
                ' as one digit.
                VyslednaCielovaCesta = VyslednaCielovaCesta & "\" + "Szamlak_" + If(lTpoh = "VE", "VE", "PE") + "_" + Now.Year.ToString + "_" + Now.Month.ToString + "_" + Now.Day.ToString + ".xml"
            Else
                ' Callers get this marker instead of a path when no target directory was given, so
                ' they must test for it before using VyslednaCielovaCesta as a file name.
                VyslednaCielovaCesta = "NeexistujeAdresar"
            End If


        End Sub

        Private Function SzamlakXmlBezHelpera(oznacene1 As XPCollectionSun) As Boolean
            Dim suc As Boolean = True
            Dim lVystup As StringWriter

            Dim lSortTovar As New SortingCollection
            With lSortTovar
                .Add(New SortProperty("CisloFA", DB.SortingDirection.Ascending))
            End With

            lVystup = New StringWriter

            ' The root attributes, including the time stamp and the schema location, are literal
            ' text written the same way on every run.
            lVystup.WriteLine("<?xml version=""1.0"" encoding=""UTF-8"" ?>")
            lVystup.WriteLine("<Doklady FileVersion=""EJSZ_1.3"" FileTimeStamp=""2023-10-05T13:56:26"" FileDestination=""SUPKISZLA"" xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xsi:noNamespaceSchemaLocation=""shKiszlaImport.xsd"" >")
            lVystup.WriteLine("<Faktury>")

            For Each lPohodaFS As tDokladFS In oznacene1
                ' Counted before the skip checks below, so the counter includes documents that
                ' never reach the file.
                poradoveCislo += 1
                ' The cast assumes every PE document is a tDokladPEVE; documents of type OP are
                ' dropped by the next line as well.
                If lPohodaFS.Tpoh = eTpoh.PE AndAlso CType(lPohodaFS, tDokladPEVE).VS = "" Then Continue For 'preskocenie faktury ak je to Tpoh 100 a nema VS - draft faktura
                If lPohodaFS.Tpoh = eTpoh.OP Then Continue For
                ' AtvetelSzlasz is always written with an empty value.
                lVystup.WriteLine("<Faktura AtvetelStatus=""false"" AtvetelSzlasz=""" & "" & """ >")
                ''Hlavicka
                lVystup.WriteLine("<Hlavicka>")

                ''VariabilnySymbol
                If lPohodaFS.Tpoh = eTpoh.PEZA Then
                    ' Only PE documents use their VS here; PEZA and every other type fall back to
                    ' the invoice number, so the first and last branches give the same output.
                    PridajVystupRiadok(lVystup, "VariabilnySymbol", lPohodaFS.CisloFa.ToString, 1)
                ElseIf lPohodaFS.Tpoh = eTpoh.PE Then
                    PridajVystupRiadok(lVystup, "VariabilnySymbol", CType(lPohodaFS, tDokladPEVE).VS, 1)
                Else
                    PridajVystupRiadok(lVystup, "VariabilnySymbol", lPohodaFS.CisloFa.ToString, 1)
                End If

                ''Organizacia
                lVystup.WriteLine("<Organizacia>") '<!-- Identifikacny blok organizacie -->
                ' With no partner organisation all five identity elements are still written,
                ' empty, so each Faktura keeps the same element set.
                If Not lPohodaFS.Organizacia Is Nothing Then
                    If lPohodaFS.Organizacia.IdOrganizacie.IsEmpty() Then
                        PridajVystupRiadok(lVystup, "ID", lPohodaFS.Organizacia.ICO, 1)
                    Else
                        ' An ID longer than 11 characters is cut to its first 11, e.g. a
                        ' 14-character ID loses its last 3; an empty ID is replaced by the ICO.
                        PridajVystupRiadok(lVystup, "ID", If(lPohodaFS.Organizacia.IdOrganizacie.Length > 11, lPohodaFS.Organizacia.IdOrganizacie.Substring(0, 11), lPohodaFS.Organizacia.IdOrganizacie), 1)
                    End If
                    ''Ico
                    PridajVystupRiadok(lVystup, "Ico", lPohodaFS.Organizacia.ICO, 1)
                    ''DIC
                    PridajVystupRiadok(lVystup, "DIC", lPohodaFS.Organizacia.DIC, 1)
                    ''IcDPH
                    PridajVystupRiadok(lVystup, "IcDPH", lPohodaFS.Organizacia.ICDPH, 1)
                    ''Firma
                    PridajVystupRiadok(lVystup, "Firma", lPohodaFS.Organizacia.Nazov, 1)
                Else
                    PridajVystupRiadok(lVystup, "ID", "", 1)
                    ''Ico
                    PridajVystupRiadok(lVystup, "Ico", "", 1)
                    ''DIC
                    PridajVystupRiadok(lVystup, "DIC", "", 1)
                    ''IcDPH
                    PridajVystupRiadok(lVystup, "IcDPH", "", 1)
                    ''Firma
                    PridajVystupRiadok(lVystup, "Firma", "", 1)
                End If

                ' The address block depends only on FakturacnaAdresa, but its Email and Telefon
                ' values come from the partner organisation.
                If Not lPohodaFS.FakturacnaAdresa Is Nothing Then
                    ''Psc
                    PridajVystupRiadok(lVystup, "Psc", If(lPohodaFS.FakturacnaAdresa.PSC.IsEmpty, "", lPohodaFS.FakturacnaAdresa.PSC.Replace(" ", "")), 1)
                    ''Mesto
                    PridajVystupRiadok(lVystup, "Mesto", If(lPohodaFS.FakturacnaAdresa.Mesto.IsEmpty, "", lPohodaFS.FakturacnaAdresa.Mesto), 1)
                    ''Ulica
                    PridajVystupRiadok(lVystup, "Ulica", If(lPohodaFS.FakturacnaAdresa.UlicaPlusCislo.IsEmpty, "", lPohodaFS.FakturacnaAdresa.UlicaPlusCislo), 1)
                    ''Email
                    PridajVystupRiadok(lVystup, "Email", If(lPohodaFS.Organizacia.Mail Is Nothing, "", lPohodaFS.Organizacia.Mail.Cislo), 1)
                    ''Telefon
                    If Not lPohodaFS.Organizacia Is Nothing Then
                        ' Prefers the landline number, falls back to the mobile, and writes an
                        ' empty element when neither exists.
                        PridajVystupRiadok(lVystup, "Telefon", If(Not lPohodaFS.Organizacia.Telefon Is Nothing, lPohodaFS.Organizacia?.Telefon.Cislo, If(Not lPohodaFS.Organizacia.Mobil Is Nothing, lPohodaFS.Organizacia.Mobil.Cislo, "")), 1)
                    Else
                        PridajVystupRiadok(lVystup, "Telefon", "", 1)
                    End If
                    ''Stat
                    PridajVystupRiadok(lVystup, "Stat", If(lPohodaFS.FakturacnaAdresa.Stat Is Nothing, "sk", lPohodaFS.FakturacnaAdresa?.Stat.Skratka2), 1)
                Else
                    ''Psc
                    PridajVystupRiadok(lVystup, "Psc", "", 1)
                    ''Mesto
                    PridajVystupRiadok(lVystup, "Mesto", "", 1)
                    ''Ulica
                    PridajVystupRiadok(lVystup, "Ulica", "", 1)
                    ''Email
                    PridajVystupRiadok(lVystup, "Email", "", 1)
                    ''Telefon
                    PridajVystupRiadok(lVystup, "Telefon", "", 1)
                    ''Stat
                    PridajVystupRiadok(lVystup, "Stat", "", 1)
                End If
                lVystup.WriteLine("</Organizacia>")

                ''Info
                lVystup.WriteLine("<Info>") '<!-- Informativna cast -->
                ''Kod
                ''Kurz
                If Not lPohodaFS.Mena Is Nothing Then
                    ' With a currency the document's own rate is written as is, whatever the
                    ' movement type.
                    PridajVystupRiadok(lVystup, "Kod", lPohodaFS.Mena.KodMeny, 1)
                    PridajVystupRiadok(lVystup, "Kurz", lPohodaFS.Kurz.ToStringInvariant(6, 6), 1)
                Else
                    PridajVystupRiadok(lVystup, "Kod", "sk", 1)
                    ' Without a currency, Kurz becomes "1.000000" only when the rate is zero and
                    ' the movement type code is 115–117 or 215–217; every other case, including a
                    ' non-zero rate, writes "0.000000".
                    If lPohodaFS.Kurz = 0 And (lPohodaFS.Typ.TypPohybu.Kod = 115 Or lPohodaFS.Typ.TypPohybu.Kod = 116 Or lPohodaFS.Typ.TypPohybu.Kod = 117 Or
                        lPohodaFS.Typ.TypPohybu.Kod = 215 Or lPohodaFS.Typ.TypPohybu.Kod = 216 Or lPohodaFS.Typ.TypPohybu.Kod = 217) Then 'Dobropis
                        PridajVystupRiadok(lVystup, "Kurz", "1.000000", 1)
                    Else
                        PridajVystupRiadok(lVystup, "Kurz", "0.000000", 1)
                    End If
                End If
                ''Datum
                PridajVystupRiadok(lVystup, "Datum1", lPohodaFS.Datum.ToString("yyyy-MM-dd"), 1)
                ' Datum1 carries the document date and Datum the tax-point date, both as
                ' yyyy-MM-dd.
                PridajVystupRiadok(lVystup, "Datum", lPohodaFS.DatumDanPln.ToString("yyyy-MM-dd"), 1)
                ''PocetDni
                PridajVystupRiadok(lVystup, "PocetDni", Math.Abs((lPohodaFS.DatumSplatnosti.Date - lPohodaFS.DatumDanPln.Date).Days).ToString(), 1)
                ''cObchPripadu
                PridajVystupRiadok(lVystup, "cObchPripadu", lPohodaFS.CisloOP, 1)
                ''cisloKvDPH
                ''internyVariabilnySymbol
                If lPohodaFS.Tpoh = eTpoh.PEZA Then
                    ' Every type other than PE is cast to tDokladVE for its CisloKV, so such
                    ' documents must be of that type or CType throws InvalidCastException.
                    PridajVystupRiadok(lVystup, "cisloKvDPH", CType(lPohodaFS, tDokladVE).CisloKV, 1)
                    PridajVystupRiadok(lVystup, "internyVariabilnySymbol", lPohodaFS.CisloFa.ToString, 1)
                ElseIf lPohodaFS.Tpoh = eTpoh.PE Then
                    PridajVystupRiadok(lVystup, "cisloKvDPH", CType(lPohodaFS, tDokladPE).CisloKV, 1)
                    PridajVystupRiadok(lVystup, "internyVariabilnySymbol", CType(lPohodaFS, tDokladPE).VS, 1)
                Else
                    PridajVystupRiadok(lVystup, "cisloKvDPH", CType(lPohodaFS, tDokladVE).CisloKV, 1)
                    PridajVystupRiadok(lVystup, "internyVariabilnySymbol", lPohodaFS.CisloFa.ToString, 1)
                End If
                PridajVystupRiadok(lVystup, "dodaciList", lPohodaFS.Cislo.ToString, 1)
                PridajVystupRiadok(lVystup, "faktura", lPohodaFS.CisloFa.ToString, 1)
                lVystup.WriteLine("</Info>")
                lVystup.WriteLine("</Hlavicka>")

                ''Polozky
                lVystup.WriteLine("<Polozky>")
                ' Defaults only; both values are recomputed for each item below.
                Dim znackaSkupiny As String = "materials"
                Dim skupina As String = "OSL"
                ' Items are written in PoradieRiadku order, not in collection order.
                For Each riadokDetail As tPolFS In lPohodaFS.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
                    lVystup.WriteLine("<Polozka>") '  <!-- ************* polozka ************ -->
                    ''Popis
                    lVystup.WriteLine("<Popis>") ''   <!-- ---------------Popis------------------ -->
                    ' Reset per item so that an item without a stock card, catalog or card group
                    ' is classed as "other".
                    skupina = "OSL"
                    If Not riadokDetail.SkladKarta Is Nothing Then
                        If Not riadokDetail.SkladKarta.Katalog Is Nothing Then
                            ' Both branches take the group's Skupina when one is set, so Charakter
                            ' does not change the result.
                            If riadokDetail.SkladKarta.Katalog.Charakter <> eCharakterKarty.Sluzba Then 'Sluzba
                                If Not riadokDetail.SkladKarta.Katalog.KartaSkupina Is Nothing Then
                                    skupina = riadokDetail.SkladKarta.Katalog.KartaSkupina.Skupina
                                Else
                                End If
                            Else
                                If Not riadokDetail.SkladKarta.Katalog.KartaSkupina Is Nothing Then
                                    skupina = riadokDetail.SkladKarta.Katalog.KartaSkupina.Skupina
                                Else
                                End If
                            End If
                        Else
                        End If
                    Else
                    End If
                    ' Matching is case-insensitive, so "x" also gives "work"; any group not
                    ' listed, including an empty one, gives "materials".
                    Select Case skupina
                        Case "X"
                            znackaSkupiny = "work"
                        Case "OSL"
                            znackaSkupiny = "other"
                        Case "MECH"
                            znackaSkupiny = "worker"
                        Case Else
                            znackaSkupiny = "materials"
                    End Select

                    PridajVystupRiadok(lVystup, "MaterialovaSkupina", znackaSkupiny, 1)
                    ' Takes the item description, then the item name, then the stock card's
                    ' catalog name, and writes an empty name when all are missing.
                    PridajVystupRiadok(lVystup, "NazovPolozky", If(riadokDetail.Popis.IsNotEmpty, riadokDetail.Popis, If(riadokDetail.Nazov.IsNotEmpty, riadokDetail.Nazov, If(Not riadokDetail.SkladKarta Is Nothing, riadokDetail.SkladKarta.Katalog.Nazov, ""))), 1)
                    ' The unit is left empty whenever the item has no catalog, even if it has a
                    ' unit of its own.
                    PridajVystupRiadok(lVystup, "MJ", If(riadokDetail.Katalog Is Nothing, "", riadokDetail.MJ?.Kod), 1)

                    PridajVystupRiadok(lVystup, "DPH", If(riadokDetail.DphSadzba Is Nothing, "", riadokDetail.DphSadzba.Percento.ToStringInvariant(0, 0)), 1)
                    PridajVystupRiadok(lVystup, "CisloPolozky", If(riadokDetail.Katalog Is Nothing, "", riadokDetail.Katalog?.Cislo), 1)
                    ' With Ellarel set, the department code of the catalog replaces the warehouse
                    ' number.
                    If oAplikaciaData.SpolocneAppData.Ellarel Then
                        ' Each level of stock card, catalog and department may be missing; any gap
                        ' writes an empty sklad element.
                        PridajVystupRiadok(lVystup, "sklad", If(riadokDetail.SkladKarta Is Nothing, "", If(riadokDetail.SkladKarta.Katalog Is Nothing, "", riadokDetail.SkladKarta.Katalog?.Oddelenie?.Kod)), 1)
                    Else
                        PridajVystupRiadok(lVystup, "sklad", If(riadokDetail.SkladKarta Is Nothing, "", riadokDetail.SkladKarta?.Sklad.Cislo), 1)
                    End If
                    lVystup.WriteLine("</Popis>")

                    ''Mnozstvo
                    lVystup.WriteLine("<Mnozstvo>") '' <!-- ---------------MNozstvo------------------ -->
                    ' Quantity is the receipt amount when non-zero, otherwise the issue amount, so
                    ' the element holds one of them, never their sum.
                    PridajVystupRiadok(lVystup, "Kusy", If(riadokDetail.Prijem = 0, riadokDetail.Vydaj.ToStringInvariant(4, 4), riadokDetail.Prijem.ToStringInvariant(4, 4)), 1)
                    PridajVystupRiadok(lVystup, "CenaBezDph", riadokDetail.CenaBezDph.ToStringInvariant(4, 4), 1)
                    PridajVystupRiadok(lVystup, "CenaSDph", riadokDetail.CenaDph.ToStringInvariant(6, 6), 1)
                    ' For movement types 115–117 only, a zero foreign price is replaced by the
                    ' VAT-inclusive price; types 215–217 keep the zero.
                    If riadokDetail.CmCenaBezDph = 0 And (lPohodaFS.Typ.TypPohybu.Kod = 115 Or lPohodaFS.Typ.TypPohybu.Kod = 116 Or lPohodaFS.Typ.TypPohybu.Kod = 117) Then
                        PridajVystupRiadok(lVystup, "CenaZahr", riadokDetail.CenaDph.ToStringInvariant(6, 6), 1)
                    Else
                        PridajVystupRiadok(lVystup, "CenaZahr", riadokDetail.CmCenaBezDph.ToStringInvariant(6, 6), 1)
                    End If

                    lVystup.WriteLine("</Mnozstvo>")

                    lVystup.WriteLine("</Polozka>")
                Next
                lVystup.WriteLine("</Polozky>")

                ''FakturovanaSuma
                PridajVystupRiadok(lVystup, "FakturovanaSuma", lPohodaFS.Celkom.ToStringInvariant(2, 2), 1)
                ''celkomSDPH
                PridajVystupRiadok(lVystup, "celkomSDPH", lPohodaFS.Celkom.ToStringInvariant(4, 4), 1)
                ''celkomBEZDPH
                PridajVystupRiadok(lVystup, "celkomBEZDPH", lPohodaFS.Zaklad.ToStringInvariant(4, 4), 1)
                ''celkomDPH
                PridajVystupRiadok(lVystup, "celkomDPH", lPohodaFS.Dph.ToStringInvariant(4, 4), 1)
                ''zakladnaSpolu
                PridajVystupRiadok(lVystup, "zakladnaSpolu", (lPohodaFS.ZakladZakladna + lPohodaFS.DphZakladna).ToStringInvariant(4, 4), 1)
                ''zakladnaZaklad
                PridajVystupRiadok(lVystup, "zakladnaZaklad", lPohodaFS.ZakladZakladna.ToStringInvariant(4, 4), 1)
                ''zakladnaDph
                PridajVystupRiadok(lVystup, "zakladnaDph", lPohodaFS.DphZakladna.ToStringInvariant(4, 4), 1)
                ''znizenaSpolu
                PridajVystupRiadok(lVystup, "znizenaSpolu", (lPohodaFS.ZakladZnizena + lPohodaFS.DphZnizena).ToStringInvariant(4, 4), 1)
                ''znizenaZaklad
                PridajVystupRiadok(lVystup, "znizenaZaklad", lPohodaFS.ZakladZnizena.ToStringInvariant(4, 4), 1)
                ''znizenaDph
                PridajVystupRiadok(lVystup, "znizenaDph", lPohodaFS.DphZnizena.ToStringInvariant(4, 4), 1)
                ''nulovaZaklad
                PridajVystupRiadok(lVystup, "nulovaZaklad", lPohodaFS.ZakladNulova.ToStringInvariant(4, 4), 1)


                lVystup.WriteLine("</Faktura>")
            Next

            lVystup.WriteLine("</Faktury>")
            lVystup.WriteLine("</Doklady>")

            ' The whole buffer is written in one call and, with the append flag at its default
            ' False, replaces any existing file.
            ExportToXmlSzamlak.StrToFileUTF8(lVystup.ToString, Subor.FullName)

            Return suc
        End Function

        ''' <summary>
        ''' Every exception during create or write is caught and reported only as False; with
        ''' PridavatNaKoniecSuboru True the text is added to the end of an existing file.
        ''' </summary>
        Public Shared Function StrToFileUTF8(Text As String, Subor As String, Optional PridavatNaKoniecSuboru As Boolean = False) As Boolean
            Dim fiSubor As New FileInfo(Subor)
            Dim sw As StreamWriter
            Dim suc As Boolean = True

            Try
                sw = New StreamWriter(Subor, PridavatNaKoniecSuboru, Encoding.GetEncoding("utf-8"))
                sw.Write(Text)
                sw.Close()
            Catch ex As Exception
                suc = False
            End Try

            Return suc
        End Function

        ''' <summary>
        ''' Each value becomes one element on its own line, indented by pPocetTAB tabs; pHodnota
        ''' must not be Nothing, because Replace is called on it directly.
        ''' </summary>
        Private Sub PridajVystupRiadok(ByRef pVystup As StringWriter, pTag As String, pHodnota As String, Optional pPocetTAB As Integer = 1)
            pHodnota.IfEmpty(String.Empty)
            ' Ampersands become " and ", apostrophes vanish and ">" becomes " gt ", e.g. "A&B>C"
            ' turns into "A and B gt C"; the order matters only in that all three run before the
            ' diacritics pass.
            pHodnota = pHodnota.Replace("&", " and ").Replace("'", "").Replace(">", " gt ")
            Dim pHodnotaBezDiakritiky = ZnakyBezDiakritiky(pHodnota)

            pVystup.WriteLine($"{StrDup(pPocetTAB, vbTab)}<{pTag}>{pHodnotaBezDiakritiky}</{pTag}>")
        End Sub
        Public Function ZnakyBezDiakritiky(lPovodneZnaky As String) As String
            Dim lNoveZnaky As String = System.String.Empty

            lNoveZnaky = lPovodneZnaky
            ' ReSharper disable NonLocalizedString
            Dim PovodneZnakySDiakritikou As String = "ŘŮůĺ°ĘŚŁłęśÝüöÖÜß"
            Dim NoveZnakyBezDiakritiky As String = "RUulsESLlesYuoOUs"
            ' ReSharper restore NonLocalizedString

            lNoveZnaky = Retazce.ChrTran(lNoveZnaky, PovodneZnakySDiakritikou, NoveZnakyBezDiakritiky)

            Return lNoveZnaky
        End Function

        ''' <summary>
        ''' pocetKodov restarts at 0 and rises by one per document of MainCollection, after every
        ''' part of that document has been written.
        ''' </summary>
        Protected Friend Sub SzamlakXmlRiadky()
            pocetKodov = 0
            Dim poradieItem As Integer = 0
            Dim lSortTovar As New SortingCollection
            With lSortTovar
                .Add(New SortProperty("CisloFA", DB.SortingDirection.Ascending))
            End With

            For Each riadokHeader As tDokladFS In MainCollection
                lXml.AddElementByParentIndex("Faktury", "Faktura", pocetKodov)
                lXml.AddElementByParentIndex("Faktura", "Hlavicka", pocetKodov)

                ' Header, item container, items and summary are added in the order the XML needs,
                ' since each step finds its parent by pocetKodov.
                invoiceHeader(riadokHeader)
                lXml.AddElementByParentIndex("Faktura", "Polozky", pocetKodov)
                ' poradieItem is passed ByRef, so its count of written items keeps growing across
                ' all documents instead of restarting per invoice.
                invoiceItems(riadokHeader, poradieItem)
                invoiceSummary(riadokHeader)

                pocetKodov += 1 'riadok kodu schvalne dal pod Processing !!!!!!
            Next

        End Sub

        ''' <summary>
        ''' Chooses the variable symbol with the same rule as the direct writer, then adds the
        ''' partner and info blocks under the same Hlavicka.
        ''' </summary>
        Sub invoiceHeader(riadokHeader As tDokladFS)
            If riadokHeader.Tpoh = eTpoh.PEZA Then
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka", "Hlavicka", pocetKodov, 0, "VariabilnySymbol", riadokHeader.CisloFa.ToString)
            ElseIf riadokHeader.Tpoh = eTpoh.PE Then
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka", "Hlavicka", pocetKodov, 0, "VariabilnySymbol", CType(riadokHeader, tDokladPE).VS)
            Else
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka", "Hlavicka", pocetKodov, 0, "VariabilnySymbol", riadokHeader.CisloFa.ToString)
            End If

            invoicePartner(riadokHeader)
            invoiceInfo(riadokHeader)
        End Sub

        ''' <summary>
        ''' Reads Organizacia without a check, so a document without a partner throws
        ''' NullReferenceException; ID always takes the ICO here, and Email and Telefon are always
        ''' empty.
        ''' </summary>
        Sub invoicePartner(riadokPartner As tDokladFS)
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
                ' Stat receives Nothing when the billing address has no country.
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Organizacia", "Organizacia", pocetKodov, 0, "Stat", riadokPartner.FakturacnaAdresa.Stat?.Skratka2)
            End If
        End Sub

        ''' <summary>
        ''' Unlike the direct writer, a missing currency always gives Kurz "0.000000", cObchPripadu
        ''' is always empty and cisloKvDPH takes the document's ICDPH instead of CisloKV.
        ''' </summary>
        Sub invoiceInfo(riadokPartner As tDokladFS)
            lXml.AddElementByParentIndex("Hlavicka", "Info", pocetKodov)

            If Not riadokPartner.Mena Is Nothing Then
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Kod", riadokPartner.Mena.KodMeny)
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Kurz", riadokPartner.Kurz.ToStringInvariant(6, 6))
            Else
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Kod", "sk")
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Kurz", "0.000000")
            End If
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Datum1", riadokPartner.Datum.ToString("yyyy-MM-dd"))
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "Datum", riadokPartner.DatumDanPln.ToString("yyyy-MM-dd"))
            ''PocetDni
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "PocetDni", Math.Abs((riadokPartner.DatumSplatnosti.Date - riadokPartner.DatumDanPln.Date).Days).ToString())
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "cObchPripadu", "")
            ''cisloKvDPH
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "cisloKvDPH", riadokPartner.ICDPH)
            ''internyVariabilnySymbol
            If riadokPartner.Tpoh = eTpoh.PEZA Then
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "internyVariabilnySymbol", riadokPartner.CisloFa.ToString)
            ElseIf riadokPartner.Tpoh = eTpoh.PE Then
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "internyVariabilnySymbol", CType(riadokPartner, tDokladPE).VS)
            Else
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "internyVariabilnySymbol", riadokPartner.CisloFa.ToString)
            End If
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "dodaciList", riadokPartner.Cislo.ToString)
            lXml.SetElementValueByParentPath("//Faktury/Faktura/Hlavicka/Info", "Info", pocetKodov, 0, "faktura", riadokPartner.CisloFa.ToString)
        End Sub

        ''' <summary>
        ''' New elements are added under the invoice given by pocetKodov, while values are addressed
        ''' by indexPolozky, the running count over all invoices, and poradieItem, which restarts at
        ''' 0 for each invoice.
        ''' </summary>
        Sub invoiceItems(riadokDetail As tDokladFS, ByRef indexPolozky As Integer) 'riadok faktury
            Dim poradieItem As Integer = 0
            For Each row As tPolFS In riadokDetail.Polozky.Cast(Of tPolFS).OrderBy(Function(x) x.PoradieRiadku)
                lXml.AddElementByParentIndex("Polozky", "Polozka", pocetKodov)
                lXml.AddElementByParentIndex("Polozka", "Popis", pocetKodov)
                ' This path writes the card group's Nazov, or "Tovar" when catalog or group is
                ' missing, instead of the mapped group codes of the direct writer.
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, poradieItem, "MaterialovaSkupina", If(row.Katalog Is Nothing, "Tovar", If(row.Katalog.KartaSkupina Is Nothing, "Tovar", row.Katalog.KartaSkupina.Nazov)))
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, poradieItem, "NazovPolozky", If(row.Katalog Is Nothing, "bez nazvu", row.Katalog?.Nazov))
                ' "ks" is used only when the catalog is missing; with a catalog but no unit the
                ' value is Nothing.
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, poradieItem, "MJ", If(row.Katalog Is Nothing, "ks", row.MJ?.Kod))
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, poradieItem, "DPH", If(row.DphSadzba Is Nothing, "", row.DphSadzba.Percento.ToStringInvariant(0, 0)))
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, poradieItem, "CisloPolozky", If(row.Katalog Is Nothing, "bez cisla", row.Katalog?.Cislo))
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Popis", "Popis", indexPolozky, poradieItem, "sklad", If(row.SkladKarta Is Nothing, "bez skladu", row.SkladKarta.Sklad?.Cislo))
                lXml.AddElementByParentIndex("Polozka", "Mnozstvo", pocetKodov)
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Mnozstvo", "Mnozstvo", indexPolozky, poradieItem, "Kusy", If(row.Prijem = 0, row.Vydaj.ToStringInvariant(4, 4), row.Prijem.ToStringInvariant(4, 4)))
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Mnozstvo", "Mnozstvo", indexPolozky, poradieItem, "CenaBezDph", row.CenaBezDph.ToStringInvariant(4, 4))
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Mnozstvo", "Mnozstvo", indexPolozky, poradieItem, "CenaSDph", row.CenaDph.ToStringInvariant(4, 4))
                lXml.SetElementValueByParentPath("//Faktury/Faktura/Polozky/Polozka/Mnozstvo", "Mnozstvo", indexPolozky, poradieItem, "CenaZahr", row.CmCenaBezDph.ToStringInvariant(4, 4))
                poradieItem += 1
                indexPolozky += 1
            Next
        End Sub

        ''' <summary>
        ''' Totals are set directly on the Faktura at pocetKodov, after its Polozky element, mostly
        ''' with the 2 and 4 precision arguments instead of the direct writer's fixed 4 and 4.
        ''' </summary>
        Sub invoiceSummary(riadokSummary As tDokladFS)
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
