' Puts several interchangeable fiscal-printer device objects behind one class. Only the one picked
' by TypDLL is ever in use. Each private Inicializacia function drops the old reference, builds a
' new device object and returns that object's Inicializacia result; Koniec later calls Destroy on
' it. Every public member first checks OKObjekt and then uses a Select Case on TypDLL to forward
' the call to the member of the same name on the active object. With no object, a member returns
' False, an empty string, zero or a default date. The display helpers build two text lines padded
' to the width the device reports. The host supplies its dialogs through the delegate fields.
' Option Strict Off lets values pass between look-alike enums by implicit conversion.
Option Strict Off

Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports System.ComponentModel.DataAnnotations

Imports ObneDor.FiscalModul.ElcomTcp
Imports ObneDor.FiscalModul.ElcomComm
Imports ObneDor.FiscalModul.BowaComm
Imports ObneDor.FiscalModul.KasoTaxIS
Imports ObneDor.FiscalModul.ElcomEKasa
Imports ObneDor.FiscalModul.FiskalPRO
Imports ObneDor.FiscalModul.Emulator

Partial Public Class FiscalEcoSun

    Implements IDisposable

    ' Set true when the resources are released by Dispose() or an internal method.
    Dim UzBoloDispose As Boolean
    ''' <summary>
    ''' Aplikacia
    ''' </summary>
    Public ADE As AplikaciaDataEcosun

    ''' <summary>
    ''' Penazny dennik
    ''' </summary>
    Public PD As tPenaznyDennikDoklad

    ''' <summary>
    ''' Defaultna hodnota pri hladani fiskalovych tlaciaren
    ''' </summary>
    Public Const constNazovPreTlaciaren As String = "Fiškálna tlačiareň"

    ''' <summary>
    ''' Limit desatin
    ''' </summary>
    Public Const constLimitDesatinnychMiestMnozstvo As Integer = 3

    Public Const constLimitBlocek As Decimal = 400D
    Public Const constLimitCelkom As Decimal = 5000D
    Private Const constDatumPlatnostiZaokruhlovaniaNaPatCentov As Date = #7/1/2022#
    Private Const constDatumNoveSadzbyDph As Date = #1/1/2025#

    ''' <summary>
    ''' Title and text pairs for the wait indicator, one pair for start-up and one for the
    ''' connection test. They match the two string arguments of FuncWaitKolieskoAKratkyTextStart.
    ''' </summary>
    Public Shared ReadOnly ZobrazovaneWaitATextNadpisStart As String = "Štart fiškálu"
    Public Shared ReadOnly ZobrazovaneWaitATextTextStart As String = "Pripájanie sa k pokladni..."
    Public Shared ReadOnly ZobrazovaneWaitATextNadpisTest As String = "Test pripojenia"
    Public Shared ReadOnly ZobrazovaneWaitATextTextTest As String = "Test komunikácie s pokladňou..."

    ''' <summary>
    ''' Akcie definovane zvonku sem pre ich pouzivanie v tejto triede
    ''' </summary>
    Public FuncZobrazProgressbarZDatInit As Action(Of String, Integer) = Nothing
    ''' <summary>
    ''' These callbacks default to Nothing and are filled in by the host. Invoking one that was
    ''' never assigned throws a NullReferenceException, so any caller must test it for Nothing
    ''' first.
    ''' </summary>
    Public FuncZobrazProgressbarZDatUpdate As Func(Of String, Integer, Boolean) = Nothing
    Public FuncZobrazProgressbarZDatClose As Action = Nothing
    Public FuncInfoOznam As Action(Of String) = Nothing
    Public FuncInfoYn As Func(Of String, Boolean) = Nothing
    Public FuncWaitKolieskoAKratkyTextStart As Action(Of String, String, Form) = Nothing
    Public FuncWaitKolieskoAKratkyTextEnd As Action = Nothing


    ''' <summary>
    ''' Pri pouziti tejto classy z DLL nema vyznam a mal by byt nastaveny na NOTHING.. Toto sluzi pre dialogy
    ''' </summary>
    Public FuncOdkazNaForm As Form

    ''' <summary>
    ''' Fiskalna pokladna zo spolocnej DB..zzdielana
    ''' </summary>
    Dim _FiskalPokladna As tFiskalPokladna

    ''' <summary>
    ''' Objekt fiskalnej tlaciarni pomocou ethernetu
    ''' </summary>
    Dim _EFoxTcp As ObneDor.FiscalModul.ElcomTcp.FM
    ''' <summary>
    ''' Objekt fiskalnej tlaciarni pomocou klasickej sériovej linky RS232C.
    ''' </summary>
    Dim _EFoxComm As ObneDor.FiscalModul.ElcomComm.FM
    ''' <summary>
    ''' Objekt fiskalnej tlaciarni pomocou klasickej sériovej linky RS232C z projektu BOWA IS
    ''' </summary>
    Dim _BowaComm As ObneDor.FiscalModul.BowaComm.FM
    ''' <summary>
    ''' Objekt fiskalnej tlaciarni KasoNorm
    ''' </summary>
    Dim _KasoTaxIS As ObneDor.FiscalModul.KasoTaxIS.FM
    ''' <summary>
    ''' Objekt fiskalnej tlaciarni
    ''' </summary>
    Dim _EFoxEKasa As ObneDor.FiscalModul.ElcomEKasa.FM
    ''' <summary>
    ''' Objekt fiskalnej tlaciarni Fiskal PRO
    ''' </summary>
    Dim _FiskalPro As ObneDor.FiscalModul.FiskalPRO.FM
    ''' <summary>
    ''' Objekt emulatora fiskalnej tlaciarni
    ''' </summary>
    Dim _Emulator As ObneDor.FiscalModul.Emulator.FM
    ''' <summary>
    ''' Koniec clears this first, before any other check, so OK reads False from then on even when
    ''' there is no device object or its Destroy fails.
    ''' </summary>
    Dim _OK As Boolean = False
    ''' <summary>
    ''' Typ fiskalnej tlaciarni
    ''' </summary>
    Dim _TypFiscal As eTypFiscal = eTypFiscal.Nedefinovany
    ''' <summary>
    ''' Typ DLL pre komunikaciu
    ''' </summary>
    Dim _TypDLL As eTypDLL = FiscalEcoSun.eTypDLL.EFoxTcp

    Dim _Kalendarium As Dictionary(Of String, String())
    ''' <summary>
    ''' Both fields are Shared, so they hold one value for the whole process and not one per
    ''' instance.
    ''' </summary>
    Private Shared _JeZaokruhlovanieNaPatCentov As Boolean
    Private Shared _JeZaokruhlovanieNaPatCentovNacitane As Boolean

    ''' <summary>
    ''' Inicializacia fiskalnej tlaciarni
    ''' </summary>
    Private Function InicializaciaEFoxTcp(CestaHDD As String, Adresa As String, TcpPort As Integer, ComPort As Integer, IdPC As String, IdUzivatel As String, ParagonTextovuKopiu As Boolean, TcpLog As Boolean, ZdielanieFP As Boolean) As Boolean

        ' The field is cleared before construction and is assigned only after the constructor
        ' finishes. If the constructor throws, which is not caught here, the field stays Nothing
        ' and OKObjekt reports False.
        _EFoxTcp = Nothing
        _EFoxTcp = New ObneDor.FiscalModul.ElcomTcp.FM(CestaHDD, Adresa, TcpPort, ComPort, IdPC, IdUzivatel, ParagonTextovuKopiu, TcpLog, ZdielanieFP)
        ' The property EFoxTcp returns the object that was just assigned, so the result is that
        ' device's own Inicializacia outcome.
        Return EFoxTcp.Inicializacia()

    End Function

    ''' <summary>
    ''' Inicializacia fiskalnej tlaciarni
    ''' </summary>
    Private Function InicializaciaEFoxComm(CestaHDD As String, PrinterType As String, ComPortNumber As Integer, ComPortSpeed As Integer, LanServer As String, LanPort As Integer, IdPC As String, IdUzivatel As String) As Boolean

        ' Same pattern as the EFoxTcp variant. There is no Try here, so a constructor exception
        ' reaches the caller and leaves the field Nothing.
        _EFoxComm = Nothing
        _EFoxComm = New ObneDor.FiscalModul.ElcomComm.FM(CestaHDD, PrinterType, ComPortNumber, ComPortSpeed, LanServer, LanPort, IdPC, IdUzivatel, False)
        Return EFoxComm.Inicializacia()

    End Function

    ''' <summary>
    ''' Inicializacia fiskalnej tlaciarni
    ''' </summary>
    Private Function InicializaciaBowaComm(CestaHDD As String, ComPortNumber As Integer, ComPortSpeed As Integer, IdPC As String, IdUzivatel As String) As Boolean

        ' Same pattern: clear the field, construct, then return the device's Inicializacia result.
        _BowaComm = Nothing
        _BowaComm = New ObneDor.FiscalModul.BowaComm.FM(CestaHDD, ComPortNumber, ComPortSpeed, IdPC, IdUzivatel, False)
        Return BowaComm.Inicializacia()

    End Function

    ''' <summary>
    ''' Inicializacia fiskalnej tlaciarni
    ''' </summary>
    Private Function InicializaciaKasoTaxIS(pCestaHDD As String, pComPort As Integer, pDisplayComPort As Integer, pDKP As String, pHeslo As String, pTimeOut As Integer, pVypnutVarovanieInternet As Boolean, pTyp As eTypTaxIS, pRestServer As String, pRestPort As Integer, pDetailneLogovanie As Boolean) As Boolean

        ' Holds a caught constructor message. A non-empty value means construction failed and the
        ' function returns False instead of throwing.
        Dim ErrMsg As String = String.Empty

        _KasoTaxIS = Nothing

        ' A USB connection does not use the REST endpoint, so the server and port are cleared
        ' before they reach the constructor. pTyp itself is not passed on; it only decides this
        ' clearing.
        If pTyp = eTypTaxIS.USB Then
            pRestServer = String.Empty
            pRestPort = 0
        End If

        'konverzia medzi rovnomennymi Enumami z Ecosunu -> Fiscalu
        Dim tjTyp As ObneDor.FiscalModul.KasoTaxIS.Kverkom = KonvertujShopNastaveniaTaxisQrNaFiscalKverkom(True)

        Try
            ' The second constructor argument is always an empty string here. tjTyp comes from
            ' KonvertujShopNastaveniaTaxisQrNaFiscalKverkom rather than from pTyp.
            _KasoTaxIS = New ObneDor.FiscalModul.KasoTaxIS.FM(pCestaHDD, "", pComPort, pDisplayComPort, pDKP, pHeslo, pTimeOut, pVypnutVarovanieInternet,
                                                              pRestServer, pRestPort, tjTyp, pDetailneLogovanie)
        Catch ex As Exception
            ErrMsg = ex.Message
        End Try

        ' Construction failure ends the function before Inicializacia is called on the missing
        ' object.
        If ErrMsg.IsNotEmpty Then Return False

        Return KasoTaxIS.Inicializacia()

    End Function

    ''' <summary>
    ''' Inicializacia 
    ''' </summary>
    Private Function InicializaciaEFoxEKasa(pCestaHDD As String, pComPort As Integer, pComPortRychlost As Integer, pLanAdresa As String, pLanPort As Integer, pTyp As eTypEFoxEKasa) As Boolean
        Dim ErrMsg As String = String.Empty

        _EFoxEKasa = Nothing

        ' Only the settings that belong to the chosen connection are kept; the rest are zeroed.
        ' USB keeps just the port number, LAN keeps address and port, and COM keeps port and
        ' speed. Example: LAN with port 3 at 9600 reaches the constructor as 0, 0, the address and
        ' the LAN port.
        Select Case pTyp
            Case eTypEFoxEKasa.USB
                pComPortRychlost = 0
                pLanAdresa = String.Empty
                pLanPort = 0
            Case eTypEFoxEKasa.LAN
                pComPort = 0
                pComPortRychlost = 0
            Case eTypEFoxEKasa.COM
                pLanAdresa = String.Empty
                pLanPort = 0
        End Select

        Try
            ' The constructor gets the settings as filtered above. pTyp is not passed; the zeroed
            ' values are all the device object learns about the connection type.
            _EFoxEKasa = New ObneDor.FiscalModul.ElcomEKasa.FM(pCestaHDD, pComPort, pComPortRychlost, pLanAdresa, pLanPort)
        Catch ex As Exception
            ErrMsg = ex.Message
        End Try

        ' A caught constructor failure becomes a False result without calling Inicializacia.
        If ErrMsg.IsNotEmpty Then Return False

        Return EFoxEKasa.Inicializacia()
    End Function

    ''' <summary>
    ''' Inicializacia fiskalnej tlaciarni
    ''' </summary>
    Private Function InicializaciaFiskalPro(pCestaHDD As String, pLanAdresa As String, pLanPort As Integer, pLcdPort As Integer) As Boolean
        Dim ErrMsg As String = String.Empty
        _FiskalPro = Nothing

        ' TypFiscal must already be set before this runs, because it alone picks the device
        ' subtype.
        Dim tjTyp As ObneDor.FiskalPRO.Models.FiskalProTyp

        ' FiskalProTX maps to FACR and FiskalProAndroid maps to SERV. Any other TypFiscal leaves
        ' tjTyp at its enum type's default value.
        Select Case TypFiscal
            Case eTypFiscal.FiskalProTX
                tjTyp = ObneDor.FiskalPRO.Models.FiskalProTyp.FACR
            Case eTypFiscal.FiskalProAndroid
                tjTyp = ObneDor.FiskalPRO.Models.FiskalProTyp.SERV
        End Select

        Try
            ' Wrapped so that a failing constructor turns into a False result rather than an
            ' exception.
            _FiskalPro = New ObneDor.FiscalModul.FiskalPRO.FM(pCestaHDD, pLanAdresa, pLanPort, pLcdPort, tjTyp)
        Catch ex As Exception
            ErrMsg = ex.Message
        End Try

        If ErrMsg.IsNotEmpty Then Return False

        ' Unlike the other devices, this Inicializacia receives the result of DajVlastnuFiscalOrg.
        Return FiskalPro.Inicializacia(DajVlastnuFiscalOrg())

    End Function

    ''' <summary>
    ''' Inicializacia emulatora fiskalnej tlaciarni
    ''' </summary>
    Private Function InicializaciaEmulator(pCestaHDD As String, pTlaciaren As String) As Boolean
        Dim ErrMsg As String = String.Empty
        Dim tjVlastnaOrg As tOrganizacia
        ' Stays Nothing when the organisation has no name. In that case the emulator is
        ' constructed without identification data.
        Dim tjIdentifikacneUdajePodnikatela As ObneDor.FiscalModul.Emulator.Data.IdentifikacneUdajePodnikatela = Nothing

        _Emulator = Nothing

        Dim tjEmulatoRezim As ObneDor.FiscalModul.Emulator.Data.eEmulatorRezim

        ' The unit of work is used only to read the settings and the organisation. It is disposed
        ' before the emulator is built, so the data is copied into plain fields while it is still
        ' open.
        Using tjUow As New UnitOfWorkEcoSun(ADE)
            With tjUow.AplikaciaDataEcoSun.Nastavenia.PocitacShop
                tjVlastnaOrg = tjUow.VlastnaOrganizacia
                ' The null-conditional check covers both a missing organisation and an empty
                ' Nazov; either one skips the whole identification block.
                If Not String.IsNullOrEmpty(tjVlastnaOrg?.Nazov) Then
                    tjIdentifikacneUdajePodnikatela = New ObneDor.FiscalModul.Emulator.Data.IdentifikacneUdajePodnikatela
                    tjIdentifikacneUdajePodnikatela.ObchodneMeno = tjVlastnaOrg.Nazov
                    tjIdentifikacneUdajePodnikatela.ICO = tjVlastnaOrg.ICO
                    tjIdentifikacneUdajePodnikatela.DIC = tjVlastnaOrg.DIC
                    tjIdentifikacneUdajePodnikatela.ICDPH = tjVlastnaOrg.ICDPH
                    ' An empty EmulatorKodPokladne setting is replaced by a fixed literal code, so
                    ' the emulator always gets a non-empty KodPokladne.
                    If .EmulatorKodPokladne.IsNotEmpty Then
                        tjIdentifikacneUdajePodnikatela.KodPokladne = .EmulatorKodPokladne
                    Else
                        tjIdentifikacneUdajePodnikatela.KodPokladne = "88812345678900001"
                    End If
                    ' The address is built only when a billing address exists: street line, a
                    ' newline, then the postcode-and-town line.
                    If tjVlastnaOrg.FakturacnaAdresa IsNot Nothing Then tjIdentifikacneUdajePodnikatela.Adresa = $"{tjVlastnaOrg.FakturacnaAdresa.UlicaPlusCislo}{vbNewLine}{tjVlastnaOrg.FakturacnaAdresa.PscPlusMesto}"
                    tjIdentifikacneUdajePodnikatela.PrevadzkaNazov = .EmulatorPrevadzkaNazov
                    tjIdentifikacneUdajePodnikatela.PrevadzkaAdresaRiadok1 = .EmulatorPrevadzkaAdresaRiadok1
                    tjIdentifikacneUdajePodnikatela.PrevadzkaAdresaRiadok2 = .EmulatorPrevadzkaAdresaRiadok2

                End If
                ' The two enums are different types. Under Option Strict Off the assignment below
                ' converts by underlying number. The helper check ensures those numbers mean the
                ' same modes. If it fails, the exception is thrown outside the Try and reaches the
                ' caller.
                If Not ObneDor.Fw.Data.EnumHelper.SuEnumyRovnake(Of eEmulatorRezim, ObneDor.FiscalModul.Emulator.Data.eEmulatorRezim)() Then Throw New Exception("Hodnoty režimu emulátora sú rozdielne v enume Ecosunu vs Fiscalu")
                tjEmulatoRezim = .EmulatorRezim
            End With

        End Using

        Try
            ' The Try covers only construction. A failure here becomes a False result.
            _Emulator = New ObneDor.FiscalModul.Emulator.FM(pCestaHDD, pTlaciaren, tjIdentifikacneUdajePodnikatela, tjEmulatoRezim)
        Catch ex As Exception
            ErrMsg = ex.Message
        End Try

        If ErrMsg.IsNotEmpty Then Return False

        Return Emulator.Inicializacia()
    End Function

    ''' <summary>
    ''' Finalizacia fiskalnej tlaciarni
    ''' </summary>
    Private Function Koniec() As Boolean
        ' Stays False when there is no device object or when the TypDLL value matches no case.
        Dim tj As Boolean = False

        _OK = False

        If Not OKObjekt Then Return False

        ' Destroy is called on the active device. For EFoxTcp, EFoxComm, BowaComm and Emulator the
        ' reference is then set to Nothing, which makes OKObjekt False for those types afterwards.
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                tj = EFoxTcp.Destroy
                _EFoxTcp = Nothing
            Case eTypDLL.EFoxComm
                tj = EFoxComm.Destroy
                _EFoxComm = Nothing
            Case eTypDLL.BowaComm
                tj = BowaComm.Destroy
                _BowaComm = Nothing
            Case eTypDLL.KasoTaxIS
                tj = KasoTaxIS.Destroy
            Case eTypDLL.EFoxEKasa
                tj = EFoxEKasa.Destroy
            Case eTypDLL.FiskalPro
                tj = FiskalPro.Destroy
            Case eTypDLL.Emulator
                tj = Emulator.Destroy
                _Emulator = Nothing
        End Select

        Return tj

    End Function


    ''' <summary>
    ''' Objekt prislusnej fiskalnej pokladne
    ''' </summary>
    Public ReadOnly Property FiskalPokladna As tFiskalPokladna
        Get
            Return _FiskalPokladna
        End Get
    End Property
    ''' <summary>
    ''' Objekt fiskalnej tlaciarni pomocou ethernetu
    ''' </summary>
    Public ReadOnly Property EFoxTcp As ObneDor.FiscalModul.ElcomTcp.FM
        Get
            Return _EFoxTcp
        End Get
    End Property

    ''' <summary>
    ''' Objekt fiskalnej tlaciarni pomocou klasickej sériovej linky RS232C.
    ''' </summary>
    Public ReadOnly Property EFoxComm As ObneDor.FiscalModul.ElcomComm.FM
        Get
            Return _EFoxComm
        End Get
    End Property


    ''' <summary>
    ''' Objekt fiskalnej tlaciarni pomocou klasickej sériovej linky RS232C.
    ''' </summary>
    Public ReadOnly Property BowaComm As ObneDor.FiscalModul.BowaComm.FM
        Get
            Return _BowaComm
        End Get
    End Property

    ''' <summary>
    ''' Objekt fiskalnej tlaciarni KasoNorm
    ''' </summary>
    Public ReadOnly Property KasoTaxIS As ObneDor.FiscalModul.KasoTaxIS.FM
        Get
            Return _KasoTaxIS
        End Get
    End Property
    ''' <summary>
    ''' Objekt fiskalnej tlaciarni
    ''' </summary>
    Public ReadOnly Property EFoxEKasa As ObneDor.FiscalModul.ElcomEKasa.FM
        Get
            Return _EFoxEKasa
        End Get
    End Property
    ''' <summary>
    ''' Objekt fiskalnej tlaciarni Fiskal Pro
    ''' </summary>
    Public ReadOnly Property FiskalPro As ObneDor.FiscalModul.FiskalPRO.FM
        Get
            Return _FiskalPro
        End Get
    End Property
    ''' <summary>
    ''' Objekt emulatora fiskalnej tlaciarni
    ''' </summary>
    Public ReadOnly Property Emulator As ObneDor.FiscalModul.Emulator.FM
        Get
            Return _Emulator
        End Get
    End Property

    ''' <summary>
    ''' Je našej pokladnici priradená emulátor tlačiareň a bude sa emulovať v CZ formáte?
    ''' </summary>
    Public ReadOnly Property EmulatorRezimCZ As Boolean
        Get
            ' AndAlso short-circuits, so the settings are read only when the printer type is
            ' Emulator.
            Return TypFiscal = eTypFiscal.Emulator AndAlso ADE.Nastavenia.PocitacShop.EmulatorRezim = eEmulatorRezim.CZ
        End Get
    End Property

    ''' <summary>
    ''' Funkcna pokladna?
    ''' </summary>
    Public ReadOnly Property OK As Boolean
        Get
            Return _OK
        End Get
    End Property

    ''' <summary>
    ''' Vracia info či pokladňa je eKasa
    ''' </summary>
    Public ReadOnly Property eKasa As Boolean
        Get
            ' True for KasoTaxIS, EFoxEKasa, FiskalPro and Emulator. EFoxTcp, EFoxComm and
            ' BowaComm fall into empty cases and stay False. Any other TypDLL value is also False.
            ' Unlike the other members, this does not check OKObjekt.
            Dim tj As Boolean = False

            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                Case eTypDLL.EFoxComm
                Case eTypDLL.BowaComm
                Case eTypDLL.KasoTaxIS
                    tj = True
                Case eTypDLL.EFoxEKasa
                    tj = True
                Case eTypDLL.FiskalPro
                    tj = True
                Case eTypDLL.Emulator
                    tj = True
            End Select

            Return tj

        End Get
    End Property

    ''' <summary>
    ''' Kontrola či objekt existuje
    ''' </summary>
    Public ReadOnly Property OKObjekt As Boolean
        Get
            ' Only the field that matches TypDLL is tested; objects left in the other fields are
            ' ignored. Every forwarding member below relies on this as its guard.
            Dim tj As Boolean = False

            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                    If EFoxTcp IsNot Nothing Then tj = True
                Case eTypDLL.EFoxComm
                    If EFoxComm IsNot Nothing Then tj = True
                Case eTypDLL.BowaComm
                    If BowaComm IsNot Nothing Then tj = True
                Case eTypDLL.KasoTaxIS
                    If KasoTaxIS IsNot Nothing Then tj = True
                Case eTypDLL.EFoxEKasa
                    If EFoxEKasa IsNot Nothing Then tj = True
                Case eTypDLL.FiskalPro
                    If FiskalPro IsNot Nothing Then tj = True
                Case eTypDLL.Emulator
                    If Emulator IsNot Nothing Then tj = True
            End Select

            Return tj

        End Get
    End Property
    ''' <summary>
    ''' typ fiskalnej tlaciarni
    ''' </summary>
    Public ReadOnly Property TypFiscal As eTypFiscal
        Get
            Return _TypFiscal
        End Get
    End Property
    ''' <summary>
    ''' typ DLL pre komunikaciu
    ''' </summary>
    Public ReadOnly Property TypDLL As eTypDLL
        Get
            Return _TypDLL
        End Get
    End Property

    ''' <summary>
    ''' DKP pokladenskej tlaciarni
    ''' </summary>
    Public ReadOnly Property DKP As String
        Get
            ' Empty when there is no device object; otherwise the active device's value is
            ' returned unchanged.
            Dim tj As String = String.Empty

            If Not OKObjekt Then Return tj

            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                    tj = EFoxTcp.DKP
                Case eTypDLL.EFoxComm
                    tj = EFoxComm.DKP
                Case eTypDLL.BowaComm
                    tj = BowaComm.DKP
                Case eTypDLL.KasoTaxIS
                    tj = KasoTaxIS.DKP
                Case eTypDLL.EFoxEKasa
                    tj = EFoxEKasa.DKP
                Case eTypDLL.FiskalPro
                    tj = FiskalPro.DKP
                Case eTypDLL.Emulator
                    tj = Emulator.DKP

            End Select

            Return tj

        End Get
    End Property

    ''' <summary>
    ''' Vyrobne cislo pokladenskej tlaciarni
    ''' </summary>
    Public ReadOnly Property SN As String
        Get
            ' Same guard and dispatch as DKP: empty string with no object, otherwise the device's
            ' own value.
            Dim tj As String = String.Empty

            If Not OKObjekt Then Return tj

            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                    tj = EFoxTcp.SN
                Case eTypDLL.EFoxComm
                    tj = EFoxComm.SN
                Case eTypDLL.BowaComm
                    tj = BowaComm.SN
                Case eTypDLL.KasoTaxIS
                    tj = KasoTaxIS.SN
                Case eTypDLL.EFoxEKasa
                    tj = EFoxEKasa.SN
                Case eTypDLL.FiskalPro
                    tj = FiskalPro.SN
                Case eTypDLL.Emulator
                    tj = Emulator.SN

            End Select

            Return tj

        End Get
    End Property

    ''' <summary>
    ''' SN externé verzie a.k.a. kyclonite..
    ''' </summary>
    Public ReadOnly Property ExterneSN As String
        Get
            ' An empty result means there is no device object. A dash means the device exists but
            ' is not KasoTaxIS, the only type that supplies a value here.
            Dim tj As String = String.Empty

            If Not OKObjekt Then Return tj

            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                    tj = "-"
                Case eTypDLL.EFoxComm
                    tj = "-"
                Case eTypDLL.BowaComm
                    tj = "-"
                Case eTypDLL.KasoTaxIS
                    tj = KasoTaxIS.ExterneSN
                Case eTypDLL.EFoxEKasa
                    tj = "-"
                Case eTypDLL.FiskalPro
                    tj = "-"
                Case eTypDLL.Emulator
                    tj = "-"

            End Select

            Return tj

        End Get
    End Property

    ''' <summary>
    ''' Datum expiracie authoritny..pre FiskalPRO
    ''' </summary>
    Public ReadOnly Property ExpiraciaAU As Date
        Get
            ' Date's default value (Date.MinValue) is returned when there is no object. It also
            ' stays for EFoxTcp, EFoxComm, BowaComm and EFoxEKasa, whose cases set nothing.
            Dim tj As Date = Nothing

            If Not OKObjekt Then Return tj

            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                Case eTypDLL.EFoxComm
                Case eTypDLL.BowaComm
                Case eTypDLL.KasoTaxIS
                    tj = KasoTaxIS.ExpiraciaAU
                Case eTypDLL.EFoxEKasa
                Case eTypDLL.FiskalPro
                    tj = FiskalPro.ExpiraciaAU
                Case eTypDLL.Emulator
                    tj = Emulator.ExpiraciaAU
            End Select

            Return tj

        End Get
    End Property

    ''' <summary>
    ''' Nazov fiskalnej tlaciarni
    ''' </summary>
    Public ReadOnly Property Nazov As String
        Get
            ' EFoxTcp, EFoxComm, BowaComm and Emulator read the name from a shared member of their
            ' type; the others read it from the instance. Even so, the name is empty while no
            ' object exists, because of the guard.
            Dim tj As String = String.Empty

            If Not OKObjekt Then Return tj

            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                    tj = ObneDor.FiscalModul.ElcomTcp.FM.Nazov
                Case eTypDLL.EFoxComm
                    tj = ObneDor.FiscalModul.ElcomComm.FM.Nazov
                Case eTypDLL.BowaComm
                    tj = ObneDor.FiscalModul.BowaComm.FM.Nazov
                Case eTypDLL.KasoTaxIS
                    tj = KasoTaxIS.Nazov
                Case eTypDLL.EFoxEKasa
                    tj = EFoxEKasa.Nazov
                Case eTypDLL.FiskalPro
                    tj = FiskalPro.Nazov
                Case eTypDLL.Emulator
                    tj = ObneDor.FiscalModul.Emulator.FM.Nazov
            End Select

            Return tj

        End Get
    End Property

    ''' <summary>
    ''' Priznak tréningový režim
    ''' </summary>
    Public Property Trening() As Boolean

    ''' <summary>
    ''' Priznak demo režim. Vnutrokomunitarne predaje musia byť pri demo rezime nulové.
    ''' </summary>
    Public Property Demo() As Boolean


