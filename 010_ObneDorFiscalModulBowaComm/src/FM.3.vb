' Drives a fiscal printer for closing reports, direct text printing, journal memory queries, tax
' settings and daily totals. Nearly every public method first returns a neutral value (False or 0)
' when OK is false, and the printing methods also need TestTlaciarnePredTlacou to pass before
' anything is sent. Read methods fetch a string array from GetVariable by identifier, check its
' exact length and parse one field, falling back to 0 or True when the reply is missing, the wrong
' size or unparsable. Write methods pass prp_password with each device call and treat a nonzero
' result as a rejection. The monthly closing reduces to the interval closing, which ends in
' PrintReport.
Partial Public Class FM

#Region " Privat premenne "
    Private TreningovyRezimZapnuty As Boolean
    ''' <summary>
    ''' Sent as the password argument of every device setting call below, VAT levels and tax-payer
    ''' parameter alike.
    ''' </summary>
    Private prp_password As String
#End Region

#Region " Brany "
    '--------------------------------------------------------------------------
    'Uzavierka intervalova - tu sa vytlaci detailna uzavierka za dane obdobie
    Public Function UzavierkaIntervalova(ByVal p_RokOd As Integer, ByVal p_MesiacOd As Integer, ByVal p_DenOd As Integer, ByVal p_RokDo As Integer, ByVal p_MesiacDo As Integer, ByVal p_DenDo As Integer, ByVal p_Podrobna As Boolean, ByVal p_Poznamka As String) As Boolean
        ' Formatting to a fixed ISO-like string lets Convert.ToDateTime reject impossible days;
        ' month 2, day 30 gives "...-02-30T00:00:00", which fails to parse, so the method returns
        ' False.
        Dim l_DatePred As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", p_RokOd, p_MesiacOd, p_DenOd)
        Dim l_DatePo As String = String.Format("{0:0000}-{1:00}-{2:00}T00:00:00", p_RokDo, p_MesiacDo, p_DenDo)
        Dim l_DateOd As Date
        Dim l_DateDo As Date

        If Not OK Then Return False

        ' Both dates are parsed before the printer test, so bad input never reaches the printer.
        Try
            l_DateOd = Convert.ToDateTime(l_DatePred)
            l_DateDo = Convert.ToDateTime(l_DatePo)
        Catch ex As Exception
            Return False
        End Try

        If Not TestTlaciarnePredTlacou() Then
            Return False
        End If

        ' Both ends are midnight dates; the detail flag and note pass through unchanged.
        Return PrintReport(l_DateOd, l_DateDo, p_Podrobna, p_Poznamka)

    End Function
    '-------------------------------------------------------------------
    'Uzavierka mesacna - vytlaci intervalovu uzavierku za cely mesiac
    Public Function UzavierkaMesacna(ByVal p_Rok As Integer, ByVal p_Mesiac As Integer, ByVal p_Poznamka As String) As Boolean
        Dim l_DatePred As String
        Dim l_DateMesacOd As Date
        Dim ex As Exception

        ' The day is fixed at 1 only to validate the month; month 13 fails to parse and returns
        ' False before any printing.
        l_DatePred = String.Format("{0:0000}-{1:00}-01T00:00:00", p_Rok, p_Mesiac)

        Try
            l_DateMesacOd = Convert.ToDateTime(l_DatePred)
        Catch ex
            Return False
        End Try


        ' The last day is derived as first day plus one month minus one day; for month 2 of a leap
        ' year, the 1st plus one month is the 1st of month 3, minus one day gives 29. The closing
        ' is always requested as non-detailed (False).
        Return UzavierkaIntervalova(p_Rok, p_Mesiac, 1, p_Rok, p_Mesiac, l_DateMesacOd.AddMonths(1).AddDays(-1).Day, False, p_Poznamka)

    End Function
    '----------------------------------------------------------------------------------
    'Priama tlac - nejake info priamo na tlac - napr. aky je stav X zasuvky v cenzazi
    Public Function PriamaTlac(ByVal p_Text As String) As Boolean
        If Not OK Then Return False
        If Not TestTlaciarnePredTlacou() Then
            Return False
        End If
        ' Same guards as the interval closing, then the text goes out as a non-fiscal receipt with
        ' the second argument fixed at True.
        Return (PrintNonFiscalReceipt(p_Text, True))
    End Function
    '--------------------------------------
    'Journal - obsadena pamat (textova)
    Public Function JournalTextObsadenaPamat() As Double
        If Not OK Then Return (0)
        ' The text and binary variants both return this same JournalVolnaPamat value.
        Return (JournalVolnaPamat())
    End Function
    '--------------------------------------
    'Journal - obsadena pamat (binarna)
    Public Function JournalBinaryObsadenaPamat() As Double
        If Not OK Then Return (0)
        Return (JournalVolnaPamat())
    End Function
    '--------------------------------------
    'Journal - pamat zistena z identifikatora (F51)
    Private Function JournalVolnaPamat() As Double
        Dim pamat As Double = 0
        Dim lf_Array() As String

        If Not OK Then Return (0)

        Try
            ' The F51 reply must have exactly 4 fields; field 2 is divided by 8, so "800" yields
            ' 100. A non-numeric field throws, is caught, and 0 is returned.
            lf_Array = GetVariable("F51")
            If lf_Array Is Nothing Then GoTo lbl_koniec
            If lf_Array.Length <> 4 Then GoTo lbl_koniec

            pamat = Convert.ToDouble(lf_Array(2)) / 8
        Catch ex As Exception
        End Try

