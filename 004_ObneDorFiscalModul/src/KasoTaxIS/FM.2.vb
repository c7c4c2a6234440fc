' Drives a fiscal device through the driver object held in Client. It looks up receipt numbers by
' block id, checks device status and dates before work, sends fiscal or training receipts, builds
' X/Z closing reports as HTML and prints plain text. PrintFiscalReceipt builds both a fiscal and
' an invalid document from Paragon and sends only one, chosen by TreningovyRezimZapnuty. It then
' passes the returned status to ErrorStatusSpracuj, then to WarningStatusSpracuj, and last to
' PresloSkutocneDoCHDU. Several device checks are fixed constants, so callers always see those
' conditions as not present.
Option Explicit On

Imports System.Windows.Forms
Imports Microsoft
Imports ObneDor.FiscalModul.KasoTaxIS.FM
Imports ObneDor.FiscalModul.KasoTaxIS.Paragon
Imports ObneDor.FiscalModul.KasoTaxIS.Ostatne

Namespace KasoTaxIS
Partial Public Class FM

    ''' <summary>
    ''' Walks block ids from pBlokOd to pBlokDo inclusive, in whichever direction the bounds point,
    ''' and returns the first nonzero receipt number. For example, 5 to 3 queries 5, 4, 3 in that
    ''' order. When the bounds are equal, neither loop runs and the result is 0 without querying.
    ''' </summary>
    Private Function VratCisloDokladuChduBlok(pBlokOd As Long, pBlokDo As Long) As Integer

        Dim Ret As Integer

        If (pBlokOd < pBlokDo) Then
            For Blok As Long = pBlokOd To pBlokDo
                Ret = VratCisloDokladuChduBlokCore(Blok)
                If Ret <> 0 Then
                    Return Ret
                End If
            Next
        End If

        ' A descending range needs its own loop, because For with the default step of +1 would run
        ' zero times when the start is greater than the end.
        If (pBlokOd > pBlokDo) Then
            For Blok As Long = pBlokOd To pBlokDo Step -1
                Ret = VratCisloDokladuChduBlokCore(Blok)
                If Ret <> 0 Then
                    Return Ret
                End If
            Next
        End If

        ' 0 is the shared "not found" value, the same one the core lookup returns on any failure.
        Return 0

    End Function

    ''' <summary>
    ''' Asks the driver for one block's document info. A thrown exception, a Nothing status and a
    ''' status that is not OK all collapse to 0, so the caller cannot tell a failure from an empty
    ''' block.
    ''' </summary>
    Private Function VratCisloDokladuChduBlokCore(pBlok As Long) As Integer

        Dim DokladInfoPars As New TaxisDrvAPI.TaxisDrvAPIDokladInfoPars
        Dim DokladInfoStatus As TaxisDrvAPI.TaxisDrvAPIDokladInfoStatus

        DokladInfoPars.BlockId = pBlok
        Try
            DokladInfoStatus = Client.GetDokladInfo(DokladInfoPars)
        Catch ex As Exception
            DokladInfoStatus = Nothing
        End Try

        If DokladInfoStatus Is Nothing Then
            Return 0
        End If

        If Not DokladInfoStatus.OK Then
            Return 0
        End If

        Return DokladInfoStatus.CisloDokladu

    End Function

    ''' <summary>
    ''' Classifies the device status into a message type and text, returning True when the caller
    ''' must react. Both ByRef outputs are reset first, so a False return always leaves them as
    ''' Nedefinovane and empty.
    ''' </summary>
    Private Function TestTlaciarenJeChyba(ByRef pTyp As eMessageTyp,
                                          ByRef pChyba As String) _
                                          As Boolean

        Dim TaxisStatus As TaxisDrvAPI.TaxisDrvAPIStatus = Nothing

        pTyp = eMessageTyp.Nedefinovane
        pChyba = String.Empty

        ' When GetStatus throws, TaxisStatus stays Nothing, so the check below overwrites the
        ' exception type and text with the no-response ones. pTyp therefore never comes back as
        ' Exception from this method.
        Try
            TaxisStatus = Client.GetStatus()
        Catch ex As Exception
            pTyp = eMessageTyp.Exception
            pChyba = String.Format("Počas zisťovania stavu CHDÚ a tlačiarne došlo ku chybe!{0}Exception: {1}.",
                                   vbNewLine,
                                   ex.Message)
        End Try

        If TaxisStatus Is Nothing Then
            pTyp = eMessageTyp.Nothing
            pChyba = "CHDÚ alebo tlačiareň neodpovedá!"
            Return True
        End If

        ' A nonzero error code takes precedence over any warning code, because the method returns
        ' before warnings are looked at.
        If TaxisStatus.ErrorCode <> 0 Then
            pTyp = eMessageTyp.Error
            pChyba = String.Format("CHDÚ alebo tlačiareň hlási chybu!{0}Error: {1}.",
                                   vbNewLine,
                                   TaxisStatus.Message)
            Return True
        End If

        If TaxisStatus.WarningCode <> 0 Then
            ' Warning code 2 is treated as no problem. Any other nonzero warning is reported as
            ' Warning with the driver's message.
            If TaxisStatus.WarningCode = 2 Then
                Return False
            End If
            pTyp = eMessageTyp.Warning
            pChyba = String.Format("CHDÚ alebo tlačiareň hlási upozornenie!{0}Warning: {1}.",
                                   vbNewLine,
                                   TaxisStatus.Message)
            Return True
        End If

        Return False

    End Function

    ''' <summary>
    ''' Returns False, meaning the caller should stop, only for the Error, Nothing and Exception
    ''' types, after showing the text with MBx. A warning is shown with MBv and printing may still
    ''' continue.
    ''' </summary>
    Private Function TestTlaciarnePredTlacou() As Boolean

        Dim Typ As eMessageTyp = eMessageTyp.Nedefinovane
        Dim Chyba As String = String.Empty

        Dim Zobrazit, Pokracovat As Boolean

        Pokracovat = True

        ' Zobrazit is True only for warnings. Everything else that reports True goes to the Select
        ' below, and types not listed there fall through with Pokracovat still True.
        If TestTlaciarenJeChyba(Typ, Chyba) Then

            Zobrazit = (Typ = eMessageTyp.Warning)

            If Zobrazit Then
                MBv(Chyba)
            Else

                Select Case Typ

                    Case eMessageTyp.Error, eMessageTyp.Nothing, eMessageTyp.Exception

                        MBx(Chyba)
                        Pokracovat = False

                End Select

            End If

        End If

        Return Pokracovat

    End Function

    ''' <summary>
    ''' The covered, paper-out and paper-low checks are constant False, so any caller gating on them
    ''' never blocks.
    ''' </summary>
    Private Function TestOtvorenyKryt() As Boolean
        Return False ' nepodporuje API
    End Function

    Private Function TestPapierChyba() As Boolean
        Return False ' nepodporuje API
    End Function

    Private Function TestPapierSkoroChyba() As Boolean
        Return False ' nepodporuje API
    End Function

    ''' <summary>
    ''' Returns False, blocking further work, only when the two dates differ. A gap of an hour or
    ''' more only warns and still returns True.
    ''' </summary>
    Private Function TestDatumJeRozdiel() As Boolean

        Dim CasFiskalnej, CasPC As DateTime

        ' Both values come from the local clock, so their difference is only the time between
        ' these two reads. A date mismatch can appear only if midnight passes between them.
        CasFiskalnej = Now
        CasPC = Now

        ' Comparing a DateTime to Nothing compares it with DateTime.MinValue, so this catches an
        ' unset value and lets the check pass.
        If CasFiskalnej = Nothing Then
            Return True
        End If

        ' The third MBv argument adds the note that no further operations are allowed without
        ' correcting the date.
        If CasFiskalnej.Date <> CasPC.Date Then
            MBv(String.Format("Nastavený dátum v {0} ({1}.{2}.{3}) a v počítači ({4}.{5}.{6}) je rozdielny!",
                              Nazov,
                              CasFiskalnej.Day, CasFiskalnej.Month, CasFiskalnej.Year,
                              CasPC.Day, CasPC.Month, CasPC.Year),
                              , "Bez opravy dátumu nie sú povolené ďalšie operácie.")
            Return False
        End If

        ' Absolute difference in seconds, so the device clock running ahead or behind both trigger
        ' the warning at 3600 seconds or more.
        If Math.Abs((CasFiskalnej - CasPC).TotalSeconds) >= 3600 Then
            MBv(String.Format("Rozdiel medzi nastaveným časom v {0} a časom v počítači je viac ako hodina!",
                              Nazov))
        End If

        Return True

    End Function

    ''' <summary>
    ''' Reports True when the fiscal date is later than the PC date (JePotrebnaDU) or earlier than
    ''' it (JePosunutyDatum). Any other Typ value leaves Chyba False.
    ''' </summary>
    Private Function JeKontrolaDatumovChyba(Typ As eKontrolaDatumov) As Boolean

        Dim Chyba As Boolean = False

        Dim CasFiskalnej, CasPC As DateTime

        CasFiskalnej = Now
        CasPC = Now

        ' DayOpened is constant True, so this early exit is never taken as the code stands.
        If Not DayOpened() Then
            Return False
        End If

        ' Or evaluates both sides, which is harmless here because both operands are plain
        ' comparisons.
        If CasFiskalnej = Nothing Or CasPC = Nothing Then
            Return False
        End If

        Select Case Typ
            Case eKontrolaDatumov.JePotrebnaDU
                If CasFiskalnej.Date > CasPC.Date Then
                    Chyba = True
                End If
            Case eKontrolaDatumov.JePosunutyDatum
                If CasFiskalnej.Date < CasPC.Date Then
                    Chyba = True
                End If
        End Select

        Return Chyba

    End Function

    ''' <summary>
    ''' Constant True because the driver exposes no open-day query; date checks therefore always
    ''' run.
    ''' </summary>
    Private Function DayOpened() As Boolean
        Return True ' nepodporuje API
    End Function

    ''' <summary>
    ''' Returns True after showing the error code and message, and callers then abort. An ErrorCode
    ''' of 0 means no error regardless of other status fields.
    ''' </summary>
    Private Function ErrorStatusSpracuj(ByVal pStatus As TaxisDrvAPI.TaxisDrvAPISendStatus) As Boolean

        If pStatus.ErrorCode = 0 Then
            Return False
        End If

        MBx("Tlač alebo registrácia dokladu zlyhala!",
            String.Format("ErrorCode: {0}, Message: {1}",
            pStatus.ErrorCode,
            pStatus.Message)
            )

        Return True

    End Function

    ''' <summary>
    ''' Shows a message for the send warning code. It stays silent for 0 and 2, and for 32 as well
    ''' when VypnutVarovanieInternet is set.
    ''' </summary>
    Private Sub WarningStatusSpracuj(ByVal pStatus As TaxisDrvAPI.TaxisDrvAPISendStatus)

        If pStatus.WarningCode = 0 Then
            Return
        End If

        If pStatus.WarningCode = 2 Then
            Return
        End If

        ' Code 32 gets the offline-receipt wording instead of the generic warning text, with the
        ' driver message passed as the third argument.
        If pStatus.WarningCode = 32 Then

            If Not VypnutVarovanieInternet Then
                MBv("Bol vytlačený offline doklad z dôvodu pravdepodobného výpadku internetového pripojenia!",
                    , String.Format("Message: {0}", pStatus.Message)
                    )
            End If

        Else

            MBv("Tlač alebo registrácia dokladu hlási varovanie!",
                String.Format("WarningCode: {0}, Message: {1}",
                pStatus.WarningCode,
                pStatus.Message)
                )

        End If

    End Sub

    ''' <summary>
    ''' Maps the receipt's VAT level to the driver's level.
    ''' </summary>
    Private Function Hladina2Uroven(pHladina As Paragon.Polozka.eDphHladina) As TaxisDrvAPI.UrovenDPH

        ' A level not listed below leaves Nothing, which is the default value of UrovenDPH.
        Hladina2Uroven = Nothing

        Select Case pHladina
            Case Paragon.Polozka.eDphHladina.H
                Hladina2Uroven = TaxisDrvAPI.UrovenDPH.Zakladna
            Case Paragon.Polozka.eDphHladina.D1
                Hladina2Uroven = TaxisDrvAPI.UrovenDPH.Znizena1
            Case Paragon.Polozka.eDphHladina.D2
                Hladina2Uroven = TaxisDrvAPI.UrovenDPH.Znizena2
            Case Paragon.Polozka.eDphHladina.B
                Hladina2Uroven = TaxisDrvAPI.UrovenDPH.Len_zakladna
            Case Paragon.Polozka.eDphHladina.OBAL
                Hladina2Uroven = TaxisDrvAPI.UrovenDPH.Obal
            Case Paragon.Polozka.eDphHladina.INE_MIMO_DPH
                Hladina2Uroven = TaxisDrvAPI.UrovenDPH.Ine_mimo_DPH
        End Select

    End Function

    ''' <summary>
    ''' Decides whether the document truly reached the fiscal device. A status that is OK is enough.
    ''' Otherwise the answer comes from looking the receipt up by its id.
    ''' </summary>
    Private Function PresloSkutocneDoCHDU(pStatus As TaxisDrvAPI.TaxisDrvAPISendStatus,
                                          pParagonID As String) _
                                          As Boolean

        Dim GetBlocek As Boolean

        ' The lookup runs whenever an id is present, even when the status is already OK. With an
        ' empty id and a status that is not OK, the result is False.
        If Not String.IsNullOrEmpty(pParagonID) Then
            GetBlocek = GetBlocekByID(pParagonID)
        End If

        If pStatus.OK Then
            Return True
        Else
            Return GetBlocek
        End If

    End Function

    ''' <summary>
    ''' Builds the fiscal and the invalid (training) request from the same Paragon and sends the one
    ''' matching TreningovyRezimZapnuty. It fills the HTML, the block identifier and the receipt
    ''' number on success. The outputs are reset first, so every False return leaves them empty and
    ''' 0.
    ''' </summary>
    Private Function PrintFiscalReceipt(ByRef pHTML As String,
                                        ByRef pBlokCHDU As String,
                                        ByRef pSkutocneCislo As Integer) _
                                        As Boolean

        Dim Status As TaxisDrvAPI.TaxisDrvAPISendStatus = Nothing

        Dim TaxisDrvAPIDokladFiskal As TaxisDrvAPI.PokladnicnyDokladParams
        Dim TaxisDrvAPIDokladNeplatny As TaxisDrvAPI.NeplatnyDokladParams

        Dim TaxisPokladnicnyDokladPolozka As TaxisDrvAPI.PokladnicnyDokladPolozka

        Dim Message As String = String.Empty

        pHTML = String.Empty
        pBlokCHDU = String.Empty
        pSkutocneCislo = 0

        With Paragon

            ' With five-cent rounding and no tender chosen yet, the whole total is recorded as
            ' cash so that Platidla has a payment to hand to Spracuj.
            If JeZaokruhlovanieNaPatCentov Then
                If Not .Platidla.Pouzite Then
                    .Platidla.Inicializacia(.SumaCelkom)
                    .Platidla.PridatHotovost(.SumaCelkom)
                End If
            End If

            ' The logo is switched on only while the requests are built; it is switched off again
            ' before the send call below.
            TlaceneLogoZapnut()

            TaxisDrvAPIDokladFiskal = New TaxisDrvAPI.PokladnicnyDokladParams()

            TaxisDrvAPIDokladFiskal.ExtId = .ID
            TaxisDrvAPIDokladFiskal.Suma = .SumaCelkom
            TaxisDrvAPIDokladFiskal.Datum = Now
            TaxisDrvAPIDokladFiskal.DKP = DKP
            ' The fiscal request asks for HTML output, while the invalid request below goes
            ' straight to the printer.
            TaxisDrvAPIDokladFiskal.TlacVystup = TaxisDrvAPI.TlacVystup.API_TlacHTML

            ' One VAT breakdown row is added per PolozkyDph entry, using its base, tax, rate and
            ' mapped level.
            For Each PolozkaDphKluc In .PolozkyDph
                Dim PolozkaDph As Paragon.PolozkaDph = PolozkaDphKluc.Value
                TaxisDrvAPIDokladFiskal.RozpisDPH.Add(PolozkaDph.Zaklad, PolozkaDph.Dph, PolozkaDph.DphPercento, Hladina2Uroven(PolozkaDph.DphHladina))
            Next

            ' Tenders are applied only to the request that will actually be sent. The invalid
            ' request gets them in the opposite case below.
            If Not TreningovyRezimZapnuty Then
                .Platidla.Spracuj(TaxisDrvAPIDokladFiskal)
            End If

            ' For a paragon, its own number and date replace the Now set above.
            If .JeParagon Then
                TaxisDrvAPIDokladFiskal.CisloParagonu = .ParagonCislo.ToString
                TaxisDrvAPIDokladFiskal.Datum = .ParagonDatum
            End If

            TaxisDrvAPIDokladFiskal.Platba = Kverkom.DajCiKontrolovatPotvrdenieUhradyPredTlacouDokladu(Paragon)

            If TaxisDrvAPIDokladFiskal.PrintParams Is Nothing Then
                TaxisDrvAPIDokladFiskal.PrintParams = New TaxisDrvAPI.PrintParams()
            End If
            TaxisDrvAPIDokladFiskal.AddPrintParam("Hlavicka", IbaPovoleneZnaky(.Hlavicka))
            TaxisDrvAPIDokladFiskal.AddPrintParam("Poznamka", IbaPovoleneZnaky(.Pata))
            TaxisDrvAPIDokladFiskal.AddPrintParam("Predavac", IbaPovoleneZnaky(.Predavac))
            TaxisDrvAPIDokladFiskal.AddPrintParam("TextHlavicka", IbaPovoleneZnaky(ParagonTextHeader))
            TaxisDrvAPIDokladFiskal.AddPrintParam("TextPaticka", IbaPovoleneZnaky(ParagonTextFooter))

            ' Mirrors the fiscal request field by field, except that it has no Platba value and
            ' prints directly.
            TaxisDrvAPIDokladNeplatny = New TaxisDrvAPI.NeplatnyDokladParams()
            TaxisDrvAPIDokladNeplatny.ExtId = .ID
            TaxisDrvAPIDokladNeplatny.Suma = .SumaCelkom
            TaxisDrvAPIDokladNeplatny.Datum = Now
            TaxisDrvAPIDokladNeplatny.DKP = DKP
            TaxisDrvAPIDokladNeplatny.TlacVystup = TaxisDrvAPI.TlacVystup.API_TlacTlaciaren

            For Each PolozkaDphKluc In .PolozkyDph
                Dim PolozkaDph As Paragon.PolozkaDph = PolozkaDphKluc.Value
                TaxisDrvAPIDokladNeplatny.RozpisDPH.Add(PolozkaDph.Zaklad, PolozkaDph.Dph, PolozkaDph.DphPercento, Hladina2Uroven(PolozkaDph.DphHladina))
            Next

            If TreningovyRezimZapnuty Then
                .Platidla.Spracuj(TaxisDrvAPIDokladNeplatny)
            End If

            If .JeParagon Then
                TaxisDrvAPIDokladNeplatny.CisloParagonu = .ParagonCislo.ToString
                TaxisDrvAPIDokladNeplatny.Datum = .ParagonDatum
            End If

            If TaxisDrvAPIDokladNeplatny.PrintParams Is Nothing Then
                TaxisDrvAPIDokladNeplatny.PrintParams = New TaxisDrvAPI.PrintParams()
            End If
            TaxisDrvAPIDokladNeplatny.AddPrintParam("Hlavicka", IbaPovoleneZnaky(.Hlavicka))
            TaxisDrvAPIDokladNeplatny.AddPrintParam("Poznamka", IbaPovoleneZnaky(.Pata))
            TaxisDrvAPIDokladNeplatny.AddPrintParam("Predavac", IbaPovoleneZnaky(.Predavac))
            TaxisDrvAPIDokladNeplatny.AddPrintParam("TextHlavicka", IbaPovoleneZnaky(ParagonTextHeader))
            TaxisDrvAPIDokladNeplatny.AddPrintParam("TextPaticka", IbaPovoleneZnaky(ParagonTextFooter))

            ' Each item creates one new driver item, which is added to exactly one of the two
            ' requests.
            For Each Polozka In .Polozky

                TaxisPokladnicnyDokladPolozka = New TaxisDrvAPI.PokladnicnyDokladPolozka()

                If TaxisPokladnicnyDokladPolozka.PrintParams Is Nothing Then
                    TaxisPokladnicnyDokladPolozka.PrintParams = New TaxisDrvAPI.PrintParams()
                End If

                ' Poznamka, and any type not listed, sets no TypPolozky, so the item keeps that
                ' field's default value.
                Select Case Polozka.Typ
                    Case ePolozkaTyp.Normalna : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.PredajSluzby
                    Case ePolozkaTyp.OpravaPriBlokovani : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.Sleva
                    Case ePolozkaTyp.Prirazka : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.PredajSluzby
                    Case ePolozkaTyp.Storno : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.Storno
                    Case ePolozkaTyp.ObalVratenie : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.VratenieObalu
                    Case ePolozkaTyp.Zaporna : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.Sleva
                    Case ePolozkaTyp.Zlava : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.Sleva
                    Case ePolozkaTyp.ObalPredaj : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.PredajSluzby
                    Case ePolozkaTyp.Kupon : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.UplatnenieGastro_Stravny_listok
                    Case ePolozkaTyp.Zaloha : TaxisPokladnicnyDokladPolozka.TypPolozky = TaxisDrvAPI.PokladnicnyDokladTypPolozky.Zaloha
                    Case ePolozkaTyp.Poznamka

                End Select

                ' Only Storno items carry a reference to the item being returned; every other type
                ' sends an empty RefId.
                Select Case Polozka.Typ
                    Case ePolozkaTyp.Storno : TaxisPokladnicnyDokladPolozka.RefId = Polozka.ReferenciaVratenie
                    Case Else : TaxisPokladnicnyDokladPolozka.RefId = String.Empty
                End Select

                Select Case Polozka.Typ
                    Case ePolozkaTyp.Kupon : TaxisPokladnicnyDokladPolozka.CisloPoukazu = Polozka.KuponCislo
                    Case Else : TaxisPokladnicnyDokladPolozka.CisloPoukazu = String.Empty
                End Select

                TaxisPokladnicnyDokladPolozka.Nazov = IbaPovoleneZnaky(Polozka.Nazov)

                ' Deducting types are sent with negated prices. For example, a Zlava item with
                ' CenaSpolu 2.50 and CenaJednotkova 2.50 gets Cena -2.50 and JEDN_CENA "-2.50".
                ' The invariant culture always gives a dot as the decimal separator.
                Select Case Polozka.Typ
                    Case ePolozkaTyp.Storno, ePolozkaTyp.Zaporna, ePolozkaTyp.Zlava, ePolozkaTyp.ObalVratenie, ePolozkaTyp.OpravaPriBlokovani, ePolozkaTyp.Kupon, ePolozkaTyp.Zaloha
                        TaxisPokladnicnyDokladPolozka.Cena = Decimal.MinusOne * Polozka.CenaSpolu
                        TaxisPokladnicnyDokladPolozka.AddPrintParam("JEDN_CENA", (Decimal.MinusOne * Polozka.CenaJednotkova).ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
                    Case Else
                        TaxisPokladnicnyDokladPolozka.Cena = Polozka.CenaSpolu
                        TaxisPokladnicnyDokladPolozka.AddPrintParam("JEDN_CENA", Polozka.CenaJednotkova.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
                End Select

                TaxisPokladnicnyDokladPolozka.AddPrintParam("MJ", IbaPovoleneZnaky(Polozka.MJ))
                TaxisPokladnicnyDokladPolozka.Pocet = Polozka.Mnozstvo
                TaxisPokladnicnyDokladPolozka.SadzbaDPH = Polozka.DphPercento
                TaxisPokladnicnyDokladPolozka.UrovenDPH = Hladina2Uroven(Polozka.DphHladina)
                TaxisPokladnicnyDokladPolozka.AddPrintParam("PoznamkaPolozka", IbaPovoleneZnaky(Polozka.Poznamka))

                If Not TreningovyRezimZapnuty Then
                    TaxisDrvAPIDokladFiskal.Polozky.Add(TaxisPokladnicnyDokladPolozka)
                Else
                    TaxisDrvAPIDokladNeplatny.Polozky.Add(TaxisPokladnicnyDokladPolozka)
                End If

            Next

        End With

        TlaceneLogoVypnut()

        ' tlac
        Try
            ' Any exception is captured as text. The checks below then run in a fixed order:
            ' exception, missing status, error code, warnings.
            If Not TreningovyRezimZapnuty Then
                Status = Client.PokladnicnyDoklad(TaxisDrvAPIDokladFiskal)
            Else
                Status = Client.NeplatnyDoklad(TaxisDrvAPIDokladNeplatny)
            End If
        Catch ex As Exception
            Message = ex.Message
        End Try

        ' exception
        If Not String.IsNullOrEmpty(Message) Then
            MBx("Tlač bločku zlyhala!",
                String.Format("Chyba: {0}.", Message))
            Return False
        End If

        ' zly status
        If Status Is Nothing Then
            MBx("Tlač bločku zlyhala!",
                "Status Is Nothing.")
            Return False
        End If

        ' status error
        If ErrorStatusSpracuj(Status) Then
            Return False
        End If

        ' status warning
        WarningStatusSpracuj(Status)

        ' vysledok
        pHTML = Status.HTML
        pBlokCHDU = Status.UniqueBlockIdentifier
        ' A receipt number that IsNumeric rejects leaves pSkutocneCislo at 0.
        If IsNumeric(Status.ReceiptNumber) Then pSkutocneCislo = Convert.ToInt32(Status.ReceiptNumber)

        ' Errors have already returned False. Here a status that is not OK can still succeed if
        ' the receipt is found by Paragon.ID.
        Return PresloSkutocneDoCHDU(Status, Paragon.ID)

    End Function

    ''' <summary>
    ''' Produces X or Z closing HTML by fetching the daily closing data without printing and filling
    ''' the "UZAV" template. Z is refused in training mode. A Typ other than X or Z leaves the
    ''' heading empty but still continues. The result is True exactly when HTML came back.
    ''' </summary>
    Private Function PrintXZReport(ByRef pHTML As String,
                                   Typ As String,
                                   Poznamka As String) _
                                   As Boolean

        Dim Status As TaxisDrvAPI.PredbeznaUzavierkaStatus = Nothing
        Dim StatusHtml As TaxisDrvAPI.TaxisDrvAPITlacTextParams = New TaxisDrvAPI.TaxisDrvAPITlacTextParams()
        Dim PredbeznaUzavierkaPars As TaxisDrvAPI.PredbeznaUzavierkaPars

        Dim Message As String = String.Empty
        Dim DocumentHtml As String = String.Empty

        pHTML = String.Empty

        Select Case Typ
            Case "X"

                DocumentHtml = String.Format("Prehľadová uzávierka SHOP č.: {0}",
                                             Paragon_CisloDU)

            Case "Z"

                If TreningovyRezimZapnuty Then
                    Return False
                End If

                DocumentHtml = String.Format("Uzávierka SHOP č.: {0}",
                                             Paragon_CisloDU)

        End Select

        PredbeznaUzavierkaPars = New TaxisDrvAPI.PredbeznaUzavierkaPars()
        ' API_BezTlace only fetches the figures; the visible output is produced later by the
        ' template call.
        PredbeznaUzavierkaPars.TlacVystup = TaxisDrvAPI.TlacVystup.API_BezTlace

        Try
            Status = Client.PredbeznaUzavierka(PredbeznaUzavierkaPars)
        Catch ex As Exception
            Message = ex.Message
        End Try

        ' exception
        If Not String.IsNullOrEmpty(Message) Then
            MBx("Tlač uzávierky zlyhala!",
                String.Format("Chyba: {0}.", Message))
            Return False
        End If

        ' zly status
        If Status?.DennaUzavierka Is Nothing Then
            MBx("Tlač uzávierky zlyhala!",
                "Status Is Nothing.")
            Return False
        End If

        ' Reaching this point requires both Status and its DennaUzavierka, since the
        ' null-conditional check above rejects either one missing.
        StatusHtml.TlacVystup = TaxisDrvAPI.TlacVystup.API_TlacHTML
        StatusHtml.SablonaId = "UZAV"
        StatusHtml.PrintParams = New TaxisDrvAPI.PrintParams
        StatusHtml.PrintParams.AddPrintParam("DFU_NADPIS", DocumentHtml)
        StatusHtml.PrintParams.AddPrintParam("DFU_DATUM_CAS", String.Format("{0:dd.MM.yyyy HH:mm}", Now))
        ' Counts are sent as plain integers, split into registered (Prihlasene) and unregistered
        ' (Neprihlasene) documents per kind.
        StatusHtml.PrintParams.AddPrintParam("DFU_PD_POCET_ONLINE", Status.DennaUzavierka.PocetPrihlasene.PokladnicnyDoklad.ToString)
        StatusHtml.PrintParams.AddPrintParam("DFU_PD_POCET_OFFLINE", Status.DennaUzavierka.PocetNeprihlasene.PokladnicnyDoklad.ToString)
        StatusHtml.PrintParams.AddPrintParam("DFU_UF_POCET_ONLINE", Status.DennaUzavierka.PocetPrihlasene.UhradaFaktury.ToString)
        StatusHtml.PrintParams.AddPrintParam("DFU_UF_POCET_OFFLINE", Status.DennaUzavierka.PocetNeprihlasene.UhradaFaktury.ToString)
        StatusHtml.PrintParams.AddPrintParam("DFU_VK_POCET_ONLINE", Status.DennaUzavierka.PocetPrihlasene.Vklad.ToString)
        StatusHtml.PrintParams.AddPrintParam("DFU_VK_POCET_OFFLINE", Status.DennaUzavierka.PocetNeprihlasene.Vklad.ToString)
        StatusHtml.PrintParams.AddPrintParam("DFU_VY_POCET_ONLINE", Status.DennaUzavierka.PocetPrihlasene.Vyber.ToString)
        StatusHtml.PrintParams.AddPrintParam("DFU_VY_POCET_OFFLINE", Status.DennaUzavierka.PocetNeprihlasene.Vyber.ToString)
        ' Amounts use F2 with the invariant culture, so 12.5 becomes "12.50" whatever the PC's
        ' locale.
        StatusHtml.PrintParams.AddPrintParam("DFU_PD_SUMA_ONLINE", Status.DennaUzavierka.SumaPrihlasene.PokladnicnyDoklad.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_PD_SUMA_OFFLINE", Status.DennaUzavierka.SumaNeprihlasene.PokladnicnyDoklad.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_UF_SUMA_ONLINE", Status.DennaUzavierka.SumaPrihlasene.UhradaFaktury.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_UF_SUMA_OFFLINE", Status.DennaUzavierka.SumaNeprihlasene.UhradaFaktury.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_VK_SUMA_ONLINE", Status.DennaUzavierka.SumaPrihlasene.Vklad.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_VK_SUMA_OFFLINE", Status.DennaUzavierka.SumaNeprihlasene.Vklad.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_VY_SUMA_ONLINE", Status.DennaUzavierka.SumaPrihlasene.Vyber.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_VY_SUMA_OFFLINE", Status.DennaUzavierka.SumaNeprihlasene.Vyber.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_SUMA_PZ", Status.DennaUzavierka.PociatocnyZostatok.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))
        StatusHtml.PrintParams.AddPrintParam("DFU_SUMA_KZ", Status.DennaUzavierka.KonecnyZostatok.ToString("F2", System.Globalization.CultureInfo.InvariantCulture))

        ' The note is added only when given, so the template sees no Poznamka key otherwise.
        If Not String.IsNullOrEmpty(Poznamka) Then
            StatusHtml.PrintParams.AddPrintParam("Poznamka", IbaPovoleneZnaky(Poznamka))
        End If

        ' tlac
        Message = String.Empty
        ' Message is cleared so that an exception from the earlier closing request cannot be
        ' reported again here.
        Try
            pHTML = Client.TlacTextuSablona(StatusHtml)
        Catch ex As Exception
            Message = ex.Message
        End Try

        ' exception
        If Not String.IsNullOrEmpty(Message) Then
            ' After an exception pHTML is still the empty string set at the start, so the
            ' empty-HTML message below is shown too.
            MBx("Tlač uzávierky zlyhala!",
                String.Format("Chyba: {0}.", Message))
        End If

        ' zly status
        If String.IsNullOrEmpty(pHTML) Then
            MBx("Tlač uzávierky zlyhala!",
                "TlacTextuSablona Is Nothing.")
        End If

        Return Not String.IsNullOrEmpty(pHTML)

    End Function

    ''' <summary>
    ''' Sends text straight to the printer and returns the driver's result, or False if the call
    ''' throws.
    ''' </summary>
    Private Function PrintNonFiscalReceipt(ByVal Text As String) As Boolean

        Dim TaxisDrvAPITlacTextParams As TaxisDrvAPI.TaxisDrvAPITlacTextParams = New TaxisDrvAPI.TaxisDrvAPITlacTextParams()

        TaxisDrvAPITlacTextParams.TlacVystup = TaxisDrvAPI.TlacVystup.API_TlacTlaciaren
        ' A newline and the <strih/> tag are appended after the filtered text.
        TaxisDrvAPITlacTextParams.Text = String.Format("{0}{1}<strih/>",
                                                       IbaPovoleneZnaky(Text),
                                                       vbNewLine)
        ' Asks the driver to replace control characters, so the <strih/> tag above can take
        ' effect.
        TaxisDrvAPITlacTextParams.NahraditRiadiaceZnaky = True

        Try
            Return Client.TlacTextu(TaxisDrvAPITlacTextParams)
        Catch ex As Exception
            Return False
        End Try

    End Function

End Class
End Namespace
