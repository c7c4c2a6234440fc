' Fills the fields of FDF form templates for social and health insurance statements from payroll
' data, its company settings and the current user. The caller first runs SetSourceObject and
' InitializeFiles, which resolve the user for the responsible-person fields. It then calls
' PripravParam with a statement code. PripravParam picks one of four private fillers, and each
' filler reads its records through the inherited uow and writes values by field name through the
' inherited lFdf.Nahrad. The fillers share PouzivatelPam and the inherited state (uow, lFdf,
' sourceObject, PamTlacak), so no filler may run before that state is set up.
Imports ObneDor.EcoSun.Data
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports DevExpress.Xpo
Imports ObneDor.EcoSun.Win.Pu
Imports DevExpress.Data.Filtering
Imports ObneDor.EcoSun.Win
Imports ObneDor.Fw.Inv
Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace EcoSun.Win.Pam

    ''' <summary>
    ''' Adds nothing to the base export pipeline except the mapping of values to template field
    ''' names. Opening the documents, the lFdf object and the date and number helpers all come from
    ''' MainExportToFDFPam.
    ''' </summary>
    Public Class ExportToFDFVykazy
        Inherits MainExportToFDFPam

        ''' <summary>
        ''' Filled lazily from up to three places: SetSourceObject with a unit of work,
        ''' InitializeFiles, and the fallback at the start of PripravParam. It stays Nothing only
        ''' when none of them yields a user, and PripravParam then refuses to fill any form.
        ''' </summary>
        Private PouzivatelPam As tUzivatel = Nothing 'v rámci PAM treba aby to bolo aktuálne zadané meno

        ''' <summary>
        ''' Calls the base first, then takes the current user from the given unit of work. After
        ''' this, the later fallbacks in InitializeFiles and PripravParam are skipped.
        ''' </summary>
        Public Overrides Sub SetSourceObject(lUow As UnitOfWorkSun, lMainCollection As XPCollectionSun)
            MyBase.SetSourceObject(lUow, lMainCollection)

            PouzivatelPam = lUow.AplikaciaData.AktualnyUzivatel
        End Sub
        ''' <summary>
        ''' This overload leaves PouzivatelPam untouched, so with a panel source the user is
        ''' resolved later in InitializeFiles or PripravParam.
        ''' </summary>
        Public Overrides Sub SetSourceObject(lSourcePanel As uPanelGrid, lMainCollection As XPCollectionSun)
            MyBase.SetSourceObject(lSourcePanel, lMainCollection)
        End Sub

        Public Overrides Sub InitializeFiles(lOriginalPDFName As String, lOriginalFDFName As String, lTargetPDFName As String, lTargetFDFName As String, lShowAfterCreate As Boolean)
            MyBase.InitializeFiles(lOriginalPDFName, lOriginalFDFName, lTargetPDFName, lTargetFDFName, lShowAfterCreate)
            ' Fills the user from the uow field held by the base class, and only when no
            ' SetSourceObject overload has set it already. It never replaces a user that is
            ' already set.
            If PouzivatelPam Is Nothing Then
                PouzivatelPam = uow.AplikaciaData.AktualnyUzivatel
            End If
        End Sub

        ''' <summary>
        ''' Only the codes 2110, 2120, 2225 and 2140 write anything, and any other value returns
        ''' after the user check. Parameter1 is forwarded to the first three fillers. Parameter2,
        ''' Parameter3, Parameter4 and RodDov are not read here, and the ByRef arguments are never
        ''' assigned.
        ''' </summary>
        Public Overrides Sub PripravParam(Ake As Integer, Optional ByRef Parameter1 As Integer = 1, Optional ByRef Parameter2 As Integer = 1, Optional ByRef Parameter3 As Boolean = False, Optional Parameter4 As Object = Nothing, Optional RodDov As Boolean = False)
            If (PouzivatelPam Is Nothing) Then
                ' This is the last fallback for the user: the session of MainCollection is cast to
                ' UnitOfWorkEcoSun to reach its application data.
                If (MainCollection IsNot Nothing) Then PouzivatelPam = CType(MainCollection.Session, UnitOfWorkEcoSun).AplikaciaData.AktualnyUzivatel
            End If
            ' The check runs before the dispatch. Every code, including 2140 whose filler does not
            ' read the user, therefore stops with a warning when no user could be found.
            If (PouzivatelPam Is Nothing) Then Info.Vystraha("Chyba pri vytváraní výkazu (PDF-výkazy)! Aktuálny používateľ") : Exit Sub
            If (Ake = 2110) Then 'tlac priloha 2 - Vypočítané príspevky na sociálne poistenie
                PripravParamMVPPpreSP(Parameter1)
            ElseIf (Ake = 2120) Then
                PripravParamVPPpreSP(Parameter1)
            ElseIf (Ake = 2225) Then
                PripravParamDIVIDENDYpreZP(Parameter1)
            ElseIf (Ake = 2140) Then
                PripravParamZiadostBPD()
            End If
        End Sub
        ''' <summary>
        ''' Takes all its inputs from the print form rather than from uow, so PamTlacak must be a
        ''' TlacakVykazySP. The employment and insurer lookups must hold selections, because their
        ''' members are read without a Nothing check.
        ''' </summary>
        Private Sub PripravParamZiadostBPD()
            Dim lPracPomer As tPamPracovnyPomer = CType(CType(PamTlacak, TlacakVykazySP).BSearchLookUpEditXnoPracPomer.EditValue, tPamPracovnyPomer)
            Dim lSocPoistovna As tSocPoistovna = CType(CType(PamTlacak, TlacakVykazySP).BGridLookUpEditXnoSocPoistovna.EditValue, tSocPoistovna)
            Dim lFormPam As TlacakVykazySP = CType(PamTlacak, TlacakVykazySP)
            Dim lVlastnaOrg As tOrganizacia = CType(PamTlacak, TlacakVykazySP).Uow.VlastnaOrganizacia

            ' The branch field is written as an empty string. The date goes in as day.month.year
            ' with dots, unlike the ddMMyyyy digits used by the other fillers.
            lFdf.Nahrad("pobocka", String.Empty, True)
            lFdf.Nahrad("datum", Now.ToString("dd.MM.yyyy"), False)

            lFdf.Nahrad("zamestnavatel", lVlastnaOrg.NazovSidlo, True)
            lFdf.Nahrad("icz", lSocPoistovna.SpCisloPlatitela, False)
            lFdf.Nahrad("zamestnanec", lPracPomer.Zamestnanec.CeleMenoBezFunkcie, True)
            lFdf.Nahrad("rodnecislo", lPracPomer.Zamestnanec.RodneCislo, True)
            ' The reason, period and amount are optional. When MaHodnotu reports no value, no
            ' Nahrad call is made for that field.
            If DataSpolFun.MaHodnotu(lFormPam.BTextEditDovod.EditValue) Then lFdf.Nahrad("odovodnenie", lFormPam.BTextEditDovod.EditValue.ToString, True)
            If DataSpolFun.MaHodnotu(lFormPam.BTextEditObdobie.EditValue) Then lFdf.Nahrad("obdobie", lFormPam.BTextEditObdobie.EditValue.ToString, True)
            If DataSpolFun.MaHodnotu(lFormPam.BCalcEditSuma.EditValue) Then
                ' The amount is converted with CDec and written with two decimal places, using the
                ' spaces in the format pattern as group separators.
                Dim lSuma As Decimal = CDec(lFormPam.BCalcEditSuma.EditValue)
                lFdf.Nahrad("suma", lSuma.ToString("# ### ##0.00"), True)
            End If
        End Sub

        ''' <summary>
        ''' Builds the monthly statement for the current ROT period and year. It returns silently,
        ''' before writing any field, when the insurer record found by its name or the own
        ''' organization is missing.
        ''' </summary>
        Private Sub PripravParamMVPPpreSP(Optional ByVal Parameter1 As Integer = 1)
            Dim lTypVykazu As String
            Dim lSocPoistovna As tSocPoistovna
            Dim lVlastnaOrg As tOrganizacia

            ' lTypVykazu holds the month number as text, for example Obdobie 3 gives "3". It is
            ' used as Mesiac in the lookups and in the "obdobie" field, which becomes "3/"
            ' followed by the year.
            lTypVykazu = uow.AplikaciaData.ROT.Obdobie.ToString()
            Dim lAppRok As String = uow.AplikaciaData.ROT.AppRok.Rok

            lSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOrganizaciaBase.Nazov)), "Sociálna poisťovňa"))
            If lSocPoistovna Is Nothing Then Exit Sub

            lVlastnaOrg = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If lVlastnaOrg Is Nothing Then Exit Sub

            lFdf.Nahrad("b12c96nftypVykazu", Parameter1.ToString(), False)
            lFdf.Nahrad("b12c96nficz", lSocPoistovna.VariabilnySymbol, False)
            lFdf.Nahrad("b12c96nfobdobie", lTypVykazu & "/" & lAppRok, False)
            lFdf.Nahrad("b12c96nftypVykazu", "1", False)
            Dim lVyplatnyDen As Integer = 31
            Dim lUstNast As tNastaveniaPamGlobal = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            ' When no account is chosen for statements but the organization has a main account,
            ' that account is stored into the PAM settings. Reload then re-reads lUstNast, so the
            ' PamUcetNaVykazy check further down sees the new account instead of the Nothing it
            ' held in memory.
            If lUstNast.PamUcetNaVykazy Is Nothing AndAlso lVlastnaOrg.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(lVlastnaOrg.HlavnyUcet.Oid, uow.AplikaciaData)
                lUstNast.Reload()
            End If
            ' The payday is accepted only between 1 and 31. Zero, negative values and anything
            ' above 31 fall back to 31.
            If lUstNast.VyplatnyDen > 0 AndAlso lUstNast.VyplatnyDen <= 31 Then
                lVyplatnyDen = lUstNast.VyplatnyDen
            Else
                lVyplatnyDen = 31
            End If
            Dim lVypDen As Integer
            Dim lDatumVyplaty As Date
            ' lDatTo2 becomes the last day of the month after the period. For period 1 in a year
            ' where February has 28 days, it starts on the first of January, moves two months
            ' ahead to the first of March and steps back one day, so lVypDen is 28.
            Dim lDatTo2 = New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
            lDatTo2 = lDatTo2.AddMonths(2).AddDays(-1)
            lVypDen = lDatTo2.Day
            ' The payment date falls in the month after the period, and for period 12 in January
            ' of the next year. Its day is the configured payday capped at lVypDen: a payday of 31
            ' in the example above becomes 28, while 15 stays 15.
            lDatumVyplaty = New Date(CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, uow.AplikaciaData.ROT.AppRok.Rok)), CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1)), CInt(IIf(lVyplatnyDen > lVypDen, lVypDen, lVyplatnyDen)))

            ' From period 202203 on, the date is written as eight ddMMyyyy digits. Earlier periods
            ' hand the Date to the inherited AddDateToDictionary instead.
            If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then
                lFdf.Nahrad("DenVyplaty", lDatumVyplaty.ToString("ddMMyyyy"), False)
            Else
                AddDateToDictionary("DenVyplaty", lDatumVyplaty)
            End If
            lFdf.Nahrad("b12c96nfZamNaz_h", lVlastnaOrg.Nazov, True) 'meno firmy
            ' The address fields are written only when a postal address exists, and the country
            ' code only when the address also has a state.
            If Not lVlastnaOrg.PostovaAdresa Is Nothing Then
                Dim lOrientacne As String = String.Empty 'pre MVPP sa nevyuziva orientacne cislo
                If Not String.IsNullOrEmpty(lVlastnaOrg.PostovaAdresa.Orientacne) Then
                    lOrientacne = "/" & lVlastnaOrg.PostovaAdresa.Orientacne
                End If
                lFdf.Nahrad("b12c96nfulica", lVlastnaOrg.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("b12c96nfsupCislo_oCislo", lVlastnaOrg.PostovaAdresa.Supisne, False)
                lFdf.Nahrad("b12c96nfobec", lVlastnaOrg.PostovaAdresa.Mesto, True)
                lFdf.Nahrad("b12c96nfpsc", lVlastnaOrg.PostovaAdresa.PSC, False)
                If Not lVlastnaOrg.PostovaAdresa.Stat Is Nothing Then lFdf.Nahrad("b12c96nfstat", lVlastnaOrg.PostovaAdresa.Stat.Skratka2, False)
            End If
            If Not lVlastnaOrg.Telefon Is Nothing Then lFdf.Nahrad("TelefonZam", lVlastnaOrg.Telefon.CisloNormal, False) 'pridane v EcoSun 2.10.333
            ' The mobile number fills TelefonZam only when no landline is set, so the landline
            ' wins when both exist.
            If Not lVlastnaOrg.Mobil Is Nothing AndAlso lVlastnaOrg.Telefon Is Nothing Then lFdf.Nahrad("TelefonZam", lVlastnaOrg.Mobil.CisloNormal, False)
            If Not lVlastnaOrg.Mail Is Nothing Then lFdf.Nahrad("EmailZam", lVlastnaOrg.Mail.Cislo, False) 'pridane v EcoSun 2.10.333
            lFdf.Nahrad("b12c96nfChoice_23", "1", False) '1=rocna zuctovacia zaloha
            lFdf.Nahrad("b12c96nfidentifikator", lVlastnaOrg.ICO, False) 'cislo pridelene prislusnej pobockou orgnu na vyber poistneho, rodne cislo...

            ' The responsible-person fields come from PouzivatelPam. Phone and mail are skipped
            ' when empty, so the names can appear without contact data.
            If Not PouzivatelPam Is Nothing Then
                lFdf.Nahrad("ZodpovednaMeno", PouzivatelPam.Meno, True)
                lFdf.Nahrad("ZodpovednaPriezvisko", PouzivatelPam.Priezvisko, True)
                If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lFdf.Nahrad("ZodpovednaTelefon", PouzivatelPam.Telefon, False)
                If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then lFdf.Nahrad("ZodpovednaEmail", PouzivatelPam.Mail, False)
            End If

            ' The bank block runs only when an account for statements exists, possibly just added
            ' by the step above. The bank name is added only when the account has a bank.
            If lUstNast.PamUcetNaVykazy IsNot Nothing Then
                If Not lUstNast.PamUcetNaVykazy.BankUstav Is Nothing Then lFdf.Nahrad("b12c96nfnazovSidloBanky", lUstNast.PamUcetNaVykazy.BankUstav.Nazov, False)
                If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then
                    Dim lIBAN As String
                    ' The IBAN is padded with spaces to at least 24 characters and cut into groups
                    ' of four. A 20-character value fills iban1 to iban5 and leaves iban6 as four
                    ' spaces. Anything beyond the 24th character also lands in iban6, because the
                    ' last group takes the rest from index 20.
                    If lUstNast.PamUcetNaVykazy.IBAN.Length < 24 Then
                        lIBAN = lUstNast.PamUcetNaVykazy.IBAN.PadRight(24, " "c)
                    Else
                        lIBAN = lUstNast.PamUcetNaVykazy.IBAN
                    End If
                    lFdf.Nahrad("iban1", lIBAN.Substring(0, 4), False)
                    lFdf.Nahrad("iban2", lIBAN.Substring(4, 4), False)
                    lFdf.Nahrad("iban3", lIBAN.Substring(8, 4), False)
                    lFdf.Nahrad("iban4", lIBAN.Substring(12, 4), False)
                    lFdf.Nahrad("iban5", lIBAN.Substring(16, 4), False)
                    lFdf.Nahrad("iban6", lIBAN.Substring(20), False)
                Else
                    ' Periods before 202203 get the whole IBAN in one field, with no grouping.
                    lFdf.Nahrad("b12c96nfcislo_kod_uctu", lUstNast.PamUcetNaVykazy.IBAN, False) 'uctovane v PAM, uctujeme samotny IBAN kedze skratka/kod banky tam nemame
                End If
            End If

            'pozametar -> pre dovysvetlenie - premenna co v sebe nesie vysledok filtra sa nevyuziva nekde dole sa uz filter znovu tvori. Preto tu len formalne vytvorim premennu filter a naplnim ju prazdnym tvarom
            Dim lFilter As CriteriaOperator = Nothing 'pozametar nie je todle clnost len preto aby sa vedelo lahsie v premennych orientovat

            Dim lFilterIP As CriteriaOperator = Nothing
            lFilterIP = CriteriaOperator.Parse("Mesiac=? And Rok=? AND NepravidelnyPrijem = ? AND ((NpOdvodZamestnanec+SpOdvodZamestnanec+UpOdvodZamestnavatel+RfsOdvodZamestnavatel) > ? OR TiezZaraditDoPrilVykazuSP = ?)", lTypVykazu, lAppRok, False, 0, True)
            lFilterIP = GroupOperator.Combine(GroupOperatorType.And, lFilterIP, CriteriaOperator.Parse("(Isnull(PracPomer.Koniec) Or PracPomer.Koniec>=?)", New Date(CInt(lAppRok), CInt(lTypVykazu), 1, 0, 0, 0)))
            lFilter = CriteriaOperator.Parse("Mesiac=? And Rok=? AND PamMzdyVypocet.NepravidelnyPrijem = ? AND (PamMzdyVypocet.NpOdvodZamestnanec+PamMzdyVypocet.SpOdvodZamestnanec+PamMzdyVypocet.UpOdvodZamestnavatel+PamMzdyVypocet.RfsOdvodZamestnavatel) > ?", lTypVykazu, lAppRok, False, 0)

            ' Finds the social insurance statement by month, year and the insurer's Oid. Its
            ' amounts are read without a Nothing check, so a statement must exist for the period.
            Dim lVykaz As tVykazSocialnaPoistovna = uow.FindObject(Of tVykazSocialnaPoistovna)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}.{3}=?",
                                                NameOf(tVykazSocialnaPoistovna.Mesiac), NameOf(tVykazSocialnaPoistovna.Rok), NameOf(tVykazSocialnaPoistovna.SocPoistovna), NameOf(tSocPoistovna.Oid)), lTypVykazu, lAppRok, lSocPoistovna.Oid))

            ' Each amount is split into an integer part and a fractional part written to separate
            ' boxes. The fractional boxes have their own names (Desatina, Desatina_2 and so on),
            ' and these must match the template.
            lFdf.Nahrad("b12c96nfnpZamnec", GetIntegralPart(lVykaz.NPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina", GetFractionalPart(lVykaz.NPZamestnanec), False)
            lFdf.Nahrad("b12c96nfnpZamtel", GetIntegralPart(lVykaz.NPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_5", GetFractionalPart(lVykaz.NPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfspZamnec", GetIntegralPart(lVykaz.SPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_2", GetFractionalPart(lVykaz.SPZamestnanec), False)
            lFdf.Nahrad("b12c96nfspZamtel", GetIntegralPart(lVykaz.SPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_6", GetFractionalPart(lVykaz.SPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfipZamnec", GetIntegralPart(lVykaz.IPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_3", GetFractionalPart(lVykaz.IPZamestnanec), False)
            lFdf.Nahrad("b12c96nfipZamtel", GetIntegralPart(lVykaz.IPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_7", GetFractionalPart(lVykaz.IPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfpvnZamnec", GetIntegralPart(lVykaz.PvNZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_4", GetFractionalPart(lVykaz.PvNZamestnanec), False)
            lFdf.Nahrad("b12c96nfpvnZamtel", GetIntegralPart(lVykaz.PvNZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_8", GetFractionalPart(lVykaz.PvNZamestnavatel), False)
            lFdf.Nahrad("b12c96npfpZamtel", GetIntegralPart(lVykaz.PfpZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_pfp", GetFractionalPart(lVykaz.PfpZamestnavatel), False)
            lFdf.Nahrad("b12c96nfupZamtel", GetIntegralPart(lVykaz.UPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_9", GetFractionalPart(lVykaz.UPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfgpZamtel", GetIntegralPart(lVykaz.GPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_10", GetFractionalPart(lVykaz.GPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfpdrfZamtel", GetIntegralPart(lVykaz.RFSZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_11", GetFractionalPart(lVykaz.RFSZamestnavatel), False)
            lFdf.Nahrad("b12c96nfospZamnec", GetIntegralPart(lVykaz.OSPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfOspDesatina", GetFractionalPart(lVykaz.OSPZamestnanec), False) 'pridane v EcoSun 2.25.346

            Dim lCelkovaSuma As Decimal
            ' The total adds thirteen components: four employee and employer pairs,
            ' OSPZamestnanec, the employer UP, GP and RFS amounts, and PfpZamestnavatel. It is
            ' then split into integer and fractional boxes like the single amounts.
            lCelkovaSuma = lVykaz.NPZamestnanec + lVykaz.NPZamestnavatel + lVykaz.SPZamestnanec + lVykaz.SPZamestnavatel + lVykaz.IPZamestnanec + lVykaz.IPZamestnavatel + lVykaz.PvNZamestnanec + lVykaz.PvNZamestnavatel
            lCelkovaSuma += lVykaz.OSPZamestnanec 'pridane v EcoSun 2.25.346
            lCelkovaSuma += lVykaz.UPZamestnavatel + lVykaz.GPZamestnavatel + lVykaz.RFSZamestnavatel
            lCelkovaSuma += lVykaz.PfpZamestnavatel

            lFdf.Nahrad("b12c96nfspoluPoistne", GetIntegralPart(lCelkovaSuma).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_12", GetFractionalPart(lCelkovaSuma), False)
            ' The processing user is read again through AktualnyUzivatelFromUnit and can differ
            ' from PouzivatelPam. Name and surname are joined with one space, and the field is
            ' skipped when no user is returned.
            Dim lUzivatelSpracovaval As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
            If lUzivatelSpracovaval IsNot Nothing Then lFdf.Nahrad("b12c96nfFormVyp", lUzivatelSpracovaval.Meno & " " & lUzivatelSpracovaval.Priezvisko, True)
            ' The fill-in date is today, written under the same 202203 cut-off as the payment
            ' date.
            If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then
                lFdf.Nahrad("b12c96nfDatVyp", Date.Today.ToString("ddMMyyyy"), False)
            Else
                AddDateToDictionary("b12c96nfDatVyp", Date.Today)
            End If
        End Sub

        ''' <summary>
        ''' Follows the same steps as the monthly statement, but for the irregular-income statement
        ''' record, and it reports the month after the ROT period.
        ''' </summary>
        Private Sub PripravParamVPPpreSP(Optional ByVal Parameter1 As Integer = 1)
            Dim lTypVykazu As String
            Dim lSocPoistovna As tSocPoistovna
            Dim lVlastnaOrg As tOrganizacia
            lTypVykazu = uow.AplikaciaData.ROT.Obdobie.ToString()
            Dim lAppRok As String = uow.AplikaciaData.ROT.AppRok.Rok

            lSocPoistovna = uow.FindObject(Of tSocPoistovna)(CriteriaOperator.Parse(String.Format("{0}=?", NameOf(tOrganizaciaBase.Nazov)), "Sociálna poisťovňa"))
            If lSocPoistovna Is Nothing Then Exit Sub

            lVlastnaOrg = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If lVlastnaOrg Is Nothing Then Exit Sub

            lFdf.Nahrad("b12c96nficz", lSocPoistovna.VariabilnySymbol, False)
            lFdf.Nahrad("b12c96nftypVykazu", Parameter1.ToString(), False)
            Dim lPom As Integer = uow.AplikaciaData.ROT.Obdobie
            Dim lRok As Integer = CInt(uow.AplikaciaData.ROT.AppRok.Rok)
            ' Period 12 rolls over to "1/" with the next year and month "01". Otherwise the month
            ' is raised by one, so period 4 gives "5/" with the current year and CisloVykazuMesiac
            ' "05".
            If lPom = 12 Then
                lFdf.Nahrad("b12c96nfobdobie", "1/" & CStr(lRok + 1), False)
                lFdf.Nahrad("CisloVykazuMesiac", "01", False)
                lFdf.Nahrad("CisloVykazuRok", CStr(lRok + 1), False)
            Else
                lFdf.Nahrad("b12c96nfobdobie", CStr(lPom + 1) & "/" & lAppRok, False)
                lFdf.Nahrad("CisloVykazuMesiac", CStr(lPom + 1).PadLeft(2, "0"c), False)
                lFdf.Nahrad("CisloVykazuRok", lAppRok, False)
            End If
            lFdf.Nahrad("b12c96nftypVykazu", "1", False)
            Dim lVyplatnyDen As Integer = 31
            Dim lUstNast As tNastaveniaPamGlobal = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.GlobalPam
            If lUstNast.PamUcetNaVykazy Is Nothing AndAlso lVlastnaOrg.HlavnyUcet IsNot Nothing Then
                DatoveFunkciePAM.DoplnUcetDoNastaveniaPAM(lVlastnaOrg.HlavnyUcet.Oid, uow.AplikaciaData)
                lUstNast.Reload()
            End If
            If lUstNast.VyplatnyDen > 0 AndAlso lUstNast.VyplatnyDen <= 31 Then
                lVyplatnyDen = lUstNast.VyplatnyDen
            Else
                lVyplatnyDen = 31
            End If
            Dim lVypDen As Integer
            Dim lDatumVyplaty As Date
            Dim lDatTo2 = New Date(CInt(uow.AplikaciaData.ROT.AppRok.Rok), uow.AplikaciaData.ROT.Obdobie, 1)
            lDatTo2 = lDatTo2.AddMonths(2).AddDays(-1)
            lVypDen = lDatTo2.Day
            lDatumVyplaty = New Date(CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, CInt(uow.AplikaciaData.ROT.AppRok.Rok) + 1, uow.AplikaciaData.ROT.AppRok.Rok)), CInt(IIf(uow.AplikaciaData.ROT.Obdobie = 12, 1, uow.AplikaciaData.ROT.Obdobie + 1)), CInt(IIf(lVyplatnyDen > lVypDen, lVypDen, lVyplatnyDen)))

            ' Here the payment date always goes through AddDateToDictionary, whatever the period.
            AddDateToDictionary("DenVyplaty", lDatumVyplaty)
            lFdf.Nahrad("b12c96nfZamNaz_h", lVlastnaOrg.Nazov, True) 'meno firmy
            If Not lVlastnaOrg.PostovaAdresa Is Nothing Then
                Dim lOrientacne As String = lVlastnaOrg.PostovaAdresa.Orientacne
                If String.IsNullOrEmpty(lOrientacne) Then lOrientacne = String.Empty Else lOrientacne = "/" & lOrientacne
                lFdf.Nahrad("b12c96nfulica", lVlastnaOrg.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("b12c96nfsupCislo_oCislo", lVlastnaOrg.PostovaAdresa.Supisne, False)
                lFdf.Nahrad("b12c96nfobec", lVlastnaOrg.PostovaAdresa.Mesto, True)
                lFdf.Nahrad("b12c96nfpsc", lVlastnaOrg.PostovaAdresa.PSC, False)
                If Not lVlastnaOrg.PostovaAdresa.Stat Is Nothing Then lFdf.Nahrad("b12c96nfstat", lVlastnaOrg.PostovaAdresa.Stat.Skratka2, False)
            End If
            If Not lVlastnaOrg.Telefon Is Nothing Then lFdf.Nahrad("TelefonZam", lVlastnaOrg.Telefon.CisloNormal, False) 'pridane v EcoSun 2.10.333
            If Not lVlastnaOrg.Mail Is Nothing Then lFdf.Nahrad("EmailZam", lVlastnaOrg.Mail.Cislo, False) 'pridane v EcoSun 2.10.333
            lFdf.Nahrad("b12c96nfChoice_23", "1", False) '1=rocna zuctovacia zaloha
            lFdf.Nahrad("b12c96nfidentifikator", lVlastnaOrg.ICO, False) 'cislo pridelene prislusnej pobockou orgnu na vyber poistneho, rodne cislo...

            If Not PouzivatelPam Is Nothing Then
                lFdf.Nahrad("ZodpovednaMeno", PouzivatelPam.Meno, True)
                lFdf.Nahrad("ZodpovednaPriezvisko", PouzivatelPam.Priezvisko, True)
                If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lFdf.Nahrad("ZodpovednaTelefon", PouzivatelPam.Telefon, False)
                If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then lFdf.Nahrad("ZodpovednaEmail", PouzivatelPam.Mail, False)
            End If

            If lUstNast.PamUcetNaVykazy IsNot Nothing Then
                If Not lUstNast.PamUcetNaVykazy.BankUstav Is Nothing Then lFdf.Nahrad("b12c96nfnazovSidloBanky", lUstNast.PamUcetNaVykazy.BankUstav.Nazov, False)
                If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then
                    Dim lIBAN As String
                    If lUstNast.PamUcetNaVykazy.IBAN.Length < 24 Then
                        lIBAN = lUstNast.PamUcetNaVykazy.IBAN.PadRight(24, " "c)
                    Else
                        lIBAN = lUstNast.PamUcetNaVykazy.IBAN
                    End If
                    lFdf.Nahrad("iban1", lIBAN.Substring(0, 4), False)
                    lFdf.Nahrad("iban2", lIBAN.Substring(4, 4), False)
                    lFdf.Nahrad("iban3", lIBAN.Substring(8, 4), False)
                    lFdf.Nahrad("iban4", lIBAN.Substring(12, 4), False)
                    lFdf.Nahrad("iban5", lIBAN.Substring(16, 4), False)
                    lFdf.Nahrad("iban6", lIBAN.Substring(20), False)
                Else
                    lFdf.Nahrad("b12c96nfcislo_kod_uctu", lUstNast.PamUcetNaVykazy.IBAN, False) 'uctovane v PAM, uctujeme samotny IBAN kedze skratka/kod banky tam nemame
                End If
            End If
            ' The insurer criterion compares SocPoistovna directly with the Oid, rather than
            ' through SocPoistovna.Oid as the monthly statement does.
            Dim lVykaz As tVykazSocialnaPoistovnaNepravidelny = uow.FindObject(Of tVykazSocialnaPoistovnaNepravidelny)(CriteriaOperator.Parse(String.Format("{0}=? And {1}=? And {2}=?",
                        NameOf(tVykazSocialnaPoistovnaNepravidelny.Mesiac), NameOf(tVykazSocialnaPoistovnaNepravidelny.Rok), NameOf(tVykazSocialnaPoistovnaNepravidelny.SocPoistovna)), lTypVykazu, lAppRok, lSocPoistovna.Oid))
            lFdf.Nahrad("b12c96nfnpZamnec", GetIntegralPart(lVykaz.NPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina", GetFractionalPart(lVykaz.NPZamestnanec), False)
            lFdf.Nahrad("b12c96nfnpZamtel", GetIntegralPart(lVykaz.NPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_5", GetFractionalPart(lVykaz.NPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfspZamnec", GetIntegralPart(lVykaz.SPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_2", GetFractionalPart(lVykaz.SPZamestnanec), False)
            lFdf.Nahrad("b12c96nfspZamtel", GetIntegralPart(lVykaz.SPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_6", GetFractionalPart(lVykaz.SPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfipZamnec", GetIntegralPart(lVykaz.IPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_3", GetFractionalPart(lVykaz.IPZamestnanec), False)
            lFdf.Nahrad("b12c96nfipZamtel", GetIntegralPart(lVykaz.IPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_7", GetFractionalPart(lVykaz.IPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfpvnZamnec", GetIntegralPart(lVykaz.PvNZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_4", GetFractionalPart(lVykaz.PvNZamestnanec), False)
            lFdf.Nahrad("b12c96nfpvnZamtel", GetIntegralPart(lVykaz.PvNZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_8", GetFractionalPart(lVykaz.PvNZamestnavatel), False)
            ' This template uses other names for some fields than the monthly one: pfpZamtel,
            ' pfpZamtelDesatina and a lowercase b12c96nfospDesatina. A renamed template field must
            ' therefore be matched in each method separately.
            lFdf.Nahrad("pfpZamtel", GetIntegralPart(lVykaz.PfpZamestnavatel).ToString, False)
            lFdf.Nahrad("pfpZamtelDesatina", GetFractionalPart(lVykaz.PfpZamestnavatel), False)
            lFdf.Nahrad("b12c96nfupZamtel", GetIntegralPart(lVykaz.UPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_9", GetFractionalPart(lVykaz.UPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfgpZamtel", GetIntegralPart(lVykaz.GPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_10", GetFractionalPart(lVykaz.GPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfpdrfZamtel", GetIntegralPart(lVykaz.RFSZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_11", GetFractionalPart(lVykaz.RFSZamestnavatel), False)
            lFdf.Nahrad("b12c96nfospZamnec", GetIntegralPart(lVykaz.OSPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfospDesatina", GetFractionalPart(lVykaz.OSPZamestnanec), False)

            Dim lCelkovaSuma As Decimal
            ' The total adds the same components as the monthly statement except OSPZamestnanec,
            ' which is written only to its own boxes here.
            lCelkovaSuma = lVykaz.NPZamestnanec + lVykaz.NPZamestnavatel + lVykaz.SPZamestnanec + lVykaz.SPZamestnavatel + lVykaz.IPZamestnanec + lVykaz.IPZamestnavatel + lVykaz.PvNZamestnanec + lVykaz.PvNZamestnavatel
            lCelkovaSuma = lCelkovaSuma + lVykaz.UPZamestnavatel + lVykaz.GPZamestnavatel + lVykaz.RFSZamestnavatel
            lCelkovaSuma += lVykaz.PfpZamestnavatel
            lFdf.Nahrad("b12c96nfspoluPoistne", GetIntegralPart(lCelkovaSuma).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_12", GetFractionalPart(lCelkovaSuma), False)
            Dim lUzivatelSpracovaval As tUzivatel = uow.AplikaciaData.AktualnyUzivatelFromUnit(uow)
            If lUzivatelSpracovaval IsNot Nothing Then lFdf.Nahrad("b12c96nfFormVyp", lUzivatelSpracovaval.Meno & " " & lUzivatelSpracovaval.Priezvisko, True)
            If uow.AplikaciaData.ROT.ObdobieRokMesiac >= 202203 Then
                lFdf.Nahrad("b12c96nfDatVyp", Date.Today.ToString("ddMMyyyy"), False)
            Else
                AddDateToDictionary("b12c96nfDatVyp", Date.Today)
            End If
        End Sub

        ''' <summary>
        ''' Fills the health insurance form for the payroll record selected as source. Most of its
        ''' fields are the numbered Text1 to Text39 names of that template, and the insurance
        ''' amounts reuse the b12c96nf field names.
        ''' </summary>
        Private Sub PripravParamDIVIDENDYpreZP(Optional ByVal Parameter1 As Integer = 1)
            Dim lTypVykazu As String
            Dim lZdrPoistovna As tZdravPoistovna
            Dim lVlastnaOrg As tOrganizacia
            lTypVykazu = uow.AplikaciaData.ROT.Obdobie.ToString()
            Dim lAppRok As String = uow.AplikaciaData.ROT.AppRok.Rok

            If Not sourceObject Is Nothing Then
                ' The type check is an exact match, so a subclass of tPamMzdyVypocet is rejected
                ' with the warning as well.
                If CObj(sourceObject).GetType IsNot GetType(tPamMzdyVypocet) Then
                    Info.Vystraha("Vyberte zdravotnú poisťovňu pre ktorú sa bude generovať FDF súbor !")
                    Exit Sub
                End If
                ' The null-conditional chain yields Nothing when any link from the employment down
                ' to the health insurer is missing, and the method then returns at the check
                ' below.
                lZdrPoistovna = CType(sourceObject, tPamMzdyVypocet).PracPomer?.Zamestnanec?.PamKmenParametre?.ZdravotnaPoist
            Else 'v nasom pripade uz nebudeme pracovat s vyberom zamestnanca...
                ' Without a source object, the method returns without any warning.
                Exit Sub
            End If
            If lZdrPoistovna Is Nothing Then Exit Sub

            lVlastnaOrg = CType(uow.AplikaciaData, AplikaciaDataEcosun).Nastavenia.Global.VlastnaOrganizacia
            If lVlastnaOrg Is Nothing Then Exit Sub

            ' Text2 carries Parameter1, Text3 the year, and Text4 the month padded to two digits,
            ' for example "03".
            lFdf.Nahrad("Text1", lZdrPoistovna.ZpCisloPlatitela, False)
            lFdf.Nahrad("Text2", Parameter1.ToString(), False)
            lFdf.Nahrad("Text3", lAppRok, False)
            lFdf.Nahrad("Text4", lTypVykazu.PadLeft(2, "0"c), False)
            lFdf.Nahrad("Text4", lVlastnaOrg.Nazov, True)
            lFdf.Nahrad("Text5", lVlastnaOrg.DIC, False)
            lFdf.Nahrad("Text6", lVlastnaOrg.ICO, False)
            If Not lVlastnaOrg.PostovaAdresa Is Nothing Then
                lFdf.Nahrad("Text8", lVlastnaOrg.PostovaAdresa.Ulica, True)
                lFdf.Nahrad("Text9", lVlastnaOrg.PostovaAdresa.Supisne, False)
                lFdf.Nahrad("Text10", lVlastnaOrg.PostovaAdresa.Orientacne, False)
                lFdf.Nahrad("Text7", lVlastnaOrg.PostovaAdresa.Mesto, True)
                lFdf.Nahrad("Text11", lVlastnaOrg.PostovaAdresa.PSC, False)
                If Not lVlastnaOrg.PostovaAdresa.Stat Is Nothing Then lFdf.Nahrad("Text12", lVlastnaOrg.PostovaAdresa.Stat.Skratka2, False)
            End If
            ' The insurer's main account goes in as one whole IBAN, without the grouping used for
            ' the social insurance forms.
            If Not lZdrPoistovna.HlavnyUcet Is Nothing Then lFdf.Nahrad("Text13", lZdrPoistovna.HlavnyUcet.IBAN, False)

            Dim lFilterIP As CriteriaOperator = Nothing
            lFilterIP = CriteriaOperator.Parse("Mesiac=? And Rok=? AND NepravidelnyPrijem = ? AND ((NpOdvodZamestnanec+SpOdvodZamestnanec+UpOdvodZamestnavatel+RfsOdvodZamestnavatel) > ? OR TiezZaraditDoPrilVykazuSP = ?)", lTypVykazu, lAppRok, False, 0, True)
            lFilterIP = GroupOperator.Combine(GroupOperatorType.And, lFilterIP, CriteriaOperator.Parse("(Isnull(PracPomer.Koniec) Or PracPomer.Koniec>=?)", New Date(CInt(lAppRok), CInt(lTypVykazu), 1, 0, 0, 0)))
            ' The statement is searched by month and year only, with no insurer in the criteria.
            ' It is read through the members of tVykazSocialnaPoistovna.
            Dim lVykaz As tVykazSocialnaPoistovna = CType(uow.FindObject(GetType(tVykazZdravotnaPoistovna), CriteriaOperator.Parse("Mesiac=? And Rok=?", lTypVykazu, lAppRok)), tVykazSocialnaPoistovna)
            lFdf.Nahrad("b12c96nfnpZamnec", GetIntegralPart(lVykaz.NPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina", GetFractionalPart(lVykaz.NPZamestnanec), False)
            lFdf.Nahrad("b12c96nfnpZamtel", GetIntegralPart(lVykaz.NPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_5", GetFractionalPart(lVykaz.NPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfspZamnec", GetIntegralPart(lVykaz.SPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_2", GetFractionalPart(lVykaz.SPZamestnanec), False)
            lFdf.Nahrad("b12c96nfspZamtel", GetIntegralPart(lVykaz.SPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_6", GetFractionalPart(lVykaz.SPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfipZamnec", GetIntegralPart(lVykaz.IPZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_3", GetFractionalPart(lVykaz.IPZamestnanec), False)
            lFdf.Nahrad("b12c96nfipZamtel", GetIntegralPart(lVykaz.IPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_7", GetFractionalPart(lVykaz.IPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfpvnZamnec", GetIntegralPart(lVykaz.PvNZamestnanec).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_4", GetFractionalPart(lVykaz.PvNZamestnanec), False)
            lFdf.Nahrad("b12c96nfpvnZamtel", GetIntegralPart(lVykaz.PvNZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_8", GetFractionalPart(lVykaz.PvNZamestnavatel), False)
            lFdf.Nahrad("b12c96nfupZamtel", GetIntegralPart(lVykaz.UPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_9", GetFractionalPart(lVykaz.UPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfgpZamtel", GetIntegralPart(lVykaz.GPZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_10", GetFractionalPart(lVykaz.GPZamestnavatel), False)
            lFdf.Nahrad("b12c96nfpdrfZamtel", GetIntegralPart(lVykaz.RFSZamestnavatel).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_11", GetFractionalPart(lVykaz.RFSZamestnavatel), False)
            Dim lCelkovaSuma As Decimal
            ' The total has eleven components. It adds neither PfpZamestnavatel nor
            ' OSPZamestnanec, and neither of them is written to this form.
            lCelkovaSuma = lVykaz.NPZamestnanec + lVykaz.NPZamestnavatel + lVykaz.SPZamestnanec + lVykaz.SPZamestnavatel + lVykaz.IPZamestnanec + lVykaz.IPZamestnavatel + lVykaz.PvNZamestnanec + lVykaz.PvNZamestnavatel
            lCelkovaSuma = lCelkovaSuma + lVykaz.UPZamestnavatel + lVykaz.GPZamestnavatel + lVykaz.RFSZamestnavatel
            lFdf.Nahrad("b12c96nfspoluPoistne", GetIntegralPart(lCelkovaSuma).ToString, False)
            lFdf.Nahrad("b12c96nfDesatina_12", GetFractionalPart(lCelkovaSuma), False)
            ' This form takes name and surname in one field, Text35. Phone and mail are written
            ' only when not empty.
            If Not PouzivatelPam Is Nothing Then
                lFdf.Nahrad("Text35", PouzivatelPam.Meno & " " & PouzivatelPam.Priezvisko, True)
                If Not String.IsNullOrEmpty(PouzivatelPam.Telefon) Then lFdf.Nahrad("Text36", PouzivatelPam.Telefon, False)
                If Not String.IsNullOrEmpty(PouzivatelPam.Mail) Then lFdf.Nahrad("Text38", PouzivatelPam.Mail, False)
            End If
            ' Both date fields get today's date as ddMMyyyy digits, with no period cut-off in this
            ' filler.
            lFdf.Nahrad("Text18", Date.Today.ToString("ddMMyyyy"), False)
            lFdf.Nahrad("Text39", Date.Today.ToString("ddMMyyyy"), False)
        End Sub

    End Class
End Namespace
