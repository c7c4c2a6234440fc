' Builds an employer's ELDP XML report and writes it to the file named by lCielovyXMLsubor. It
' reads the own organization from the application settings and looks up the social insurer record
' by its fixed name; then it fills in the employer's identification and address. For each
' employment relationship in MainCollection it adds one insured-person record, holding personal
' data, the relationship's start and end, and one entry per kept insurance-period row. Missing
' data mostly adds a warning or error row to lInfoList and leaves the field empty. Only a missing
' organization or insurer ends the run before any file is written. The work is shared with class
' members uow, lInfoList, MainCollection and PouzivatelPam.
Imports ObneDor.SelneRix.Win.Pu
Imports ObneDor.Fw.Win
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.SelneRix.Data
Imports ObneDor.EcoSun.Win.Pam.eldp2015
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports ObneDor.SelneRix.Win.Pam

Namespace EcoSun.Win.Pam
Partial Public Class ExportToXMLPam


    Public Sub ELDP2025(ByRef in_Tlacak As Object)
        Dim lTlacak As TlacakELDP = in_Tlacak
        Dim lTPamKmen As tPamKmen
        Dim lVO As tOrganizacia

#Region "Kontrola spolocnych udajov"
        ' With no own organization configured, the sub leaves silently, before the lInfoList
        ' heading is set and before any output exists.
        lVO = CType(uow.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VlastnaOrganizacia
        If lVO Is Nothing Then
            Exit Sub
        Else
            lInfoList.NastavNadpis("Upozornenia pri generovaní ELDP")
        End If

        Dim lSocPois As tSocPoistovna
        ' Looks up the insurer by matching Nazov against the fixed name. When no record exists, it
        ' logs an error and stops. When the record exists but SpCisloPlatitela is empty, it only
        ' logs an error, and an empty icz is written further down.
        lSocPois = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", "Nazov"), "Sociálna poisťovňa"))
        If lSocPois IsNot Nothing Then
            If Not String.IsNullOrEmpty(lSocPois.SpCisloPlatitela) Then
            Else
                lInfoList.PridajRiadok("Nie je vyplnené IČZ!", "V číselníku Sociálnej poisťovni vyplňte IČZ.", EnumObrazok.error)
            End If
        Else
            lInfoList.PridajRiadok("Nie zadaná Sociálna poisťovňa!", "Doplňte v číselníku Sociálnu poisťovňu.", EnumObrazok.error)
            Exit Sub
        End If
#End Region

        Dim lspELDPZecType As New spELDPZecType

        lspELDPZecType.zamestnavatel = New ZamestnavatelType
        lspELDPZecType.zamestnavatel.identifikacia = New IdentifikaciaZamestnavatelaType
        lspELDPZecType.zamestnavatel.identifikacia.icz = lSocPois.SpCisloPlatitela
        lspELDPZecType.zamestnavatel.identifikacia.identifikator = New identifikatorZamestnavatelaType
        ' ICO is preferred over DIC. When both are empty, an empty ico is still written so the
        ' identifier element exists, and an error is logged.
        If Not String.IsNullOrEmpty(lVO.ICO) Then
            lspELDPZecType.zamestnavatel.identifikacia.identifikator.ItemElementName = ItemChoiceType.ico
            lspELDPZecType.zamestnavatel.identifikacia.identifikator.Item = lVO.ICO
        Else
            If Not String.IsNullOrEmpty(lVO.DIC) Then
                lspELDPZecType.zamestnavatel.identifikacia.identifikator.ItemElementName = ItemChoiceType.dic
                lspELDPZecType.zamestnavatel.identifikacia.identifikator.Item = lVO.DIC
            Else
                lspELDPZecType.zamestnavatel.identifikacia.identifikator.ItemElementName = ItemChoiceType.ico
                lspELDPZecType.zamestnavatel.identifikacia.identifikator.Item = Space(0)
                lInfoList.PridajRiadok("Nie je zadané IČO/DIČ zamestnávateľa!", "Doplňte IČO/DIČ zamestnávateľa.", EnumObrazok.error)
            End If
        End If
        If Not String.IsNullOrEmpty(lVO.Nazov) Then
            lspELDPZecType.zamestnavatel.identifikacia.nazov = lVO.Nazov
        Else
            lspELDPZecType.zamestnavatel.identifikacia.nazov = Space(0)
            lInfoList.PridajRiadok("Nie zadaný názov zamestnávateľa!", "Doplňte názov zamestnávateľa.", EnumObrazok.error)
        End If

        ' The billing address wins over the postal address. Spaces are stripped from the postal
        ' code, so "811 01" becomes "81101". When neither address exists, every field is written
        ' empty and an error is logged.
        lspELDPZecType.zamestnavatel.korAdresa = New AdresaTType
        If lVO.FakturacnaAdresa IsNot Nothing Then
            lspELDPZecType.zamestnavatel.korAdresa.ulica = lVO.FakturacnaAdresa.Ulica
            lspELDPZecType.zamestnavatel.korAdresa.supCislo = lVO.FakturacnaAdresa.Supisne
            lspELDPZecType.zamestnavatel.korAdresa.oCislo = lVO.FakturacnaAdresa.Orientacne
            lspELDPZecType.zamestnavatel.korAdresa.obec = lVO.FakturacnaAdresa.Mesto
            lspELDPZecType.zamestnavatel.korAdresa.psc = lVO.FakturacnaAdresa.PSC.Replace(" ", String.Empty)
        Else
            If lVO.PostovaAdresa IsNot Nothing Then
                lspELDPZecType.zamestnavatel.korAdresa.ulica = lVO.PostovaAdresa.Ulica
                lspELDPZecType.zamestnavatel.korAdresa.supCislo = lVO.PostovaAdresa.Supisne
                lspELDPZecType.zamestnavatel.korAdresa.oCislo = lVO.PostovaAdresa.Orientacne
                lspELDPZecType.zamestnavatel.korAdresa.obec = lVO.PostovaAdresa.Mesto
                lspELDPZecType.zamestnavatel.korAdresa.psc = lVO.PostovaAdresa.PSC.Replace(" ", String.Empty)
            Else
                lspELDPZecType.zamestnavatel.korAdresa.ulica = Space(0)
                lspELDPZecType.zamestnavatel.korAdresa.supCislo = Space(0)
                lspELDPZecType.zamestnavatel.korAdresa.oCislo = Space(0)
                lspELDPZecType.zamestnavatel.korAdresa.obec = Space(0)
                lspELDPZecType.zamestnavatel.korAdresa.psc = Space(0)
                lInfoList.PridajRiadok("Nie je zadaná fakturačná adresa!", "Zadajte fakturačnú adresu!", EnumObrazok.error)
            End If
        End If

        ' Each relationship yields at most one insured-person record. A relationship without an
        ' employee is skipped with no message.
        For Each lPPOM As tPamPracovnyPomer In MainCollection
            lTPamKmen = lPPOM.Zamestnanec
            If lTPamKmen Is Nothing Then
                Continue For
            End If

            Dim lELDPZecType As New eldp2015.ELDPZecType
            lELDPZecType.poistenec = New IdentifikaciaPoistencaType
            ' Surrounding blanks are trimmed from the stored birth number before export.
            lELDPZecType.poistenec.rc = lTPamKmen.RodneCislo.Trim
            lELDPZecType.poistenec.priezvisko = lTPamKmen.Priezvisko
            lELDPZecType.poistenec.meno = lTPamKmen.Meno
            If lTPamKmen.Titul IsNot Nothing Then
                lELDPZecType.poistenec.titul = lTPamKmen.Titul.Titul
            Else
                lELDPZecType.poistenec.titul = Space(0)
            End If

            If Not String.IsNullOrEmpty(lTPamKmen.RodnePriezvisko) Then
                lELDPZecType.poistenec.rodPriezvisko = lTPamKmen.RodnePriezvisko
            Else
                lELDPZecType.poistenec.rodPriezvisko = Space(0)
                lInfoList.PridajRiadok($"({lPPOM.Cislo}) {lTPamKmen.PriezviskoMenoTitul} nemá vyplnené rodné priezvisko!", "Vyplňte rodné priezvisko na formulári zamestnanca.", EnumObrazok.warning)
            End If

            If lTPamKmen.MiestoNarodenia IsNot Nothing Then
                lELDPZecType.poistenec.miestoNarodenia = lTPamKmen.MiestoNarodenia.NazovObce
            Else
                lELDPZecType.poistenec.miestoNarodenia = Space(0)
                lInfoList.PridajRiadok($"({lPPOM.Cislo}) {lTPamKmen.PriezviskoMenoTitul} nemá vyplnené miesto narodenia!", "Vyplňte miesto narodenia na formulári zamestnanca.", EnumObrazok.warning)
            End If

            ' A birth date still at the default Date value counts as unset, and datNarodenia is
            ' then left out instead of being written as that default.
            If Not lTPamKmen.DatumNarodenia = #12:00:00 AM# Then
                lELDPZecType.poistenec.datNarodenia = lTPamKmen.DatumNarodenia.ToString("dd.MM.yyyy")
            End If

            lELDPZecType.poistenec.adresa = New AdresaType

            If lTPamKmen.AdresaZamestnanca IsNot Nothing Then
                ' IIf evaluates both branches and returns Object, hence the ToString. Space(0)
                ' gives an empty string, so a null street becomes empty.
                lELDPZecType.poistenec.adresa.ulica = IIf(String.IsNullOrEmpty(lTPamKmen.AdresaZamestnanca.Ulica), Space(0), lTPamKmen.AdresaZamestnanca.Ulica).ToString()
                lELDPZecType.poistenec.adresa.supCislo = IIf(String.IsNullOrEmpty(lTPamKmen.AdresaZamestnanca.Supisne), Space(0), lTPamKmen.AdresaZamestnanca.Supisne).ToString()
                lELDPZecType.poistenec.adresa.oCislo = IIf(String.IsNullOrEmpty(lTPamKmen.AdresaZamestnanca.Orientacne), Space(0), lTPamKmen.AdresaZamestnanca.Orientacne).ToString()

                ' When only one of the two house numbers is filled, it is copied into the other.
                ' For example, Supisne empty and Orientacne "12" makes both "12". When both or
                ' neither are filled, they stay as they are.
                If String.IsNullOrEmpty(lELDPZecType.poistenec.adresa.supCislo) AndAlso Not String.IsNullOrEmpty(lELDPZecType.poistenec.adresa.oCislo) Then
                    lELDPZecType.poistenec.adresa.supCislo = lELDPZecType.poistenec.adresa.oCislo
                ElseIf Not String.IsNullOrEmpty(lELDPZecType.poistenec.adresa.supCislo) AndAlso String.IsNullOrEmpty(lELDPZecType.poistenec.adresa.oCislo) Then
                    lELDPZecType.poistenec.adresa.oCislo = lELDPZecType.poistenec.adresa.supCislo
                End If

                lELDPZecType.poistenec.adresa.obec = IIf(String.IsNullOrEmpty(lTPamKmen.AdresaZamestnanca.Mesto), Space(0), lTPamKmen.AdresaZamestnanca.Mesto).ToString()
                If Not String.IsNullOrEmpty(lTPamKmen.PostovaAdresa.PSC) Then
                    lELDPZecType.poistenec.adresa.psc = IIf(String.IsNullOrEmpty(lTPamKmen.AdresaZamestnanca.PSC), Space(0), lTPamKmen.AdresaZamestnanca.PSC.Replace(" ", String.Empty)).ToString()
                End If
                ' The state code (Skratka2) is set only when the address has a state. Otherwise
                ' stat stays unassigned.
                If lTPamKmen.AdresaZamestnanca.Stat IsNot Nothing Then
                    lELDPZecType.poistenec.adresa.stat = IIf(String.IsNullOrEmpty(lTPamKmen.AdresaZamestnanca.Stat.Skratka2), Space(0), lTPamKmen.AdresaZamestnanca.Stat.Skratka2).ToString()
                End If
            Else
                ' Without an address, the adresa object stays empty and only a warning is logged,
                ' so the employee is still exported.
                lInfoList.PridajRiadok($"({lPPOM.Cislo}) {lTPamKmen.PriezviskoMenoTitul} nemá vyplnenú adresu!", "Vyplňte adresu zamestnanca na formulári zamestnanca.", EnumObrazok.warning)
            End If

            lELDPZecType.poistVztah = New eldp2015.ELDPZecTypePoistVztah

            lELDPZecType.poistVztah.datVzniku = lPPOM.Zaciatok.ToString("dd.MM.yyyy")
            ' An end date is written only when it is present and not the default Date value. If
            ' the end falls on or after day 1 of the month after the processed period (ROT year
            ' and Obdobie), it is replaced by the "still lasts" value Item1. With Obdobie 12,
            ' AddMonths(1) rolls over into January of the next year.
            If lPPOM.Koniec.HasValue AndAlso lPPOM.Koniec <> #12:00:00 AM# Then
                lELDPZecType.poistVztah.Item = lPPOM.Koniec.Value.ToString("dd.MM.yyyy")
                If lPPOM.Koniec >= New Date(ToInteger(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(1) Then
                    lELDPZecType.poistVztah.Item = eldp2015.ELDPZecTypePoistVztahTrva.Item1
                End If
            Else
                lELDPZecType.poistVztah.Item = eldp2015.ELDPZecTypePoistVztahTrva.Item1
            End If

            ' The relationship's ELDP rows are sorted by PoistOd ascending, so the periods are
            ' written in start order.
            Dim SortCollectionELD As SortingCollection = New SortingCollection
            SortCollectionELD.Add(New SortProperty("PoistOd", DevExpress.Xpo.DB.SortingDirection.Ascending))
            Dim _oldSorting As SortingCollection = lPPOM.PamELDP.Sorting
            Dim lPravyPamELDP As tPamELDP = Nothing
            lPPOM.PamELDP.Sorting = SortCollectionELD

            lELDPZecType.obdobiaPoist = New ELDPZecTypeObdobiaPoist
            For Each lPamELDP As tPamELDP In lPPOM.PamELDP
                ' For every row, the code queries for a corrective (Opravny) row of the same
                ' relationship with the same PoistOd. A non-corrective row with such a twin is
                ' skipped, so only the correction is exported. A corrective row finds itself and
                ' passes.
                lPravyPamELDP = uow.FindObject(GetType(tPamELDP), CriteriaOperator.Parse("PamPracovnyPomer.Oid=? And PoistOd=? And Opravny = ?", lPPOM.Oid, lPamELDP.PoistOd, True))

                If Not lPamELDP.Opravny AndAlso lPravyPamELDP IsNot Nothing Then
                    Continue For
                End If
                ' An RD row is dropped when all its amounts and excluded days are zero. It is also
                ' dropped when the excluded days cover the whole period. DateDiff runs to PoistDo
                ' plus one day, so the span counts inclusively: day 1 to day 30 of a month gives
                ' 30.
                If lPamELDP.VZ = 0 AndAlso lPamELDP.VZvylucDoba = 0 AndAlso lPamELDP.DniVylucDoba = 0 AndAlso lPamELDP.ZnakPoistenia = enumZnakPoistenia.RD Then
                    Continue For
                ElseIf lPamELDP.ZnakPoistenia = enumZnakPoistenia.RD AndAlso lPamELDP.DniVylucDoba = DateDiff(DateInterval.Day, lPamELDP.PoistOd, lPamELDP.PoistDo.AddDays(1)) Then
                    Continue For
                End If

                ' Each kept row overwrites opravny, so the last kept row decides the value.
                ' opravnySpecified is only ever set to True here and is never reset within a
                ' record.
                If lPamELDP.Opravny Then
                    lELDPZecType.opravny = ELDPZecTypeOpravny.Item1
                    lELDPZecType.opravnySpecified = True
                Else
                    lELDPZecType.opravny = ELDPZecTypeOpravny.Item0
                End If

                ' The retirement-age date is written only for the dif health status, and only when
                ' a real date is stored.
                If lPPOM.Zamestnanec.PamKmenParametre.ZdravotnyStav = enumZdravotnyStav.dif AndAlso lPPOM.Zamestnanec.DochodkovyVekDatum > Date.MinValue Then
                    lELDPZecType.obdobiaPoist.datDovrseniaDV = lPPOM.Zamestnanec.DochodkovyVekDatum.ToString("dd.MM.yyyy")
                End If

                Dim lVzZaObdobiePoist As New eldp2015.ELDPZecTypeObdobiaPoistVzZaObdobiePoist
                lVzZaObdobiePoist.rok = lPamELDP.Rok.ToString()
                ' The code starts unspecified, so the serializer omits znakPoist unless a branch
                ' below sets it.
                lVzZaObdobiePoist.znakPoistSpecified = False
                ' An RD row starting after the cut-off date gets its code and dates only when VZ
                ' is non-zero. Otherwise the entry carries just the year and amounts.
                If (lPamELDP.ZnakPoistenia = enumZnakPoistenia.RD AndAlso lPamELDP.PoistOd > #06/30/2005#) Then
                    If lPamELDP.VZ <> 0 Then
                        lVzZaObdobiePoist.znakPoist = eldp2015.ZnakPoistType.RD
                        lVzZaObdobiePoist.znakPoistSpecified = True
                        lVzZaObdobiePoist.datOd = lPamELDP.PoistOd.ToString("dd.MM.yyyy")
                        lVzZaObdobiePoist.datDo = lPamELDP.PoistDo.ToString("dd.MM.yyyy")
                    End If
                Else
                    ' Each listed enum value maps to the schema code of the same name. Any other
                    ' value leaves the code unspecified, but the dates are still written.
                    Select Case lPamELDP.ZnakPoistenia
                        Case enumZnakPoistenia.A
                            lVzZaObdobiePoist.znakPoist = eldp2015.ZnakPoistType.A
                            lVzZaObdobiePoist.znakPoistSpecified = True
                        Case enumZnakPoistenia.C
                            lVzZaObdobiePoist.znakPoist = eldp2015.ZnakPoistType.C
                            lVzZaObdobiePoist.znakPoistSpecified = True
                        Case enumZnakPoistenia.CS
                            lVzZaObdobiePoist.znakPoist = eldp2015.ZnakPoistType.CS
                            lVzZaObdobiePoist.znakPoistSpecified = True
                        Case enumZnakPoistenia.MD
                            lVzZaObdobiePoist.znakPoist = eldp2015.ZnakPoistType.MD
                            lVzZaObdobiePoist.znakPoistSpecified = True
                        Case enumZnakPoistenia.RD
                            lVzZaObdobiePoist.znakPoist = eldp2015.ZnakPoistType.RD
                            lVzZaObdobiePoist.znakPoistSpecified = True
                        Case enumZnakPoistenia.VS
                            lVzZaObdobiePoist.znakPoist = eldp2015.ZnakPoistType.VS
                            lVzZaObdobiePoist.znakPoistSpecified = True
                        Case enumZnakPoistenia.SZ
                            lVzZaObdobiePoist.znakPoist = eldp2015.ZnakPoistType.SZ
                            lVzZaObdobiePoist.znakPoistSpecified = True
                    End Select
                    lVzZaObdobiePoist.datOd = lPamELDP.PoistOd.ToString("dd.MM.yyyy")
                    lVzZaObdobiePoist.datDo = lPamELDP.PoistDo.ToString("dd.MM.yyyy")
                End If

                ' A zero base is written as the literal "0.00". Any other base is rounded by
                ' Zaokruhli to 2 places and converted with ToString.
                lVzZaObdobiePoist.vzDP = IIf(lPamELDP.VZ = 0, "0.00", Zaokruhli(lPamELDP.VZ, 2)).ToString()
                lVzZaObdobiePoist.vzDPSpecified = True

                ' The excluded-period base is serialized only when it is non-zero, because its
                ' Specified flag stays False otherwise.
                If lPamELDP.VZvylucDoba <> 0 Then
                    lVzZaObdobiePoist.vzVyluc = Zaokruhli(lPamELDP.VZvylucDoba, 2)
                    lVzZaObdobiePoist.vzVylucSpecified = True
                End If

                ' Excluded days are written only when they are non-zero and the employee was born
                ' no later than the year compared.
                If lPamELDP.DniVylucDoba <> 0 AndAlso lPPOM.Zamestnanec.DatumNarodenia.Year <= 1984 Then
                    lVzZaObdobiePoist.dniVyluc = lPamELDP.DniVylucDoba.ToString()
                End If

                lELDPZecType.obdobiaPoist.vzZaObdobiePoist.Add(lVzZaObdobiePoist)
            Next

            ' The record is added even when every ELDP row was skipped, leaving its period list
            ' empty.
            lspELDPZecType.zoznamELDPZec.Add(lELDPZecType)
        Next

        ' The send date is always the current day at generation time, in the same dd.MM.yyyy
        ' format as the other dates.
        lspELDPZecType.datOdoslania = Today.ToString("dd.MM.yyyy")

        ' Contact data comes from the logged-in payroll user. Each empty field is written empty
        ' and logged as an error. Without a user, the kontakt element is not created at all.
        If PouzivatelPam IsNot Nothing Then
            lspELDPZecType.kontakt = New KontaktOsobaType
            If Not String.IsNullOrEmpty(PouzivatelPam.Priezvisko) Then
                lspELDPZecType.kontakt.priezvisko = PouzivatelPam.Priezvisko
            Else
                lspELDPZecType.kontakt.priezvisko = Space(0)
                lInfoList.PridajRiadok("Nie je vyplnené Vaše priezvisko v tabuľke užívateľov!", "Vyplňte Vaše priezvisko na formulári užívateľa.", EnumObrazok.error)
            End If
            If Not String.IsNullOrEmpty(PouzivatelPam.Meno) Then
                lspELDPZecType.kontakt.meno = PouzivatelPam.Meno
            Else
                lspELDPZecType.kontakt.meno = Space(0)
                lInfoList.PridajRiadok("Nie je vyplnené Vaše meno v tabuľke užívateľov!", "Vyplňte Vaše meno na formulári užívateľa.", EnumObrazok.error)
            End If
            If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then
                lspELDPZecType.kontakt.email = PouzivatelPam.Mail
            Else
                lspELDPZecType.kontakt.email = Space(0)
                lInfoList.PridajRiadok("Nie je vyplnené Váš e-mail v tabuľke užívateľov!", "Vyplňte Váš e-mail na formulári užívateľa.", EnumObrazok.error)
            End If
            If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then
                lspELDPZecType.kontakt.telCislo = PouzivatelPam.Telefon
            Else
                lspELDPZecType.kontakt.telCislo = Space(0)
                lInfoList.PridajRiadok("Nie je vyplnené Vaše telefónne číslo v tabuľke užívateľov!", "Vyplňte Vaše telefónne číslo na formulári užívateľa.", EnumObrazok.error)
            End If
        End If

        ' The namespace list fixes the prefixes on the root element, so the serializer does not
        ' emit its own generated ones.
        Dim Serializer As New System.Xml.Serialization.XmlSerializer(GetType(spELDPZecType))
        Dim ns As New System.Xml.Serialization.XmlSerializerNamespaces
        ns.Add("", "http://socpoist.sk/xsd/eldpzec")
        ns.Add("xsi", "http://www.w3.org/2001/XMLSchema-instance")
        ns.Add("schemaLocation", "http://socpoist.sk/xsd/eldpzec ELDP-v2015_1.3.xsd")

        ' The writer produces indented UTF-8 output with an XML declaration.
        Dim objWriterSettings As New System.Xml.XmlWriterSettings()
        objWriterSettings.Encoding = System.Text.Encoding.GetEncoding("utf-8")
        objWriterSettings.Indent = True
        objWriterSettings.OmitXmlDeclaration = False

        ' FileMode.Create replaces any existing file. The nested Using blocks close the writer
        ' before the stream, which flushes the serialized content. WriteStartDocument(True) marks
        ' the declaration as standalone.
        Using myFileStream As New System.IO.FileStream(lCielovyXMLsubor, IO.FileMode.Create)
            Using objWriter As System.Xml.XmlWriter = System.Xml.XmlWriter.Create(myFileStream, objWriterSettings)
                objWriter.WriteStartDocument(True)
                Serializer.Serialize(objWriter, lspELDPZecType)
                objWriter.WriteEndDocument()
            End Using
        End Using
    End Sub


End Class
End Namespace
