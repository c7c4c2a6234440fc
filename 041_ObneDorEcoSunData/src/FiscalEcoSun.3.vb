' Forwards each FiscalEcoSun operation to exactly one of seven device backends, chosen by TypDLL,
' and returns that backend's result. Every public method first checks OKObjekt. If it is false,
' the method returns a neutral value (False, String.Empty, 0 or Date.MinValue) and no backend
' member is reached. The same neutral value comes back when TypDLL matches none of the listed
' cases, because no Select has a Case Else. Where a backend lacks an operation, the code either
' maps it to a near equivalent, such as ParagonPolozkaPridatZlava, or leaves an empty case. The
' only state kept here is in Reset, which clears Trening and Demo; any state carried between calls
' lives in the chosen backend.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Win
Imports ObneDor.FiscalModul

Partial Public Class FiscalEcoSun

    Implements IDisposable

    ''' <summary>
    ''' Only KasoTaxIS receives CisloKuponu, through its own ParagonPolozkaPridatKupon. Every other
    ''' backend gets the line as ParagonPolozkaPridatZlava with a fixed quantity of 1 and
    ''' String.Empty as the sixth argument, so the coupon number is dropped for them. For example, a
    ''' call with JednotkovaCena 2.50 on EFoxComm becomes ParagonPolozkaPridatZlava(ID, Nazov, 1,
    ''' 2.50, DPH, String.Empty, Poznamka).
    ''' </summary>
    Public Function ParagonPolozkaPridatKupon(ID As String, Nazov As String, CisloKuponu As String, JednotkovaCena As Double, DPH As Char, Poznamka As String) As Boolean
        Dim RetVal As Boolean = False

        ' This guard is repeated in every method. A false OKObjekt returns before any backend
        ' member is touched.
        If Not OKObjekt Then Return False

        ' There is no Case Else, so a TypDLL value outside the seven cases leaves RetVal at its
        ' initial False.
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.ParagonPolozkaPridatKupon(ID, Nazov, CisloKuponu, JednotkovaCena, DPH, Poznamka)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.Emulator
                RetVal = Emulator.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' KasoTaxIS and EFoxEKasa have a dedicated ParagonPolozkaPridatZaloha that takes no quantity.
    ''' The other five backends record the line through ParagonPolozkaPridatZlava with quantity 1
    ''' and String.Empty, the same mapping that ParagonPolozkaPridatKupon uses. Keep the two
    ''' mappings in step when editing either one.
    ''' </summary>
    Public Function ParagonPolozkaPridatZaloha(ID As String, Nazov As String, JednotkovaCena As Double, DPH As Char, Poznamka As String) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.ParagonPolozkaPridatZaloha(ID, Nazov, JednotkovaCena, DPH, Poznamka)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.ParagonPolozkaPridatZaloha(ID, Nazov, JednotkovaCena, DPH, Poznamka)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

            Case eTypDLL.Emulator
                RetVal = Emulator.ParagonPolozkaPridatZlava(ID, Nazov, 1, JednotkovaCena, DPH, String.Empty, Poznamka)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' Rok, Mesiac, Den and Cislo pass to every backend unchanged. No range check happens here, so
    ''' a value such as Mesiac 13 reaches the backend as is.
    ''' </summary>
    Public Function DuplikatParagon(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.DuplikatParagon(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.DuplikatParagon(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.DuplikatParagon(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.DuplikatParagon(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.DuplikatParagon(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.DuplikatParagon(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.Emulator
                RetVal = Emulator.DuplikatParagon(Rok, Mesiac, Den, Cislo)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' Only EFoxTcp, EFoxComm, BowaComm and KasoTaxIS are asked for the text. For EFoxEKasa,
    ''' FiskalPro and Emulator the result stays String.Empty, just as when OKObjekt is false.
    ''' DuplikatParagonZobrazit treats that empty result as nothing to show.
    ''' </summary>
    Public Function DuplikatParagonObsahSuboru(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As String
        Dim RetVal As String = String.Empty

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.DuplikatParagonObsahSuboru(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.DuplikatParagonObsahSuboru(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.DuplikatParagonObsahSuboru(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.DuplikatParagonObsahSuboru(Rok, Mesiac, Den, Cislo)

            ' Listing these three types with no body has the same effect as omitting them: RetVal
            ' keeps its String.Empty start value.
            Case eTypDLL.EFoxEKasa

            Case eTypDLL.FiskalPro

            Case eTypDLL.Emulator

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' EFoxTcp, EFoxComm and BowaComm have no display call here. For them the text comes from
    ''' DuplikatParagonObsahSuboru, is shown in a window titled Bloček, and the method returns True
    ''' only if that text was non-empty. KasoTaxIS, FiskalPro and Emulator display through their own
    ''' backend call. EFoxEKasa has an empty case, so it returns False.
    ''' </summary>
    Public Function DuplikatParagonZobrazit(Rok As Integer, Mesiac As Integer, Den As Integer, Cislo As Integer) As Boolean
        ' RetVal has no explicit initialiser, but as a Boolean it starts False. That is the value
        ' returned by the OKObjekt guard and for EFoxEKasa.
        Dim RetVal As Boolean
        Dim DuplikatText As String = String.Empty

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp, eTypDLL.EFoxComm, eTypDLL.BowaComm
                ' This call to the public DuplikatParagonObsahSuboru repeats the OKObjekt check,
                ' which has already passed, and goes through the same TypDLL switch. This branch
                ' therefore depends on that method keeping a real call for these three types. If
                ' one of them were emptied there, this branch would silently return False.
                DuplikatText = DuplikatParagonObsahSuboru(Rok, Mesiac, Den, Cislo)
                ' An empty text means no duplicate was obtained. Nothing is shown and RetVal stays
                ' False.
                If DuplikatText.Length > 0 Then
                    ObneDor.Fw.Win.Info.ZobrazitText("Bloček", DuplikatText, True, True)
                    RetVal = True
                End If

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.DuplikatParagonZobrazit(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.EFoxEKasa

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.DuplikatParagonZobrazit(Rok, Mesiac, Den, Cislo)

            Case eTypDLL.Emulator
                RetVal = Emulator.DuplikatParagonZobrazit(Rok, Mesiac, Den, Cislo)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' The three QrKodTransakcia parameters are forwarded only to KasoTaxIS. The other six backends
    ''' get just TextUhrady, Suma and Poznamka, so the QR values have no effect for them. Suma stays
    ''' a Double on every path, while QrKodTransakciaSuma is a Decimal.
    ''' </summary>
    Public Function ParagonUhradaFa(TextUhrady As String, Suma As Double, Poznamka As String, QrKodTransakciaId As String, QrKodTransakciaDatum As Date, QrKodTransakciaSuma As Decimal) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.ParagonUhradaFa(TextUhrady, Suma, Poznamka)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.ParagonUhradaFa(TextUhrady, Suma, Poznamka)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.ParagonUhradaFa(TextUhrady, Suma, Poznamka)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.ParagonUhradaFa(TextUhrady, Suma, Poznamka, QrKodTransakciaId, QrKodTransakciaDatum, QrKodTransakciaSuma)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.ParagonUhradaFa(TextUhrady, Suma, Poznamka)

            Case eTypDLL.FiskalPro
                ' FiskalPro returns a tuple. Only Item1 is kept as the success flag, and the other
                ' items are discarded here.
                RetVal = FiskalPro.ParagonUhradaFa(TextUhrady, Suma, Poznamka).Item1

            Case eTypDLL.Emulator
                RetVal = Emulator.ParagonUhradaFa(TextUhrady, Suma, Poznamka)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' This is the first of the four ParagonUhradaFaMulti methods. All four forward to whichever
    ''' backend TypDLL selects at the moment of the call, and this class keeps nothing between them.
    ''' Whatever Vytvorit starts and PolozkaPridat adds lives in that backend. Changing TypDLL
    ''' between these calls would send later calls to a backend that never saw the earlier ones.
    ''' </summary>
    Public Function ParagonUhradaFaMultiVytvorit() As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.ParagonUhradaFaMultiVytvorit()

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.ParagonUhradaFaMultiVytvorit()

            Case eTypDLL.BowaComm
                RetVal = BowaComm.ParagonUhradaFaMultiVytvorit()

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.ParagonUhradaFaMultiVytvorit()

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.ParagonUhradaFaMultiVytvorit()

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.ParagonUhradaFaMultiVytvorit()

            Case eTypDLL.Emulator
                RetVal = Emulator.ParagonUhradaFaMultiVytvorit()

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' Cena is passed as a Double to every backend except KasoTaxIS, which receives a Decimal.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPolozkaPridat(Text As String, Cena As Double, Poznamka As String) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.ParagonUhradaFaMultiPolozkaPridat(Text, Cena, Poznamka)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.ParagonUhradaFaMultiPolozkaPridat(Text, Cena, Poznamka)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.ParagonUhradaFaMultiPolozkaPridat(Text, Cena, Poznamka)

            Case eTypDLL.KasoTaxIS
                ' CDec converts the Double to Decimal with at most 15 significant digits, so a
                ' Cena of 12.3 arrives as exactly 12.3 rather than its binary approximation. CDec
                ' throws OverflowException for NaN, infinity or a magnitude beyond the Decimal
                ' range, and nothing here catches that exception.
                RetVal = KasoTaxIS.ParagonUhradaFaMultiPolozkaPridat(Text, CDec(Cena), Poznamka)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.ParagonUhradaFaMultiPolozkaPridat(Text, Cena, Poznamka)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.ParagonUhradaFaMultiPolozkaPridat(Text, Cena, Poznamka)

            Case eTypDLL.Emulator
                RetVal = Emulator.ParagonUhradaFaMultiPolozkaPridat(Text, Cena, Poznamka)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' As in ParagonUhradaFa, the QR transaction data goes only to KasoTaxIS, and FiskalPro's tuple
    ''' result is reduced to Item1. Hlavicka, Pata and Predavac reach every backend unchanged.
    ''' </summary>
    Public Function ParagonUhradaFaMultiUzatvorit(Hlavicka As String, Pata As String, Predavac As String, QrKodTransakciaId As String, QrKodTransakciaDatum As Date, QrKodTransakciaSuma As Decimal) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.ParagonUhradaFaMultiUzatvorit(Hlavicka, Pata, Predavac)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.ParagonUhradaFaMultiUzatvorit(Hlavicka, Pata, Predavac)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.ParagonUhradaFaMultiUzatvorit(Hlavicka, Pata, Predavac)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.ParagonUhradaFaMultiUzatvorit(Hlavicka, Pata, Predavac, QrKodTransakciaId, QrKodTransakciaDatum, QrKodTransakciaSuma)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.ParagonUhradaFaMultiUzatvorit(Hlavicka, Pata, Predavac)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.ParagonUhradaFaMultiUzatvorit(Hlavicka, Pata, Predavac).Item1

            Case eTypDLL.Emulator
                RetVal = Emulator.ParagonUhradaFaMultiUzatvorit(Hlavicka, Pata, Predavac)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' No arguments are taken or passed. The backend's own state alone decides which pending
    ''' multi-payment data this call acts on.
    ''' </summary>
    Public Function ParagonUhradaFaMultiZahodit() As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.ParagonUhradaFaMultiZahodit()

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.ParagonUhradaFaMultiZahodit()

            Case eTypDLL.BowaComm
                RetVal = BowaComm.ParagonUhradaFaMultiZahodit()

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.ParagonUhradaFaMultiZahodit()

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.ParagonUhradaFaMultiZahodit()

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.ParagonUhradaFaMultiZahodit()

            Case eTypDLL.Emulator
                RetVal = Emulator.ParagonUhradaFaMultiZahodit()

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' Poznamka is forwarded unchanged to all seven backends. This method differs from
    ''' UzavierkaDenna only in the backend member it calls, so a change to the dispatch usually
    ''' belongs in both.
    ''' </summary>
    Public Function UzavierkaDennaPriebezna(Poznamka As String) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.UzavierkaDennaPriebezna(Poznamka)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.UzavierkaDennaPriebezna(Poznamka)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.UzavierkaDennaPriebezna(Poznamka)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.UzavierkaDennaPriebezna(Poznamka)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.UzavierkaDennaPriebezna(Poznamka)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.UzavierkaDennaPriebezna(Poznamka)

            Case eTypDLL.Emulator
                RetVal = Emulator.UzavierkaDennaPriebezna(Poznamka)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' The result is whatever the backend reports. It is False for a false OKObjekt or an unlisted
    ''' TypDLL, so a caller cannot tell a skipped call from a failed one.
    ''' </summary>
    Public Function UzavierkaDenna(Poznamka As String) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.UzavierkaDenna(Poznamka)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.UzavierkaDenna(Poznamka)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.UzavierkaDenna(Poznamka)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.UzavierkaDenna(Poznamka)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.UzavierkaDenna(Poznamka)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.UzavierkaDenna(Poznamka)

            Case eTypDLL.Emulator
                RetVal = Emulator.UzavierkaDenna(Poznamka)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' Pure alias: all behaviour, including the OKObjekt guard, comes from PriamaTlac.
    ''' </summary>
    Public Function NefiskalnaTlac(Text As String) As Boolean
        Return PriamaTlac(Text)
    End Function

    ''' <summary>
    ''' Text is passed unchanged to the backend's PriamaTlac. No line splitting, encoding or length
    ''' handling happens in this method.
    ''' </summary>
    Public Function PriamaTlac(Text As String) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.PriamaTlac(Text)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.PriamaTlac(Text)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.PriamaTlac(Text)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.PriamaTlac(Text)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.PriamaTlac(Text)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.PriamaTlac(Text)

            Case eTypDLL.Emulator
                RetVal = Emulator.PriamaTlac(Text)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' Date.MinValue doubles as the failure value. It is returned when OKObjekt is false or TypDLL
    ''' matches no case, so callers should compare against Date.MinValue before using the result as
    ''' a device time.
    ''' </summary>
    Public Function DatumCasVrat() As Date
        Dim RetVal As Date = Date.MinValue

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.DatumCasVrat()

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.DatumCasVrat()

            Case eTypDLL.BowaComm
                RetVal = BowaComm.DatumCasVrat()

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.DatumCasVrat()

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.DatumCasVrat()

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.DatumCasVrat()

            Case eTypDLL.Emulator
                RetVal = Emulator.DatumCasVrat()

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' The string is forwarded unchanged, with no parsing or length check here. Any format check,
    ''' for example rejecting a 12-character value, is left to the backend.
    ''' </summary>
    Public Function DatumCasNastav(YYYYMMDDHHMMSS As String) As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.DatumCasNastav(YYYYMMDDHHMMSS)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.DatumCasNastav(YYYYMMDDHHMMSS)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.DatumCasNastav(YYYYMMDDHHMMSS)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.DatumCasNastav(YYYYMMDDHHMMSS)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.DatumCasNastav(YYYYMMDDHHMMSS)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.DatumCasNastav(YYYYMMDDHHMMSS)

            Case eTypDLL.Emulator
                RetVal = Emulator.DatumCasNastav(YYYYMMDDHHMMSS)

        End Select

        Return RetVal
    End Function

    Public Function ZasuvkaOtvorit() As Boolean
        Dim RetVal As Boolean = False
        ' The drawer number is fixed at 1, so every backend is asked to open the same drawer.
        ' Callers cannot choose another one through this method.
        Dim CisloZasuvky As Integer = 1

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.ZasuvkaOtvorit(CisloZasuvky)

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.ZasuvkaOtvorit(CisloZasuvky)

            Case eTypDLL.BowaComm
                RetVal = BowaComm.ZasuvkaOtvorit(CisloZasuvky)

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.ZasuvkaOtvorit(CisloZasuvky)

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.ZasuvkaOtvorit(CisloZasuvky)

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.ZasuvkaOtvorit(CisloZasuvky)

            Case eTypDLL.Emulator
                RetVal = Emulator.ZasuvkaOtvorit(CisloZasuvky)

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' FiskalPro is the only backend whose Reset takes an argument. DajVlastnuFiscalOrg is
    ''' evaluated only when that case is taken.
    ''' </summary>
    Public Function Reset() As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.Reset()

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.Reset()

            Case eTypDLL.BowaComm
                RetVal = BowaComm.Reset()

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.Reset()

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.Reset()

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.Reset(DajVlastnuFiscalOrg())

            Case eTypDLL.Emulator
                RetVal = Emulator.Reset()

        End Select

        ' Trening and Demo are cleared whatever RetVal is, so even a failed backend reset leaves
        ' both flags False. When OKObjekt is false, the early return skips this step and the flags
        ' keep their previous values.
        Trening = False
        Demo = False

        Return RetVal
    End Function

    ''' <summary>
    ''' String.Empty is returned both when OKObjekt is false and for an unlisted TypDLL. It cannot
    ''' be told apart from a backend that reports an empty status.
    ''' </summary>
    Public Function Stav() As String
        Dim RetVal As String = String.Empty

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.Stav()

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.Stav()

            Case eTypDLL.BowaComm
                RetVal = BowaComm.Stav()

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.Stav()

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.Stav()

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.Stav()

            Case eTypDLL.Emulator
                RetVal = Emulator.Stav()

        End Select

        Return RetVal
    End Function

    Public Function Beep() As Boolean
        Dim RetVal As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.Beep()

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.Beep()

            Case eTypDLL.BowaComm
                RetVal = BowaComm.Beep()

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.Beep()

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.Beep()

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.Beep()

            Case eTypDLL.Emulator
                RetVal = Emulator.Beep()

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' 0 is returned when OKObjekt is false or TypDLL is unlisted. Callers cannot tell that from a
    ''' backend that genuinely reports 0.
    ''' </summary>
    Public Function JournalTextObsadenaPamat() As Double
        Dim RetVal As Double = 0

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.JournalTextObsadenaPamat()

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.JournalTextObsadenaPamat()

            Case eTypDLL.BowaComm
                RetVal = BowaComm.JournalTextObsadenaPamat()

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.JournalTextObsadenaPamat()

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.JournalTextObsadenaPamat()

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.JournalTextObsadenaPamat()

            Case eTypDLL.Emulator
                RetVal = Emulator.JournalTextObsadenaPamat()

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' This has the same guard and zero default as JournalTextObsadenaPamat. Each backend is called
    ''' on its JournalBinaryObsadenaPamat instead.
    ''' </summary>
    Public Function JournalBinaryObsadenaPamat() As Double
        Dim RetVal As Double = 0

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.JournalBinaryObsadenaPamat()

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.JournalBinaryObsadenaPamat()

            Case eTypDLL.BowaComm
                RetVal = BowaComm.JournalBinaryObsadenaPamat()

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.JournalBinaryObsadenaPamat()

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.JournalBinaryObsadenaPamat()

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.JournalBinaryObsadenaPamat()

            Case eTypDLL.Emulator
                RetVal = Emulator.JournalBinaryObsadenaPamat()

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' Unlike the other methods, Verzia is read through fully qualified names under
    ''' ObneDor.FiscalModul rather than through the EFoxTcp, EFoxComm and similar members. The EFox
    ''' types map to the Elcom namespaces, and FiskalPro maps to FiskalPRO. The OKObjekt guard still
    ''' applies, so String.Empty comes back when it is false, even though these reads do not use the
    ''' backend members.
    ''' </summary>
    Public Function Verzia() As String
        Dim RetVal As String = String.Empty

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = ObneDor.FiscalModul.ElcomTcp.FM.Verzia

            Case eTypDLL.EFoxComm
                RetVal = ObneDor.FiscalModul.ElcomComm.FM.Verzia

            Case eTypDLL.BowaComm
                RetVal = ObneDor.FiscalModul.BowaComm.FM.Verzia

            Case eTypDLL.KasoTaxIS
                RetVal = ObneDor.FiscalModul.KasoTaxIS.FM.Verzia

            Case eTypDLL.EFoxEKasa
                RetVal = ObneDor.FiscalModul.ElcomEKasa.FM.Verzia

            Case eTypDLL.FiskalPro
                RetVal = ObneDor.FiscalModul.FiskalPRO.FM.Verzia

            Case eTypDLL.Emulator
                RetVal = ObneDor.FiscalModul.Emulator.FM.Verzia

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' IcDPH is read without parentheses on five backends and with parentheses on FiskalPro and
    ''' Emulator. Visual Basic accepts a parameterless member either way, so the difference does not
    ''' change the result.
    ''' </summary>
    Public Function IcDPH() As String
        Dim RetVal As String = String.Empty

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.IcDPH

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.IcDPH

            Case eTypDLL.BowaComm
                RetVal = BowaComm.IcDPH

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.IcDPH

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.IcDPH

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.IcDPH()

            Case eTypDLL.Emulator
                RetVal = Emulator.IcDPH()

        End Select

        Return RetVal
    End Function

    ''' <summary>
    ''' 0 is the result when OKObjekt is false or TypDLL is unlisted. Otherwise the value comes
    ''' straight from the backend with no conversion or check.
    ''' </summary>
    Public Function Paragon_Cislo() As Integer
        Dim RetVal As Integer = 0

        If Not OKObjekt Then Return RetVal

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                RetVal = EFoxTcp.Paragon_Cislo

            Case eTypDLL.EFoxComm
                RetVal = EFoxComm.Paragon_Cislo

            Case eTypDLL.BowaComm
                RetVal = BowaComm.Paragon_Cislo

            Case eTypDLL.KasoTaxIS
                RetVal = KasoTaxIS.Paragon_Cislo

            Case eTypDLL.EFoxEKasa
                RetVal = EFoxEKasa.Paragon_Cislo

            Case eTypDLL.FiskalPro
                RetVal = FiskalPro.Paragon_Cislo

            Case eTypDLL.Emulator
                RetVal = Emulator.Paragon_Cislo

        End Select

        Return RetVal
    End Function

End Class
