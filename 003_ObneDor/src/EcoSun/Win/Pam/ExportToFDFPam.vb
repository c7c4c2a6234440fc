' Fills named fields of FDF form data for a set of export forms, selected by an integer code. The
' caller first hands over a unit of work or a grid panel together with a collection through
' SetSourceObject, then calls InitializeFiles with the template and target file names, and finally
' calls PripravParam. PripravParam makes sure a current user can be found, then sends the code,
' and for several codes also a year, to one preparation routine. Each routine reads the inherited
' sourceObject, MainCollection, uow and the optional Parameter4 object and pushes values into lFdf
' through Nahrad, one key at a time. Keys that a routine skips are never passed to Nahrad.
Imports DevExpress.XtraEditors
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.EcoSun.Data

Namespace EcoSun.Win.Pam
    Partial Public Class ExportToFDFPam
        Inherits MainExportToFDFPam

        ''' <summary>
        ''' Current user cached for PripravParam. It can be filled in three places: the unit-of-work
        ''' overload of SetSourceObject, InitializeFiles, or PripravParam's fallback through the
        ''' collection's session. In this class it serves only as the gate that lets PripravParam go
        ''' on.
        ''' </summary>
        Private PouzivatelPam As tUzivatel = Nothing

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Takes the user straight from the unit of work passed in, so later steps need no fallback
        ''' lookup when this overload is used.
        ''' </summary>
        Public Overrides Sub SetSourceObject(lUow As UnitOfWorkSun, lMainCollection As XPCollectionSun)
            MyBase.SetSourceObject(lUow, lMainCollection)
            PouzivatelPam = lUow.AplikaciaData.AktualnyUzivatel
        End Sub

        ''' <summary>
        ''' This overload does not set PouzivatelPam. The user is then picked up later, in
        ''' InitializeFiles or PripravParam.
        ''' </summary>
        Public Overrides Sub SetSourceObject(lSourcePanel As uPanelGrid, lMainCollection As XPCollectionSun)
            MyBase.SetSourceObject(lSourcePanel, lMainCollection)
        End Sub

        ''' <summary>
        ''' The base call runs first so that the inherited uow is available. The user is read from
        ''' it only if the SetSourceObject step left PouzivatelPam empty.
        ''' </summary>
        Public Overrides Sub InitializeFiles(ByVal lOriginalPDFName As String, ByVal lOriginalFDFName As String, ByVal lTargetPDFName As String, ByVal lTargetFDFName As String, ByVal lShowAfterCreate As Boolean)
            MyBase.InitializeFiles(lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lShowAfterCreate)
            If PouzivatelPam Is Nothing Then
                PouzivatelPam = uow.AplikaciaData.AktualnyUzivatel
            End If
        End Sub

        ''' <summary>
        ''' Ake selects the routine. Parameter1 to Parameter4 and RodDov are passed on unchanged to
        ''' the routines that take them. An Ake value with no matching Case and no match for 1120
        ''' does nothing at all.
        ''' </summary>
        Public Overrides Sub PripravParam(Ake As Integer, Optional ByRef Parameter1 As Integer = 1, Optional ByRef Parameter2 As Integer = 1, Optional ByRef Parameter3 As Boolean = False, Optional Parameter4 As Object = Nothing, Optional RodDov As Boolean = False)
            ' Last fallback for the user. The collection's session must be a UnitOfWorkEcoSun that
            ' can also be cast to UnitOfWorkSun, or the cast throws.
            If PouzivatelPam Is Nothing AndAlso MainCollection IsNot Nothing Then
                PouzivatelPam = CType(CType(MainCollection.Session, UnitOfWorkEcoSun), UnitOfWorkSun).AplikaciaData.AktualnyUzivatel
            End If

            ' Without a user, a warning is shown and no field is prepared for any code, including
            ' 1120.
            If PouzivatelPam Is Nothing Then
                Info.Vystraha("Chyba pri vytváraní výkazu (PDF)! Aktuálny používateľ")
                Exit Sub
            End If

            ' Most codes need a selected source object. The codes 8002, 80002 and 80006 go ahead
            ' even when none is selected. The operator is Or, not OrElse, so all four conditions
            ' are always evaluated.
            If sourceObject IsNot Nothing Or Ake = 8002 Or Ake = 80002 Or Ake = 80006 Then

                Select Case Ake
                    ' This branch is chosen by today's date, not by the application year. The
                    ' later date is tested first, so a day after both boundary dates goes to the
                    ' 2023 routine and never reaches the 2021 routine.
                    Case 1110
                        If (Now.Date > New Date(2022, 12, 31)) Then
                            PripravParamRLFO2023(RodDov)
                        ElseIf (Now.Date > New Date(2020, 12, 31)) Then
                            PripravParamRLFO2021(RodDov)
                        Else
                            PripravParamRLFO(RodDov)
                        End If

                    Case 1210
                        Call PripravParamVSZP()
                    Case 1220
                        Call PripravParamDOVERA()
                    Case 1230
                        Call PripravParamUNION()
                    Case 1301
                        Call PripravELDP(Parameter1, Parameter2, Parameter3)
                    Case 201
                        Call PripravParamVyhlasenieNC()
                    Case 202
                        Call PripravParamOznamenieStudent()
                    Case 203
                        Call PripravParamOznamenieOP_ZP()
                    Case 204
                        Call PripravParamOznamenieDochodca()
                    Case 2221
                        Call PripravParamVykazuPreZP()
                    Case 2281
                        ' The application year picks the variant. For example, 2019 or later uses
                        ' the 2019 routine, 2016 to 2018 uses the 2016 routine, and any earlier
                        ' year uses the base routine.
                        Dim lRok As Integer = CInt(uow.AplikaciaData.ROT.AppRok.Rok)
                        If lRok >= 2019 Then
                            PripravMesacnyPrehlad2019(Parameter1, Parameter2, Parameter3, Parameter4)
                        ElseIf lRok >= 2016 Then
                            PripravMesacnyPrehlad2016(Parameter1, Parameter2, Parameter3, Parameter4)
                        Else
                            PripravMesacnyPrehlad(Parameter1, Parameter2, Parameter3, Parameter4)
                        End If

                    Case 2282
                        Call PripravPrehladPotvrdenie2016(Parameter1, Parameter2, Parameter3, Parameter4)
                    Case 4001
                        Call PripravZapoctovyList()
                    Case 4002
                        Call PripravPotvrdenieNezam()
                    Case 4006
                        Call PripravPotvrdenieNaNemocDavku(Parameter1, Parameter4)
                    Case 4010
                        Call PripravPotvrdenieZrazkyDohody(Parameter1, Parameter4)
                    Case 4020
                        Call PripravPotvrdenieTrvaniePP(Parameter1, Parameter4)
                    Case 304
                        ' Here the year comes from Parameter1 rather than from the application
                        ' year. For example, Parameter1 = 2020 goes to PripravHlasenieODani2019.
                        Dim lRok As Integer = Parameter1
                        If lRok >= 2023 Then
                            PripravHlasenieODani2023(Parameter1, Parameter2, Parameter3, Parameter4)
                        ElseIf lRok >= 2019 Then
                            Call PripravHlasenieODani2019(Parameter1, Parameter2, Parameter3, Parameter4)
                        Else
                            Call PripravHlasenieODani(Parameter1, Parameter2, Parameter3, Parameter4)
                        End If
                    Case 305
                        ' The 2025 routine is used only from application year 2026 on. Years 2019
                        ' to 2025 go to the 2018 routine.
                        Dim lRok As Integer = uow.AplikaciaData.ROT.AppRok.Rok.ToInteger
                        If lRok >= 2026 Then
                            Call PripravPotvrdenieOZaplDane2025(Parameter1, Parameter2, Parameter3, Parameter4)
                        ElseIf lRok >= 2019 Then
                            Call PripravPotvrdenieOZaplDane2018(Parameter1, Parameter2, Parameter3, Parameter4)
                        Else
                            Call PripravPotvrdenieOZaplDane(Parameter1, Parameter2, Parameter3, Parameter4)
                        End If
                    Case 306
                        Call PripravVyhlasenie(Parameter1, Parameter2, Parameter3, Parameter4)
                    Case 301
                        ' Any application year below 2026, however old, is sent to the 2023
                        ' routine.
                        Dim lRok As Integer = CInt(uow.AplikaciaData.ROT.AppRok.Rok)
                        If lRok >= 2026 Then
                            PripravPotvrdeniePreRZD2026(Parameter1, Parameter2, Parameter3, Parameter4)
                        Else
                            PripravPotvrdeniePreRZD2023(Parameter1, Parameter2, Parameter3, Parameter4)
                        End If

                    Case 8002
                        Call PripravPraca2_04(Parameter1, Parameter2, Parameter3, Parameter4)
                    Case 80002
                        Call PripravUNP_01(Parameter1, Parameter2, Parameter3, Parameter4)
                    Case 80006
                        Call PripravPracaB2_04(Parameter1, Parameter2, Parameter3, Parameter4)
                End Select
            End If

            ' This check sits outside the source-object test and the Select. Code 1120 therefore
            ' runs even when nothing is selected, as long as a user was found.
            If Ake = 1120 Then
                Call PripravParamRLZamestnavatela()
            End If
        End Sub

        ''' <summary>
        ''' Fills the summary fields from the selected record, the own organisation from the global
        ''' settings, the pay-day setting and the current user. Each value is sent to lFdf.Nahrad
        ''' under a fixed key. If no record is selected, nothing happens. If its insurer or the own
        ''' organisation is missing, the routine returns with no message.
        ''' </summary>
        Private Sub PripravParamVykazuPreZP()
            Dim lZdravPoistovna As tZdravPoistovna
            Dim lOrganizacia As tOrganizacia
            ' Built as two-digit day, two-digit month and then the year, with no separators. For
            ' example, day 5 of month 3 gives "0503" followed by the four-digit year.
            Dim lDatumTlace As String = Date.Today.Day.ToString.PadLeft(2, CChar("0")) & Date.Today.Month.ToString.PadLeft(2, CChar("0")) & Date.Today.Year

            If (sourceObject IsNot Nothing) Then
                ' This compares the exact runtime type, so an object of a derived type is also
                ' rejected with the warning.
                If sourceObject.GetType IsNot GetType(tVykazZdravotnaPoistovna) Then
                    Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať FDF súbor !")
                    Exit Sub
                Else
                    lZdravPoistovna = CType(sourceObject, tVykazZdravotnaPoistovna).ZdravPoistovna
                    If lZdravPoistovna Is Nothing Then Exit Sub

                    lOrganizacia = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
                    If lOrganizacia Is Nothing Then Exit Sub

                    lFdf.Nahrad("pobocka", lZdravPoistovna.ZpKodPobocky, False)
                    lFdf.Nahrad("cisloplatitela", lZdravPoistovna.ZpCisloPlatitela, False)
                    lFdf.Nahrad("nazov", lOrganizacia.Nazov, True)
                    lFdf.Nahrad("rodnecislo", lOrganizacia.RodneCislo, False)
                    lFdf.Nahrad("ico", lOrganizacia.ICO, False)
                    lFdf.Nahrad("dic", lOrganizacia.DIC, False)

                    ' Address keys are sent only when a postal address exists. Inside it, the PSC
                    ' and stat keys are further guarded against an empty code and a missing
                    ' country.
                    If lOrganizacia.PostovaAdresa IsNot Nothing Then
                        Dim lOrientacne As String = lOrganizacia.PostovaAdresa.Orientacne
                        ' The orientation number is prefixed with a separator only when present.
                        ' For example, "12" is sent as " / 12", and a missing value is sent as an
                        ' empty string.
                        If String.IsNullOrEmpty(lOrientacne) Then
                            lOrientacne = String.Empty
                        Else
                            lOrientacne = " / " & lOrientacne
                        End If
                        lFdf.Nahrad("supisne", lOrganizacia.PostovaAdresa.Supisne, True)
                        lFdf.Nahrad("orientacne", lOrientacne, True)
                        lFdf.Nahrad("ulica", lOrganizacia.PostovaAdresa.Ulica, True)
                        lFdf.Nahrad("obec", lOrganizacia.PostovaAdresa.Mesto, True)
                        ' Spaces are stripped before sending, so "123 45" is passed as "12345".
                        If Not String.IsNullOrEmpty(lOrganizacia.PostovaAdresa.PSC) Then
                            lFdf.Nahrad("psc", lOrganizacia.PostovaAdresa?.PSC.Replace(" ", String.Empty), False)
                        End If
                        If lOrganizacia.PostovaAdresa.Stat IsNot Nothing Then
                            lFdf.Nahrad("stat", lOrganizacia.PostovaAdresa.Stat.Stat, False)
                        End If
                    End If

                    lFdf.Nahrad("pocetvsetkych", CType(sourceObject, tVykazZdravotnaPoistovna).PocetVsetkych.ToString, True)
                    ' The year is followed by a two-digit month. For example, Mesiac = 3 is
                    ' appended as "03".
                    lFdf.Nahrad("obdobie", String.Format("{0}{1}", CType(sourceObject, tVykazZdravotnaPoistovna).Rok, CType(sourceObject, tVykazZdravotnaPoistovna).Mesiac.ToString.PadLeft(2, CChar("0"))), False)
                    lFdf.Nahrad("druh", "N", False)
                    ' Any PravnySubjekt value other than Fyzický is treated as "PO".
                    If lOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                        lFdf.Nahrad("pravnaforma", "FO", False)
                    Else
                        lFdf.Nahrad("pravnaForma", "PO", False)
                    End If

                    Dim lNastavenie As tNastaveniaPamGlobal = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
                    ' When no report account is set, it is filled from the organisation's main
                    ' account. lNastavenie is then reloaded so that it is not read in its earlier
                    ' state. If the organisation also has no main account, nothing changes.
                    If lNastavenie.PamUcetNaVykazy Is Nothing Then
                        'doplnenie nastavenia pre ucet nastaveny vo funkcii Organizacia
                        If lOrganizacia.HlavnyUcet IsNot Nothing Then
                            DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(lOrganizacia.HlavnyUcet.Oid, uow.AplikaciaData)
                            lNastavenie.Reload()
                        End If
                    End If

                    'MZDYTEST-944: VSZP vykaz - upraví hodnoty
                    If lNastavenie.VyplatnyDen > 0 AndAlso lNastavenie.VyplatnyDen <= 31 Then 'MZDYTEST-979
                        ' Builds the first day of the current period's month, moves two months
                        ' ahead and steps back one day. The result is the last day of the
                        ' following month. For example, Obdobie = 1 gives the last day of month 2,
                        ' which is 28 or 29. Obdobie must be between 1 and 12, or the DateTime
                        ' constructor throws.
                        Dim lVyplatnyDenFebruar As Integer = New DateTime(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(2).AddDays(-1).Day
                        ' A configured pay day past that last day is clamped. For example, a
                        ' setting of 31 with a 28-day month sends 28.
                        If lNastavenie.VyplatnyDen > lVyplatnyDenFebruar Then
                            lFdf.Nahrad("denvyplaty", lVyplatnyDenFebruar.ToString, False)
                        Else
                            lFdf.Nahrad("denvyplaty", lNastavenie.VyplatnyDen.ToString, False)
                        End If
                    Else
                        ' A setting of 0, a negative value or one above 31 falls back to the same
                        ' computed last day.
                        lFdf.Nahrad("denvyplaty", New DateTime(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1).AddMonths(2).AddDays(-1).Day.ToString, False)
                    End If

                    If lOrganizacia.Telefon IsNot Nothing Then
                        lFdf.Nahrad("telefon", lOrganizacia.Telefon.CisloNormal, False)
                    End If
                    If lOrganizacia.Fax IsNot Nothing Then
                        lFdf.Nahrad("fax", lOrganizacia.Fax.CisloNormal, False)
                    End If
                    If lOrganizacia.Mail IsNot Nothing Then
                        lFdf.Nahrad("email", lOrganizacia.Mail.Cislo, False)
                    End If

                    ' The "vyplnil" key is skipped when no user is found for the unit of work.
                    Dim lUzivatel As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
                    If lUzivatel IsNot Nothing Then
                        lFdf.Nahrad("vyplnil", String.Format("{0} {1}", lUzivatel.Meno, lUzivatel.Priezvisko), False)
                    End If
                    'vypln datum podla typu zdravotnej poistovmey
                    '18.01.2013*Nie vsetky zdravotne poistovne, ktore maju vykazy na esld.sk id 2xx maju zaslanie vykazu cez elektronickych postupnikov bez podpisu zodp.osoby
                    'zdravotne poistovne s kodom 25 (solidarita) maju zaslanie cez elektronicheho postupnika
                    If lZdravPoistovna.ZpKodPoistovne = "25" Then
                        ' For insurer code "25", the date goes out as digits with no separators,
                        ' built above. Every other insurer gets the current date in dd.MM.yyyy
                        ' form.
                        lFdf.Nahrad("datum", lDatumTlace, False)
                    Else
                        lFdf.Nahrad("datum", Date.Now.ToString("dd.MM.yyyy"), False)
                    End If


                End If
            End If
        End Sub

        ''' <summary>
        ''' Fills a confirmation from the yearly income record held by the TlacakELDP passed in
        ''' parameter4. It sends the employee's identity and address, each amount, the month flags,
        ''' the children, the organisation's identity and address, the user and the print date.
        ''' parameter1 to parameter3 are not read here.
        ''' </summary>
        Private Sub PripravPotvrdeniePreRZD2026(parameter1 As Integer, parameter2 As Integer, parameter3 As Boolean, parameter4 As Object)

            ' Any of these four missing ends the routine before a single key is sent.
            If sourceObject Is Nothing Then
                Exit Sub
            End If

            If MainCollection Is Nothing Then
                Exit Sub
            End If

            If parameter4 Is Nothing Then
                Exit Sub
            End If

            If CType(parameter4, TlacakELDP).PrijemPreRZD Is Nothing Then
                Exit Sub
            End If

            Dim lRZP As tPamRocneZDPrijmy = CType(parameter4, TlacakELDP).PrijemPreRZD

            '* Riadok o rodnom čísle a ročníku pre ktorý sa tlačí potvrdenie
            lFdf.Nahrad("p01_a", lRZP.RocneZD.Zamestnanec.RodneCislo.Substring(0, 6), False)
            ' Together with the line above, this splits the birth number at the sixth character.
            ' For example, "1234567890" becomes "123456" and "7890". A value shorter than six
            ' characters makes Substring throw.
            lFdf.Nahrad("p01_b", lRZP.RocneZD.Zamestnanec.RodneCislo.Substring(6), False)
            ' Drops the first two characters, so a four-digit year keeps its last two digits.
            lFdf.Nahrad("prok", lRZP.Rok.ToString.Substring(2), False)

            '* Údaje o zamestnancovi
            lFdf.Nahrad("p03", lRZP.RocneZD.Zamestnanec.Priezvisko, True)
            lFdf.Nahrad("p04", lRZP.RocneZD.Zamestnanec.Meno, True)
            ' Both title keys are skipped when the employee has no such title.
            If lRZP.RocneZD.Zamestnanec.Titul IsNot Nothing Then
                lFdf.Nahrad("p05a", lRZP.RocneZD.Zamestnanec.Titul.Titul, True)
            End If
            If lRZP.RocneZD.Zamestnanec.TitulZa IsNot Nothing Then
                lFdf.Nahrad("p05b", lRZP.RocneZD.Zamestnanec.TitulZa.TitulZa, True)
            End If

            ' Empty street, PSC or town values are sent as an empty string. The whole block is
            ' skipped when the employee has no address.
            If lRZP.RocneZD.Zamestnanec.AdresaZamestnanca IsNot Nothing Then
                lFdf.Nahrad("p06", If(String.IsNullOrEmpty(lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.Ulica), String.Empty, lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.Ulica), True)
                lFdf.Nahrad("p07", lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.SupisnePlusOrientacne, False)
                lFdf.Nahrad("p08", If(String.IsNullOrEmpty(lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.PSC), String.Empty, lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.PSC), False)
                lFdf.Nahrad("p09", If(String.IsNullOrEmpty(lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.Mesto), String.Empty, lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.Mesto), True)
                If lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.Stat IsNot Nothing Then
                    lFdf.Nahrad("p10", lRZP.RocneZD.Zamestnanec.AdresaZamestnanca.Stat.Stat, True)
                End If
            End If

            ' Stays False for every call below. It is passed to VratitCastCisla as its third
            ' argument each time.
            Dim lDoplnokNula As Boolean = False

            ' Each amount is sent twice through VratitCastCisla: once with False under the plain
            ' key, and once with True under the same key ending in "d". The same pairing repeats
            ' for every amount below.
            lFdf.Nahrad("01", VratitCastCisla(lRZP.Prijem, False, lDoplnokNula), False)
            lFdf.Nahrad("01d", VratitCastCisla(lRZP.Prijem, True, lDoplnokNula), False)
            lFdf.Nahrad("01a", VratitCastCisla(lRZP.PrijemDohoda, False, lDoplnokNula), False)
            lFdf.Nahrad("01ad", VratitCastCisla(lRZP.PrijemDohoda, True, lDoplnokNula), False)

            lFdf.Nahrad("01b", VratitCastCisla(lRZP.PrijemZahranicie, False, lDoplnokNula), False)
            lFdf.Nahrad("01bd", VratitCastCisla(lRZP.PrijemZahranicie, True, lDoplnokNula), False)
            lFdf.Nahrad("02", VratitCastCisla(lRZP.Poistne, False, lDoplnokNula), False)
            lFdf.Nahrad("02d", VratitCastCisla(lRZP.Poistne, True, lDoplnokNula), False)

            lFdf.Nahrad("02a", VratitCastCisla(lRZP.Socialne, False, lDoplnokNula), False)
            lFdf.Nahrad("02ad", VratitCastCisla(lRZP.Socialne, True, lDoplnokNula), False)

            lFdf.Nahrad("02b", VratitCastCisla(lRZP.Zdravotne, False, lDoplnokNula), False)
            lFdf.Nahrad("02bd", VratitCastCisla(lRZP.Zdravotne, True, lDoplnokNula), False)
            lFdf.Nahrad("02c", VratitCastCisla(lRZP.PoistneZahranicie, False, lDoplnokNula), False)
            lFdf.Nahrad("02cd", VratitCastCisla(lRZP.PoistneZahranicie, True, lDoplnokNula), False)

            lFdf.Nahrad("03", VratitCastCisla(lRZP.CiastkovyZD, False, lDoplnokNula), False)
            lFdf.Nahrad("03d", VratitCastCisla(lRZP.CiastkovyZD, True, lDoplnokNula), False)

            lFdf.Nahrad("04", VratitCastCisla(lRZP.PreddavokDan, False, lDoplnokNula), False)
            lFdf.Nahrad("04d", VratitCastCisla(lRZP.PreddavokDan, True, lDoplnokNula), False)

            lFdf.Nahrad("05", VratitCastCisla(lRZP.Prijem02, False, lDoplnokNula), False)
            lFdf.Nahrad("05d", VratitCastCisla(lRZP.Prijem02, True, lDoplnokNula), False)

            lFdf.Nahrad("06", VratitCastCisla(lRZP.Prijem03, False, lDoplnokNula), False)
            lFdf.Nahrad("06d", VratitCastCisla(lRZP.Prijem03, True, lDoplnokNula), False)

            lFdf.Nahrad("07", VratitCastCisla(lRZP.PrispevokNaRekreaciu, False, lDoplnokNula), False)
            lFdf.Nahrad("07d", VratitCastCisla(lRZP.PrispevokNaRekreaciu, True, lDoplnokNula), False)
            lFdf.Nahrad("07a", VratitCastCisla(lRZP.PrispevokNaRekreaciuMinR, False, lDoplnokNula), False)
            lFdf.Nahrad("07ad", VratitCastCisla(lRZP.PrispevokNaRekreaciuMinR, True, lDoplnokNula), False)

            lFdf.Nahrad("08", VratitCastCisla(lRZP.PrispevokNaSportDieta, False, lDoplnokNula), False)
            lFdf.Nahrad("08d", VratitCastCisla(lRZP.PrispevokNaSportDieta, True, lDoplnokNula), False)

            lFdf.Nahrad("09", VratitCastCisla(lRZP.PrijemDo500o, False, lDoplnokNula), False)
            lFdf.Nahrad("09d", VratitCastCisla(lRZP.PrijemDo500o, True, lDoplnokNula), False)

            lFdf.Nahrad("11", VratitCastCisla(lRZP.Nczd, False, lDoplnokNula), False)
            lFdf.Nahrad("11d", VratitCastCisla(lRZP.Nczd, True, lDoplnokNula), False)

            lFdf.Nahrad("12", VratitCastCisla(lRZP.DoplnkoveDochSpor, False, lDoplnokNula), False)
            lFdf.Nahrad("12d", VratitCastCisla(lRZP.DoplnkoveDochSpor, True, lDoplnokNula), False)

            ' Reads the month flags as a string. "13-e00" gets an X only when the string has at
            ' least twelve characters and none of positions 1 to 12 (counted from 0) is "0".
            ' Otherwise each month is marked one by one below.
            Dim lMes As Integer = lRZP.MesiaceZuctovania.Length
            Dim lVypln As Boolean = True
            If lMes >= 12 Then
                For I As Integer = 1 To 12
                    If lRZP.MesiaceZuctovania.Substring(I, 1) = "0" Then
                        lVypln = False
                    End If
                Next
            Else
                lVypln = False
            End If
            If lVypln = True Then
                lFdf.Nahrad("13-e00", "X", False)
            Else
                ' Position 0 of the string is never read. For example, "0101" has length 4, so
                ' positions 1 to 3 are checked, and "13-e01" and "13-e03" are marked.
                For Z As Integer = 1 To lMes - 1
                    If lRZP.MesiaceZuctovania.Substring(Z, 1) = "1" Then
                        lFdf.Nahrad("13-e" & Z.ToString.PadLeft(2, CChar("0")), "X", False)
                    End If
                Next
            End If

            ' Collects the text lines for the fifth and later children. It stays empty when there
            ' are four or fewer.
            Dim lZaznam As String = String.Empty

            ' Each child index goes through DoplnDietaNaPotvrdenie2026, which gets lZaznam by
            ' reference and may extend it. The "15" key and the bonus amount are sent only when at
            ' least one child exists.
            If lRZP.DetiNaBonus.Count > 0 Then
                For D As Integer = 0 To lRZP.DetiNaBonus.Count - 1
                    '* generovanie pre každé dieťa
                    DoplnDietaNaPotvrdenie2026(lRZP, D, lZaznam)
                Next

                ' More than four children, for example five, also marks "15", because the fifth
                ' child onward appears only in the text record.
                If lRZP.DetiNaBonus.Count > 4 Then
                    lFdf.Nahrad("15", "X", False)
                End If

                lFdf.Nahrad("16", VratitCastCisla(lRZP.DanovyBonus, False, lDoplnokNula), False)
                lFdf.Nahrad("16d", VratitCastCisla(lRZP.DanovyBonus, True, lDoplnokNula), False)
            End If

            '* Prijemca
            lFdf.Nahrad("z01", lRZP.RocneZD.VlastnaOrganizacia.DIC, False)
            ' A Fyzický subject sends the person's name and titles to keys z02 to z04b. Any other
            ' subject sends only the name to z05.
            If lRZP.RocneZD.VlastnaOrganizacia.PravnySubjekt = EnumPravnySubjekt.Fyzický Then
                lFdf.Nahrad("z02", lRZP.RocneZD.VlastnaOrganizacia.FyzickaOsoba?.Priezvisko, True)
                lFdf.Nahrad("z03", lRZP.RocneZD.VlastnaOrganizacia.FyzickaOsoba?.Meno, True)
                lFdf.Nahrad("z04a", lRZP.RocneZD.VlastnaOrganizacia.FyzickaOsoba?.Titul?.Titul, True)
                lFdf.Nahrad("z04b", lRZP.RocneZD.VlastnaOrganizacia.FyzickaOsoba?.TitulZa?.TitulZa, True)
            Else
                lFdf.Nahrad("z05", lRZP.RocneZD.VlastnaOrganizacia.Nazov, True)
            End If
            ' With the null-conditional operators, a missing address or country passes Nothing to
            ' Nahrad instead of throwing.
            lFdf.Nahrad("z06", lRZP.RocneZD.VlastnaOrganizacia.PostovaAdresa?.Ulica, True)
            lFdf.Nahrad("z07", lRZP.RocneZD.VlastnaOrganizacia.PostovaAdresa?.SupisnePlusOrientacne, False)
            lFdf.Nahrad("z08", lRZP.RocneZD.VlastnaOrganizacia.PostovaAdresa?.PSC, False)
            lFdf.Nahrad("z09", lRZP.RocneZD.VlastnaOrganizacia.PostovaAdresa?.Mesto, True)
            lFdf.Nahrad("z10", lRZP.RocneZD.VlastnaOrganizacia.PostovaAdresa?.Stat?.Stat, True)
            ' The user's name parts are read without a null check on lUzivatel. Each empty part
            ' becomes an empty string, so a missing first name still leaves the leading space.
            Dim lUzivatel As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
            lFdf.Nahrad("z_vypracoval", String.Format("{0} {1}", If(String.IsNullOrEmpty(lUzivatel.Meno), String.Empty, lUzivatel.Meno), If(String.IsNullOrEmpty(lUzivatel.Priezvisko), String.Empty, lUzivatel.Priezvisko)), True)

            ' The print date is sent only when the date editor holds a value. Day and month are
            ' padded to two digits, and the year is cut to its last two digits.
            If parameter4 IsNot Nothing _
                AndAlso DataSpolFun.MaHodnotu(CType(parameter4, TlacakELDP).BDateEditDatumTlace.EditValue) Then
                lFdf.Nahrad("z_den", CDate(CType(parameter4, TlacakELDP).BDateEditDatumTlace.EditValue).Day.ToString.PadLeft(2, CChar("0")), False)
                lFdf.Nahrad("z_mes", CDate(CType(parameter4, TlacakELDP).BDateEditDatumTlace.EditValue).Month.ToString.PadLeft(2, CChar("0")), False)
                lFdf.Nahrad("z_rok", CDate(CType(parameter4, TlacakELDP).BDateEditDatumTlace.EditValue).Year.ToString.Substring(2), False)
            End If
            ' The text is sent whenever it exists, which includes the empty string when no child
            ' went past the fourth.
            If lZaznam IsNot Nothing Then
                lFdf.Nahrad("z_zaznam", lZaznam, True)
            End If
        End Sub

        ''' <summary>
        ''' in_Dieta is the zero-based child index. Indexes 0 to 3 fill their own numbered keys.
        ''' Index 4 and above only append a line to in_ZaznamNaKoniec, which is passed by reference,
        ''' so the caller's text grows from one child to the next.
        ''' </summary>
        Private Sub DoplnDietaNaPotvrdenie2026(ByRef in_Prijem As tPamRocneZDPrijmy, ByRef in_Dieta As Integer, ByRef in_ZaznamNaKoniec As String)

            Dim lDieta As tPamRocneZDDeti = CType(in_Prijem.DetiNaBonus(in_Dieta), tPamRocneZDDeti)

            ' Keys are numbered from 1. For example, index 0 writes "14-1a", "14-1b" and so on,
            ' and index 3 writes "14-4…".
            Dim lIndex As Integer = in_Dieta + 1
            If in_Dieta < 4 Then
                '* Doplnenie údajov o deťoch - prvé 4
                lFdf.Nahrad("14-" & lIndex.ToString & "a", lDieta.DietaPreDB, True)
                ' Splits the birth number at the sixth character, the same way as for the
                ' employee.
                lFdf.Nahrad("14-" & lIndex.ToString & "b", lDieta.RodneCisloPreDB.Substring(0, 6), False)
                lFdf.Nahrad("14-" & lIndex.ToString & "c", lDieta.RodneCisloPreDB.Substring(6), False)
                ' A month-flag total of 12 means every month is set, so the single "e00" key is
                ' marked instead of twelve separate ones.
                If lDieta.DBMes01 + lDieta.DBMes02 + lDieta.DBMes03 + lDieta.DBMes04 + lDieta.DBMes05 + lDieta.DBMes06 + lDieta.DBMes07 + lDieta.DBMes08 + lDieta.DBMes09 + lDieta.DBMes10 + lDieta.DBMes11 + lDieta.DBMes12 = 12 Then
                    lFdf.Nahrad("14-" & lIndex.ToString & "e00", "X", False)
                Else
                    ' Reads DBMes01 to DBMes12 by name and marks only the months whose value is
                    ' exactly 1.
                    For I As Integer = 1 To 12
                        If CInt(lDieta.GetMemberValue("DBMes" & I.ToString.PadLeft(2, CChar("0")))) = 1 Then
                            lFdf.Nahrad("14-" & lIndex.ToString & "e" & I.ToString.PadLeft(2, CChar("0")), "X", False)
                        End If
                    Next
                End If
            Else
                '***od 5.dietata sa pisu do z ako text doplente rodne cislo

                If String.IsNullOrEmpty(in_ZaznamNaKoniec) Then
                    ' The first extra child starts the text. Each later one is added on a new line
                    ' with vbNewLine.
                    in_ZaznamNaKoniec = lDieta.DietaPreDB & " " & lDieta.RodneCislo
                Else
                    in_ZaznamNaKoniec = in_ZaznamNaKoniec & vbNewLine
                    in_ZaznamNaKoniec = in_ZaznamNaKoniec & lDieta.DietaPreDB & " " & lDieta.RodneCislo
                End If

                If lDieta.DBMes01 + lDieta.DBMes02 + lDieta.DBMes03 + lDieta.DBMes04 + lDieta.DBMes05 + lDieta.DBMes06 + lDieta.DBMes07 + lDieta.DBMes08 + lDieta.DBMes09 + lDieta.DBMes10 + lDieta.DBMes11 + lDieta.DBMes12 = 12 Then
                    in_ZaznamNaKoniec = in_ZaznamNaKoniec & " DB v mesiacoch 1-12"
                Else
                    ' Each flagged month is appended as a space, the number and a comma. For
                    ' example, months 1 and 3 give " DB v mesiacoch  1, 3,".
                    in_ZaznamNaKoniec = in_ZaznamNaKoniec & " DB v mesiacoch "
                    For I As Integer = 1 To 12
                        If CInt(lDieta.GetMemberValue("DBMes" & I.ToString.PadLeft(2, CChar("0")))) = 1 Then
                            in_ZaznamNaKoniec = in_ZaznamNaKoniec & " " & I & ","
                        End If
                    Next
                End If
            End If

        End Sub

    End Class
End Namespace
