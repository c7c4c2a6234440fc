' Turns receipt lists into the VAT breakdown text that goes into the closing note, and loads a
' calendar CSV into a dictionary keyed by day and month. It also stores the UI feedback delegates
' (progress bar, info box, yes/no prompt, wait spinner, owner form) and remembers whether a wait
' spinner should show during device communication. QR-code payment checks, Kverkom settings and QR
' generation are routed to the device component chosen by TypDLL. NastavFuncVeciv2 must run before
' DajQrKodPrePlatbu takes the KasoTaxIS path, because OverCiSuFuncVeciNastavene throws while any
' delegate is missing. Kalendarium and the wait-spinner flag are kept in backing fields once
' computed.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.IO
Imports System.Windows.Forms
Imports ObneDor.Fw.Base
Imports ObneDor.FiscalModul.FiskalPRO.Data

Partial Public Class FiscalEcoSun
    Implements IDisposable

#Region "Premenne"

#End Region

#Region "Delegaty pre funkcie vo View s FM.EFox"

#End Region


#Region "BlockyRozpisDphDoPoznamky"

    ''' <summary>
    ''' Older variant that builds the breakdown from header-level sums with fixed column widths. It
    ''' keeps a fixed 20%, 10% and 0% row plus separate invoice and packaging rows, whatever rates
    ''' actually occur.
    ''' </summary>
    <Obsolete()>
    Public Function BlockyRozpisDphDoPoznamkyTaxIS_OLD(pZoznamBlockov As List(Of tParagon)) As String
        Dim vychodzie As String

        ' dolezitie je, aby boli rovnake ako bloky poznamky zmeny po uzavierky - !!!! inak nesedi sirka riadka

        Dim sirkaSadzba As Integer = 7
        ' The widths must match the widths used by the post-closing shift note blocks, or the
        ' lines will not line up.
        Dim sirkaZaklad As Integer = 11
        Dim sirkaDan As Integer = 11

        ' The turnover column takes whatever width is left on a closing line, so the four columns
        ' together fill it exactly. For example, a 40-character line gives 40 - 7 - 11 - 11 = 11.
        Dim sirkaObratOhraniceny As Integer = PocetZnakovNaRiadokUzavierky() - sirkaSadzba - sirkaZaklad - sirkaDan

        ' Normal receipts supply the rate rows and the packaging row.
        Dim tServicesZmluva As List(Of tParagon) = (From x In pZoznamBlockov
                                                    Where x.TypHlavicky = tParagon.eTypHlavicky.Normalna
                                                    Select x).ToList

        ' Invoice payments are shown only on the Faktúry row. Other header types reach the output
        ' only through the total row.
        Dim tFakturyPodlaDF As List(Of tParagon) = (From x In pZoznamBlockov
                                                    Where x.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury
                                                    Select x).ToList

        ' Zero-rate base of invoice payments, shown as both base and turnover on the Faktúry row.
        Dim nulovaDaf1 As Decimal = (From x In tFakturyPodlaDF Select x.ZakladNulova).Sum

        ' Returnable packaging is taken from normal receipts only and is reported on its own Obaly
        ' row.
        Dim vratneObaly As Decimal = (From x In tServicesZmluva Select x.ZakladVratneObaly).Sum
        ' Zero-rate base of normal receipts. It still includes the packaging amount until it is
        ' subtracted below.
        Dim Celkom5 As Decimal = (From x In tServicesZmluva Select x.ZakladNulova).Sum

        ' Packaging is removed so it is not counted on both the 0% row and the Obaly row. For
        ' example, a zero-rate base of 15.00 with 3.00 of packaging gives a 0% row of 12.00.
        Dim ZakladZ0A5 As Decimal = Celkom5 - vratneObaly

        vychodzie = String.Empty

        ' Header labels are padded to the same widths as the numbers so the columns line up.
        vychodzie &= String.Format("{0}{1}{2}{3}{4}", "Sadzba".PadRight(sirkaSadzba), "Základ".PadLeft(sirkaZaklad), "Daň".PadLeft(sirkaDan),
                                   "Obrat".PadLeft(sirkaObratOhraniceny), vbNewLine)

        ' 20% row: base, VAT and total of normal receipts, each formatted with exactly two
        ' decimals.
        vychodzie &= String.Format("{0}{1}{2}{3}{4}", "20%".PadRight(sirkaSadzba),
                                   (From x In tServicesZmluva Select x.ZakladZakladna).Sum.ToStringInvariant(2, 2).PadLeft(sirkaZaklad),
                                   (From x In tServicesZmluva Select x.DphZakladna).Sum.ToStringInvariant(2, 2).PadLeft(sirkaDan),
                                   (From x In tServicesZmluva Select x.CelkomZakladna).Sum.ToStringInvariant(2, 2).PadLeft(sirkaObratOhraniceny),
                                   vbNewLine)

        ' 10% row, built the same way from the reduced-rate fields.
        vychodzie &= String.Format("{0}{1}{2}{3}{4}", "10%".PadRight(sirkaSadzba),
                                   (From x In tServicesZmluva Select x.ZakladZnizena).Sum.ToStringInvariant(2, 2).PadLeft(sirkaZaklad),
                                   (From x In tServicesZmluva Select x.DphZnizena).Sum.ToStringInvariant(2, 2).PadLeft(sirkaDan),
                                   (From x In tServicesZmluva Select x.CelkomZnizena).Sum.ToStringInvariant(2, 2).PadLeft(sirkaObratOhraniceny),
                                   vbNewLine)

        ' On the 0% row the tax is always zero and the turnover equals the base.
        vychodzie &= String.Format("{0}{1}{2}{3}{4}", "0%".PadRight(sirkaSadzba),
                                   ZakladZ0A5.ToStringInvariant(2, 2).PadLeft(sirkaZaklad),
                                   0D.ToStringInvariant(2, 2).PadLeft(sirkaDan),
                                   ZakladZ0A5.ToStringInvariant(2, 2).PadLeft(sirkaObratOhraniceny), ' nesmie obsahova aj faktury podla DF, vratne obaly (vratne obaly su len na 20% sirke sudov)
                                   vbNewLine)

        ' The label is exactly seven characters, so it fills the rate column with no trailing
        ' space.
        vychodzie &= String.Format("{0}{1}{2}{3}{4}", "Faktúry".PadRight(sirkaSadzba),
                                   nulovaDaf1.ToStringInvariant(2, 2).PadLeft(sirkaZaklad),
                                   0D.ToStringInvariant(2, 2).PadLeft(sirkaDan),
                                   nulovaDaf1.ToStringInvariant(2, 2).PadLeft(sirkaObratOhraniceny),
                                   vbNewLine)

        vychodzie &= String.Format("{0}{1}{2}{3}{4}", "Obaly".PadRight(sirkaSadzba),
                                   vratneObaly.ToStringInvariant(2, 2).PadLeft(sirkaZaklad),
                                   0D.ToStringInvariant(2, 2).PadLeft(sirkaDan),
                                   vratneObaly.ToStringInvariant(2, 2).PadLeft(sirkaObratOhraniceny),
                                   vbNewLine)

        ' The separator is as wide as a whole closing line.
        vychodzie &= $"{ObneDor.Fw.Base.Retazce.Replicate("-", PocetZnakovNaRiadokUzavierky())}{vbNewLine}"

        ' The total sums every receipt in the list, whatever its header type. It can therefore
        ' differ from the sum of the rows above when other header types are present.
        vychodzie &= String.Format("{0}{1}{2}{3}{4}", "Celkom".PadRight(sirkaSadzba),
                                   (From x In pZoznamBlockov Select x.Zaklad).Sum.ToStringInvariant(2, 2).PadLeft(sirkaZaklad),
                                   (From x In pZoznamBlockov Select x.Dph).Sum.ToStringInvariant(2, 2).PadLeft(sirkaDan),
                                   (From x In pZoznamBlockov Select x.Celkom).Sum.ToStringInvariant(2, 2).PadLeft(sirkaObratOhraniceny),
                                   vbNewLine)

        Return vychodzie
    End Function

    ''' <summary>
    ''' Builds the breakdown from item level instead of header sums. Each clsRozpisDph is a
    ''' collection keyed by VAT rate that holds clsRiadokDph rows. Ordinary items are grouped by
    ''' their own rate, while packaging items and invoice payments each collect under key 0 in
    ''' separate collections.
    ''' </summary>
    Public Function BlockyRozpisDphDoPoznamkyTaxIS(pZoznamBlockov As List(Of tParagon)) As String
        Dim vychodzie As String

        vychodzie = String.Empty

        Dim sadzbaDph As Decimal

        Dim TotalneRozpisiDph As New clsRozpisDph
        Dim TotalneRozpisiVratkov As New clsRozpisDph
        Dim TotalneRozpisiUhrad As New clsRozpisDph

        ' With an empty list the three collections stay empty, and only the header, separator and
        ' a zero total are written.
        For Each blok As tParagon In pZoznamBlockov
            ' Only normal receipts contribute item rows.
            If blok.TypHlavicky = tParagon.eTypHlavicky.Normalna Then

                For Each polozka As tParagonPol In blok.Polozky
                    ' Both returnable and sold packaging go to the packaging collection. Every
                    ' other item type is grouped by its rate.
                    If polozka.TypPolozky <> tParagonPol.eTypPolozky.VratnyObal AndAlso polozka.TypPolozky <> tParagonPol.eTypPolozky.PredajObal Then
                        'Standardna polozka
                        sadzbaDph = If(polozka.DphSadzba?.Percento, 0D)
                        ' A row is created the first time a rate appears. For example, items at
                        ' 20, 10 and 20 give two rows, keyed 20 and 10.
                        If Not TotalneRozpisiDph.ContainsKey(sadzbaDph) Then
                            TotalneRozpisiDph.Add(sadzbaDph, New clsRiadokDph(clsRiadokDph.eTypRiadok.BeznaDph, sadzbaDph))
                        End If
                        TotalneRozpisiDph(sadzbaDph).PripocitajPolozku(polozka.CenaCelkomDph)

                    Else
                        'Vratky / vratne obaly
                        sadzbaDph = 0
                        If Not TotalneRozpisiVratkov.ContainsKey(sadzbaDph) Then
                            TotalneRozpisiVratkov.Add(sadzbaDph, New clsRiadokDph(clsRiadokDph.eTypRiadok.Obaly, sadzbaDph))
                        End If
                        TotalneRozpisiVratkov(sadzbaDph).PripocitajPolozku(polozka.CenaCelkomDph)

                    End If
                Next
            End If

            ' Invoice payments add the header-level zero-rate base, not their items.
            If blok.TypHlavicky = tParagon.eTypHlavicky.UhradaFaktury Then
                sadzbaDph = 0
                If Not TotalneRozpisiUhrad.ContainsKey(sadzbaDph) Then
                    TotalneRozpisiUhrad.Add(sadzbaDph, New clsRiadokDph(clsRiadokDph.eTypRiadok.Faktury, sadzbaDph))
                End If
                TotalneRozpisiUhrad(sadzbaDph).PripocitajPolozku(blok.ZakladNulova)
            End If

            ' Rounding runs after every receipt on the running totals, not once after the loop.
            TotalneRozpisiDph.Zaokruhli()
            TotalneRozpisiVratkov.Zaokruhli()
            TotalneRozpisiUhrad.Zaokruhli()

        Next

        ' Composite alignment puts the rate label left-aligned in 8 characters and the numbers
        ' right-aligned in 10, 11 and 13, so a row is 42 characters before the line break.
        vychodzie &= String.Format("{0,-8}{1,10}{2,11}{3,13}{4}", "Sadzba", "Základ", "Daň", "Obrat", vbNewLine)
        ' Interpolation uses each collection's ToString, in the order rate rows, packaging,
        ' invoices.
        vychodzie &= $"{TotalneRozpisiDph}{TotalneRozpisiVratkov}{TotalneRozpisiUhrad}"
        vychodzie &= $"{ObneDor.Fw.Base.Retazce.Replicate("-", PocetZnakovNaRiadokUzavierky())}{vbNewLine}"
        ' Like the older variant, the total comes from header-level sums over all receipts, using
        ' the same column widths as the header row.
        vychodzie &= String.Format("{0,-8}{1,10}{2,11}{3,13}{4}", "Celkom",
                                   (From x In pZoznamBlockov Select x.Zaklad).Sum.ToStringInvariant(2, 2),
                                   (From x In pZoznamBlockov Select x.Dph).Sum.ToStringInvariant(2, 2),
                                   (From x In pZoznamBlockov Select x.Celkom).Sum.ToStringInvariant(2, 2),
                                   vbNewLine)
        Return vychodzie
    End Function

#End Region


#Region "_Kalendarium"
    ''' <summary>
    ''' Kluc v kalendariu je vo formate DDMM   1 1 6 > 0101 a 26 02 > 2602
    ''' </summary>
    Public ReadOnly Property Kalendarium As Dictionary(Of String, String())
        Get
            ' The parsed result is cached. When the file is missing or empty, Nothing is returned
            ' and nothing is cached, so later reads check the file again.
            If _Kalendarium Is Nothing = False Then
                Return _Kalendarium
            End If

            ' The file is looked up in the calendar default directory under the application data
            ' folder.
            Dim f As New System.IO.FileInfo(System.IO.Path.Combine(ADE.Cesty.DefaultDir(Fw.Base.Cesty.eTypDefault.Kalendarium, Fw.Base.EnumDefDir.AppDataAppDir), "Kalendárium.csv"))

            If f.Exists = False Then Return Nothing

            Dim subor As String = Fw.Base.Subory.FileToStr(f.FullName)

            ' An empty file returns Nothing before the dictionary is created.
            If subor.IsEmpty Then Return Nothing

            _Kalendarium = New Dictionary(Of String, String())()

            ' Splitting on CR and LF as separate characters with RemoveEmptyEntries handles both
            ' CRLF and LF endings and drops blank lines.
            Dim riadky() As String = subor.Split(vbCrLf.ToCharArray, StringSplitOptions.RemoveEmptyEntries)

            Dim pole_datum_a_dataPreDavarky() As String
            Dim datumDDMM() As String
            Dim datum_kluc As String

            Dim data_preDavarky() As String

            For Each riadok As String In riadky
                ' Field 0 is the date and the rest are data. Empty fields are dropped, so an empty
                ' field shifts the later values forward.
                pole_datum_a_dataPreDavarky = riadok.Split({";"c}, StringSplitOptions.RemoveEmptyEntries)

                datum_kluc = String.Empty

                'Pripravenie pola pre davarky
                data_preDavarky = {}

                'Pripravenie datumu
                datumDDMM = pole_datum_a_dataPreDavarky(0).Split({"."c}, StringSplitOptions.RemoveEmptyEntries)

                ' Each dot-separated date part is trimmed and padded to two digits, so "1.1."
                ' gives "0101" and "26.02" gives "2602". A year part, if present, is appended as
                ' well.
                For Each d As String In datumDDMM
                    datum_kluc = $"{datum_kluc}{d.Trim.PadLeft(2, "0"c)}"
                Next

                ' The first line for a key wins; later lines with the same day and month are
                ' ignored.
                If _Kalendarium.ContainsKey(datum_kluc) = False Then

                    'davarky zacinaju od indexu 1 - v poli prvy prvok je datum
                    For i As Integer = 1 To pole_datum_a_dataPreDavarky.Length - 1
                        ' Copies every field after the date, in file order, into the value for
                        ' this key.
                        data_preDavarky.Add(pole_datum_a_dataPreDavarky(i))
                    Next

                    _Kalendarium.Add(datum_kluc, data_preDavarky)
                End If

            Next

            Return _Kalendarium
        End Get
    End Property
