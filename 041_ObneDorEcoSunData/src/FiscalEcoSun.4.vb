' Forwards fiscal-printer operations to whichever of seven backend objects TypDLL selects:
' EFoxTcp, EFoxComm, BowaComm, KasoTaxIS, EFoxEKasa, FiskalPro or Emulator. The operations cover
' receipt totals and numbers, closures, duplicates, cash drawer movements, VAT and taxpayer
' settings, and device information. Each member except PocetZnakovNaRiadokUzavierky, which relies
' on PocetZnakovNaRiadok, checks OKObjekt first; when it is False, the member returns a fixed
' default (0, empty string, False, or True for DPH_ZHora) without touching any backend. The same
' default comes back when TypDLL matches none of the listed cases. OKObjekt, TypDLL, Demo and
' TypFiscal are only read here, so they must already hold the right values when these members are
' called.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

Partial Public Class FiscalEcoSun
    Implements IDisposable

    ''' <summary>
    ''' Returns the receipt document number reported by the active backend. A result of 0 can mean
    ''' there is no usable object, TypDLL is unmatched, or the backend itself reported 0; the caller
    ''' cannot tell these cases apart.
    ''' </summary>
    Public Function Paragon_CisloDU() As Integer
        Dim CisloDU As Integer = 0
        If OKObjekt = False Then Return CisloDU
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.Paragon_CisloDU
            Case eTypDLL.EFoxComm
                Return EFoxComm.Paragon_CisloDU
            Case eTypDLL.BowaComm
                Return BowaComm.Paragon_CisloDU
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_CisloDU
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_CisloDU
            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_CisloDU
            Case eTypDLL.Emulator
                Return Emulator.Paragon_CisloDU
        End Select
        Return CisloDU
    End Function

    ''' <summary>
    ''' Returns the grand total of a multi-invoice payment receipt. Only the FiskalPro and Emulator
    ''' values pass through CDbl before being returned as Double. The other five backend values are
    ''' returned directly.
    ''' </summary>
    Public Function ParagonUhradaFaMulti_SumaCelkom() As Double
        Dim SumaCelkom As Double = 0
        If OKObjekt = False Then Return SumaCelkom
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.ParagonUhradaFaMulti_SumaCelkom
            Case eTypDLL.EFoxComm
                Return EFoxComm.ParagonUhradaFaMulti_SumaCelkom
            Case eTypDLL.BowaComm
                Return BowaComm.ParagonUhradaFaMulti_SumaCelkom
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_SumaCelkom
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_SumaCelkom
            Case eTypDLL.FiskalPro
                Return CDbl(FiskalPro.ParagonUhradaFaMulti_SumaCelkom)
            Case eTypDLL.Emulator
                Return CDbl(Emulator.ParagonUhradaFaMulti_SumaCelkom)
        End Select
        Return SumaCelkom
    End Function

    ''' <summary>
    ''' Returns the backend's running total of the current receipt. It falls back to 0 under the
    ''' same conditions as Paragon_CisloDU.
    ''' </summary>
    Public Function Paragon_SumaCelkom() As Double
        Dim SumaCelkom As Double = 0
        If OKObjekt = False Then Return SumaCelkom
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.Paragon_SumaCelkom
            Case eTypDLL.EFoxComm
                Return EFoxComm.Paragon_SumaCelkom
            Case eTypDLL.BowaComm
                Return BowaComm.Paragon_SumaCelkom
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_SumaCelkom
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_SumaCelkom
            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_SumaCelkom
            Case eTypDLL.Emulator
                Return Emulator.Paragon_SumaCelkom
        End Select
        Return SumaCelkom
    End Function


    ''' <summary>
    ''' Returns the backend's disk path as text. An empty string means there was no object or no
    ''' matching type, so callers building file paths from it should test for empty first.
    ''' </summary>
    Public Function CestaHDD() As String
        Dim sPath As String = String.Empty
        If OKObjekt = False Then Return sPath
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.CestaHDD
            Case eTypDLL.EFoxComm
                Return EFoxComm.CestaHDD
            Case eTypDLL.BowaComm
                Return BowaComm.CestaHDD
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.CestaHDD
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.CestaHDD
            Case eTypDLL.FiskalPro
                Return FiskalPro.CestaHDD
            Case eTypDLL.Emulator
                Return Emulator.CestaHDD
        End Select
        Return sPath
    End Function

    ''' <summary>
    ''' Read/write switch forwarded to the backend. Unlike most members here, the getter's fallback
    ''' is True, not False: when OKObjekt is False or TypDLL is unmatched, the getter reports True
    ''' without asking any device.
    ''' </summary>
    Public Property DPH_ZHora As Boolean
        Get
            Dim Zhora As Boolean = True
            If OKObjekt = False Then Return Zhora
            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                    Return EFoxTcp.DPH_ZHora
                Case eTypDLL.EFoxComm
                    Return EFoxComm.DPH_ZHora
                Case eTypDLL.BowaComm
                    Return BowaComm.DPH_ZHora
                Case eTypDLL.KasoTaxIS
                    Return KasoTaxIS.DPH_ZHora
                Case eTypDLL.EFoxEKasa
                    Return EFoxEKasa.DPH_ZHora
                Case eTypDLL.FiskalPro
                    Return FiskalPro.DPH_ZHora
                Case eTypDLL.Emulator
                    Return Emulator.DPH_ZHora
            End Select
            Return Zhora
        End Get
        Set(ByVal Zhora As Boolean)
            ' When there is no object, the assigned value is dropped with no error. A following
            ' Get then returns the True fallback instead of the value just set.
            If OKObjekt = False Then Exit Property
            Select Case TypDLL
                Case eTypDLL.EFoxTcp
                    EFoxTcp.DPH_ZHora = Zhora
                Case eTypDLL.EFoxComm
                    EFoxComm.DPH_ZHora = Zhora
                Case eTypDLL.BowaComm
                    BowaComm.DPH_ZHora = Zhora
                Case eTypDLL.KasoTaxIS
                    KasoTaxIS.DPH_ZHora = Zhora
                Case eTypDLL.EFoxEKasa
                    EFoxEKasa.DPH_ZHora = Zhora
                Case eTypDLL.FiskalPro
                    FiskalPro.DPH_ZHora = Zhora
                Case eTypDLL.Emulator
                    Emulator.DPH_ZHora = Zhora
            End Select
        End Set
    End Property

    ''' <summary>
    ''' Requests a closure for a date range that arrives as six separate integers (from year, month,
    ''' day, to year, month, day). They are passed on in the same order together with the detail
    ''' flag and note, and no range or date check is done here. The result is False when there is no
    ''' object or the type is unmatched.
    ''' </summary>
    Public Function UzavierkaIntervalova(ByVal RokOd As Integer, ByVal MesiacOd As Integer, ByVal DenOd As Integer, ByVal RokDo As Integer,
        ByVal MesiacDo As Integer, ByVal DenDo As Integer, ByVal Podrobna As Boolean, ByVal Poznamka As String) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.UzavierkaIntervalova(RokOd, MesiacOd, DenOd, RokDo, MesiacDo, DenDo, Podrobna, Poznamka)
            Case eTypDLL.EFoxComm
                Return EFoxComm.UzavierkaIntervalova(RokOd, MesiacOd, DenOd, RokDo, MesiacDo, DenDo, Podrobna, Poznamka)
            Case eTypDLL.BowaComm
                Return BowaComm.UzavierkaIntervalova(RokOd, MesiacOd, DenOd, RokDo, MesiacDo, DenDo, Podrobna, Poznamka)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.UzavierkaIntervalova(RokOd, MesiacOd, DenOd, RokDo, MesiacDo, DenDo, Podrobna, Poznamka)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.UzavierkaIntervalova(RokOd, MesiacOd, DenOd, RokDo, MesiacDo, DenDo, Podrobna, Poznamka)
            Case eTypDLL.FiskalPro
                Return FiskalPro.UzavierkaIntervalova(RokOd, MesiacOd, DenOd, RokDo, MesiacDo, DenDo, Podrobna, Poznamka)
            Case eTypDLL.Emulator
                Return Emulator.UzavierkaIntervalova(RokOd, MesiacOd, DenOd, RokDo, MesiacDo, DenDo, Podrobna, Poznamka)
        End Select
        Return Vysledok
    End Function


    ''' <summary>
    ''' Requests a monthly-style closure for the given year and period number, plus a note. Period
    ''' values are passed on unchanged, so any range check belongs to the backend.
    ''' </summary>
    Public Function UzavierkaMesacna(ByVal Rok As Integer, ByVal Obdobie As Integer, ByVal Poznamka As String) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.UzavierkaMesacna(Rok, Obdobie, Poznamka)
            Case eTypDLL.EFoxComm
                Return EFoxComm.UzavierkaMesacna(Rok, Obdobie, Poznamka)
            Case eTypDLL.BowaComm
                Return BowaComm.UzavierkaMesacna(Rok, Obdobie, Poznamka)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.UzavierkaMesacna(Rok, Obdobie, Poznamka)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.UzavierkaMesacna(Rok, Obdobie, Poznamka)
            Case eTypDLL.FiskalPro
                Return FiskalPro.UzavierkaMesacna(Rok, Obdobie, Poznamka)
            Case eTypDLL.Emulator
                Return Emulator.UzavierkaMesacna(Rok, Obdobie, Poznamka)
        End Select
        Return Vysledok
    End Function


    ''' <summary>
    ''' Asks the backend to clear its journal export. A False result covers both a backend refusal
    ''' and the no-object or unmatched-type fallback.
    ''' </summary>
    Public Function JournalExportClear() As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.JournalExportClear
            Case eTypDLL.EFoxComm
                Return EFoxComm.JournalExportClear
            Case eTypDLL.BowaComm
                Return BowaComm.JournalExportClear
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.JournalExportClear
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.JournalExportClear
            Case eTypDLL.FiskalPro
                Return FiskalPro.JournalExportClear
            Case eTypDLL.Emulator
                Return Emulator.JournalExportClear
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Computes usable characters per printed line by taking three characters off the printer
    ''' width. Example: a backend reporting SirkaTlace 48 gives 45. In demo mode, the fixed 40
    ''' becomes 37 and no backend is queried.
    ''' </summary>
    Public Function PocetZnakovNaRiadok() As Integer
        Dim Vysledok As Integer = 40
        ' This early exit returns the uncorrected 40. With no object the caller therefore gets 40,
        ' whereas demo mode and the unmatched-type fallback both give 37.
        If OKObjekt = False Then Return Vysledok
        If Demo Then
            'tlac z demoverzie
            'sirka tlace nezodpoveda, takze robime korekciu a vratime
            'o tri znaky menej !!
            Vysledok = Vysledok - 3
            Return Vysledok
        End If
        ' Every backend case applies the same three-character reduction to that backend's own
        ' SirkaTlace.
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.SirkaTlace - 3
            Case eTypDLL.EFoxComm
                Return EFoxComm.SirkaTlace - 3
            Case eTypDLL.BowaComm
                Return BowaComm.SirkaTlace - 3
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.SirkaTlace - 3
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.SirkaTlace - 3
            Case eTypDLL.FiskalPro
                Return FiskalPro.SirkaTlace - 3
            Case eTypDLL.Emulator
                Return Emulator.SirkaTlace - 3
        End Select
        ' This is reached only when TypDLL matches no case: 40 - 3 = 37.
        Return Vysledok - 3
    End Function
    ''' <summary>
    ''' Line width for closure printouts. This branches on TypFiscal, not TypDLL, and adds four
    ''' characters for TaxIS. Example: a receipt width of 37 becomes 41 for a TaxIS device and stays
    ''' 37 for any other.
    ''' </summary>
    Public Function PocetZnakovNaRiadokUzavierky() As Integer
        If TypFiscal = eTypFiscal.TaxIS Then
            Return PocetZnakovNaRiadok() + 4
        Else
            Return PocetZnakovNaRiadok()
        End If
    End Function

    ''' <summary>
    ''' Reports whether the backend confirms that the last receipt was printed. It falls back to
    ''' False, which callers see the same way as a failed print.
    ''' </summary>
    Public Function Paragon_VytlacenyOK() As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.Paragon_VytlacenyOK
            Case eTypDLL.EFoxComm
                Return EFoxComm.Paragon_VytlacenyOK
            Case eTypDLL.BowaComm
                Return BowaComm.Paragon_VytlacenyOK
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Paragon_VytlacenyOK
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Paragon_VytlacenyOK
            Case eTypDLL.FiskalPro
                Return FiskalPro.Paragon_VytlacenyOK
            Case eTypDLL.Emulator
                Return Emulator.Paragon_VytlacenyOK
        End Select
        Return Vysledok
    End Function


    ''' <summary>
    ''' Asks the backend to reprint a daily closure, identified by year and closure number.
    ''' </summary>
    Public Function DuplikatDennaUzavierka(ByVal Rok As Integer, ByVal Cislo As Integer) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.DuplikatDennaUzavierka(Rok, Cislo)
            Case eTypDLL.EFoxComm
                Return EFoxComm.DuplikatDennaUzavierka(Rok, Cislo)
            Case eTypDLL.BowaComm
                Return BowaComm.DuplikatDennaUzavierka(Rok, Cislo)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.DuplikatDennaUzavierka(Rok, Cislo)
            ' This case has no statement, so for EFoxEKasa execution drops to the final Return and
            ' yields False without calling the device. That False looks the same as a failed
            ' reprint.
            Case eTypDLL.EFoxEKasa
                'Aktualne v pripade Ekasa nie je podporovane
            Case eTypDLL.FiskalPro
                Return FiskalPro.DuplikatDennaUzavierka(Rok, Cislo)
            Case eTypDLL.Emulator
                Return Emulator.DuplikatDennaUzavierka(Rok, Cislo)
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Displays a duplicate of a daily closure instead of printing it. Only KasoTaxIS is
    ''' dispatched. Every other type goes to
    ''' ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana rather than returning
    ''' quietly, and the final False is reached only if that call returns.
    ''' </summary>
    Public Function DuplikatDennaUzavierkaZobrazit(ByVal Rok As Integer, ByVal Cislo As Integer) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.DuplikatDennaUzavierkaZobrazit(Rok, Cislo)
            Case Else
                ThrowNewExceptionPreTentoTypPokladneNieJeTatoFunkciaPodporovana()
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Reprints a receipt from the journal, located by date and receipt number. Unlike the
    ''' daily-closure duplicate, all seven backends, EFoxEKasa included, are dispatched here.
    ''' </summary>
    Public Function DuplikatParagonJournal(ByVal Rok As Integer, ByVal Mesiac As Integer, ByVal Den As Integer, ByVal Cislo As Integer) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.DuplikatParagonJournal(Rok, Mesiac, Den, Cislo)
            Case eTypDLL.EFoxComm
                Return EFoxComm.DuplikatParagonJournal(Rok, Mesiac, Den, Cislo)
            Case eTypDLL.BowaComm
                Return BowaComm.DuplikatParagonJournal(Rok, Mesiac, Den, Cislo)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.DuplikatParagonJournal(Rok, Mesiac, Den, Cislo)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.DuplikatParagonJournal(Rok, Mesiac, Den, Cislo)
            Case eTypDLL.FiskalPro
                Return FiskalPro.DuplikatParagonJournal(Rok, Mesiac, Den, Cislo)
            Case eTypDLL.Emulator
                Return Emulator.DuplikatParagonJournal(Rok, Mesiac, Den, Cislo)
        End Select
        Return Vysledok
    End Function


    ''' <summary>
    ''' Tells whether a sale may be started now. The ordering matters: the OKObjekt check comes
    ''' first, so a missing object gives False even in demo mode.
    ''' </summary>
    Public Function JeMoznyPredaj() As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        ' Demo mode always permits sales and never queries the device, so device-side blocking
        ' states are not seen while Demo is set.
        If Demo Then Return True
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.JeMoznyPredaj
            Case eTypDLL.EFoxComm
                Return EFoxComm.JeMoznyPredaj
            Case eTypDLL.BowaComm
                Return BowaComm.JeMoznyPredaj

            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.JeMoznyPredaj

            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.JeMoznyPredaj
            Case eTypDLL.FiskalPro
                Return FiskalPro.JeMoznyPredaj
            Case eTypDLL.Emulator
                Return Emulator.JeMoznyPredaj
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Returns the backend's protocol value as text, or an empty string when there is no object or
    ''' no matching type.
    ''' </summary>
    Public Function Protokol() As String
        Dim aProtokol As String = String.Empty
        If OKObjekt = False Then Return aProtokol
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.Protokol
            Case eTypDLL.EFoxComm
                Return EFoxComm.Protokol
            Case eTypDLL.BowaComm
                Return BowaComm.Protokol
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Protokol
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Protokol
            Case eTypDLL.FiskalPro
                ' FiskalPro's value is first converted with CInt and then to text. Any fractional
                ' part is rounded away by CInt (halves go to the even neighbour), so 2.5 becomes
                ' "2".
                Return CStr(CInt(FiskalPro.Protokol))
            Case eTypDLL.Emulator
                Return Emulator.Protokol
        End Select
        Return aProtokol
    End Function
    ''' <summary>
    ''' Returns the firmware text from the backend. It falls back to an empty string when there is
    ''' no object or no matching type.
    ''' </summary>
    Public Function Firmware() As String
        Dim aFirmware As String = String.Empty
        If OKObjekt = False Then Return aFirmware
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.Firmware
            Case eTypDLL.EFoxComm
                Return EFoxComm.Firmware
            Case eTypDLL.BowaComm
                Return BowaComm.Firmware
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.Firmware
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.Firmware
            Case eTypDLL.FiskalPro
                Return FiskalPro.Firmware
            Case eTypDLL.Emulator
                Return Emulator.Firmware
        End Select
        Return aFirmware
    End Function

    ''' <summary>
    ''' Turns training mode on or off according to Zapnut and returns the backend's success flag.
    ''' When there is no object, the request is not sent and False is returned.
    ''' </summary>
    Public Function TreningovyRezim(ByVal Zapnut As Boolean) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.TreningovyRezim(Zapnut)
            Case eTypDLL.EFoxComm
                Return EFoxComm.TreningovyRezim(Zapnut)
            Case eTypDLL.BowaComm
                Return BowaComm.TreningovyRezim(Zapnut)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.TreningovyRezim(Zapnut)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.TreningovyRezim(Zapnut)
            Case eTypDLL.FiskalPro
                Return FiskalPro.TreningovyRezim(Zapnut)
            Case eTypDLL.Emulator
                Return Emulator.TreningovyRezim(Zapnut)
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Records a cash deposit into the drawer. Suma and the note are passed on as given, with no
    ''' sign check or rounding at this level.
    ''' </summary>
    Public Function ZasuvkaVklad(ByVal Suma As Double, ByVal Poznamka As String) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.ZasuvkaVklad(Suma, Poznamka)
            Case eTypDLL.EFoxComm
                Return EFoxComm.ZasuvkaVklad(Suma, Poznamka)
            Case eTypDLL.BowaComm
                Return BowaComm.ZasuvkaVklad(Suma, Poznamka)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ZasuvkaVklad(Suma, Poznamka)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ZasuvkaVklad(Suma, Poznamka)
            Case eTypDLL.FiskalPro
                Return FiskalPro.ZasuvkaVklad(Suma, Poznamka)
            Case eTypDLL.Emulator
                Return Emulator.ZasuvkaVklad(Suma, Poznamka)
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Records a cash withdrawal from the drawer. As with the deposit, the amount reaches the
    ''' backend exactly as the caller supplied it.
    ''' </summary>
    Public Function ZasuvkaVyber(ByVal Suma As Double, ByVal Poznamka As String) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.ZasuvkaVyber(Suma, Poznamka)
            Case eTypDLL.EFoxComm
                Return EFoxComm.ZasuvkaVyber(Suma, Poznamka)
            Case eTypDLL.BowaComm
                Return BowaComm.ZasuvkaVyber(Suma, Poznamka)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ZasuvkaVyber(Suma, Poznamka)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ZasuvkaVyber(Suma, Poznamka)
            Case eTypDLL.FiskalPro
                Return FiskalPro.ZasuvkaVyber(Suma, Poznamka)
            Case eTypDLL.Emulator
                Return Emulator.ZasuvkaVyber(Suma, Poznamka)
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Stores the port settings and the printer kind in the backend. The enum printer type is
    ''' translated into the text the backends take.
    ''' </summary>
    Public Function FiServUlozNastavenie(ByVal ComPort As Integer, ByVal TcpPort As Integer, ByVal TypTlaciarne As eTypEFoxTlaciaren) As Boolean
        Dim Vysledok As Boolean = False
        Dim TypPrinter As String = String.Empty
        If OKObjekt = False Then Return False
        ' Only Termo and Ihlickova are mapped, to "thermo" and "matrix". Any other enum value
        ' leaves TypPrinter empty, and that empty text is still passed on.
        If TypTlaciarne = eTypEFoxTlaciaren.Termo Then TypPrinter = "thermo"
        If TypTlaciarne = eTypEFoxTlaciaren.Ihlickova Then TypPrinter = "matrix"
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.FiServUlozNastavenie(ComPort, TcpPort, TypPrinter)
            Case eTypDLL.EFoxComm
                Return EFoxComm.FiServUlozNastavenie(ComPort, TcpPort, TypPrinter)
            Case eTypDLL.BowaComm
                Return BowaComm.FiServUlozNastavenie(ComPort, TcpPort, TypPrinter)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.FiServUlozNastavenie(ComPort, TcpPort, TypPrinter)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.FiServUlozNastavenie(ComPort, TcpPort, TypPrinter)
            Case eTypDLL.FiskalPro
                Return FiskalPro.FiServUlozNastavenie(ComPort, TcpPort, TypPrinter)
            Case eTypDLL.Emulator
                Return Emulator.FiServUlozNastavenie(ComPort, TcpPort, TypPrinter)
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Returns the backend's integer status code for its fiscal memory. It falls back to 0 when
    ''' there is no object or no matching type.
    ''' </summary>
    Public Function StavFM() As Integer
        Dim Vysledok As Integer = 0
        If OKObjekt = False Then Return Vysledok
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.StavFM()
            Case eTypDLL.EFoxComm
                Return EFoxComm.StavFM()
            Case eTypDLL.BowaComm
                Return BowaComm.StavFM()
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.StavFM()
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.StavFM()
            Case eTypDLL.FiskalPro
                Return FiskalPro.StavFM()
            Case eTypDLL.Emulator
                Return Emulator.StavFM()
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Returns the count reported by the backend as remaining. The 0 fallback cannot be told apart
    ''' from a real exhausted count.
    ''' </summary>
    Public Function ZostavajuceDU() As Integer
        Dim Vysledok As Integer = 0
        If OKObjekt = False Then Return Vysledok
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.ZostavajuceDU
            Case eTypDLL.EFoxComm
                Return EFoxComm.ZostavajuceDU
            Case eTypDLL.BowaComm
                Return BowaComm.ZostavajuceDU
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ZostavajuceDU
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ZostavajuceDU
            Case eTypDLL.FiskalPro
                Return FiskalPro.ZostavajuceDU
            Case eTypDLL.Emulator
                Return Emulator.ZostavajuceDU
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Sets the three VAT rates A, B and C on the device and returns whether the backend accepted
    ''' them.
    ''' </summary>
    Public Function DPH_Nastavit(ByVal Dan_A As Double, ByVal Dan_B As Double, ByVal Dan_C As Double) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.DPH_Nastavit(Dan_A, Dan_B, Dan_C)
            Case eTypDLL.EFoxComm
                Return EFoxComm.DPH_Nastavit(Dan_A, Dan_B, Dan_C)
            Case eTypDLL.BowaComm
                Return BowaComm.DPH_Nastavit(Dan_A, Dan_B, Dan_C)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.DPH_Nastavit(Dan_A, Dan_B, Dan_C)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.DPH_Nastavit(Dan_A, Dan_B, Dan_C)
            Case eTypDLL.FiskalPro
                Return FiskalPro.DPH_Nastavit(Dan_A, Dan_B, Dan_C)
            Case eTypDLL.Emulator
                ' The Emulator overload takes a fourth rate, so 0 is supplied for it. The other
                ' backends receive only the three given rates.
                Return Emulator.DPH_Nastavit(Dan_A, Dan_B, Dan_C, 0)
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Switches the taxpayer setting according to Zapnut. The result is False when there is no
    ''' object or the type is unmatched.
    ''' </summary>
    Public Function PlatcaDaneNastavit(ByVal Zapnut As Boolean) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.PlatcaDaneNastavit(Zapnut)
            Case eTypDLL.EFoxComm
                Return EFoxComm.PlatcaDaneNastavit(Zapnut)
            Case eTypDLL.BowaComm
                Return BowaComm.PlatcaDaneNastavit(Zapnut)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.PlatcaDaneNastavit(Zapnut)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.PlatcaDaneNastavit(Zapnut)
            Case eTypDLL.FiskalPro
                Return FiskalPro.PlatcaDaneNastavit(Zapnut)
            Case eTypDLL.Emulator
                Return Emulator.PlatcaDaneNastavit(Zapnut)
        End Select
        Return Vysledok
    End Function

    ''' <summary>
    ''' Service variant of the taxpayer switch. It goes to a separate backend method
    ''' (PlatcaDaneNastavitServis) while keeping the same no-object and unmatched-type fallback to
    ''' False.
    ''' </summary>
    Public Function PlatcaDaneNastavitServis(ByVal Zapnut As Boolean) As Boolean
        Dim Vysledok As Boolean = False
        If OKObjekt = False Then Return False
        Select Case TypDLL
            Case eTypDLL.EFoxTcp
                Return EFoxTcp.PlatcaDaneNastavitServis(Zapnut)
            Case eTypDLL.EFoxComm
                Return EFoxComm.PlatcaDaneNastavitServis(Zapnut)
            Case eTypDLL.BowaComm
                Return BowaComm.PlatcaDaneNastavitServis(Zapnut)
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.PlatcaDaneNastavitServis(Zapnut)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.PlatcaDaneNastavitServis(Zapnut)
            Case eTypDLL.FiskalPro
                Return FiskalPro.PlatcaDaneNastavitServis(Zapnut)
            Case eTypDLL.Emulator
                Return Emulator.PlatcaDaneNastavitServis(Zapnut)
        End Select
        Return Vysledok
    End Function

End Class