lbl_koniec:
        Return (pamat)
    End Function
    '--------------------------------------
    'Journal - vymazanie exportu
    Public Function JournalExportClear() As Boolean
        ' Returns True without contacting the printer.
        Return True
    End Function
    '--------------------------------------------------------------------------
    'Treningovy rezim
    Public Function TreningovyRezim(ByVal p_Zapnut As Boolean) As Boolean
        If Not OK Then Return False

        ' Only stores the flag; the printer is not contacted, so success depends solely on OK.
        TreningovyRezimZapnuty = p_Zapnut

        Return True
    End Function
    '=====================================================================
    'Funguje len pri FiServ - ulozenie nastavenie tlaciarne
    Public Function FiServUlozNastavenie(ByVal Com As Integer, ByVal Tcp As Integer, ByVal Typ As String) As Boolean
        ' Returns True for any arguments without contacting the printer.
        Return True
    End Function
    '-------------------------------------------
    'Nastavenie DPH na vsetky tri dane hladiny
    Public Function DPH_Nastavit(ByVal p_Dan_A As Double, ByVal p_Dan_B As Double, ByVal p_Dan_C As Double) As Boolean
        If Not OK Then Return False

        '----------------------------------------------
        'Zamedzi zmene DPH vo vnutri prebiehajucej UD
        If DayOpened() Then
            MBv("Pred zmenou výšky DPH hladín je potrebné spustiť dennú uzávierku!", "", "")
            Return False
        End If

        '----------------------------------------------
        'Nastavit danovu hladinu A
        Try
            ' The rate is rounded to a whole number by CInt before multiplying by 100, so 20 is
            ' sent as 2000. A nonzero device result only shows a message and the next level is
            ' still set, whereas an exception returns False and skips the remaining levels.
            If _Pegas_SetVAT_int(prp_deviceNumber, prp_password, "A", CInt(p_Dan_A) * 100, 100) <> 0 Then
                MBx("Nie je možné vykonať zmenu 1.(A) daňovej hladiny na " & p_Dan_A.ToString("#.##") & " % .", "", "")
            End If
        Catch ex As Exception
            MBx("Nie je možné nastaviť DPH do " & Nazov + "!", "Skupina 1.(A).", "")
            Return False
        End Try

        '---------------------------------------------
        'Nastavit danovu hladinu B
        Try
            If _Pegas_SetVAT_int(prp_deviceNumber, prp_password, "B", CInt(p_Dan_B) * 100, 100) <> 0 Then
                MBx("Nie je možné vykonať zmenu 2.(B) daňovej hladiny na " & p_Dan_B.ToString("#.##") & " % .", "", "")
            End If
        Catch ex As Exception
            MBx("Nie je možné nastaviť DPH do " & Nazov + "!", "Skupina 2.(B).", "")
            Return False
        End Try

        '---------------------------------------------
        'Nastavit danovu hladinu C
        Try
            If _Pegas_SetVAT_int(prp_deviceNumber, prp_password, "C", CInt(p_Dan_C) * 100, 100) <> 0 Then
                MBx("Nie je možné vykonať zmenu 3.(C) daňovej hladiny na " & p_Dan_C.ToString("#.##") & " % .", "", "")
            End If
        Catch ex As Exception
            MBx("Nie je možné nastaviť DPH do " & Nazov + "!", "Skupina 3.(C).", "")
            Return False
        End Try

        '----------------------------------------------
        'Nastavit danovu hladinu D na 0%
        Try
            ' Level D is always set to 0 regardless of the arguments.
            If _Pegas_SetVAT_int(prp_deviceNumber, prp_password, "D", 0, 100) <> 0 Then
                MBx("Nie je možné vykonať zmenu 4.(D) daňovej hladiny na 0,00 % .", "", "")
            End If
        Catch ex As Exception
            MBx("Nie je možné nastaviť DPH do " & Nazov + "!", "Skupina 4.(D).", "")
            Return False
        End Try

        ' Returns True even if the device rejected some levels with nonzero codes, because those
        ' cases only show messages.
        Return (True)
    End Function
    '---------------------------
    'Nastavit vlastnost platca
    Public Function PlatcaDaneNastavit(ByVal p_Zapnut As Boolean) As Boolean
        Dim bajt As Byte

        If Not OK Then Return False

        ' The mapping is inverted: enabling sends 0 and disabling sends 1 to parameter 0, which
        ' matches PlatcaDane reading 1 as not a payer.
        If p_Zapnut Then
            bajt = 0
        Else
            bajt = 1
        End If

        Try
            If _Pegas_SetParameter(prp_deviceNumber, prp_password, 0, bajt) <> 0 Then Return (False)
        Catch ex As Exception
            Return (False)
        End Try

        Return (True)
    End Function
    '--------------------------
    'Nastavit vlastnost platca - len ak ide o novy den 
    Public Function PlatcaDaneNastavitServis(ByVal p_Zapnut As Boolean) As Boolean
        Dim bajt As Byte

        If Not OK Then Return False

        'Ak je den uz otvoreny, nemoze menit vlastnost
        If DayOpened() Then Return False

        ' Same mapping and call as PlatcaDaneNastavit; this variant differs only in refusing while
        ' the day is open.
        If p_Zapnut Then
            bajt = 0
        Else
            bajt = 1
        End If

        Try
            If _Pegas_SetParameter(prp_deviceNumber, prp_password, 0, bajt) <> 0 Then Return (False)
        Catch ex As Exception
            Return (False)
        End Try

        Return (True)
    End Function
    '--------------------------
    'Zisti vlastnost platca dane (identifikator 151)
    Public Function PlatcaDane() As Boolean
        Dim lf_Array() As String

        If Not OK Then Return False

        Try
            ' The reply must have exactly 8 fields; only field 2 equal to 1 yields False. A
            ' missing reply, a wrong length, or a parse error all end in True.
            lf_Array = GetVariable("151")
            If lf_Array Is Nothing Then GoTo lbl_ok
            If lf_Array.Length <> 8 Then GoTo lbl_ok

            If Convert.ToByte(lf_Array(2)) = 1 Then Return (False)

            Return (True)
        Catch ex As Exception
        End Try

