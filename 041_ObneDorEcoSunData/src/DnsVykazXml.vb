' Builds the XML form of a DSN tax return from a tDnsVykaz and can check any such document against
' an XSD file. VytvorDokument first rejects returns that are not for a Platitel, are Dodatocne, or
' have no computed results. It then fills "cast1" from the return's row values, adds a "cast2"
' section that is always empty, and prepends the header from VytvorHlavicku. VytvorHlavicku
' refuses to run while DajSpravuPovinnychUdajov reports any missing mandatory field. OverSchemu is
' a separate step the caller runs on the finished document.
Imports System.Globalization
Imports System.IO
Imports System.Xml.Linq
Imports System.Xml.Schema
Imports ObneDor.Fw.Data

Public NotInheritable Class DnsVykazXml

    Private Sub New()
    End Sub

    Public Shared Sub OverSchemu(dokument As XDocument, ByVal cestaSchemy As String)
        If dokument Is Nothing Then
            Throw New ArgumentNullException(NameOf(dokument))
        End If
        If Not File.Exists(cestaSchemy) Then
            Throw New FileNotFoundException("Schéma XML priznania DSN sa nenašla.", cestaSchemy)
        End If

        ' With the resolver set to Nothing, external references inside the schema file are not
        ' resolved while the schema is loaded.
        Dim schemy As New XmlSchemaSet() With {.XmlResolver = Nothing}
        schemy.Add(Nothing, cestaSchemy)

        Dim chyby As New List(Of String)()
        ' Passing a handler makes validation report problems to the handler instead of throwing on
        ' the first one. Every message is collected, so the caller sees all problems at once.
        dokument.Validate(schemy, Sub(udalost, argumenty) chyby.Add(argumenty.Message))

        If chyby.Count > 0 Then
            Throw New InvalidOperationException("XML DSN nezodpovedá schéme:" & Environment.NewLine &
                                                String.Join(Environment.NewLine, chyby.Distinct().Select(Function(chyba) $"- {chyba}")))
        End If
    End Sub
    Public Shared Function VytvorDokument(vykaz As tDnsVykaz) As XDocument
        If vykaz Is Nothing Then
            Throw New ArgumentNullException(NameOf(vykaz))
        End If
        ' Only the producer layout is built, so the header's postavenieOsoby flags always come out
        ' as platitel=1 and the other two as 0.
        If vykaz.PostavenieOsoby <> eDnsPostavenieOsoby.Platitel Then
            Throw New InvalidOperationException("Tento výstup je pripravený len pre platiteľa dane - výrobcu.")
        End If
        If vykaz.DruhPriznania = eDnsDruhPriznania.Dodatocne Then
            Throw New InvalidOperationException("Dodatočné priznanie vyžaduje údaj o pôvodne priznanej dani.")
        End If
        If Not vykaz.VysledkyNapocitane Then
            Throw New InvalidOperationException("Výkaz DSN ešte nebol napočítaný.")
        End If

        Dim cast1 As New XElement("cast1")
        ' Rows 01 to 16 carry a quantity and a tax, row 17 carries the total tax, and rows 18 to
        ' 25 carry differences. The element names passed to RiadokDane change for the second
        ' group.
        For riadok As Integer = 1 To 16
            cast1.Add(RiadokDane(riadok, "mnozstvo", "dan",
                                 vykaz.DajMnozstvoRiadku(riadok), vykaz.DajDanRiadku(riadok)))
        Next

        cast1.Add(New XElement("r17", Cislo(vykaz.R17DanSpolu)))
        For riadok As Integer = 18 To 25
            cast1.Add(RiadokDane(riadok, "rozdielZakladuAOpravy", "rozdielDaneAOpravy",
                                 vykaz.DajRozdielZakladuRiadku(riadok), vykaz.DajRozdielDaneRiadku(riadok)))
        Next

        cast1.Add(New XElement("r26", Cislo(vykaz.R26DanNaUhradu)))
        ' R27 is written empty when it is zero, whereas R17 and R26 always get a number such as
        ' "0.00".
        cast1.Add(New XElement("r27", CisloAleboPrazdne(vykaz.R27RozdielDane)))

        ' The second part is a fixed empty template: an empty IBAN, rows 01 to 16 with empty
        ' fields (zero quantity makes RiadokDane blank both fields), and empty r17 and r18.
        Dim cast2 As New XElement("cast2", New XElement("iban"))
        For riadok As Integer = 1 To 16
            cast2.Add(RiadokDane(riadok, "mnozstvo", "dan", 0D, 0D))
        Next
        cast2.Add(New XElement("r17"),
                  New XElement("r18"))

        ' The xsi prefix is declared on the root so that the noNamespaceSchemaLocation attribute
        ' is serialized as xsi:noNamespaceSchemaLocation.
        Dim ns As XNamespace = "http://www.w3.org/2001/XMLSchema-instance"

        Return New XDocument(New XDeclaration("1.0", "UTF-8", Nothing),
                             New XElement("dokument",
                                          New XAttribute(XNamespace.Xmlns + "xsi", ns),
                                          New XAttribute(ns + "noNamespaceSchemaLocation", "universal.xsd"),
                                          VytvorHlavicku(vykaz),
                                          New XElement("telo", cast1, cast2)))
    End Function

    Private Shared Function RiadokDane(cisloRiadku As Integer, nazovMnozstva As String, nazovDane As String,
                                       mnozstvo As Decimal, dan As Decimal) As XElement
        ' The row number is padded to two digits, so row 3 becomes "r03" and row 18 becomes "r18".
        Dim nazovRiadku = "r" & cisloRiadku.ToString("00", CultureInfo.InvariantCulture)
        ' Both fields depend on the quantity alone. A row with quantity 0 and tax 12.50 is written
        ' with both elements empty.
        Return New XElement(nazovRiadku,
                            New XElement(nazovMnozstva, If(mnozstvo = 0D, String.Empty, Cislo(mnozstvo))),
                            New XElement(nazovDane, If(mnozstvo = 0D, String.Empty, Cislo(dan))))
    End Function

    Private Shared Function Cislo(hodnota As Decimal) As String
        ' The invariant culture forces a dot separator and two decimals whatever the machine
        ' locale is. For example, 1234.5 becomes "1234.50" and -3 becomes "-3.00".
        Return hodnota.ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    Private Shared Function CisloAleboPrazdne(hodnota As Decimal) As String
        Return If(hodnota = 0D, String.Empty, Cislo(hodnota))
    End Function
    Public Shared Function VytvorHlavicku(vykaz As tDnsVykaz) As XElement
        If vykaz Is Nothing Then
            Throw New ArgumentNullException(NameOf(vykaz))
        End If
        ' Validation runs first, so every later field read relies on it. In particular, Dic is
        ' non-null here because a null DIČ fails the ten-digit check and throws.
        Dim spravaChyby = DajSpravuPovinnychUdajov(vykaz)
        If Not String.IsNullOrEmpty(spravaChyby) Then
            Throw New ArgumentException(spravaChyby)
        End If

        Dim dic As String = vykaz.Dic.Trim()

        Return New XElement("hlavicka",
                            New XElement("dic", dic),
                            New XElement("postavenieOsoby",
                                         Priznak("platitel", vykaz.PostavenieOsoby = eDnsPostavenieOsoby.Platitel),
                                         Priznak("exporter", vykaz.PostavenieOsoby = eDnsPostavenieOsoby.Exporter),
                                         Priznak("osobaPodlaPar11", vykaz.PostavenieOsoby = eDnsPostavenieOsoby.OsobaPodlaPar11)),
                            New XElement("druhPriznania",
                                         Priznak("riadne", vykaz.DruhPriznania = eDnsDruhPriznania.Riadne),
                                         Priznak("opravne", vykaz.DruhPriznania = eDnsDruhPriznania.Opravne),
                                         Priznak("dodatocne", vykaz.DruhPriznania = eDnsDruhPriznania.Dodatocne),
                                         New XElement("datumDodatocnehoPriznania", DatumAleboPrazdne(vykaz.DatumDodatocnehoPriznania))),
                            New XElement("zdanovacieObdobie",
                                         New XElement("mesiac", vykaz.Mesiac.ToString("00", CultureInfo.InvariantCulture)),
                                         New XElement("rok", vykaz.Rok.ToString(CultureInfo.InvariantCulture))),
                            New XElement("osoba",
                                         New XElement("obchodneMeno",
                                                      New XElement("riadok", vykaz.ObchodneMenoRiadok1),
                                                      New XElement("riadok", vykaz.ObchodneMenoRiadok2),
                                                      New XElement("riadok", vykaz.ObchodneMenoRiadok3)),
                                         New XElement("sidlo",
                                                       New XElement("ulica", vykaz.SidloUlica),
                                                      New XElement("supisneOrientacneCislo", vykaz.SidloSupisneOrientacneCislo),
                                                      New XElement("psc", vykaz.SidloPsc),
                                                      New XElement("obec", vykaz.SidloObec),
                                                      New XElement("tel", vykaz.SidloTelefon),
                                                      New XElement("email", vykaz.SidloEmail))),
                            New XElement("opravnenaOsoba",
                                         New XElement("menoPriezvisko", vykaz.OpravnenaOsobaMenoPriezvisko),
                                         New XElement("tel", vykaz.OpravnenaOsobaTelefon),
                                         New XElement("email", vykaz.OpravnenaOsobaEmail)),
                            New XElement("poznamky", vykaz.Poznamky),
                            New XElement("datumVyhlasenia", DatumAleboPrazdne(vykaz.DatumVyhlasenia)),
                            New XElement("zaznamyDU", String.Empty))
    End Function

    ''' <summary>
    ''' Gathers every failed rule instead of stopping at the first. It returns an empty string when
    ''' all rules pass; otherwise it returns a heading plus one "- " line per problem, which
    ''' VytvorHlavicku turns into an ArgumentException.
    ''' </summary>
    Public Shared Function DajSpravuPovinnychUdajov(vykaz As tDnsVykaz) As String
        If vykaz Is Nothing Then
            Throw New ArgumentNullException(NameOf(vykaz))
        End If
        Dim chyby As New List(Of String)

        ' The DIČ is trimmed before matching, and \A and \z anchor the whole string. " 1234567890
        ' " passes, while nine digits or any letter fails.
        If Not System.Text.RegularExpressions.Regex.IsMatch(If(vykaz.Dic, String.Empty).Trim(), "\A[0-9]{10}\z") Then
            chyby.Add("DIČ musí obsahovať presne 10 číslic.")
        End If
        If vykaz.PostavenieOsoby = eDnsPostavenieOsoby.Neurcene Then
            chyby.Add("Vyberte postavenie zdaniteľnej osoby.")
        End If
        If vykaz.DruhPriznania = eDnsDruhPriznania.Neurcene Then
            chyby.Add("Vyberte druh daňového priznania.")
        End If

        If vykaz.Rok < 2025 OrElse vykaz.Rok > 9999 OrElse vykaz.Mesiac < 1 OrElse vykaz.Mesiac > 12 Then
            chyby.Add("Zadajte platný rok a mesiac zdaňovacieho obdobia.")
        End If

        ' Comparing a Date with Nothing tests for the default value (1 January of year 1), which
        ' stands for an unset date here and in DatumAleboPrazdne.
        If vykaz.DruhPriznania = eDnsDruhPriznania.Dodatocne AndAlso vykaz.DatumDodatocnehoPriznania = Nothing Then
            chyby.Add("Pri dodatočnom priznaní zadajte dátum dodatočného priznania.")
        End If

        If vykaz.DatumVyhlasenia = Nothing Then
            chyby.Add("Zadajte dátum vyhlásenia.")
        End If

        If chyby.Count = 0 Then Return String.Empty
        Return "Doplňte alebo opravte povinné údaje priznania DSN:" & Environment.NewLine &
                    String.Join(Environment.NewLine, chyby.Select(Function(chyba) "- " & chyba))
    End Function
    Private Shared Function Priznak(nazov As String, jeVybraty As Boolean) As XElement
        Return New XElement(nazov, If(jeVybraty, "1", "0"))
    End Function

    Private Shared Function DatumAleboPrazdne(datum As Date) As String
        ' A set date is written as day.month.year with two-digit day and month, for example
        ' 05.03.2025.
        Return If(datum = Nothing, String.Empty, datum.ToString("dd.MM.yyyy", CultureInfo.InvariantCulture))
    End Function

End Class
