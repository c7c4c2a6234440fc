' Builds the DPH summary report (súhrnný výkaz) XML from the record held in sourceObject and
' decides where the file should be saved. RozhodniAkyXml picks the template by report version,
' initialises the base export and calls HlavickaSvXml2014. That method fills the header, groups
' and rounds the report rows into suhrn2, and then calls SuhrnnyVykazXmlRiadky, which writes those
' totals into pages of records. Finally it saves the XML and sets VyslednaCielovaCesta. suhrn2 is
' shared state, so the body writer works only after the header step has filled it.
Imports System.Xml
Imports DevExpress.Data
Imports DevExpress.Export
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Win
Imports ObneDor.EcoSun.Win.Fenrevel
Imports ObneDor.EcoSun.Data.DataSpolfunEcoSun
Imports DevExpress.XtraReports.UI

Namespace EcoSun.Win.Pu


    Public Class ExportToXmlDPH_SV
        Inherits ExportToXML

        ''' <summary>
        ''' Passed to InicializujParametre as the working directory for the template and output
        ''' files.
        ''' </summary>
        Private tempUserDirectory As String
        ''' <summary>
        ''' Holds the report taken from sourceObject in RozhodniAkyXml; the header and target-path
        ''' logic read it.
        ''' </summary>
        Public lSuhrnnyVykaz As tSuhrnnyVykaz
        Private pocet2StranCelkovo As Integer
        Private SVpolozky As XPCollectionSun(Of tSuhrnnyVykazRiadok)

        Public Sub New(ByVal lAplikaciaData As AplikaciaData)
            MyBase.New(lAplikaciaData)
        End Sub


        ''' <summary>
        ''' Only the PlatnyOd_2014_10 version produces output; any other VerziaSV value leaves the
        ''' method without writing anything. A missing sourceObject also ends it silently.
        ''' </summary>
        Public Sub RozhodniAkyXml(ByVal lAke As Integer, ByVal lNeprepisuj As Boolean)
            If sourceObject Is Nothing Then Return
            lSuhrnnyVykaz = sourceObject

            Dim hlavickaFileName As String = String.Empty
            Dim bodyFileName As String = String.Empty

            Select Case lSuhrnnyVykaz.VerziaSV
                Case eVerziaSV.PlatnyOd_2014_10
                    bodyFileName = "DPHSuhrnnyVykaz2020"
                    ' The XML and XSD names are passed twice, once per template/output pair. lAke
                    ' and lNeprepisuj are forwarded unchanged to the base class.
                    InicializujParametre("DPHDP", tempUserDirectory, bodyFileName & ".xml", bodyFileName & ".xsd", bodyFileName & ".xml", bodyFileName & ".xsd", lAke, lNeprepisuj)

                    HlavickaSvXml2014(lAke)

            End Select

        End Sub

        ''' <summary>
        ''' Splits a digits-only phone number into a prefix and the last eight digits. For example,
        ''' "0905123456" gives {"09", "05123456"}. A number of eight digits or fewer gives an empty
        ''' prefix and the whole number.
        ''' </summary>
        Public Function DajRozdeleneCislo(ByVal telCislo As String) As String()

            Dim parts As String() = {String.Empty, telCislo}
            If telCislo.Length > 8 Then
                parts(0) = telCislo.Substring(0, telCislo.Length - 8)
                parts(1) = telCislo.Substring(telCislo.Length - 8)
            End If

            Return parts
        End Function


        Friend Sub HlavickaSvXml2014(ByVal lAke As Integer)
            ' A negative error state left by the base initialisation stops header generation, so
            ' nothing is filled or saved.
            If ChybaPriTvorbeXML < 0 Then Exit Sub

            Dim NE As NastaveniaEcoSun = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia
            Dim lUrad As tDanovyUrad = NE.Global.VlastnaOrganizacia.DanovyUrad

            '7.element
            Dim lVlastnaOrg = NE.Global.VlastnaOrganizacia

            Dim lIcDph As String = lVlastnaOrg.ICDPH
            Dim lIcDphLen = lVlastnaOrg.ICDPH.Length
            ' ICDPH must be at least two characters long, or Substring throws. Two letters
            ' followed by digits become kodStatu (the letters) and dic (the digits).
            Dim lDic As String = lVlastnaOrg.ICDPH.Substring(2, lIcDphLen - 2) '- 2 znaky "sk" na začiatku
            Dim sFileName As String = String.Empty

            lXml.SetElementValueByParentIndex("identifikacneCislo", 0, "kodStatu", lIcDph.Substring(0, 2))
            lXml.SetElementValueByParentIndex("identifikacneCislo", 0, "dic", lDic)

            If lUrad IsNot Nothing Then
                If lUrad.Nazov IsNot Nothing Then
                    lXml.SetElementValueByParentPath("//hlavicka", "danovyUrad", 0, 0, "danovyUrad", lUrad.Nazov)
                End If
            End If

            ' Exactly one druhSV flag is set to "1". A state outside these three cases leaves
            ' every flag empty.
            Select Case lSuhrnnyVykaz.StavSV
                Case eSuhrnnyVykazStav.Riadne
                    lXml.SetElementValueByParentIndex("druhSV", 0, "riadny", "1")
                Case eSuhrnnyVykazStav.Opravné
                    lXml.SetElementValueByParentIndex("druhSV", 0, "opravny", "1")
                Case eSuhrnnyVykazStav.Dodatočné
                    lXml.SetElementValueByParentIndex("druhSV", 0, "dodatocny", "1")

            End Select

            'Obdobie
            If lSuhrnnyVykaz.Mesiac = 0 Then
            Else
                lXml.SetElementValueByParentIndex("obdobie", 0, "mesiac", lSuhrnnyVykaz.Mesiac)
            End If
            If lSuhrnnyVykaz.Kvartal = 0 Then
            Else
                lXml.SetElementValueByParentIndex("obdobie", 0, "stvrtrok", lSuhrnnyVykaz.Kvartal)
            End If
            lXml.SetElementValueByParentIndex("obdobie", 0, "rok", lSuhrnnyVykaz.Rok)


            'Obchodne meno

            lXml.SetElementValueByParentIndex("obchodneMeno", 0, "riadok", lVlastnaOrg.Nazov)

            'Adresa
            Dim lAdresaParsed = DajSparsovanuAdresu(lVlastnaOrg.FakturacnaAdresa.Ulica)

            ' Element 0 of the parsed street is the street name. Elements 1 and 2 serve as
            ' fallbacks when the stored supisné or orientačné number is empty.
            Dim lUl As String = lAdresaParsed(0)
            Dim lSupisne As String = lVlastnaOrg.FakturacnaAdresa.Supisne
            Dim lOrientacne As String = lVlastnaOrg.FakturacnaAdresa.Orientacne

            lXml.SetElementValueByParentIndex("adresa", 0, "ulica", lUl)
            If lSupisne Is Nothing Or lSupisne = "" Then lSupisne = lAdresaParsed(1)
            If lOrientacne Is Nothing Or lOrientacne = "" Then lOrientacne = lAdresaParsed(2)
            ' The house number is always written as "supisne/orientacne", even when one side is
            ' empty, for example "12/".
            lXml.SetElementValueByParentIndex("adresa", 0, "cislo", lSupisne & "/" & lOrientacne)

            ' Spaces are stripped from the postal code, so "811 01" becomes "81101".
            lXml.SetElementValueByParentIndex("adresa", 0, "psc", lVlastnaOrg.FakturacnaAdresa.PSC.Replace(" ", ""))
            lXml.SetElementValueByParentIndex("adresa", 0, "obec", lVlastnaOrg.FakturacnaAdresa.Mesto)

            If lVlastnaOrg.Telefon IsNot Nothing Then
                Dim telParts = DajRozdeleneCislo(Retazce.IbaCisla(lVlastnaOrg.Telefon.Cislo))
                lXml.SetElementValueByParentIndex("adresa", 0, "tel", lVlastnaOrg.Telefon.Cislo)
            End If

            If lVlastnaOrg.Mail IsNot Nothing Then
                lXml.SetElementValueByParentIndex("adresa", 0, "email", lVlastnaOrg.Mail.Cislo)
            End If

            ' The rows are copied into a collection that is not loaded from the database. The LINQ
            ' grouping below then runs over the in-memory rows.
            SVpolozky = New XPCollectionSun(Of tSuhrnnyVykazRiadok)(uow, False)
            For Each polozka As tSuhrnnyVykazRiadok In lSuhrnnyVykaz.Riadky
                SVpolozky.Add(polozka)
            Next

            ' Rows with the same IdCislo, KodStatu and Kod are merged, and their Hodnota values
            ' are summed.
            Dim SVSuhrnnyVykazRiadkySuma =
                    SVpolozky _
                            .GroupBy(Function(s) New With {Key s.IdCislo, Key s.KodStatu, Key s.Kod}, Function(s) s, Function(d, e) New With {d.IdCislo, d.KodStatu, d.Kod, .hodnota = e.Sum(Function(s) s.Hodnota)}) _
                            .Select(Function(d) New With {d.IdCislo, d.KodStatu, d.Kod, d.hodnota}) _
                            .ToList()

            ' Each group total is rounded to whole units with halves going away from zero. For
            ' example, 100.4 + 50.2 = 150.6 becomes 151, and -2.5 becomes -3.
            suhrn2 = SVSuhrnnyVykazRiadkySuma.Select(Function(s) New SuhrnnySumar() With {
                          .IdCislo = s.IdCislo, .KodStatu = s.KodStatu,
                          .Kod = s.Kod, .Hodnota = Math.Round(s.hodnota, 0, MidpointRounding.AwayFromZero)}).ToList()


            ' The declared total is the sum of the already rounded group totals, so it matches the
            ' body records rather than the raw row sum.
            Dim celkovaHodnota As Decimal = suhrn2.Sum(Function(x) x.Hodnota)

            Dim PocetFakturTeraz As Integer = SVpolozky.Count
            ' CInt rounds to the nearest integer with ties to even. With 30 rows, 30/25+1 = 2.2
            ' gives 2; with 40 rows, 2.6 gives 3.
            Dim PocetStranCelkovo As Integer = CInt(lSuhrnnyVykaz.Riadky.Count / 25 + 1)
            pocet2StranCelkovo = PocetStranCelkovo

            lXml.SetElementValueByParentIndex("hlavicka", 0, "celkovaHodnota", celkovaHodnota.ToString())

            If lVlastnaOrg.HlavnaOsoba Is Nothing Then
            Else
                lXml.SetElementValueByParentIndex("hlavicka", 0, "konatel", lVlastnaOrg.HlavnaOsoba.Meno & " " &
                                              lVlastnaOrg.HlavnaOsoba.Priezvisko)

                If lVlastnaOrg.HlavnaOsoba.Telefon IsNot Nothing Then
                    ' The director's phone is reduced to digits and split: the prefix goes to
                    ' predcislie and the last eight digits to cislo.
                    Dim parts = DajRozdeleneCislo(Retazce.IbaCisla(lVlastnaOrg.HlavnaOsoba.Telefon.Cislo))
                    lXml.SetElementValueByParentIndex("konatelTel", 0, "predcislie", parts(0))
                    lXml.SetElementValueByParentIndex("konatelTel", 0, "cislo", parts(1))
                    lXml.SetElementValueByParentIndex("hlavicka", 0, "konatelTel", lVlastnaOrg.HlavnaOsoba.Telefon.Cislo)
                End If

                If lVlastnaOrg.HlavnaOsoba.Mail IsNot Nothing Then
                    lXml.SetElementValueByParentIndex("hlavicka", 0, "konatelEmail", lVlastnaOrg.HlavnaOsoba.Mail.Cislo)
                End If
            End If

            ' An unset DatumDodatocDP equals the default Date, and in that case today's date is
            ' used as the declaration date.
            If lSuhrnnyVykaz.DatumDodatocDP = Nothing Then
                lXml.SetElementValueByParentIndex("datumVyhlasenia", 0, "den", Now.ToString("dd"))
                lXml.SetElementValueByParentIndex("datumVyhlasenia", 0, "mesiac", Now.ToString("MM"))
                lXml.SetElementValueByParentIndex("datumVyhlasenia", 0, "rok", Now.Year)
            Else
                lXml.SetElementValueByParentIndex("datumVyhlasenia", 0, "den", lSuhrnnyVykaz.DatumDodatocDP.ToString("dd"))
                lXml.SetElementValueByParentIndex("datumVyhlasenia", 0, "mesiac", lSuhrnnyVykaz.DatumDodatocDP.ToString("MM"))
                lXml.SetElementValueByParentIndex("datumVyhlasenia", 0, "rok", lSuhrnnyVykaz.DatumDodatocDP.Year)
            End If

            'Body elements
            SuhrnnyVykazXmlRiadky()


            lXml.RemoveEmptyAttributesXmlns() '' ruši sa neplatný atribúr xmlns vygenerovaný dotnetom- z database to nejde, fcie nerob!

            ' The file is saved before the target path is decided. VyslednaCielovaCesta only names
            ' where the result should go.
            lXml.SaveXML()

            'rozhodni kam ukladat
            VyslednaCielovaCesta = lSuhrnnyVykaz.CestaNaUlozenieDanPrehl

            Dim PSPostfix As String = String.Empty
            ' A month takes precedence over a quarter. Month 3 gives "_M03" and quarter 2 gives
            ' "_Q2"; with neither set there is no suffix, giving names like SvDPH_<rok>_M03.xml.
            If lSuhrnnyVykaz.Mesiac <> 0 Then
                PSPostfix = "_M" & lSuhrnnyVykaz.Mesiac.ToString("D2")
            Else
                If lSuhrnnyVykaz.Kvartal <> 0 Then
                    PSPostfix = "_Q" & lSuhrnnyVykaz.Kvartal.ToString
                Else
                    PSPostfix = String.Empty
                End If
            End If

            ' The report's own folder wins, then the tax office's folder. Without either, the
            ' marker value "NeexistujeAdresar" is stored instead of a path.
            If VyslednaCielovaCesta <> String.Empty Then
                VyslednaCielovaCesta = VyslednaCielovaCesta + "\SvDPH_" & lSuhrnnyVykaz.Rok.ToString() & PSPostfix & ".xml"
            Else
                If lUrad Is Nothing Then
                    VyslednaCielovaCesta = "NeexistujeAdresar"
                Else
                    If lUrad.CestaNaUlozenieDanPrehl <> String.Empty Then
                        VyslednaCielovaCesta = lUrad.CestaNaUlozenieDanPrehl + "\SvDPH_" & lSuhrnnyVykaz.Rok.ToString() & PSPostfix & ".xml"
                    Else
                        VyslednaCielovaCesta = "NeexistujeAdresar"
                    End If
                End If

            End If

        End Sub

        ''' <summary>
        ''' Holds one grouped and rounded total for the body. Kod keeps the row's code, and a value
        ''' of -1 is written as an empty kod element.
        ''' </summary>
        Private Class SuhrnnySumar
            Public IdCislo As String
            Public KodStatu As String
            Public Kod As String
            Public Hodnota As Decimal
        End Class

        Private suhrn2 As List(Of SuhrnnySumar)

        Protected Friend Sub SuhrnnyVykazXmlRiadky()


            Dim I As Integer = 1
            Dim N As Integer = 0
            Dim F As Integer = 0
            Dim lHodnota As String

            For Each lPolozkaSumar In suhrn2

                If lPolozkaSumar.Hodnota = 0 Then Continue For

                If I = 25 Or N = 0 Then
                    I = 1
                    N = N + 1

                    lXml.AddElementByParentPath("//telo", "strana",
                                                0)

                End If
                ' The new zaznam goes under the current page, index N - 1.
                lXml.AddElementByParentPath("//telo/strana", "zaznam",
                                                       N - 1)

                ' F indexes zaznam elements over the whole document path, not per page. This stays
                ' aligned because every kept record adds exactly one zaznam in order.
                lXml.SetElementValueByParentPath("//telo/strana/zaznam", "zaznam",
                                                 F, 0, "kodStatu", lPolozkaSumar.KodStatu)

                lXml.SetElementValueByParentPath("//telo/strana/zaznam", "zaznam",
                                                 F, 0, "idCislo", lPolozkaSumar.IdCislo)

                lHodnota = lPolozkaSumar.Hodnota.ToString()
                lXml.SetElementValueByParentPath("//telo/strana/zaznam", "zaznam",
                                                 F, 0, "hodnota", lHodnota)

                If lPolozkaSumar.Kod = -1 Then
                    lXml.SetElementValueByParentPath("//telo/strana/zaznam", "zaznam",
                                                 F, 0, "kod", String.Empty)
                Else
                    lXml.SetElementValueByParentPath("//telo/strana/zaznam", "zaznam",
                                                 F, 0, "kod", lPolozkaSumar.Kod)
                End If

                I = I + 1
                F = F + 1

            Next
        End Sub


        Private Function GetVsetkyDphPolozky(ByVal itemRiadok As tSuhrnnyVykaz) As XPCollectionSun(Of tDph)

            Dim result As XPCollectionSun(Of tDph) = New XPCollectionSun(Of tDph)(uow, False)

            For Each polozka As tSuhrnnyVykazRiadok In itemRiadok.Riadky
            Next polozka

            Return result

        End Function

    End Class


End Namespace
