' Builds the text lines, XML pieces and PDF form data of a bank payment order from a PrikazHB, and
' per-bank generators derive from it. Callers run VyrobPrvyHlavickovyRiadok, then VyrobRiadok for
' each item, then VyrobPoslednyHlavickovyRiadok. Each of these resets the error state and calls an
' overridable hook that fills the matching Navratovy field. The hooks draw on shared helpers that
' pad, cut and size-check fields, reading the payer from oPrikazHB's header and the payee and
' symbols from oPolozka. Errors never throw: they set ChybaVRiadku and collect messages in
' PopisChyby, which the caller reads after each call. Option Compare Text makes string equality
' tests, such as the bank code check, case-insensitive.
Option Compare Text
Imports ObneDor.EcoSun.Win
Imports System
Imports System.Text
Imports DevExpress.XtraScheduler
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Win
Imports ObneDor.SelneRix.Data
Imports ObneDor.Fw.Data
Imports DevExpress.XtraPdfViewer
Imports System.Windows.Forms
Imports System.Drawing.Printing
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Xml

Namespace Global.ObneDor.EcoSun.Win
Public Class GeneratorHomeBankingBase

    ''' <summary>Znak medzbi/simply Space</summary>
    Public space As String = " "
    ''' <summary>Znak für 2 úvodzovky "</summary>
    Public Uvodzovky As String = Chr(34).ToString
    ''' <summary> KoniecRiadku - Carriage Return and Line Feed </summary>
    Public KoniecRiadku As String = Chr(13).ToString & Chr(10).ToString

    ''' <summary>
    ''' Source of all order-level data: the header with the payer account, due date, currency and
    ''' note, the application data behind ADE, and the TestMod flag.
    ''' </summary>
    Public oPrikazHB As PrikazHB

    ''' <summary>Pokial niečo nesedí v riadku, vrátime sa späť s nastavenám priznakom a popisom chyby!!</summary>
    Public ChybaVRiadku As Boolean = False
    ''' <summary>ObsahDiagnostický reťazec s chybami ak vznikli...</summary>
    Public PopisChyby As String = String.Empty
    ''' <summary>Ak True, tak náhradné kódy bez diakritiky!</summary>
    Public nepouzivatDiakritiku As Boolean
    Public nezobrazovatRodneCisla As Boolean
    Public nezobrazovatNazvyUctov As Boolean
    Public nezobrazovatAdresy As Boolean
    ''' <summary>Ak True, tak vsetky problematicke znaky sa zmenia na hviezdicku</summary>
    Public odstranitNepovoleneZnaky As Boolean
    ''' <summary>Ak True, tak zohľadňujeme špeciality pre Rakúsku verziu homebankingu</summary>
    Public austrianFormat As Boolean
    Public OSCvID As Boolean
    Public KumulovatPolozky As Boolean
    ''' <summary>Ak True, tak najmä raiffeisen a BKS pouzivaju priznak Instant/Okamzita platba ako prvku prikazu pre banku</summary>
    Public OkamzitaPlatbaInstant As Boolean

    ''' <summary>
    ''' Appends coPripojit to the caller's string in place and, when chcemKoniec is set, also a
    ''' CR+LF pair, so a generator can build multi-line output step by step.
    ''' </summary>
    Public Sub SpojRiadok(ByRef AkyRiadok As String, ByVal coPripojit As String, Optional ByVal chcemKoniec As Boolean = False)
        'spojenie riadkov
        AkyRiadok &= coPripojit & IIf(chcemKoniec, KoniecRiadku, String.Empty).ToString
    End Sub
    ''' <summary>
    ''' Separator kept between fields for diagnostics; PripravHlRiadok clears it before each item
    ''' line unless TestMod is on.
    ''' </summary>
    Public PomOdelovac As String = "|"

    ''' <summary>
    ''' Output buffers: each Vyrob method clears its own buffer, runs its hook and returns whatever
    ''' the hook left there.
    ''' </summary>
    Public NavratovyRiadok As String = String.Empty
    Public NavratovyPrvyRiadok As String = String.Empty
    Public NavratovyPoslednyRiadok As String = String.Empty

    ''' <summary>
    ''' Item currently being formatted, set by VyrobRiadok or NaplnFDFPolozku; PrijemcaUcet and the
    ''' symbol helpers read it, so they must only run after one of those two.
    ''' </summary>
    Public oPolozka As tPrikazPolozka
    Public oreportName As String = String.Empty
    Public InyTypReportu As Integer = 0
    Public PDFFileName As String = String.Empty
    Public FDFFileName As String = String.Empty
    Public nMaxPocetZaznamovNaStranu As Integer = 1
    Public nCelkomNaStranku As Decimal = 0
    'Definicia PDF sabloniek
    Public linesFdf As Dictionary(Of String, String)

    ''' <summary>
    ''' povodne cez Homebankingbase
    ''' </summary>
    Public Sub New(ByVal lPrikazHB As PrikazHB)
        oPrikazHB = lPrikazHB
    End Sub
    ''' <summary>
    ''' ak chyba v riadku napr. dlhsie ako v ting su korektne...
    ''' </summary>
    Public Sub zapisChybyVRiadku(ByVal akachyba As String)
        ' Appends rather than replaces, so every fault found while building one line is listed,
        ' each ending in CR+LF; the Vyrob methods clear both fields before each line.
        ChybaVRiadku = True
        PopisChyby &= akachyba & KoniecRiadku
    End Sub
#Region "Najprv tlace hlavicku"


    ''' <summary>
    ''' Resets the buffer and error state before the hook runs, so PripravPrvyHlavickovyRiadok can
    ''' append freely and the caller sees only errors from this header line; the base hook does
    ''' nothing, giving an empty string.
    ''' </summary>
    Public Function VyrobPrvyHlavickovyRiadok() As String
        NavratovyPrvyRiadok = String.Empty
        ChybaVRiadku = False
        PopisChyby = String.Empty
        'tu riadok
        PripravPrvyHlavickovyRiadok()
        Return NavratovyPrvyRiadok
    End Function
    Public Overridable Sub PripravPrvyHlavickovyRiadok()
    End Sub

