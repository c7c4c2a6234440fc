Imports System.ComponentModel
Imports ObneDor.Fw.Data

Partial Public Class FiscalEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Numeric values and display order are independent. OrderByValue sorts the list as
    ''' Nedefinovany, Emulator, TaxIS, EFoxEKasa, ElcomEFox, FiskalProTX, FiskalProAndroid,
    ''' BowaPegasFM. Reorder the list through OrderByValue, not by renumbering.
    ''' </summary>
    Public Enum eTypFiscal
        <Description("Nedefinovaný")>
        <OrderByValue(0)>
        Nedefinovany = 0
        <Description("Elcom EFox")>
        <OrderByValue(4)>
        ElcomEFox = 1
        <Description("Bowa Pegas FM")>
        <OrderByValue(7)>
        BowaPegasFM = 2
        <Description("Kaso TaxIS")>
        <OrderByValue(2)>
        TaxIS = 3
        <Description("Elcom EFox eKasa")>
        <OrderByValue(3)>
        EFoxEKasa = 4
        <Description("FiskalPRO TX (T6)")>
        <OrderByValue(5)>
        FiskalProTX = 5
        <Description("FiskalPRO Android (N86)")>
        <OrderByValue(6)>
        FiskalProAndroid = 6
        <Description("Emulátor")>
        <OrderByValue(1)>
        Emulator = 99
        ' s16g002t: other-version device kinds 002's ShopPredajKVydaniu5c names (QR rows accepted without a check)
        <System.ComponentModel.Browsable(False)> HC200v = 7
        <System.ComponentModel.Browsable(False)> B3c = 8
        <System.ComponentModel.Browsable(False)> HC200v_HCTjedna = 9
        <System.ComponentModel.Browsable(False)> Obvofen = 10
        <System.ComponentModel.Browsable(False)> Hybrid = 11
        <System.ComponentModel.Browsable(False)> Hybrid2 = 12
        ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values (no driver of these kinds in the build)
        <System.ComponentModel.Browsable(False)> FPrint_TT21F = 13
        <System.ComponentModel.Browsable(False)> RemoteFiscal = 14
        <System.ComponentModel.Browsable(False)> THERMAL_PRINTER_ext = 15
        <System.ComponentModel.Browsable(False)> Casio2000VZ = 16
        ' s17g002z: the other version's virtual eKasa (002 SelneRix shopZasuvkaStav shows no device totals for it); no driver of this kind in the build
        <System.ComponentModel.Browsable(False)> eKasaVirtualna = 17
        ' s18c: the other version's newer ObneDor fiscal module (002 TlacakShopPrehladPredaja cancels QR payments through it); no driver of this kind in the build
        <System.ComponentModel.Browsable(False)> ObneDor_fw_fiskal_2_1_52_a_vyssi = 18
        ' s18c: device kinds of the other version 002's daily closing (ShopUzavierkaDenna, ShopUzavierkaDennaForm) tests; hidden, next free values, no driver of these kinds in the build
        <System.ComponentModel.Browsable(False)> JetCPP = 19
        <System.ComponentModel.Browsable(False)> Elcom = 20
        <System.ComponentModel.Browsable(False)> CassaS4 = 21
        <System.ComponentModel.Browsable(False)> VirtualnaTlaciren_Debug = 22
        <System.ComponentModel.Browsable(False)> FlexyCasPapier16_2 = 23
        <System.ComponentModel.Browsable(False)> SFD_FP02HC = 24
    End Enum

    Public Enum eEmulatorRezim
        SK
        CZ
        ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values (the pilot mode skips the receipt-sum prompts)
        <System.ComponentModel.Browsable(False)> Pilot = 2
    End Enum

    ''' <summary>
    ''' Members without explicit values count from 0 in declaration order, so inserting one
    ''' shifts every later value. Emulator stays 99, the same as eTypFiscal.Emulator.
    ''' </summary>
    Public Enum eTypDLL
        EFoxTcp
        EFoxComm
        BowaComm
        KasoTaxIS
        EFoxEKasa
        FiskalPro
        Emulator = 99
    End Enum

    Public Enum eTypTerminal
        <Description("Nedefinovaný")>
        <OrderByValue(0)>
        Nedefinovany = 0
        <Description("AXASOFT")>
        <OrderByValue(1)>
        AXA = 1
        <Description("Sonet ECR2")>
        <OrderByValue(2)>
        SonetECR2 = 2
        ' s17g002w: names of the other version 002's shop sale windows use; hidden, next free values
        <System.ComponentModel.Browsable(False)> eshop = 3
    End Enum

    ''' <summary>
    ''' The same names have different values here than in eTypEFoxEKasa, for example COM = 2 and
    ''' LAN = 3. Convert between them by name, never by number.
    ''' </summary>
    Public Enum eTypEFox
        <Description("Pripojenie pomocou FiServ")>
        FiServ
        <Description("Pripojené cez USB")>
        USB
        <Description("Pripojené cez COM")>
        COM
        <Description("Pripojené cez LAN")>
        LAN
    End Enum

    Public Enum eTypEFoxEKasa
        <Description("Pripojené cez USB")>
        USB
        <Description("Pripojené cez LAN")>
        LAN
        <Description("Pripojené cez COM")>
        COM
    End Enum

    Public Enum eTypFiskalProTlaciaren
        <Description("Interná")>
        Interna
        <Description("Extrerná - Epson TM20")>
        ExtrernaEpsonTM20
        <Description("Externá - Bixolon")>
        ExtrernaBixolon
        <Description("Externá - Epson TM88 IV")>
        ExtrernaEpsonTM88IV
    End Enum

    Public Enum eTypEFoxTlaciaren
        <Description("Termo")>
        Termo
        <Description("Ihličková")>
        Ihlickova
    End Enum

    Public Enum eTypObrazovky
        <Description("Klasická")>
        Klasicka
        <Description("Dotyková")>
        Dotykova
    End Enum

    Public Enum eTypTaxIS
        <Description("USB")>
        USB
        <Description("RAS (Rest Api Server)")>
        RAS
    End Enum

End Class