lbl_ok:
        Return (True)
    End Function
#End Region

#Region " Public Function Total za den "
    '--------------------------------------------
    'Total za den obrat - vo forme identifikatora
    Public Function TotalZaDenObrat() As Double
        Dim suma As Double
        Dim lf_Array() As String

        If Not OK Then Return (0)

        'Zatial sa nemeni ani jeden identifikator
        Try
        ' Each of 131 to 135 is read separately and adds field 2 only when its reply has exactly 5
        ' fields, so one bad identifier skips just its own amount. Val reads the leading number
        ' with '.' as the decimal sign and gives 0 for text, so "12.50" plus "3" sums to 15.5.
        lf_Array = GetVariable("131")
        If lf_Array Is Nothing Then GoTo lbl1
        If lf_Array.Length <> 5 Then GoTo lbl1
        suma += Val(lf_Array(2))
        Catch ex As Exception

        End Try
lbl1:
        Try
        lf_Array = GetVariable("132")
        If lf_Array Is Nothing Then GoTo lbl2
        If lf_Array.Length <> 5 Then GoTo lbl2
        suma += Val(lf_Array(2))
        Catch ex As Exception
        End Try
lbl2:
        Try
        lf_Array = GetVariable("133")
        If lf_Array Is Nothing Then GoTo lbl3
        If lf_Array.Length <> 5 Then GoTo lbl3
        suma += Val(lf_Array(2))
        Catch ex As Exception
        End Try