#End Region

#Region "Druhy Riadok tlace Polozky"

    ''' <summary>
    ''' Stores the item in oPolozka before the hook so the field helpers format this item; with the
    ''' base PripravHlRiadok the result is empty.
    ''' </summary>
    Public Function VyrobRiadok(ByVal lpolozka As tPrikazPolozka) As String
        NavratovyRiadok = String.Empty
        oPolozka = lpolozka
        ChybaVRiadku = False
        PopisChyby = String.Empty
        PripravHlRiadok()
        Return NavratovyRiadok
    End Function

#End Region

#Region "Posledny tlace pat"


    ''' <summary>
    ''' Footer counterpart of VyrobPrvyHlavickovyRiadok, returning NavratovyPoslednyRiadok after the
    ''' same reset.
    ''' </summary>
    Public Function VyrobPoslednyHlavickovyRiadok() As String
        NavratovyPoslednyRiadok = String.Empty
        ChybaVRiadku = False
        PopisChyby = String.Empty
        'a tu riadok na navrat
        PripravPoslednyHlavickovyRiadok()
        Return NavratovyPoslednyRiadok
    End Function
    Public Overridable Sub PripravPoslednyHlavickovyRiadok()
    End Sub

#End Region

#Region "Funkcie pre vypracku poloziek"
    ''' <summary>
    ''' Returns one payer-account field chosen by coMadatUcet. eAkyTyp.typ1 pads it to Velkost with
    ''' the first character of Doplzanky; other types keep the placeholder "Debet ???", which
    ''' preverVelkost then flags if it is longer than Velkost.
    ''' </summary>
    Public Function PlatitelaUcet(ByVal coMadatUcet As eCoDatUcet, ByVal AkyTyp As eAkyTyp, ByVal Velkost As Integer, _
                                         ByVal Doplzanky As String, Optional ByVal MenoTextu As String = "") As String
        Dim vlastnyFormat As String = "Debet ???"
        ' Copies SWIFT and bank code from the bank institution into the account first, so the
        ' kodBanky and BIC branches read the institution's values whenever it has them.
        If oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.BankUstav IsNot Nothing Then
            If Not String.IsNullOrEmpty(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.BankUstav.SWIFT) Then oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Swift = oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.BankUstav.SWIFT
            If Not String.IsNullOrEmpty(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.BankUstav.Kod) Then oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.KodBanky = oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.BankUstav.Kod
        End If

        If oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial IsNot Nothing Then
            If coMadatUcet = eCoDatUcet.precislo Then 'Predcislo/Ucet/IBAN
                If AkyTyp = eAkyTyp.typ1 Then
                    vlastnyFormat = DoplnNuly(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.PredCisloUctu, Velkost, Doplzanky, False)
                End If
                preverVelkost(vlastnyFormat, Velkost, My.Resources.Pro_GeneratoryHomeBanking_DebetPredcislo)
            ElseIf coMadatUcet = eCoDatUcet.ucet Then 'Predcislo/Ucet/IBAN
                If AkyTyp = eAkyTyp.typ1 Then
                    vlastnyFormat = DoplnNuly(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.CisloUctu, Velkost, Doplzanky, False)
                End If
                preverVelkost(vlastnyFormat, Velkost, My.Resources.Pro_GeneratoryHomeBanking_DebetUcetCislo)
            ElseIf coMadatUcet = eCoDatUcet.iban Then  'Predcislo/Ucet/IBAN
                ' A missing IBAN is derived from prefix, number, bank code and SWIFT and written
                ' back with SaveAndCommit, so later calls reuse the stored value. Spaces are then
                ' stripped, and an invalid IBAN is reported but still returned.
                vlastnyFormat = oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.IBAN
                If String.IsNullOrEmpty(vlastnyFormat) Then
                    vlastnyFormat = ObneDor.Fw.Base.IbanUctu.VratIbanUctuSK(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.PredCisloUctu, oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.CisloUctu, oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.BankUstav.Kod, False, oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.BankUstav.SWIFT)
                    oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.IBAN = vlastnyFormat
                    oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.SaveAndCommit()
                End If
                vlastnyFormat = vlastnyFormat.Replace(" ", String.Empty)
                If Not ObneDor.Fw.Base.IbanUctu.ValidIban(vlastnyFormat) Then
                    zapisChybyVRiadku(My.Resources.Pro_GeneratoryHomeBanking_IBANVUctePlatitelaJeNespravny)
                End If
            ElseIf coMadatUcet = eCoDatUcet.kodBanky Then
                If AkyTyp = eAkyTyp.typ1 Then vlastnyFormat = DoplnNuly(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.KodBanky, Velkost, Doplzanky, False)
                preverVelkost(vlastnyFormat, Velkost, "Debet - kod.banky")
            ElseIf coMadatUcet = eCoDatUcet.BIC Then
                ' Pads on the right, unlike the numeric fields, and runs no length check.
                If AkyTyp = eAkyTyp.typ1 Then vlastnyFormat = DoplnNuly(oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.Swift, Velkost, Doplzanky, True)
            End If
        End If

        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' Strips all spaces and pads to kolko with CoDopln, on the left by default; e.g. "12 34", 6
    ''' and "0" give "001234". Null or empty input gives kolko fill characters. Longer input is
    ''' never cut, so callers rely on preverVelkost to flag overflow.
    ''' </summary>
    Public Function DoplnNuly(ByVal coString As String, ByVal kolko As Integer, ByVal CoDopln As Char, Optional ByVal doplnatZprava As Boolean = False) As String
        Dim NavratovaHodnota As String = coString
        If Not String.IsNullOrEmpty(coString) Then
            NavratovaHodnota = NavratovaHodnota.Trim.Replace(" ", String.Empty)
        Else
            NavratovaHodnota = " ".Trim.Replace(" ", String.Empty)
        End If
        If doplnatZprava Then
            NavratovaHodnota = NavratovaHodnota.PadRight(kolko, CoDopln)
        Else
            NavratovaHodnota = NavratovaHodnota.PadLeft(kolko, CoDopln)
        End If
        Return NavratovaHodnota
    End Function

    ''' <summary>
    ''' Payee counterpart of PlatitelaUcet, reading oPolozka.BankovyUcetKam; IBAN errors name
    ''' MenoTextu, and the BIC here is length-checked.
    ''' </summary>
    Public Function PrijemcaUcet(ByVal coMadatUcet As eCoDatUcet, ByVal AkyTyp As eAkyTyp, ByVal Velkost As Integer, _
                 ByVal Doplzanky As String, Optional ByVal MenoTextu As String = "") As String
        Dim vlastnyFormat As String = "Credit ???"
        If oPolozka.BankovyUcetKam.BankUstav IsNot Nothing Then
            If Not String.IsNullOrEmpty(oPolozka.BankovyUcetKam.BankUstav.SWIFT) Then oPolozka.BankovyUcetKam.Swift = oPolozka.BankovyUcetKam.BankUstav.SWIFT
            If Not String.IsNullOrEmpty(oPolozka.BankovyUcetKam.BankUstav.Kod) Then oPolozka.BankovyUcetKam.KodBanky = oPolozka.BankovyUcetKam.BankUstav.Kod
        End If
        If oPolozka.BankovyUcetKam IsNot Nothing Then
            If coMadatUcet = eCoDatUcet.precislo Then 'Predcislo/Ucet/IBAN
                If AkyTyp = eAkyTyp.typ1 Then
                    vlastnyFormat = DoplnNuly(oPolozka.BankovyUcetKam.PredCisloUctu, Velkost, Doplzanky, False)
                End If
                preverVelkost(vlastnyFormat, Velkost, My.Resources.Pro_GeneratoryHomeBanking_CreditPredcislo)
            ElseIf coMadatUcet = eCoDatUcet.ucet Then
                If AkyTyp = eAkyTyp.typ1 Then
                    vlastnyFormat = DoplnNuly(oPolozka.BankovyUcetKam.CisloUctu, Velkost, Doplzanky, False)
                End If
                preverVelkost(vlastnyFormat, Velkost, My.Resources.Pro_GeneratoryHomeBanking_CreditUcetCislo)
            ElseIf coMadatUcet = eCoDatUcet.iban Then  'Predcislo/Ucet
                vlastnyFormat = oPolozka.BankovyUcetKam.IBAN
                If String.IsNullOrEmpty(vlastnyFormat) Then
                    vlastnyFormat = ObneDor.Fw.Base.IbanUctu.VratIbanUctuSK(oPolozka.BankovyUcetKam.PredCisloUctu, oPolozka.BankovyUcetKam.CisloUctu, oPolozka.BankovyUcetKam.BankUstav.Kod, False, oPolozka.BankovyUcetKam.BankUstav.SWIFT)
                    oPolozka.BankovyUcetKam.IBAN = vlastnyFormat
                    oPolozka.BankovyUcetKam.SaveAndCommit()
                End If
                vlastnyFormat = vlastnyFormat.Replace(" ", String.Empty)
                If Not ObneDor.Fw.Base.IbanUctu.ValidIban(vlastnyFormat) Then
                    zapisChybyVRiadku(String.Format(My.Resources.Pro_GeneratoryHomeBanking_IBANVUctePrijemcuJeNespravny0, MenoTextu))
                End If
            ElseIf coMadatUcet = eCoDatUcet.kodBanky Then
                If AkyTyp = eAkyTyp.typ1 Then vlastnyFormat = DoplnNuly(oPolozka.BankovyUcetKam.KodBanky, Velkost, Doplzanky, False)
                preverVelkost(vlastnyFormat, Velkost, "Credit - kod.banky")
            ElseIf coMadatUcet = eCoDatUcet.BIC Then
                If AkyTyp = eAkyTyp.typ1 Then
                    ' With no payee SWIFT and a payer bank code of "1100", the fixed 11-character
                    ' text NOTPROVIDED replaces padding, so Velkost must be at least 11 to avoid a
                    ' size error.
                    If oPolozka.BankovyUcetKam.Swift.IsEmpty And oPrikazHB.oPrikazHlavicka.BankovyUcetOdkial.KodBanky = "1100" Then 'raiffeisen
                        vlastnyFormat = "NOTPROVIDED"
                    Else
                        vlastnyFormat = DoplnNuly(oPolozka.BankovyUcetKam.Swift, Velkost, Doplzanky, True)
                    End If
                End If
                preverVelkost(vlastnyFormat, Velkost, "Credit - BIC/SWIFT")
            End If
        End If

        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' Formats a positive amount with two decimals: typ1 uses a dot and typ2 a comma, and both drop
    ''' ordinary and non-breaking spaces used as group separators. E.g. under a culture whose N2
    ''' output for 1234.5 is "1 234,50", typ1 gives "1234.50", and Velkost 10 with "0" then gives
    ''' "0001234.50".
    ''' </summary>
    Public Function DajCiastku(ByVal Ciastka As Decimal, ByVal MenoTextu As String, _
                             ByVal AkyTyp As eAkyTyp, ByVal Velkost As Integer, _
                             ByVal Doplzanky As String) As String
        Dim vlastnyFormat As String = MenoTextu & " ???"
        If Ciastka > 0 Then
            vlastnyFormat = String.Empty
            If AkyTyp = eAkyTyp.typ1 Then
                vlastnyFormat = Ciastka.ToString("N2")
                vlastnyFormat = vlastnyFormat.Replace(",", ".").ToString
            ElseIf AkyTyp = eAkyTyp.typ2 Then
                vlastnyFormat = Ciastka.ToString("N2")
                vlastnyFormat = vlastnyFormat.Replace(".", ",").ToString
            End If
            vlastnyFormat = vlastnyFormat.Replace(" ", String.Empty)
            vlastnyFormat = vlastnyFormat.Replace(Chr(160), String.Empty)
            vlastnyFormat = DoplnNuly(vlastnyFormat, Velkost, Doplzanky, False)
            preverVelkost(vlastnyFormat, Velkost, MenoTextu)
        Else
            ' A zero or negative amount sets the error directly, replacing any earlier
            ' description, and returns MenoTextu followed by " ???".
            ChybaVRiadku = True
            PopisChyby = String.Format(My.Resources.Pro_GeneratoryHomeBanking_0MusiBytVacsiaAko0, MenoTextu)
        End If
        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' Prefers the organisation's billing address, then its postal address, then the Kmen postal
    ''' address; returns Nothing when the account has none of these.
    ''' </summary>
    Public Function DajAdresu(ByVal lUcet As tBankovyUcet) As tAdresa
        Dim Adr As tAdresa = Nothing
        If lUcet.Organizacia IsNot Nothing Then
            Adr = lUcet.Organizacia.FakturacnaAdresa
            If Adr Is Nothing Then
                Adr = lUcet.Organizacia.PostovaAdresa
            End If
        ElseIf lUcet.Kmen IsNot Nothing Then
            Adr = lUcet.Kmen.PostovaAdresa
        End If
        Return Adr
    End Function
    ''' <summary>
    ''' Joins Ulica, Supisne and Orientacne, e.g. Supisne 12 and Orientacne 3 give "&lt;Ulica&gt;
    ''' 12/3"; Orientacne is added only when Supisne is present. The result is cut to 35 characters,
    ''' and "XXXXX" stands in when it is empty, so the field is never blank.
    ''' </summary>
    Public Function DajAdresuUlicaCislo(ByVal lUcet As tBankovyUcet) As String
        Dim vlastnyFormat As String = String.Empty
        Dim Adr As tAdresa = DajAdresu(lUcet)
        If Adr IsNot Nothing Then
            vlastnyFormat = Adr.Ulica
            If Adr.Supisne IsNot Nothing Then 'hatame retazec vyhod nulu namiesto nothing...) 
                vlastnyFormat &= " " & Adr.Supisne
                If Adr.Orientacne IsNot Nothing Then 'hatame retazec vyhod nulu namiesto nothing...)
                    vlastnyFormat &= "/" & Adr.Orientacne
                End If
            End If
        End If
        vlastnyFormat = DajText(vlastnyFormat, 35)
        If String.IsNullOrEmpty(vlastnyFormat) Then vlastnyFormat = "XXXXX"
        Return vlastnyFormat
    End Function
    Public Function DajAdresuMesto(ByVal lUcet As tBankovyUcet) As String
        Dim vlastnyFormat As String = String.Empty
        Dim Adr As tAdresa = DajAdresu(lUcet)
        If Adr IsNot Nothing Then
            vlastnyFormat = Adr.Mesto
        End If
        vlastnyFormat = DajText(vlastnyFormat, 35)
        If String.IsNullOrEmpty(vlastnyFormat) Then vlastnyFormat = "XXXXX"
        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' Two-letter country code of the address; a missing address, state or code falls back to "SK".
    ''' </summary>
    Public Function DajAdresuStatKod(ByVal lUcet As tBankovyUcet) As String

        Dim vlastnyFormat As String = "SK"
        Dim Adr As tAdresa = DajAdresu(lUcet)
        If Adr IsNot Nothing Then
            vlastnyFormat = Adr.Stat?.Skratka2
        End If
        If String.IsNullOrEmpty(vlastnyFormat) Then vlastnyFormat = "SK"
        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' An empty specific symbol becomes "0", and typ1 pads it with zeros to 10 digits, so an empty
    ''' symbol yields "0000000000". Other types leave Velkost at 0, so preverVelkost reports any
    ''' non-empty value.
    ''' </summary>
    Public Function DajSpecSymbl(ByVal AkyTyp As eAkyTyp, Optional NotifikaciaText As String = "") As String
        Dim vlastnyFormat As String = oPolozka.SpecifickySymbol
        Dim Velkost As Integer = 0
        If String.IsNullOrEmpty(oPolozka.SpecifickySymbol) Then vlastnyFormat = "0"
        If Not String.IsNullOrEmpty(vlastnyFormat) Then
            If AkyTyp = eAkyTyp.typ1 Then
                Velkost = 10
                vlastnyFormat = DoplnNuly(oPolozka.SpecifickySymbol, Velkost, "0", False)
            End If
            preverVelkost(vlastnyFormat, Velkost, String.Format(My.Resources.Pro_GeneratoryHomeBanking_SpecifickySymbol0, NotifikaciaText))
        End If
        Return vlastnyFormat
    End Function

    ''' <summary>
    ''' Unlike DajSpecSymbl, an empty variable symbol is returned as it is, with no check.
    ''' </summary>
    Public Function DajVarSymbl(ByVal AkyTyp As eAkyTyp, Optional NotifikaciaText As String = "") As String
        Dim vlastnyFormat As String = oPolozka.VariabilnySymbol
        Dim Velkost As Integer = 0
        If Not String.IsNullOrEmpty(oPolozka.VariabilnySymbol) Then
            If AkyTyp = eAkyTyp.typ1 Then
                Velkost = 10
                vlastnyFormat = DoplnNuly(oPolozka.VariabilnySymbol, Velkost, "0", False)
            End If
            preverVelkost(vlastnyFormat, Velkost, String.Format(My.Resources.Pro_GeneratoryHomeBanking_VariabilnySymbol0, NotifikaciaText))
        End If
        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' typ1 pads to 10 digits and typ2 to 4; e.g. "308" becomes "0000000308" or "0308".
    ''' </summary>
    Public Function DajKonstSymbl(ByVal AkyTyp As eAkyTyp, Optional NotifikaciaText As String = "") As String
        Dim vlastnyFormat As String = oPolozka.KonstantnySymbol
        Dim Velkost As Integer = 0
        If Not String.IsNullOrEmpty(oPolozka.KonstantnySymbol) Then
            If AkyTyp = eAkyTyp.typ1 Then
                Velkost = 10
                vlastnyFormat = DoplnNuly(oPolozka.KonstantnySymbol, Velkost, "0", False)
            ElseIf AkyTyp = eAkyTyp.typ2 Then
                Velkost = 4
                vlastnyFormat = DoplnNuly(oPolozka.KonstantnySymbol, Velkost, "0")
            End If
            preverVelkost(vlastnyFormat, Velkost, String.Format(My.Resources.Pro_GeneratoryHomeBanking_KonstantnySymbol0, NotifikaciaText))
        End If
        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' For typ1, uses the currency code of XTypHB.Mena, checked against 4 characters; with no
    ''' currency set, "EUR" is returned unchecked.
    ''' </summary>
    Public Function DajTypMeny(ByVal AkyTyp As eAkyTyp) As String
        Dim vlastnyFormat As String = "EUR"
        Dim Velkost As Integer = 0
        If oPrikazHB.oPrikazHlavicka.XTypHB.Mena IsNot Nothing Then
            If AkyTyp = eAkyTyp.typ1 Then
                Velkost = 4
                vlastnyFormat = oPrikazHB.oPrikazHlavicka.XTypHB.Mena.KodMeny.ToString
            End If
            preverVelkost(vlastnyFormat, Velkost, My.Resources.Pro_GeneratoryHomeBanking_KodMeny)
        End If
        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' Pads the header note on the left with spaces to dlzka, 20 by default; other types keep the
    ''' placeholder, which the size of 0 then reports.
    ''' </summary>
    Public Function DajPoznamku(ByVal AkyTyp As eAkyTyp, Optional ByVal dlzka As Integer = 20) As String
        Dim vlastnyFormat As String = "Poznamka ???"
        Dim Velkost As Integer = 0
        If AkyTyp = eAkyTyp.typ1 Then
            Velkost = dlzka
            vlastnyFormat = DoplnNuly(oPrikazHB.oPrikazHlavicka.Poznamka, dlzka, " ")
        End If
        preverVelkost(vlastnyFormat, Velkost, "Poznamka")
        Return vlastnyFormat
    End Function

    ''' <summary>
    ''' Trims the text, strips diacritics and disallowed characters when those flags are set, then
    ''' pads it to dlzka; over-long text is not cut but reported under MenoTextu.
    ''' </summary>
    Public Function DajText(ByVal coString As String, ByVal dlzka As Integer, _
                                      ByVal Doplzanky As String, ByVal MenoTextu As String) As String

        Dim vlastnyFormat As String = MenoTextu & "???"
        Dim Velkost As Integer = dlzka
        Dim preformatovanyRetazec As String = String.Empty
        If Not String.IsNullOrEmpty(coString) Then
            preformatovanyRetazec = coString.Trim
        End If
        If nepouzivatDiakritiku Then preformatovanyRetazec = RemoveDiacritics(preformatovanyRetazec)
        If odstranitNepovoleneZnaky Then preformatovanyRetazec = OdstranNepovoleneZnaky(preformatovanyRetazec)
        vlastnyFormat = DoplnNuly(preformatovanyRetazec, Velkost, Doplzanky, False)
        preverVelkost(vlastnyFormat, Velkost, MenoTextu)
        Return vlastnyFormat
    End Function
    ''' <summary>
    ''' Short form: trims and cuts to dlzka before the character filters, with no padding and no
    ''' error reporting; e.g. 40 characters with dlzka 35 keep the first 35.
    ''' </summary>
    Public Function DajText(ByVal coString As String, ByVal dlzka As Integer) As String
        Dim preformatovanyRetazec As String = String.Empty
        If Not String.IsNullOrEmpty(coString) Then
            preformatovanyRetazec = coString.Trim
        End If
        If Len(preformatovanyRetazec) > dlzka Then
            preformatovanyRetazec = preformatovanyRetazec.Substring(0, dlzka)
        End If
        If nepouzivatDiakritiku Then preformatovanyRetazec = RemoveDiacritics(preformatovanyRetazec)
        If odstranitNepovoleneZnaky Then preformatovanyRetazec = OdstranNepovoleneZnaky(preformatovanyRetazec)
        Return preformatovanyRetazec
    End Function
    ''' <summary>
    ''' Formats DatumSplatnosti as day, month and four-digit year separated by dots (typ1), slashes
    ''' (typ2) or dashes (typ3). typ4 gives year, month and day digits followed by six literal
    ''' zeros, 14 characters in all. Any other type keeps "Datum ???", which the size of 0 reports.
    ''' </summary>
    Public Function DajDatumPosielania(ByVal AkyTyp As eAkyTyp) As String
        Dim vlastnyFormat As String = "Datum ???"
        Dim Velkost As Integer = 0
        Select Case AkyTyp
            Case eAkyTyp.typ1
                Velkost = 10
                vlastnyFormat = oPrikazHB.oPrikazHlavicka.DatumSplatnosti.ToString("dd.MM.yyyy")
            Case eAkyTyp.typ2
                Velkost = 10
                vlastnyFormat = oPrikazHB.oPrikazHlavicka.DatumSplatnosti.ToString("dd.MM.yyyy")
                vlastnyFormat = vlastnyFormat.Replace(".", "/")
            Case eAkyTyp.typ3
                Velkost = 10
                vlastnyFormat = oPrikazHB.oPrikazHlavicka.DatumSplatnosti.ToString("dd.MM.yyyy")
                vlastnyFormat = vlastnyFormat.Replace(".", "-")
            Case eAkyTyp.typ4
                Velkost = 14
                vlastnyFormat = oPrikazHB.oPrikazHlavicka.DatumSplatnosti.ToString("yyyyMMdd000000")
            Case Else
        End Select
        'Remove Space
        vlastnyFormat = vlastnyFormat.Replace(" ", String.Empty)
        vlastnyFormat = vlastnyFormat.Replace(Chr(160), String.Empty)
        preverVelkost(vlastnyFormat, Velkost, My.Resources.Pro_PivotOASIS_Datum)
        Return vlastnyFormat
    End Function

    ''' <summary>
    ''' Returns the payer number held by the matching institution type; the test compares exact
    ''' runtime types, so a subclass of these or any other organisation yields an empty string.
    ''' </summary>
    Public Function DajICOpreOrganizaciuPAM(ByVal organizaciaPAM As tOrganizacia) As String
        Dim typ As Type
        typ = organizaciaPAM.GetType
        Dim vlastnyFormat As String = String.Empty
        Select Case typ
            Case GetType(tZdravPoistovna)
                vlastnyFormat = CType(organizaciaPAM, tZdravPoistovna).ZpCisloPlatitela
            Case GetType(tSocPoistovna)
                vlastnyFormat = CType(organizaciaPAM, tSocPoistovna).SpCisloPlatitela
            Case GetType(tDanovyUrad)
                vlastnyFormat = CType(organizaciaPAM, tDanovyUrad).OUD
            Case GetType(tSOLLATRA)
                vlastnyFormat = CType(organizaciaPAM, tSOLLATRA).SollatraCisloPlatitela
            Case GetType(tDDS)
                vlastnyFormat = CType(organizaciaPAM, tDDS).DdsCisloPlatitela
        End Select
        Return vlastnyFormat
    End Function