#End Region

#Region "DajVlastnuFiscalOrg"

    ''' <summary>
    ''' Returns Nothing unless the device type is FiskalPro. Otherwise it builds the seller
    ''' identification from the own organization's ICO, DIC and ICDPH, with an empty fourth value.
    ''' </summary>
    Private Function DajVlastnuFiscalOrg() As IdentifikacneUdajePodnikatela

        If TypDLL <> eTypDLL.FiskalPro Then
            Return Nothing
        End If

        Dim vlastnaOrg As tOrganizacia = ADE.Nastavenia.Global.VlastnaOrganizacia

        ' Vytvorenie a vrátenie nového objektu z modulu FiskalPRO
        Return New IdentifikacneUdajePodnikatela(vlastnaOrg.ICO, vlastnaOrg.DIC, vlastnaOrg.ICDPH, String.Empty)

    End Function

#End Region

#Region "Funkcie pre spravu zobrazovania progress-ov prebiehajucich operacii - napajaju sa delegaty"

    ''' <summary>
    ''' Binds the WinForms application helpers as the feedback delegates, with the given form as
    ''' owner.
    ''' </summary>
    Public Overloads Sub NastavFuncVeciv2(pForm As Form)
        NastavFuncVeci(AddressOf ObneDor.Fw.Win.AplikaciaWin.ProgressBarInit,
                       AddressOf ObneDor.Fw.Win.AplikaciaWin.ProgressBarUpdate,
                       AddressOf ObneDor.Fw.Win.AplikaciaWin.ProgressBarClose,
                       Sub(a0 As String) ObneDor.Fw.Win.Info.Oznam(a0),
                       Function(a0 As String) ObneDor.Fw.Win.Info.Yn(a0),
                       AddressOf ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextStart,
                       AddressOf ObneDor.Fw.Win.AplikaciaWin.WaitKolieskoAKratkyTextEnd,
                       pForm)
    End Sub

    ''' <summary>
    ''' Stores the delegates in fields that later calls, such as QR generation, invoke.
    ''' </summary>
    Private Sub NastavFuncVeci(pFuncZobrazProgressbarZDatInit As Action(Of String, Integer),
                               pFuncZobrazProgressbarZDatUpdate As Func(Of String, Integer, Boolean),
                               pFuncZobrazProgressbarZDatClose As Action,
                               pFuncInfoOznam As Action(Of String),
                               pFuncInfoYn As Func(Of String, Boolean),
                               pFuncWaitKolieskoAKratkyTextStart As Action(Of String, String, Form),
                               pFuncWaitKolieskoAKratkyTextEnd As Action, pForm As Form)

        Me.FuncZobrazProgressbarZDatInit = pFuncZobrazProgressbarZDatInit
        Me.FuncZobrazProgressbarZDatUpdate = pFuncZobrazProgressbarZDatUpdate
        Me.FuncZobrazProgressbarZDatClose = pFuncZobrazProgressbarZDatClose
        Me.FuncInfoOznam = pFuncInfoOznam
        Me.FuncInfoYn = pFuncInfoYn
        Me.FuncWaitKolieskoAKratkyTextStart = pFuncWaitKolieskoAKratkyTextStart
        Me.FuncWaitKolieskoAKratkyTextEnd = pFuncWaitKolieskoAKratkyTextEnd
        Me.FuncOdkazNaForm = pForm

    End Sub

    ''' <summary>
    ''' Clears every delegate and the form. After this, any path that calls
    ''' OverCiSuFuncVeciNastavene throws until they are set again.
    ''' </summary>
    Public Sub OdpojFuncVeci()
        Me.FuncZobrazProgressbarZDatInit = Nothing
        Me.FuncZobrazProgressbarZDatUpdate = Nothing
        Me.FuncZobrazProgressbarZDatClose = Nothing
        Me.FuncInfoYn = Nothing
        Me.FuncInfoOznam = Nothing
        Me.FuncWaitKolieskoAKratkyTextStart = Nothing
        Me.FuncWaitKolieskoAKratkyTextEnd = Nothing
        Me.FuncOdkazNaForm = Nothing
    End Sub

    Private Sub OverCiSuFuncVeciNastavene()

        ' All eight fields must be set. If any one is Nothing, a generic Exception is thrown.
        If Me.FuncZobrazProgressbarZDatInit IsNot Nothing AndAlso
           Me.FuncZobrazProgressbarZDatUpdate IsNot Nothing AndAlso
           Me.FuncZobrazProgressbarZDatClose IsNot Nothing AndAlso
           Me.FuncInfoYn IsNot Nothing AndAlso
           Me.FuncInfoOznam IsNot Nothing AndAlso
           Me.FuncWaitKolieskoAKratkyTextStart IsNot Nothing AndAlso
           Me.FuncWaitKolieskoAKratkyTextEnd IsNot Nothing AndAlso
           Me.FuncOdkazNaForm IsNot Nothing Then
        Else
            Throw New Exception("Nepodarilo sa volať funkciu - chýbajú delegáty na spätnú väzbu")
        End If

    End Sub

#End Region


#Region "Zobrazovanie wait obrazovky a textu pocas komunikacie s pokladnou"
    ''' <summary>
    ''' Item1 records whether the value has been computed, and Item2 holds the cached answer.
    ''' </summary>
    Private Property zobrazujWaitATextPocasKomunikacieSPokladnou As (Boolean, Boolean)

    ''' <summary>
    ''' Computed once per instance. Later calls return the cached value and ignore pADE.
    ''' </summary>
    Public Function DajZobrazujWaitATextPocasKomunikacieSPokladnou(pADE As AplikaciaDataEcosun) As Boolean

        If Me.zobrazujWaitATextPocasKomunikacieSPokladnou.Item1 = False Then
            ' Written through the backing field because the property returns a copy of the value
            ' tuple, so changing its items through the property would not persist.
            _zobrazujWaitATextPocasKomunikacieSPokladnou.Item1 = True

            Select Case pADE.SpolocneAppDataEcoSun.Nastavenia.PocitacShop.FiscalTyp
                ' Only these two FiskalPro types can turn the spinner on, and then only through
                ' their setting.
                Case eTypFiscal.FiskalProTX, eTypFiscal.FiskalProAndroid
                    _zobrazujWaitATextPocasKomunikacieSPokladnou.Item2 = pADE.SpolocneAppDataEcoSun.Nastavenia.PocitacShop.FiskalProZobrazovatWaitKolieskoPriKomunikacii
                Case Else
                    _zobrazujWaitATextPocasKomunikacieSPokladnou.Item2 = False
            End Select

        End If

        Return Me.zobrazujWaitATextPocasKomunikacieSPokladnou.Item2
    End Function


#End Region


#Region "QR kod"
    ''' <summary>
    ''' Checks run in this order: user permission, an early success when only the application side
    ''' is checked, device initialization, and finally the device component.
    ''' </summary>
    Public Function MozemRobitPlatbyQrKodom(Optional pKontrolujLenEcosunovuCastANieStavFiskalu_VolatLenPriInicializacii As Boolean = False) As (Ok As Boolean, Sprava As String)
        Dim result As Tuple(Of Boolean, String)

        If ADE.AktualnyUzivatel.Pristup("SHOP_PlatidloQrKod") <> Fw.Data.ePristup.Povoleny Then
            Return (False, "Nemáte oprávnenie pre použitie platidla typu QR kód")
        End If

        ' Skips the device checks, so this mode can run before the device is ready.
        If pKontrolujLenEcosunovuCastANieStavFiskalu_VolatLenPriInicializacii Then
            Return (True, String.Empty)
        End If


        If Me.OKObjekt = False Then
            Return (False, "Fiškálna pokladňa nebola úspešne inicializovaná")
        End If

        ' Default failure returned for device types that leave it unchanged: EFoxComm, BowaComm,
        ' EFoxTcp and any type not listed.
        result = Tuple.Create(Of Boolean, String)(False, $"Fiškálna pokladňa ""{Fw.Data.EnumHelper.GetDescription(Me.TypFiscal)}"" nepodporuje platby QR kódom")

        Select Case Me.TypDLL
            Case eTypDLL.EFoxComm

            Case eTypDLL.BowaComm

            Case eTypDLL.EFoxTcp

            Case eTypDLL.KasoTaxIS
                result = Me.KasoTaxIS.MozemRobitPlatbyQrKodom

            Case eTypDLL.EFoxEKasa
                result = Me.EFoxEKasa.MozemRobitPlatbyQrKodom

            Case eTypDLL.FiskalPro
                result = Me.FiskalPro.MozemRobitPlatbyQrKodom

            Case eTypDLL.Emulator
                result = Me.Emulator.MozemRobitPlatbyQrKodom()

        End Select

        ' Converts the component's Tuple into the named value tuple this method returns.
        Return (result.Item1, result.Item2)
    End Function
    ''' <summary>
    ''' Copies the TaxIS Kverkom shop settings into a new Kverkom object. When the flag is True, it
    ''' returns Nothing if Kverkom is switched off or the user lacks QR permission.
    ''' </summary>
    Public Function KonvertujShopNastaveniaTaxisQrNaFiscalKverkom(vratNothingAkVypnuteAleboNemozem As Boolean) As ObneDor.FiscalModul.KasoTaxIS.Kverkom
        Dim stProgramPoklad As tNastaveniaShopPocitac = Me.ADE.Nastavenia.PocitacShop

        If vratNothingAkVypnuteAleboNemozem Then

            ' 29.05 2024 - ak nemozem pouzivat kvrekom, tak vychodzie nothing kedze v pripade, ze obchodnik nema
            ' spravne nastavene, tak sa nezobrazi QR kod na platobnej obrazovke
            If stProgramPoklad.TaxISKverkomZapnut AndAlso MozemRobitPlatbyQrKodom(True).Item1 Then
                ' ok
            Else
                Return Nothing
            End If

        End If

        Dim kverk As New ObneDor.FiscalModul.KasoTaxIS.Kverkom

        kverk.Zapnut = stProgramPoklad.TaxISKverkomZapnut
        kverk.IBAN = stProgramPoklad.TaxISKverkomIBAN
        kverk.NazovUctu = stProgramPoklad.TaxISKverkomNazovUctu
        kverk.TimeoutSekundy = stProgramPoklad.TaxISKverkomTimeoutSekundy
        kverk.TypOverenia = stProgramPoklad.TaxISKverkomTypOverenia
        kverk.LogFullPath = stProgramPoklad.TaxISKverkomLogFullPath
        kverk.Vystup = stProgramPoklad.TaxISKverkomVystup
        kverk.VerziaPlatby = stProgramPoklad.TaxISKverkomVerziaPlatby
        ' The payment context type is stored in lower case.
        kverk.KontextRespTypPlatby = stProgramPoklad.TaxISKverkomTypRespKontextPlatby.ToLower
        kverk.KontrolovatPrijatiePlatbyPriUzatvaraniDokladu = stProgramPoklad.TaxISKverkomOveritPrijatiePlatbyAjPriUzatvarani
        ' Always False, regardless of the shop settings.
        kverk.PouzivatDatumSplatnosti = False

        Return kverk
    End Function

    ''' <summary>
    ''' Pozor, DLL vracia sekundove timestampy pre platnosti,  na implementácie je az pri DEMO nasaduje PayMe verzia 2.0, ktorá vyžaduje uvádzať platnosť ako sekundový timestamp
    ''' Verzia 1.0 - dátum v tvare dd.mm.yyyy
    ''' Verzia 2.0 - sekundový timestamp
    ''' </summary>
    Public Function DajQrKodPrePlatbu(suma As Decimal, Optional payMeVersion As Decimal = 0, Optional infoPrePrijemcu As String = "", Optional infoKverkom As String = "") As ClsQrKodPlatby
        ' This failure result is returned unchanged for device types that do not generate a QR
        ' code here.
        Dim vychodzie As New ClsQrKodPlatby
        vychodzie.Ok = False
        vychodzie.Sprava = $"Vytlačenie/zobrazenie QR kódu na obrazovke - fiškálna pokladňa ""{Fw.Data.EnumHelper.GetDescription(Me.TypFiscal)}"" nepodporuje zobrazovanie QR kódov pre platbu"

        Select Case TypDLL
            Case eTypDLL.EFoxTcp

            Case eTypDLL.EFoxComm

            Case eTypDLL.BowaComm


            Case eTypDLL.KasoTaxIS
                ' Throws before the spinner starts if any feedback delegate is missing.
                OverCiSuFuncVeciNastavene()
                Me.FuncWaitKolieskoAKratkyTextStart.Invoke("Generovanie QR kódu", "Kasa registruje platbu na fin. správe...", Me.FuncOdkazNaForm)

                ' The Kverkom info is passed before the recipient info, the reverse of this
                ' method's parameter order.
                Dim taxisQrKodPlatbyStatusSun As ObneDor.FiscalModul.KasoTaxIS.TaxisQrKodPlatbyStatusSun = Me.KasoTaxIS.DajQrKodPlatby(suma, payMeVersion, infoKverkom, infoPrePrijemcu)
                vychodzie.Ok = taxisQrKodPlatbyStatusSun.OK
                vychodzie.Sprava = taxisQrKodPlatbyStatusSun.Message

                vychodzie.ErrorCode = taxisQrKodPlatbyStatusSun.ErrorCode
                vychodzie.ErrorCodeDesc = taxisQrKodPlatbyStatusSun.ErrorCodeDesc
                vychodzie.WarningCode = taxisQrKodPlatbyStatusSun.WarningCode
                vychodzie.IdTransakcie = taxisQrKodPlatbyStatusSun.IdTransakcie
                vychodzie.DatumVytvoreniaCislaTransakcie = taxisQrKodPlatbyStatusSun.Datum
                vychodzie.PayMeLink = taxisQrKodPlatbyStatusSun.Url
                vychodzie.QrKod = taxisQrKodPlatbyStatusSun.Obrazok
                vychodzie.Html = taxisQrKodPlatbyStatusSun.HTML
                ' The requested amount is stored alongside the device answer.
                vychodzie.Suma = suma

                Me.FuncWaitKolieskoAKratkyTextEnd.Invoke()

            Case eTypDLL.EFoxEKasa


            Case eTypDLL.FiskalPro
                ' FiskalPro shows the QR code on the device when the receipt is closed, so
                ' reaching this branch throws.
                Throw New Exception("Kód vošiel do chybnej vetvy - vytlačenie/zobrazenie QR kódu na obrazovke - fiškálna pokladňa FiskalPRO zobrazuje QR kód na zariadení pri uzatvorení bločku - skontrolujte príčinu")

            Case eTypDLL.Emulator

        End Select

        Return vychodzie
    End Function

#End Region


End Class