lbl3:
        Try
        lf_Array = GetVariable("134")
        If lf_Array Is Nothing Then GoTo lbl4
        If lf_Array.Length <> 5 Then GoTo lbl4
        suma += Val(lf_Array(2))
        Catch ex As Exception
        End Try
lbl4:
        Try
        lf_Array = GetVariable("135")
        If lf_Array Is Nothing Then GoTo lbl5
        If lf_Array.Length <> 5 Then GoTo lbl5
        suma += Val(lf_Array(2))
        Catch ex As Exception
        End Try
lbl5:
        Try
        lf_Array = GetVariable("171")
        ' Identifier 171 uses a different layout: 3 fields, amount in field 1. A missing or
        ' wrong-sized reply returns the sum already collected.
        If lf_Array Is Nothing Then Return (suma)
        If lf_Array.Length <> 3 Then Return (suma)
        suma += Val(lf_Array(1))
        Catch ex As Exception
        End Try

        Return (suma)
    End Function
    '---------------------------------------------------------------
    'Total za den pocet blokov - ak je 0, nemusi sa vykonavat tlac
    Public Function TotalZaDenPocetBlockov() As Integer
        ' Delegates without the OK check used by the other totals.
        Return (ZaDenPocetBlockov())
    End Function
    '-------------------------------------------------------------------
    'Total za den vklad (ak Vklad/Vyber nie je podporovane vrati 0,00)
    Public Function TotalZaDenVklad() As Double
        Dim lf_Array() As String

        If Not OK Then Return (0)

        Try
            'Vklad na vratku
            lf_Array = GetVariable("1C1")
            ' Deposit and withdrawal come from the same 1C1 reply of exactly 5 fields: deposit is
            ' field 1, withdrawal field 3. Any other shape falls through to 0.
            If lf_Array Is Nothing Then GoTo later
            If lf_Array.Length <> 5 Then GoTo later

            Return (Val(lf_Array(1)))
        Catch ex As Exception
        End Try

later:
        'Vklad na vratku nie je podporovany
        Return (0)
    End Function
    '-------------------------------------------------------------------
    'Total za den vyber (ak Vklad/Vyber nie je podporovane vrati 0,00)
    Public Function TotalZaDenVyber() As Double
        Dim lf_Array() As String

        If Not OK Then Return (0)

        Try
            'Vyber z vratky
            lf_Array = GetVariable("1C1")
            If lf_Array Is Nothing Then GoTo later
            If lf_Array.Length <> 5 Then GoTo later

            ' Field 3 of the 1C1 reply, parsed with Val like the deposit in field 1.
            Return (Val(lf_Array(3)))
        Catch ex As Exception
        End Try

later:
        'Vyber z vratky nie je podporovany
        Return (0)
    End Function

#End Region

End Class