#End Region

#Region "Public Zdielane"
    Public ReadOnly Property ADE As AplikaciaDataSelnerix
        Get
            Return CType(oPrikazHB.oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix)
        End Get
    End Property
    Public ReadOnly Property DajVlastnuOrgNazov As String
        Get
            Return CType(oPrikazHB.oAplikaciaWin.AplikaciaData, AplikaciaDataSelnerix).Nastavenia.Global.VlastnaOrganizacia.Nazov
        End Get
    End Property

    Public ReadOnly Property DajXMLHlavicku As String
        Get
            ' XML declaration for UTF-8, with the quotes supplied by Uvodzovky.
            Return String.Format("<?xml version={0}1.0{1} encoding={2}UTF-8{3}?>", Uvodzovky, Uvodzovky, Uvodzovky, Uvodzovky)
        End Get
    End Property
    Public ReadOnly Property DajXMLDocType As String
        Get
            ' Builds only the opening Document element of a pain.001.001.03 payment file, with its
            ' namespace and schema location attributes; the closing tag is not part of it.
            Dim NavratovyRetazec As String = String.Format("<Document xmlns={0}urn: iso : std : iso : 20022:tech : xsd : pain0.001.001.03{1}", Uvodzovky, Uvodzovky)
            NavratovyRetazec &= String.Format(" xmlns:xsi={0}http: //www.w3.org/2001/XMLSchema-instance{1}", Uvodzovky, Uvodzovky)
            NavratovyRetazec &= String.Format(" xsi: schemaLocation ={0}urniso : std : iso : 20022:tech : xsd : pain0.001.001.03 pain.001.001.03.xsd{1}>", Uvodzovky, Uvodzovky)
            Return NavratovyRetazec
        End Get
    End Property
    Public Overridable Sub GenerujTlacak()
    End Sub
    ''' <summary>
    ''' Hook for derived generators to set oreportName and InyTypReportu from the order's
    ''' homebanking type; the base does nothing.
    ''' </summary>
    Public Overridable Sub VyberReport(ltypHB As tCisHomeBank)
    End Sub