#Region "Pokladna"

    ''' <summary>
    ''' Vymaže text z displeja
    ''' </summary>
    Public Function DisplayVymazat() As Boolean
        ' Same guard-and-forward pattern as the properties: False without a device object,
        ' otherwise the device's own result.
        Dim tj As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                tj = EFoxTcp.LCDTextVymazat
            Case eTypDLL.EFoxComm
                tj = EFoxComm.LCDTextVymazat
            Case eTypDLL.BowaComm
                tj = BowaComm.LCDTextVymazat
            Case eTypDLL.KasoTaxIS
                tj = KasoTaxIS.LCDTextVymazat
            Case eTypDLL.EFoxEKasa
                tj = EFoxEKasa.LCDTextVymazat
            Case eTypDLL.FiskalPro
                tj = FiskalPro.LCDTextVymazat
            Case eTypDLL.Emulator
                tj = Emulator.LCDTextVymazat
        End Select

        Return tj
    End Function

    ''' <summary>
    ''' Zobrazi text na displej
    ''' </summary>
    Public Function DisplayText(Riadok1 As String, Riadok2 As String) As Boolean
        ' Both lines are passed through unchanged; any fitting to the display width is left to the
        ' device member.
        Dim tj As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                tj = EFoxTcp.LCDText(Riadok1, Riadok2)
            Case eTypDLL.EFoxComm
                tj = EFoxComm.LCDText(Riadok1, Riadok2)
            Case eTypDLL.BowaComm
                tj = BowaComm.LCDText(Riadok1, Riadok2)
            Case eTypDLL.KasoTaxIS
                tj = KasoTaxIS.LCDText(Riadok1, Riadok2)
            Case eTypDLL.EFoxEKasa
                tj = EFoxEKasa.LCDText(Riadok1, Riadok2)
            Case eTypDLL.FiskalPro
                tj = FiskalPro.LCDText(Riadok1, Riadok2)
            Case eTypDLL.Emulator
                tj = Emulator.LCDText(Riadok1, Riadok2)
        End Select

        Return tj

    End Function

    ''' <summary>
    '''  Zobrazi polozku na displej
    ''' </summary>
    Public Function DisplayPolozka(Riadok As String, Kusy As Double, Cena As Double) As Boolean
        ' Starts empty so that a Nothing or empty item text still sends an empty first line rather
        ' than Nothing.
        Dim SpolRiadok As String = String.Empty
        Dim Riadok1 As String
        Dim Riadok2 As String
        Dim Pocet As Integer
        Dim tj As Boolean = False

        If Not OKObjekt Then Return False

        If Not String.IsNullOrEmpty(Riadok) Then SpolRiadok = Riadok
        ' Exactly one piece prints as "1 x ". Any other quantity prints with three decimals in the
        ' current culture, for example 2.5 as "2.500 x ". The test is an exact Double comparison.
        If Kusy = 1 Then
            Riadok1 = String.Format("{0} x ", Kusy)
        Else
            Riadok1 = String.Format("{0:F3} x ", Kusy)
        End If

        ' The width comes from the device; DisplayPocetZnakov gives zero only when there is no
        ' object, and that case already returned above.
        Pocet = DisplayPocetZnakov()
        Riadok2 = String.Format("{0:F2}", Cena)
        ' The second line is quantity text, then padding spaces, then the price, filling the
        ' width. Example: width 20, "1 x " (4 characters) and "12.50" (5 characters) give 20 − 4 −
        ' 5 = 11 spaces. The price always has two decimals.
        tj = DisplayText(SpolRiadok, Riadok1 & ObneDor.Fw.Base.Retazce.Replicate(" ", Pocet - Riadok1.Length - Riadok2.Length) & Riadok2)

        Return tj
    End Function

    ''' <summary>
    ''' Zobrazi celkovu sumu na displej
    ''' </summary>
    Public Function DisplaySumaCelkom(Suma As Decimal, Optional VydatAleboUhradit As Decimal = 0) As Boolean
        Dim tj As Boolean = False
        Dim Pocet As Integer
        Dim Riadok1 As String = String.Empty
        Dim Riadok2 As String = String.Empty

        If Not OKObjekt Then Return False

        Pocet = DisplayPocetZnakov()

        ' The sign of the second argument picks the layout. Zero shows "Celkom" above the total. A
        ' positive value shows the total with "Vydať" and that amount. A negative value shows
        ' "Uhradiť" with its absolute value, so −3.20 appears as 3.20.
        Select Case VydatAleboUhradit
            Case 0
                Riadok1 = "Celkom"
                Riadok2 = FormatTextSuma(String.Empty, Suma, Pocet, "")
            Case Is > 0
                Riadok1 = FormatTextSuma("Celkom", Suma, Pocet, "")
                Riadok2 = FormatTextSuma("Vydať", VydatAleboUhradit, Pocet, "")
            Case Is < 0
                Riadok1 = FormatTextSuma("Celkom", Suma, Pocet, "")
                Riadok2 = FormatTextSuma("Uhradiť", Math.Abs(VydatAleboUhradit), Pocet, "")
        End Select

        ' Both lines go through DisplayText, so the result is the device's success flag.
        tj = DisplayText(Riadok1, Riadok2)

        Return tj
    End Function

    ''' <summary>
    ''' Zobrazi medzisucet na displej
    ''' </summary>
    Public Function DisplayMedziSucet(pSuma As Decimal, Optional pText As String = "Medzisúčet") As Boolean
        Dim tj As Boolean = False
        Dim tjPocet As Integer

        Dim Riadok1 As String = String.Empty
        Dim Riadok2 As String = String.Empty

        If Not OKObjekt Then Return False

        ' The width is taken from the device each time, so the same call adapts to devices with
        ' different display widths.
        tjPocet = DisplayPocetZnakov()

        ' The label goes on the first line as given. The amount is formatted across the full width
        ' on the second line.
        Riadok1 = pText
        Riadok2 = FormatTextSuma(String.Empty, pSuma, tjPocet, "")

        tj = DisplayText(Riadok1, Riadok2)

        Return tj
    End Function

    ''' <summary>
    ''' Zisti pocet znakov pokladne
    ''' </summary>
    Public Function DisplayPocetZnakov() As Integer
        ' Zero when there is no device object. The display helpers above use this value as their
        ' line width.
        Dim tj As Integer = 0

        If Not OKObjekt Then Return tj

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                tj = EFoxTcp.LCDPocetZnakov
            Case eTypDLL.EFoxComm
                tj = EFoxComm.LCDPocetZnakov
            Case eTypDLL.BowaComm
                tj = BowaComm.LCDPocetZnakov
            Case eTypDLL.KasoTaxIS
                tj = KasoTaxIS.LCDPocetZnakov
            Case eTypDLL.EFoxEKasa
                tj = EFoxEKasa.LCDPocetZnakov
            Case eTypDLL.FiskalPro
                tj = FiskalPro.LCDPocetZnakov
            Case eTypDLL.Emulator
                tj = Emulator.LCDPocetZnakov
        End Select

        Return tj
    End Function

    ''' <summary>
    ''' Zobrazi aktualny datum
    ''' </summary>
    Public Function DisplayDatumCas() As Boolean
        ' The date and time come from the device member; nothing is formatted on this side.
        Dim tj As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                tj = EFoxTcp.LCDDatumCas
            Case eTypDLL.EFoxComm
                tj = EFoxComm.LCDDatumCas
            Case eTypDLL.BowaComm
                tj = BowaComm.LCDDatumCas
            Case eTypDLL.KasoTaxIS
                tj = KasoTaxIS.LCDDatumCas
            Case eTypDLL.EFoxEKasa
                tj = EFoxEKasa.LCDDatumCas
            Case eTypDLL.FiskalPro
                tj = FiskalPro.LCDDatumCas
            Case eTypDLL.Emulator
                tj = Emulator.LCDDatumCas
        End Select

        Return tj
    End Function

    ''' <summary>
    ''' Vytvori paragon
    ''' </summary>
    Public Function ParagonVytvorit() As Boolean
        ' Forwards to the active device and returns False when no device object exists; otherwise
        ' the device's result decides.
        Dim tj As Boolean = False

        If Not OKObjekt Then Return False

        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                tj = EFoxTcp.ParagonVytvorit
            Case eTypDLL.EFoxComm
                tj = EFoxComm.ParagonVytvorit
            Case eTypDLL.BowaComm
                tj = BowaComm.ParagonVytvorit
            Case eTypDLL.KasoTaxIS
                tj = KasoTaxIS.ParagonVytvorit
            Case eTypDLL.EFoxEKasa
                tj = EFoxEKasa.ParagonVytvorit
            Case eTypDLL.FiskalPro
                tj = FiskalPro.ParagonVytvorit
            Case eTypDLL.Emulator
                tj = Emulator.ParagonVytvorit
        End Select

        Return tj
    End Function


#End Region


End Class
