' Handles QR-code payments on the fiscal register (checking receipt, polling until confirmed,
' cancelling), device startup and disposal, and shared lookups of register records and receipt
' files. Most instance methods branch on TypDLL, and only the KasoTaxIS branch does real work in
' the QR methods. Start must run first, because it sets ADE, TypFiscal and TypDLL, which every
' later call depends on. The shared helpers open their own units of work or read settings from the
' ADE they are given, so they need no started instance.
Imports System.Runtime.CompilerServices
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.FiscalModul.KasoTaxIS

Partial Public Class FiscalEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Every device type except KasoTaxIS returns (False, "unsupported" message), and FiskalPro
    ''' throws instead. With zobrazujWaitKoliesko False the method neither checks the callbacks nor
    ''' starts or ends the wait indicator, so a polling caller can manage the indicator itself.
    ''' </summary>
    Public Function OverPrijatieQrKodPlatby(ByVal idTransakcie As String, ByVal sumaTransakcie As Decimal, Optional zobrazujWaitKoliesko As Boolean = True) As (ok As Boolean, message As String)

        Dim vNOK As Boolean = False
        Dim vNMessage As String = $"Overenie prijatia platby cez QR kód - fiškálna pokladňa ""{EnumHelper.GetDescription(TypFiscal)}"" nepodporuje overovanie prijatia platby cez QR kód"

        Select Case TypDLL

            Case eTypDLL.EFoxTcp

            Case eTypDLL.EFoxComm

            Case eTypDLL.BowaComm

            Case eTypDLL.KasoTaxIS
                ' Called before any Func* callback is used, and only when this call shows the
                ' indicator itself.
                If zobrazujWaitKoliesko Then OverCiSuFuncVeciNastavene()
                If zobrazujWaitKoliesko Then FuncWaitKolieskoAKratkyTextStart(
                                                    "Overovanie platby",
                                                    "Čakanie na potvrdenie o prijati platby...",
                                                    Me.FuncOdkazNaForm)

                Dim vNOverStavQrPlatby As OverQrKodPlatbyStatusSun = KasoTaxIS.OverStavQrPlatby(idTransakcie, sumaTransakcie)

                ' A status flagged OK with no Transakcia object still counts as not received.
                vNOK = vNOverStavQrPlatby.OK AndAlso (vNOverStavQrPlatby.Transakcia IsNot Nothing)
                ' Built on success too, so a response with Message "X" and an empty ErrorCodeDesc
                ' gives "X - ".
                vNMessage = vNOverStavQrPlatby.Message & " - " & vNOverStavQrPlatby.ErrorCodeDesc

                If zobrazujWaitKoliesko Then FuncWaitKolieskoAKratkyTextEnd()

            Case eTypDLL.EFoxEKasa

            Case eTypDLL.FiskalPro
                ' Throws instead of returning, so callers must not send FiskalPro here, because
                ' that device checks the QR payment itself when the receipt closes.
                Throw New Exception("Kód vošiel do chybnej vetvy - overenie prijatia platby cez QR kód - fiškálna pokladňa FiskalPRO zobrazuje a overuje QR kód na zariadení pri uzatvorení bločku - skontrolujte príčinu")

            Case eTypDLL.Emulator

        End Select

        Return (ok:=vNOK, message:=vNMessage)

    End Function
    ''' <summary>
    ''' Polls the single check until it succeeds or the user stops. After every failed check the
    ''' user is asked whether to go on. The returned message stays String.Empty on every path, so
    ''' only ok carries the result.
    ''' </summary>
    Public Function OverPrijatieQrKodPlatby_CakajKymSaPotvrdi(ByVal idTransakcie As String, ByVal sumaTransakcie As Decimal) As (ok As Boolean, message As String)

        If TypDLL <> eTypDLL.KasoTaxIS Then
            Throw New Exception("Kód vošiel do chybnej vetvy - čakanie na  overenie prijatia platby cez QR kód - skontrolujte príčinu")
        End If

        Dim vNOK As Boolean = False
        Dim vNMessage As String = String.Empty
        Dim vMaximalnyPocetPokusov As Integer = 100
        Dim vPocetPokusov As Integer = 0

        OverCiSuFuncVeciNastavene()
        Do

            vPocetPokusov += 1

            ' A separate time-limit prompt. For example, on attempt 100 the user is asked, and Yes
            ' resets the counter to 1, so the label shows [1] and the next limit prompt comes
            ' after another 99 attempts.
            If vPocetPokusov >= vMaximalnyPocetPokusov Then
                Dim vDalsiePokusy As Boolean = FuncInfoYn("Čakanie na potvrdenie o prijatí platby prekročilo maximálny čas. Čakať ďalej?")
                If vDalsiePokusy Then
                    vPocetPokusov = 1
                Else
                    Exit Do
                End If
            End If

            FuncWaitKolieskoAKratkyTextStart(
               "Overovanie platby",
               $"[{vPocetPokusov}] Čakanie na potvrdenie o prijati platby...",
                Me.FuncOdkazNaForm)

            ' Passes False so the inner call does not start or end its own indicator. This loop
            ' starts one just before each check and ends it right after.
            Dim vOverPrijatieQrKodPlatby As (ok As Boolean, message As String) = OverPrijatieQrKodPlatby(idTransakcie, sumaTransakcie, False)

            FuncWaitKolieskoAKratkyTextEnd()

            If vOverPrijatieQrKodPlatby.ok Then
                FuncInfoOznam("Potvrdenie o prijatí platby bolo prijaté")
                vNOK = True
                Exit Do
            Else
                Dim vDalsiePokusy As Boolean = FuncInfoYn("Prijatí platby nebolo potvrdené. Overovať ďalej?")
                If Not vDalsiePokusy Then Exit Do
            End If

        Loop

        ' Runs on every exit path, including the exit at the attempt limit, which happens before
        ' that iteration starts an indicator.
        FuncWaitKolieskoAKratkyTextEnd()

        Return (ok:=vNOK, message:=vNMessage)
    End Function
    ''' <summary>
    ''' Precondition for ZrusQrKodPrePlatbu. For KasoTaxIS it is ok only when the receipt has a
    ''' non-empty transaction ID and a date other than the default Date value. Every other type
    ''' returns False with the unsupported message. paragon must not be Nothing in the KasoTaxIS
    ''' branch, because its members are read directly.
    ''' </summary>
    Public Function MozemVolatZrusQrKodPrePlatbu(ByVal paragon As tParagon) As (ok As Boolean, message As String)

        Dim vOverSpravnostiaDKPTransakcie As (ok As Boolean, message As String) = (ok:=False, message:="Nepodporovaný typ pokladne")

        Select Case TypDLL

            Case eTypDLL.EFoxTcp

            Case eTypDLL.EFoxComm

            Case eTypDLL.BowaComm

            Case eTypDLL.KasoTaxIS

                If paragon.QrKodTransakciaID.IsNotEmpty AndAlso
                   (Not paragon.QrKodTransakciaDatum = Nothing) Then

                    vOverSpravnostiaDKPTransakcie = (ok:=True, message:=String.Empty)

                Else

                    vOverSpravnostiaDKPTransakcie = (ok:=False, message:="Paragón nemá ID transakcie a/alebo dátum transakcie")

                End If


            Case eTypDLL.EFoxEKasa

            Case eTypDLL.FiskalPro

            Case eTypDLL.Emulator

        End Select

        Return vOverSpravnostiaDKPTransakcie

    End Function
    ''' <summary>
    ''' Cancels the QR payment on the KasoTaxIS device. The override arguments replace the receipt's
    ''' stored ID or date. A non-empty override ID or a non-default override date wins. The returned
    ''' ok flag stays False on every path, and success in the KasoTaxIS branch shows as an empty
    ''' message.
    ''' </summary>
    Public Function ZrusQrKodPrePlatbu(ByVal paragon As tParagon,
                                       Optional ByVal overrideIdTransakcie As String = "",
                                       Optional ByVal overrideDatumVytvoreniaTransakcie As Date = Nothing,
                                       Optional ByVal nulujUdajeParagonuAjAkOverride As Boolean = True) As (ok As Boolean, message As String)
        Dim vNOK As Boolean = False
        Dim vNMessage As String = $"Potvrdenie o nerealizovanej platbe - fiškálna pokladňa ""{EnumHelper.GetDescription(TypFiscal)}"" nepodporuje túto funkciu"

        Select Case TypDLL

            Case eTypDLL.EFoxTcp

            Case eTypDLL.EFoxComm

            Case eTypDLL.BowaComm

            Case eTypDLL.KasoTaxIS

                OverCiSuFuncVeciNastavene()

                FuncWaitKolieskoAKratkyTextStart(
                                                "Zrušenie platby",
                                                "Finálne overenie prijatia platby a zrušenie...",
                                                 Me.FuncOdkazNaForm)

                ' True when the override really differs from the receipt. An override ID of "B"
                ' against a stored "A" gives True. An empty or equal override ID with a default
                ' override date gives False. An empty or equal override ID with a given date is
                ' True only when it differs from the stored date.
                Dim isOverride As Boolean? = (
                    If(
                    Not overrideIdTransakcie.IsNotEmpty OrElse
                    paragon?.QrKodTransakciaID = overrideIdTransakcie,
                    If(
                        overrideDatumVytvoreniaTransakcie = Nothing,
                        False,
                        paragon?.QrKodTransakciaDatum <> overrideDatumVytvoreniaTransakcie),
                    True))

                ' Effective values sent to the device: each override is used only when it is set,
                ' otherwise the receipt's stored value is used.
                Dim vIdTransakcie As String = If(overrideIdTransakcie.IsNotEmpty, overrideIdTransakcie, paragon.QrKodTransakciaID)
                Dim vDatumVytvoreniaTransakcie As Date = If(
                            overrideDatumVytvoreniaTransakcie <> Nothing,
                            overrideDatumVytvoreniaTransakcie,
                            paragon.QrKodTransakciaDatum)

                ' The cancellation is sent twice with the same arguments. The message is cleared
                ' only when both responses are OK, otherwise both responses' Message and
                ' ErrorCodeDesc are joined with " - ".
                Dim vOdpovedKasoTaxIS As ZrusQrKodPlatbyStatusSun = KasoTaxIS.ZrusQrKodPlatby(vIdTransakcie, vDatumVytvoreniaTransakcie)
                Dim vOdpovedKasoTaxISSkus As ZrusQrKodPlatbyStatusSun = KasoTaxIS.ZrusQrKodPlatby(vIdTransakcie, vDatumVytvoreniaTransakcie)

                If vOdpovedKasoTaxIS.OK AndAlso
                   vOdpovedKasoTaxISSkus.OK Then
                    vNMessage = String.Empty
                Else
                    vNMessage = vOdpovedKasoTaxIS.Message &
                                " - " &
                                vOdpovedKasoTaxIS.ErrorCodeDesc &
                                " - " &
                                vOdpovedKasoTaxISSkus.Message &
                                " - " &
                                vOdpovedKasoTaxISSkus.ErrorCodeDesc
                End If

                ' Audit entry is written only for a differing override. It records the effective
                ' ID and date, the user's login, the receipt Oid (Guid.Empty without a receipt)
                ' and ADE.Rok(). It is committed at once in its own unit of work, apart from the
                ' receipt's session.
                If isOverride Then
                    Using unov As New UnitOfWorkEcoSun(ADE)
                        Dim al As New tAuditLog(
                            unov,
                            Now,
                            ADE.AktualnyUzivatel.LoginMeno,
                            GetType(tParagon).Name,
                            "Zmena",
                            "ZrusQrKodPrePlatbu() udaje override",
                            $"ID={vIdTransakcie}{vbNewLine}Datum={vDatumVytvoreniaTransakcie}",
                            If(paragon IsNot Nothing, paragon.Oid, Guid.Empty),
                            ADE.Rok())
                        unov.CommitChanges()
                    End Using
                End If

                'nastav prazdne pole ak je ok 
                If vOdpovedKasoTaxIS.OK AndAlso paragon IsNot Nothing Then
                    ' Only the first response's OK decides the clearing. Clearing is skipped only
                    ' when the caller passed nulujUdajeParagonuAjAkOverride False and the override
                    ' differs. The fields change on the receipt object and are not committed here.
                    If Not nulujUdajeParagonuAjAkOverride AndAlso isOverride Then

                    Else
                        ZrusQrKodPrePlatbu_NulujUdajeParagonuOQrTransakcii(paragon)
                    End If
                End If

                FuncWaitKolieskoAKratkyTextEnd()

            Case eTypDLL.EFoxEKasa

            Case eTypDLL.FiskalPro

            Case eTypDLL.Emulator

        End Select

        Return (ok:=vNOK, message:=vNMessage)

    End Function
    ''' <summary>
    ''' For KasoTaxIS, resets the transaction ID to empty and the date to the default Date value,
    ''' which MozemVolatZrusQrKodPrePlatbu then treats as missing. Every other type leaves the
    ''' receipt untouched.
    ''' </summary>
    Public Sub ZrusQrKodPrePlatbu_NulujUdajeParagonuOQrTransakcii(ByVal paragon As tParagon)
        Select Case TypDLL

            Case eTypDLL.EFoxTcp

            Case eTypDLL.EFoxComm

            Case eTypDLL.BowaComm

            Case eTypDLL.KasoTaxIS

                paragon.QrKodTransakciaID = String.Empty
                paragon.QrKodTransakciaDatum = Nothing

            Case eTypDLL.EFoxEKasa

            Case eTypDLL.FiskalPro

            Case eTypDLL.Emulator

        End Select

    End Sub
    ''' <summary>
    ''' Has no declared return type, so it returns Object. KasoTaxIS passes Date.MinValue as the
    ''' date argument to DajQrTransakcie, and every other type gets Nothing.
    ''' </summary>
    Public Function DajZoznamQrTransakcii()
        Select Case TypDLL

            Case eTypDLL.EFoxTcp

            Case eTypDLL.EFoxComm

            Case eTypDLL.BowaComm

            Case eTypDLL.KasoTaxIS

                Return KasoTaxIS.DajQrTransakcie(Date.MinValue)

            Case eTypDLL.EFoxEKasa

            Case eTypDLL.FiskalPro

            Case eTypDLL.Emulator

        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Returns the device's info for one transaction ID under KasoTaxIS, and Nothing for every
    ''' other type.
    ''' </summary>
    Public Function DajDiagnostickeInfoKuQrTransakcii(ByVal IdTransakcie As String)
        Select Case TypDLL

            Case eTypDLL.EFoxTcp

            Case eTypDLL.EFoxComm

            Case eTypDLL.BowaComm

            Case eTypDLL.KasoTaxIS

                Return KasoTaxIS.DajInfoQrPlatby(IdTransakcie)

            Case eTypDLL.EFoxEKasa

            Case eTypDLL.FiskalPro

            Case eTypDLL.Emulator

        End Select
        Return Nothing
    End Function
    ''' <summary>
    ''' Connects to the fiscal device configured for this computer and returns whether it is usable.
    ''' LastError is preset to a generic message, which is kept when initialization fails. With
    ''' VynutitInicializaciu, the register-record lookup and type check are skipped, Koniec() closes
    ''' any existing connection, and the later DKP/SN and training-file checks are skipped too.
    ''' </summary>
    Public Function Start(ByVal AppData As AplikaciaDataEcosun, Optional ByVal VynutitInicializaciu As Boolean = False, Optional ByRef LastError As String = "") As Boolean

        Dim vReinicializacia As Boolean = False

        ' Cleared first so that any early return leaves the object marked not OK and without a
        ' register record.
        _FiskalPokladna = Nothing
        _OK = False

        ADE = AppData

        LastError = "Fiškálna tlačiareň nie je pripojená, alebo nepracuje správne!"

        If Not VynutitInicializaciu Then

            ' Nothing here means zero or more than one active record matched this computer.
            _FiskalPokladna = VratAktualnaFiskalPokladna(ADE)

            If FiskalPokladna Is Nothing Then
                LastError = "Pre tento počítač nie je správne definovaná fiškálna pokladňa!"
                Return False
            End If

            If FiskalPokladna.Typ <> ADE.Nastavenia.PocitacShop.FiscalTyp Then
                LastError = "Pre tento počítač je definovaný iný typ fiškálnej tlačiarne ako je nastavené v nastaveniach aplikácie v module SHOP!"
                Return False
            End If

        Else

            Koniec()

        End If

        ' The settings type chooses the driver family. The EFox family then splits by EFoxTyp:
        ' FiServ uses EFoxTcp, while USB, COM and LAN use EFoxComm. Any other EFoxTyp leaves
        ' _TypDLL with its earlier value.
        _TypFiscal = ADE.Nastavenia.PocitacShop.FiscalTyp

        Select Case TypFiscal

            Case eTypFiscal.ElcomEFox

                Select Case ADE.Nastavenia.PocitacShop.EFoxTyp

                    Case eTypEFox.FiServ
                        _TypDLL = eTypDLL.EFoxTcp

                    Case eTypEFox.USB, eTypEFox.COM, eTypEFox.LAN
                        _TypDLL = eTypDLL.EFoxComm

                End Select

            Case eTypFiscal.BowaPegasFM
                _TypDLL = eTypDLL.BowaComm

            Case eTypFiscal.TaxIS
                _TypDLL = eTypDLL.KasoTaxIS

            Case eTypFiscal.EFoxEKasa
                _TypDLL = eTypDLL.EFoxEKasa

            Case eTypFiscal.FiskalProTX, eTypFiscal.FiskalProAndroid
                _TypDLL = eTypDLL.FiskalPro

            Case eTypFiscal.Emulator
                _TypDLL = eTypDLL.Emulator

            Case Else

                LastError = "V nastaveniach aplikácie v module SHOP nie je zvolený typ fiškálnej tlačiarne!"
                Return False

        End Select

        Dim EFoxPrintTypeChar As String

        ' Ihlickova maps to "M", and Termo or any other value maps to "T".
        Select Case ADE.Nastavenia.PocitacShop.EFoxPrinterType
            Case eTypEFoxTlaciaren.Termo : EFoxPrintTypeChar = "T"
            Case eTypEFoxTlaciaren.Ihlickova : EFoxPrintTypeChar = "M"
            Case Else : EFoxPrintTypeChar = "T"
        End Select

        ' A still-working connection is reused: when TestKomunikacie succeeds, the whole
        ' initialization is skipped, and Trening is not reset either.
        If OKObjekt Then
            vReinicializacia = TestKomunikacie()
        End If

        If Not vReinicializacia Then

            Select Case TypDLL

                Case eTypDLL.EFoxTcp
                    vReinicializacia = InicializaciaEFoxTcp(
                                                     ADE.Nastavenia.PocitacShop.EFoxCesta,
                                                     ADE.Nastavenia.PocitacShop.EFoxTcpServer,
                                                     ADE.Nastavenia.PocitacShop.EFoxTcpPort,
                                                     ADE.Nastavenia.PocitacShop.EFoxTcpPortCOM,
                                                     My.Computer.Name & " - " & My.User.Name,
                                                     "EcoSun.NET",
                                                     True, False, ADE.Nastavenia.PocitacShop.EFoxZdielanie)

                Case eTypDLL.EFoxComm

                    Select Case ADE.Nastavenia.PocitacShop.EFoxTyp
                        ' USB and COM pass a port number (COM also passes a speed), while LAN
                        ' passes zero ports and a server and port.
                        Case eTypEFox.USB
                            vReinicializacia = InicializaciaEFoxComm(
                                                     ADE.Nastavenia.PocitacShop.EFoxCesta,
                                                     EFoxPrintTypeChar,
                                                     ADE.Nastavenia.PocitacShop.EFoxUsbPortCOM, 0,
                                                     "", 0,
                                                     My.Computer.Name & " - " & My.User.Name,
                                                     "EcoSun.NET")

                        Case eTypEFox.COM
                            vReinicializacia = InicializaciaEFoxComm(
                                                     ADE.Nastavenia.PocitacShop.EFoxCesta,
                                                     EFoxPrintTypeChar,
                                                     ADE.Nastavenia.PocitacShop.EFoxComPortCOM, ADE.Nastavenia.PocitacShop.EFoxComPortRychlost,
                                                     "", 0,
                                                     My.Computer.Name & " - " & My.User.Name,
                                                     "EcoSun.NET")

                        Case eTypEFox.LAN
                            vReinicializacia = InicializaciaEFoxComm(
                                                     ADE.Nastavenia.PocitacShop.EFoxCesta,
                                                     EFoxPrintTypeChar,
                                                     0, 0,
                                                     ADE.Nastavenia.PocitacShop.EFoxLanServer, ADE.Nastavenia.PocitacShop.EFoxLanPort,
                                                     My.Computer.Name & " - " & My.User.Name,
                                                     "EcoSun.NET")
                    End Select

                Case eTypDLL.BowaComm
                    vReinicializacia = InicializaciaBowaComm(
                                                     ADE.Nastavenia.PocitacShop.PegasCesta,
                                                     ADE.Nastavenia.PocitacShop.PegasPortCOM, ADE.Nastavenia.PocitacShop.PegasRychlost,
                                                     My.Computer.Name & " - " & My.User.Name,
                                                     "EcoSun.NET")

                Case eTypDLL.KasoTaxIS
                    vReinicializacia = InicializaciaKasoTaxIS(
                                                     ADE.Nastavenia.PocitacShop.TaxISCesta,
                                                     ADE.Nastavenia.PocitacShop.TaxISPortCOM,
                                                     ADE.Nastavenia.PocitacShop.TaxISLCDPortCOM,
                                                     ADE.Nastavenia.PocitacShop.TaxISDKP,
                                                     ADE.Nastavenia.PocitacShop.TaxISHeslo,
                                                     ADE.Nastavenia.PocitacShop.TaxISTimeOut,
                                                     ADE.Nastavenia.PocitacShop.TaxISVypnutVarovanieInet,
                                                     ADE.Nastavenia.PocitacShop.TaxISTyp,
                                                     ADE.Nastavenia.PocitacShop.TaxISRestServer,
                                                     ADE.Nastavenia.PocitacShop.TaxISRestPort,
                                                     ADE.Nastavenia.PocitacShop.TaxISDetailneLogovanie)

                Case eTypDLL.EFoxEKasa
                    vReinicializacia = InicializaciaEFoxEKasa(
                                                     ADE.Nastavenia.PocitacShop.EFoxEKasaCesta,
                                                     ADE.Nastavenia.PocitacShop.EFoxEKasaPortCOM,
                                                     ADE.Nastavenia.PocitacShop.EFoxEKasaPortRychlost,
                                                     ADE.Nastavenia.PocitacShop.EFoxEKasaLanServer,
                                                     ADE.Nastavenia.PocitacShop.EFoxEKasaLanPort,
                                                     ADE.Nastavenia.PocitacShop.EFoxEKasaTyp)

                Case eTypDLL.FiskalPro
                    vReinicializacia = InicializaciaFiskalPro(
                                                     ADE.Nastavenia.PocitacShop.FiskalProCesta,
                                                     ADE.Nastavenia.PocitacShop.FiskalProLanServer,
                                                     ADE.Nastavenia.PocitacShop.FiskalProLanPort,
                                                     ADE.Nastavenia.PocitacShop.FiskalProLcdPort)

                Case eTypDLL.Emulator
                    vReinicializacia = InicializaciaEmulator(
                                                    ADE.Nastavenia.PocitacShop.EmulatorCesta,
                                                    ADE.Nastavenia.PocitacShop.EmulatorTlaciaren)

            End Select

            ' Reset after every fresh initialization. It is set again below only when the training
            ' file exists.
            Trening = False

        End If

        ' Demo reports success before the DKP/SN checks, whatever the initialization returned.
        If Demo Then

            _OK = True
            Return True

        End If

        ' FiskalPokladna is set on this path, because the non-forced branch already returned when
        ' it was Nothing. The connected device's DKP and SN must match the stored record.
        If vReinicializacia And Not VynutitInicializaciu Then

            If DKP <> FiskalPokladna.DKP Then
                LastError = "Pre tento počítač je nastavené iné DKP ako má pripojená fiškálna tlačiareň!"
                Return False
            End If

            If SN <> FiskalPokladna.SN Then
                LastError = "Pre tento počítač je nastavené iné SN ako má pripojená fiškálna tlačiareň!"
                Return False
            End If

            ' A shop_trening.dat file next to the executable switches the device into training
            ' mode.
            Dim file As New IO.FileInfo(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "shop_trening.dat"))

            If file.Exists Then
                TreningovyRezim(True)
                Trening = True
            End If

        End If

        ' _OK mirrors the initialization result, and the OK property reports it.
        _OK = vReinicializacia

        Return OK

    End Function

    ''' <summary>
    ''' Koniec() runs and ADE is cleared only for an explicit dispose that has not run yet. The flag
    ''' is set either way.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)

        If Not Me.UzBoloDispose Then
            If disposing Then
                Koniec()
                ADE = Nothing
            End If
        End If

        Me.UzBoloDispose = True

    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose

        ' The flag is reset before each call, so every call to Dispose() runs Koniec() again.
        Me.UzBoloDispose = False

        Dispose(True)
        GC.SuppressFinalize(Me)

    End Sub

    ''' <summary>
    ''' Loads the active register record whose computer matches VratPocitacID in a short-lived unit
    ''' of work. Exactly one match is returned, and zero or several give Nothing. The unit of work
    ''' is disposed in Finally before the object is returned.
    ''' </summary>
    Public Shared Function VratAktualnaFiskalPokladna(ByVal AppData As AplikaciaDataEcosun) As tFiskalPokladna

        Dim vFiskalPokladna As tFiskalPokladna = Nothing
        Dim uow As New UnitOfWorkEcoSun(AppData)

        Try
            Dim prevadzkyPouzivajuceAktualnuPokladnicu As New XPCollectionSun(Of tFiskalPokladna)(uow, CriteriaOperator.Parse("(Aktivna = ?) And (Pocitac.PocitacID = ?)", True, VratPocitacID))

            If prevadzkyPouzivajuceAktualnuPokladnicu.Count = 1 Then vFiskalPokladna = prevadzkyPouzivajuceAktualnuPokladnicu(0)
        Finally
            If uow IsNot Nothing Then uow.Dispose()
        End Try

        Return vFiskalPokladna

    End Function


    Public Shared Function VratZoznamAktivnychDKP(ByVal pUow As UnitOfWorkEcoSun, ByVal pIbaMojeDKP As String) As List(Of String)

        ' Users with full SHOP_PREHLADINYCHDKP access get every active DKP, distinct and sorted.
        ' Everyone else gets a list holding only pIbaMojeDKP when an active record has it,
        ' otherwise an empty list.
        If pUow.AplikaciaDataEcoSun.AktualnyUzivatel.Pristup("SHOP_PREHLADINYCHDKP") = ePristup.Plny Then
            Return (From po In New XPQuery(Of tFiskalPokladna)(pUow) Where po.Aktivna Order By po.DKP Select po.DKP).Distinct.ToList
        Else
            Return (From po In New XPQuery(Of tFiskalPokladna)(pUow) Where po.Aktivna And po.DKP = pIbaMojeDKP Order By po.DKP Select po.DKP).Distinct.ToList
        End If

    End Function

    ''' <summary>
    ''' Finds the receipt HTML the TaxIS device saved and pulls its UID. It returns an empty triple
    ''' unless the type is TaxIS, the date is set and the number is non-zero.
    ''' </summary>
    Public Shared Function TaxisNajdiUidBlockuVPriecinku(ByVal ADE As AplikaciaDataEcosun,
                                                         ByVal pDatum As Date,
                                                         ByVal pCisloDokladu As Integer,
                                                         Optional akSaNepodariCitatTakOtvor As Boolean = True) As (stringSubor As String, stringUid As String, madelSaOpenthis As Boolean)

        ' Because of OrElse, a zero document number returns empty even when the type and date
        ' checks pass.
        If Not (ADE.Nastavenia.PocitacShop.FiscalTyp = eTypFiscal.TaxIS AndAlso pDatum <> Nothing) OrElse pCisloDokladu = 0 Then Return (stringSubor:=String.Empty, stringUid:=String.Empty, madelSaOpenthis:=False)

        ' Definovanie cesty a názvu súboru v závislosti od dátumu a čísla dokladu
        Dim vCestaKPriecinku As String = IO.Path.Combine(
                New String() {
                    ADE.Nastavenia.PocitacShop.TaxISCesta,
                    "Printer",
                    pDatum.Year.ToString,
                    pDatum.Month.ToString("D2"),
                    pDatum.Day.ToString("D2")
                })

        ' Zero-padded to four digits, so document 7 becomes 0007_PD.html, in a folder of year,
        ' two-digit month and two-digit day (month 3 becomes 03).
        Dim vNazovSuboruDokladu As String = $"{pCisloDokladu.ToString("D4")}_PD.html"

        Dim vCelaCestaKSuboru As String = IO.Path.Combine(vCestaKPriecinku, vNazovSuboruDokladu)

        ' Kontrola existencie súboru
        If io.File.Exists(vCelaCestaKSuboru) Then
            Try
                Dim vHtmlSuborText As String = IO.File.ReadAllText(vCelaCestaKSuboru)
                ' The text is read again through a stream opened with FileShare.ReadWrite and
                ' decoded as UTF-8, and this read replaces the first one.
                Using vFS As New IO.FileStream(vCelaCestaKSuboru, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)

                    Using vSR As New IO.StreamReader(vFS, System.Text.Encoding.UTF8)
                        vHtmlSuborText = vSR.ReadToEnd()

                    End Using
                End Using

                ' Captures the first run of uppercase letters, digits and hyphens after "UID:", so
                ' "UID:AB-12x" yields "AB-12".
                Dim vRegEx As New Text.RegularExpressions.Regex("UID:([A-Z0-9\-]+)")
                Dim vMatch As Text.RegularExpressions.Match = vRegEx.Match(vHtmlSuborText)

                If vMatch.Success Then
                    Dim vUid As String = vMatch.Groups(1).Value
                    Return (stringSubor:=vCelaCestaKSuboru, stringUid:=vUid, madelSaOpenthis:=False)
                End If
            Catch ex As Exception
                GlobalDataError.WriteErrorLog(ex, ADE)
            End Try

            ' Reached when no UID was found or reading failed. It opens the file with the shell's
            ' default handler and reports that with madelSaOpenthis True. If opening fails, it
            ' logs the error and returns the path with an empty UID.
            If akSaNepodariCitatTakOtvor Then
                Try
                    Dim vPSI As New System.Diagnostics.ProcessStartInfo() With {
                            .FileName = vCelaCestaKSuboru,
                            .UseShellExecute = True
                        }
                    System.Diagnostics.Process.Start(vPSI)
                    Return (stringSubor:=vCelaCestaKSuboru, stringUid:=String.Empty, madelSaOpenthis:=True)
                Catch ex As Exception
                    GlobalDataError.WriteErrorLog(ex, ADE)
                End Try
            End If

            Return (stringSubor:=vCelaCestaKSuboru, stringUid:=String.Empty, madelSaOpenthis:=False)
        End If

        Return (stringSubor:=String.Empty, stringUid:=String.Empty, madelSaOpenthis:=False)

    End Function

    ''' <summary>
    ''' Worked out once and cached in shared fields for the whole process. The checks run in order
    ''' and the later one wins: on or after a fixed cutoff date the value is True, the presence of
    ''' 5c.dat forces True, and no5c.dat forces False over both. Without any of these it stays
    ''' False.
    ''' </summary>
    Public Shared ReadOnly Property JeZaokruhlovanieNaPatCentov As Boolean
        Get
            If _JeZaokruhlovanieNaPatCentovNacitane Then Return _JeZaokruhlovanieNaPatCentov

            Dim vNubFileExistujeNo5c As New IO.FileInfo(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "5c.dat"))
            Dim vNubFileExistujeJe5c As New IO.FileInfo(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "no5c.dat"))

            If Now.Date >= #07/01/2022# Then _JeZaokruhlovanieNaPatCentov = True
            If vNubFileExistujeNo5c.Exists Then _JeZaokruhlovanieNaPatCentov = True
            If vNubFileExistujeJe5c.Exists Then _JeZaokruhlovanieNaPatCentov = False

            _JeZaokruhlovanieNaPatCentovNacitane = True

            Return _JeZaokruhlovanieNaPatCentov

        End Get
    End Property

    ''' <summary>
    ''' Throws only for FiskalProAndroid, and every other type, FiskalProTX included, returns
    ''' without effect.
    ''' </summary>
    Private Sub ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
        If TypFiscal = eTypFiscal.FiskalProAndroid Then
            Throw New Exception($"Pre typ pokladne {EnumHelper.GetDescription(TypFiscal)} nie je táto funkcia podporovaná")
        End If
    End Sub

End Class