#End Region


#Region "Tlacenie v PDF"

    Public Overridable Sub NaplnFDFHlavicku(ByVal AkyTyp As eAkyTyp, ByVal CoNapln As eAkyTyp)
    End Sub
    ''' <summary>
    ''' Resets the same state as VyrobRiadok, so an override can call the base first and then fill
    ''' PDF form fields for the item at position Riadok.
    ''' </summary>
    Public Overridable Sub NaplnFDFPolozku(ByVal lpolozka As tPrikazPolozka, ByVal Riadok As Integer)
        NavratovyRiadok = String.Empty
        oPolozka = lpolozka
        ChybaVRiadku = False
        PopisChyby = String.Empty
    End Sub

#End Region


    ''' <summary>
    ''' VyrobRiadok returns NavratovyRiadok after this hook, so overrides fill it here; the base
    ''' version leaves it empty.
    ''' </summary>
    Public Overridable Sub PripravHlRiadok()
        'Pre testovacie ucely dúfame, že je tu predoslý string PomOdelovac a jeho vynulovanie..
        If Not TestMod Then PomOdelovac = String.Empty
    End Sub

    Public Overridable Sub VytvorHlavickuXML(ByVal lXml As XMLHelper)
    End Sub

    Public Overridable Sub VytvorPolozkyXML(ByVal lXml As XMLHelper)
    End Sub

    ''' <summary>
    ''' Records an error when lFormat is longer than p2, naming field p3, the value and the limit; a
    ''' limit of 0 therefore flags every non-empty value.
    ''' </summary>
    Private Sub preverVelkost(ByVal lFormat As String, ByVal p2 As Integer, ByVal p3 As String)
        If lFormat.Length > p2 Then
            zapisChybyVRiadku(String.Format(My.Resources.Pro_GeneratoryHomeBanking_0ChybnaVelkost1MaximalnaDovolenaDlzka2Znakov, p3, lFormat, p2.ToString))
        End If
    End Sub

    ''' <summary>
    ''' Returns the charge-bearer code: "SHAR" only when the global setting is on. Missing
    ''' application data, settings or value count as off and give "SLEV".
    ''' </summary>
    Public Shared Function DajSlevAleboShar(lAplikaciaData As AplikaciaDataSelnerix) As String
        Dim PouzitiShar As Boolean = If(lAplikaciaData?.Nastavenia?.GlobalOasis?.PrikazNaUhraduSHAR, False)
        If PouzitiShar Then
            Return "SHAR"
        Else
            Return "SLEV"
        End If
    End Function

    ''' <summary>Ak True, tak pre Diagnostiku v PrikazNaUhraduFrm môžem nechať LIN súbory uložené na disku</summary>
    Public ReadOnly Property TestMod As Boolean
        Get
            Return oPrikazHB.TestMod
        End Get
    End Property

End Class
End Namespace
