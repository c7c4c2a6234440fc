' Exposes the state of a fiscal printer and the totals of the current receipt, and wraps the
' device driver's _Pegas_* calls in small integer-returning helpers. These helpers use one
' return-code convention: 0 is success, a nonzero device code is passed through or mapped to -1,
' -1 also means a malformed or unexpected status reply, and -2 means an exception was caught.
' Status readers query GetVariable with a code, check that the reply has exactly the expected
' number of fields, and only then convert one field. The cash-in and cash-out routines follow one
' protocol: open a receipt, post a single line, close it. If anything fails after the receipt was
' opened, the receipt is destroyed.
Option Explicit On
Imports System.Globalization

Partial Public Class FM

#Region "INTERNÉ VARIABLES"

    Private ReadOnly Property Paragon As Paragon
        Get
            Return _Paragon
        End Get
    End Property

    Private ReadOnly Property UhradaFaMulti As UhradaFaMulti
        Get
            Return _UhradaFaMulti
        End Get
    End Property

    ''' <summary>
    ''' Each Processed* flag is kept in an integer field. VB's CInt(True) is -1 and CInt(False) is
    ''' 0, and CBool maps any nonzero value back to True, so a round trip through the field
    ''' preserves the Boolean.
    ''' </summary>
    Private Property ProcessedArchive_Csv As Boolean
        Get
            Return CBool(_processedArchive_Csv)
        End Get
        Set(ByVal Value As Boolean)
            _processedArchive_Csv = CInt(Value)
        End Set
    End Property

    Private Property ProcessedJournal_Txt As Boolean
        Get
            Return CBool(_processedJournal_Txt)
        End Get
        Set(ByVal Value As Boolean)
            _processedJournal_Txt = CInt(Value)
        End Set
    End Property

    Private Property ProcessedJournal_Bin As Boolean
        Get
            Return CBool(_processedJournal_Bin)
        End Get
        Set(ByVal Value As Boolean)
            _processedJournal_Bin = CInt(Value)
        End Set
    End Property

    Private Property ProcessedJournal_Csv As Boolean
        Get
            Return CBool(_processedJournal_Csv)
        End Get
        Set(ByVal Value As Boolean)
            _processedJournal_Csv = CInt(Value)
        End Set
    End Property

    Private ReadOnly Property Nastavenia As Nastavenia
        Get
            Return _Nastavenia
        End Get
    End Property

    Private ReadOnly Property TypTlaciarne As eTypTlaciarne
        Get
            Return _TypTlaciarne
        End Get
    End Property

    Public ReadOnly Property Firmware As String
        Get
            Return _Firmware
        End Get
    End Property


    Public ReadOnly Property FirmwareNum As Double
        Get
            Try
                Return Convert.ToDouble(Firmware.Replace(".", ",").Replace("_", ""))
            Catch ex As Exception
                Return 999
            End Try
        End Get
    End Property

    Public ReadOnly Property Protokol As String
        Get
            Return _Protokol
        End Get
    End Property


    ''' <summary>
    ''' Same conversion as FirmwareNum, without removing underscores. An unparsable or missing
    ''' protocol string gives 999.
    ''' </summary>
    Public ReadOnly Property ProtokolNum As Double
        Get
            Try
                Return Convert.ToDouble(Protokol.Replace(".", ","))
            Catch ex As Exception
                Return 999
            End Try
        End Get
    End Property

    Public ReadOnly Property SN As String
        Get
            Return _SN
        End Get
    End Property

    Public ReadOnly Property DKP As String
        Get
            Return _DKP
        End Get
    End Property

    Public ReadOnly Property IcDPH As String
        Get
            Return _IcDPH
        End Get
    End Property

    Public Shared ReadOnly Property Verzia As String
        Get
            Return VerziaFM
        End Get
    End Property

    Public Shared ReadOnly Property Nazov As String
        Get
            Return NazovFM
        End Get
    End Property

    Public Shared ReadOnly Property VerziaDatum As String
        Get
            Return VerziaFMDatum
        End Get
    End Property

    Public ReadOnly Property OK As Boolean
        Get
            Return _OK
        End Get
    End Property

    Public ReadOnly Property Pripojene As Boolean
        Get
            Return _Pripojene
        End Get
    End Property

    Public ReadOnly Property CestaHDD As String
        Get
            Return _CestaHDD
        End Get
    End Property

    Public ReadOnly Property Adresa As String
        Get
            Return _Adresa
        End Get
    End Property

    Public ReadOnly Property TcpPort As Integer
        Get
            Return _TcpPort
        End Get
    End Property

    Public ReadOnly Property IdPC As String
        Get
            Return _IdPC
        End Get
    End Property

    Public ReadOnly Property IdUzivatel As String
        Get
            Return _IdUzivatel
        End Get
    End Property

    Public ReadOnly Property SirkaTlace As Integer
        Get
            Return _SirkaTlace
        End Get
    End Property

    Public ReadOnly Property Paragon_Cislo As Integer
        Get
            Return _Paragon_Cislo
        End Get
    End Property

    Public ReadOnly Property Paragon_CisloDU As Integer
        Get
            Return _Paragon_CisloDU
        End Get
    End Property

    Public ReadOnly Property Paragon_VytlacenyOK As Boolean
        Get
            Return _Paragon_VytlacenyOK
        End Get
    End Property

    ''' <summary>
    ''' Returns an empty string instead of failing when no receipt object exists. The per-rate
    ''' totals below likewise return 0 in that case.
    ''' </summary>
    Public ReadOnly Property Paragon_ID As String
        Get
            If Me.Paragon Is Nothing Then
                Return ""
            Else
                Return Me.Paragon.ID
            End If
        End Get
    End Property

    Public ReadOnly Property ParagonUhradaFa_ID As String
        Get
            Return _ParagonUhradaFa_ID
        End Get
    End Property

    Public ReadOnly Property ParagonPosledny_SumaCelkom As Double
        Get
            Return _ParagonPosledny_SumaCelkom
        End Get
    End Property

    ''' <summary>
    ''' Gives 0 when no multi-invoice payment object exists. Otherwise it reports that object's own
    ''' total.
    ''' </summary>
    Public ReadOnly Property ParagonUhradaFaMulti_SumaCelkom As Double
        Get
            If Me.UhradaFaMulti Is Nothing Then
                Return 0
            Else
                Return Me.UhradaFaMulti.SumaCelkom
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_A As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_A
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_B As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_B
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_C As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_C
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaCelkom_0 As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_0
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_A As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaDPH_A
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_B As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaDPH_B
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaDPH_C As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaDPH_C
            End If
        End Get
    End Property

    ''' <summary>
    ''' The net amount per VAT rate is derived as gross total minus the VAT amount, for example
    ''' 12.00 - 2.00 = 10.00. It is recomputed on every read from the receipt object.
    ''' </summary>
    Public ReadOnly Property Paragon_SumaBez_A As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_A - Me.Paragon.SumaDPH_A
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaBez_B As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_B - Me.Paragon.SumaDPH_B
            End If
        End Get
    End Property

    Public ReadOnly Property Paragon_SumaBez_C As Double
        Get
            If Me.Paragon Is Nothing Then
                Return 0
            Else
                Return Me.Paragon.SumaCelkom_C - Me.Paragon.SumaDPH_C
            End If
        End Get
    End Property

    Public ReadOnly Property DPH_A As Double
        Get
            Return _DPH_A
        End Get
    End Property

    Public ReadOnly Property DPH_B As Double
        Get
            Return _DPH_B
        End Get
    End Property

    Public ReadOnly Property DPH_C As Double
        Get
            Return _DPH_C
        End Get
    End Property

    Public Property DPH_ZHora As Boolean
        Get
            Return _DPH_ZHora
        End Get
        Set(ByVal Value As Boolean)
            _DPH_ZHora = Value
        End Set
    End Property

    Public Property Paragon_Design() As Integer
        Get
            Return _paragon_Design
        End Get

        Set(ByVal Value As Integer)
            ' Only designs 1 to 4 are accepted. Any other value is ignored silently and the
            ' previous design is kept.
            If (Value > 0 And Value < 5) Then
                _paragon_Design = Value
            End If
        End Set
    End Property

    Public ReadOnly Property JeMoznyPredaj As Boolean
        Get
            Return _JeMoznyPredaj
        End Get
    End Property

    Public ReadOnly Property LCDPocetZnakov As Integer
        Get
            Return _LCDPocetZnakov
        End Get
    End Property

    Public ReadOnly Property Zdielanie As Boolean
        Get
            Return _Zdielanie
        End Get
    End Property

    Public ReadOnly Property ParagonUlozitTextovuKopiu As Boolean
        Get
            ' A text copy of the receipt is requested only outside training mode.
            If TreningovyRezimZapnuty Then
                Return False
            Else
                Return True
            End If
        End Get
    End Property

    Public ReadOnly Property JeMoznyPredajVratneObaly As Boolean
        Get
            Return _JeMoznyPredajVratneObaly
        End Get
    End Property

    Public ReadOnly Property JeMoznyPredajUhradaFa As Boolean
        Get
            Return _JeMoznyPredajUhradaFa
        End Get
    End Property

    Public ReadOnly Property communicationIsOpen As Boolean
        Get
            Return prp_communicationIsOpen
        End Get
    End Property

    Public ReadOnly Property deviceProductModelDescription As String
        Get
            Return prp_deviceProductModelDescription
        End Get
    End Property
#End Region


#Region "Internal functions in FM"



    ''' <summary>
    ''' Formats the integer part of the decimal to int value with new number of decimals.
    ''' </summary>
    ''' <param name="p_imputNumber">The decimal number.</param>
    ''' <param name="p_decimalPlaces">The new number of decimals.</param>
    Private Function FormatDecimalToInt(ByVal p_imputNumber As Decimal, ByVal p_decimalPlaces As Integer) As Integer
        Dim m_returnValue As Integer
        ' Scales by 10^places and truncates toward zero: 12.345 with 2 places gives 1234.5, then
        ' 1234; -1.239 with 2 places gives -123. A scaled value outside the Int32 range makes
        ' Convert.ToInt32 throw OverflowException.
        m_returnValue = Convert.ToInt32(Math.Truncate(p_imputNumber * CType(Math.Pow(10, p_decimalPlaces), [Decimal])))
        Return m_returnValue
    End Function

    ''' <summary>
    ''' Formats the decimal to string. 
    ''' Converts the decimal number to string with 4 decimal places.
    ''' </summary>
    ''' <param name="p_imputNumber">The decimal number.</param>
    Private Function FormatDecimalToString(ByVal p_imputNumber As Decimal) As String
        Dim m_returnValue As String
        ' Always produces four decimals with a dot separator whatever the machine culture,
        ' rounding extra digits: 1.23456 gives "1.2346" and 5 gives "5.0000".
        m_returnValue = p_imputNumber.ToString("0.0000", CultureInfo.InvariantCulture)
        Return m_returnValue
    End Function

    ''' <summary>
    ''' Converts the string returned from printer to memory to readable string.
    ''' </summary>
    ''' <param name="p_String">The string.</param>
    ''' <param name="p_EndStringChar">End of string character.</param>
    Public Function ConvertMemoryString_To_String(ByVal p_String As String, Optional ByVal p_EndStringChar As String = Chr(0)) As String
        On Error Resume Next
        Dim m_String As String = p_String
        Dim m_Position As Integer

        ' VB's = treats Nothing as equal to String.Empty, so both empty and Nothing input are
        ' returned unchanged.
        If p_String = String.Empty Then Return m_String

        m_Position = p_String.IndexOf(p_EndStringChar)
        ' Keeps only the text before the first terminator: "ABC" & Chr(0) & "xyz" has the
        ' terminator at index 3, and Mid(…, 1, 3) returns "ABC". A missing terminator (-1) or one
        ' at index 0 fails the > 0 test, so the whole string is returned as it is.
        If m_Position > 0 Then
            Dim m_Result As String = Mid(p_String, 1, m_Position)
            m_String = m_Result
        End If
        Return m_String
    End Function

    Private Function SetDateTime(ByVal p_dateTime As String) As Integer
        Dim m_dateTime As String
        ' Converts from year-first to the day-first order the driver receives. This parse runs
        ' before the Try, so a string not matching yyyyMMddHHmmss throws to the caller instead of
        ' becoming -2.
        m_dateTime = Format(DateTime.ParseExact(p_dateTime, "yyyyMMddHHmmss", Nothing), "ddMMyyyyHHmmss")

        Try
            Dim m_ReturnValue As Integer
            ' A nonzero driver code is returned to the caller unchanged.
            m_ReturnValue = _Pegas_SetDateTime(prp_deviceNumber, m_dateTime)
            If m_ReturnValue <> 0 Then Return m_ReturnValue
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

    Private Function GetDateTime(ByVal p_dateType As Byte, ByRef p_dateTime As DateTime) As Integer

        Try
            ' Starts from the current time, so for a valid request type the caller gets Now unless
            ' a reply field is parsed.
            p_dateTime = Now

            Select Case p_dateType
                Case 1 ' Posledny odoslany pokyn
                    ' Real time needed
                    Dim m_VariableData() As String = Me.GetVariable("F21")
                    If m_VariableData Is Nothing Then
                        Return -1
                    Else
                        ' The reply must have exactly 12 fields before index 9 is read. Any other
                        ' count is treated as a bad reply.
                        If m_VariableData.Length <> 12 Then
                            Return -1
                        Else
                            ' The TryParseExact result is not checked. If the field does not match
                            ' ddMMyyyyHHmm, the .NET method sets p_dateTime to DateTime.MinValue
                            ' and the function still returns 0.
                            DateTime.TryParseExact(m_VariableData(9), "ddMMyyyyHHmm", CultureInfo.InvariantCulture, DateTimeStyles.None, p_dateTime)
                        End If
                    End If
                Case 4
                    Dim m_VariableData() As String = Me.GetVariable("E51")
                    If m_VariableData Is Nothing Then
                        Return -1
                    Else
                        If m_VariableData.Length <> 3 Then
                            Return -1
                        Else
                            ' Date and time come in two separate fields that are joined, for
                            ' example "ddMMyyyy" & "HHmm", and parsed with the same pattern as
                            ' type 1.
                            DateTime.TryParseExact(m_VariableData(1) & m_VariableData(2), "ddMMyyyyHHmm", CultureInfo.InvariantCulture, DateTimeStyles.None, p_dateTime)
                        End If
                    End If
                Case 6
                    Dim m_VariableData() As String = Me.GetVariable("E81")
                    If m_VariableData Is Nothing Then
                        Return -1
                    Else
                        If m_VariableData.Length <> 5 Then
                            Return -1
                        Else
                            ' Only a date is parsed here, so on success the time part is midnight.
                            DateTime.TryParseExact(m_VariableData(4), "ddMMyyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, p_dateTime)
                        End If
                    End If

                Case Else
                    ' Only types 1, 4 and 6 are handled. Every other type returns -1, and
                    ' p_dateTime has already been set to Now.
                    Return -1
            End Select
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function


#Region " 1) Zobraza na displeji "

#Region " 1.2) Metody pre spravu LCD displeja Hlavnej Tlace "

    Private Function ClearDisplay() As Integer
        Try
            Dim m_ReturnValue As Integer
            ' Clears the display chosen by prp_displayNumber on the device chosen by
            ' prp_deviceNumber. A driver error code is passed back as is.
            m_ReturnValue = _Pegas_ClearDisplay(prp_deviceNumber, prp_displayNumber, String.Empty)
            If m_ReturnValue <> 0 Then Return m_ReturnValue
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function


    Private Function DisplayText(ByVal p_textRow_1 As String, ByVal p_textRow_2 As String) As Integer
        Try
            Dim m_ReturnValue As Integer
            ' Both rows are sent as one concatenated string with no separator, so where row 2
            ' begins on the display depends on the length of row 1.
            m_ReturnValue = _Pegas_PrintDisplay(prp_deviceNumber, prp_displayNumber, String.Empty, (p_textRow_1 & p_textRow_2))
            If m_ReturnValue <> 0 Then Return m_ReturnValue
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

#End Region
#End Region

#Region " 2) Manipulacia hotovosti (vklad, vyber, otvor zasuvky) "

    Private Function CashDraverOpen(ByVal p_draverId As Integer) As Integer

        Try
            Dim m_text As String
            ' Both drawers share this escape prefix and the same tail. Only the byte appended
            ' right after the prefix differs between drawer 1 and drawer 2.
            m_text = "~1B" & "~70"

            If p_draverId = 1 Then
                m_text &= "~00~20~80"

            ElseIf p_draverId = 2 Then
                m_text &= "~01~20~80"
            Else
                ' Any drawer id other than 1 or 2 is rejected with -1 before anything is sent.
                Return -1
            End If

            Dim m_ReturnValue As Integer
            ' UPDATED: Zmena struktury prikazu
            m_ReturnValue = _Pegas_SetEscapeSequence(Me.prp_deviceNumber, m_text)
            If m_ReturnValue <> 0 Then Return m_ReturnValue
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

    Private Function CashIn(ByVal p_mnozstvo As Decimal, ByVal p_popis As String) As Integer

        Dim m_BeginWasCalled As Boolean = False
        Dim m_BeginSendSuccess As Boolean = False
        Dim m_UhradaTypuPlatby As Integer = 1   'default typ platby = hotovost

        Try
            ' T1 -> Begin doklad
            Dim m_ReturnValue As Integer
            Dim m_radaDokladu As Integer = 0    'Urcuje poradove cislo tlaceneho riadka, POZICIA v bufferi 
            Dim m_Typ As Integer                'urcuje typ dokladu ktory tlacime
            ' Continues only when PrepareForParagonBegin returns the integer form of _OK.
            ' Otherwise it leaves without opening a receipt, so the Finally block has nothing to
            ' destroy.
            If Me.PrepareForParagonBegin <> CInt(_OK) Then Exit Try

            ' The document type is 5 normally and 4 in training mode. The same choice is made in
            ' CashOut.
            m_Typ = 5

            'Treningovy rezim
            If TreningovyRezimZapnuty Then
                m_Typ = 4
            End If

            ' UPDATED: Zmena struktury prikazu
            m_ReturnValue = _Pegas_ParagonBegin(Me.prp_deviceNumber, m_radaDokladu Mod 10, m_Typ, 0, 0, 0, 0)
            m_radaDokladu = m_radaDokladu + 1

            If m_ReturnValue <> 0 Then
                ' Code 97 from the receipt open shows a message that a daily closure is required,
                ' then aborts without a receipt to destroy.
                If m_ReturnValue = 97 Then
                    MBx(String.Format("Fiškálny modul '" & Nazov & "' vyžaduje vykonanie dennej uzávierky."), "", "")
                End If
                Exit Try
            End If

            ' Set only after a successful open, so the Finally block cancels only receipts that
            ' actually exist on the device.
            m_BeginWasCalled = True

            ' T2 -> Vklad hotovosti
            ' UPDATED: Zmena struktury prikazu
            m_ReturnValue = _Pegas_DepositeInDrawer(Me.prp_deviceNumber, m_radaDokladu Mod 10, "Vklad hotovosti", 0, p_mnozstvo, m_UhradaTypuPlatby)
            ' The cash line uses direction 0 (deposit) and payment type 1. The description is the
            ' fixed text shown, not p_popis.
            m_radaDokladu = m_radaDokladu + 1
            If m_ReturnValue <> 0 Then Exit Try

            ' T5 -> End doklad
            ' UPDATED: Zmena struktury prikazu
            m_ReturnValue = _Pegas_ParagonEnd(Me.prp_deviceNumber, m_radaDokladu Mod 10, 0)
            If m_ReturnValue <> 0 Then Exit Try

            ' Set only after the receipt closed successfully. Any earlier Exit Try or exception
            ' leaves it False.
            m_BeginSendSuccess = True

        Catch ex As Exception

        Finally
            ' An opened but unfinished receipt is cancelled on the device here. The result of the
            ' cancel call is not inspected.
            If (m_BeginSendSuccess = False And m_BeginWasCalled = True) Then
                ' T5 -> Destroy doklad
                ' UPDATED: Zmena struktury prikazu
                _Pegas_DestroyParagon(Me.prp_deviceNumber, 0, "Daňový doklad zrušený ...")
            End If
        End Try

        ' 0 is returned on every path, including aborted or cancelled receipts and caught
        ' exceptions.
        Return 0
    End Function

    Private Function CashOut(ByVal p_mnozstvo As Decimal, ByVal p_popis As String) As Integer

        Dim m_BeginWasCalled As Boolean = False
        Dim m_BeginSendSuccess As Boolean = False
        Dim m_UhradaTypuPlatby As Integer = 1   'default typ platby = hotovost

        Try
            ' T1 -> Begin doklad
            Dim m_ReturnValue As Integer
            Dim m_radaDokladu As Integer = 0    'Urcuje poradove cislo tlaceneho riadka, POZICIA v bufferi 
            Dim m_Typ As Integer                'urcuje typ dokladu ktory tlacime
            If Me.PrepareForParagonBegin <> CInt(_OK) Then Exit Try

            m_Typ = 5

            'Treningovy rezim
            If TreningovyRezimZapnuty Then
                m_Typ = 4
            End If

            ' UPDATED: Zmena struktury prikazu
            m_ReturnValue = _Pegas_ParagonBegin(Me.prp_deviceNumber, m_radaDokladu Mod 10, m_Typ, 0, 0, 0, Me.prp_graphicHeader)
            ' Unlike CashIn, the receipt open passes prp_graphicHeader as its last argument. The
            ' rest of the begin/line/end sequence and the counter are the same.
            m_radaDokladu = m_radaDokladu + 1

            If m_ReturnValue <> 0 Then
                If m_ReturnValue = 97 Then
                    MBx(String.Format("Fiškálny modul '" & Nazov & "' vyžaduje vykonanie dennej uzávierky."), "", "")
                End If
                Exit Try
            End If

            m_BeginWasCalled = True

            ' T2 -> Vyber hotovosti
            ' UPDATED: Zmena struktury prikazu
            m_ReturnValue = _Pegas_DepositeInDrawer(Me.prp_deviceNumber, m_radaDokladu Mod 10, "Výber hotovosti", 1, p_mnozstvo, m_UhradaTypuPlatby)
            ' The cash line is posted with direction 1 (withdrawal) through the same driver call
            ' that CashIn uses.
            m_radaDokladu = m_radaDokladu + 1
            If m_ReturnValue <> 0 Then Exit Try

            ' T5 -> End doklad
            ' UPDATED: Zmena struktury prikazu
            m_ReturnValue = _Pegas_ParagonEnd(Me.prp_deviceNumber, m_radaDokladu Mod 10, 0)
            If m_ReturnValue <> 0 Then Exit Try

            m_BeginSendSuccess = True

        Catch ex As Exception

        Finally
            ' Same cleanup rule as CashIn: destroy only a receipt that was opened but not closed.
            If (m_BeginSendSuccess = False And m_BeginWasCalled = True) Then
                ' T5 -> Destroy doklad
                ' UPDATED: Zmena struktury prikazu
                _Pegas_DestroyParagon(Me.prp_deviceNumber, 0, "Daňový doklad zrušený ...")
            End If
        End Try

        Return 0
    End Function

#End Region

#Region " 3) Fiskalne reporty "
    Public Function PrintXZReport(ByVal p_type As String) As Integer
        ' Only the exact uppercase strings "X" and "Z" are accepted. Anything else returns -29001
        ' before the device is queried.
        If p_type <> "Z" And p_type <> "X" Then Return -29001
        Try
            Dim m_VariableData() As String = Me.GetVariable("F11")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 8 Then
                Return -1
            ElseIf CInt(m_VariableData(5)) <> 1 Then
                Return -1
            End If
        Catch ex As Exception
            Return -2
        End Try

        Try
            Dim m_ReturnValue As Integer
            ' The report type string goes straight to the driver with a fixed second argument of
            ' 2. Any nonzero driver result is reduced to -1, so the device code is not passed
            ' back.
            m_ReturnValue = _Pegas_PrintReport_str(Me.prp_deviceNumber, p_type, 2)
            If m_ReturnValue <> 0 Then Return -1
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

    Public Function PrintReport(startPoint As String, endPoint As String, ByVal p_Podrobna As Boolean) As Integer

        Dim m_Type As Integer = 0   'default podrobna
        ' The Boolean is mapped to the driver's numbering: detailed (True) is 0 and summary
        ' (False) is 1.
        If p_Podrobna = False Then
            m_Type = 1  'nepodrobna
        End If

        Try

            ' UPDATED: Zmena struktury prikazu
            Dim m_ReturnValue As Integer
            ' The start and end bounds are passed through as strings without validation. Their
            ' format is left to the driver.
            m_ReturnValue = _Pegas_PrintIntervalFPD(Me.prp_deviceNumber, m_Type, startPoint, endPoint)
            If m_ReturnValue <> 0 Then Return -1

        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function


#End Region

#Region " 5) Nastavovanie hlavicky dokladu, ... "


    Private Function GetProtocolVersion(ByRef p_deviceProtocolVersion As String) As Integer

        Return 0

    End Function

    Private Function GetPrinterType(ByRef p_PrinterType As eTypTlaciarne) As Integer

        ' Set first so that a failed query leaves the type Nedefinovany instead of a stale value.
        p_PrinterType = eTypTlaciarne.Nedefinovany

        Try
            Dim m_VariableData() As String = Me.GetVariable("F41")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 4 Then
                Return -1
            Else
                ' Field 1 of the 4-field reply decides the type. "100", "101" and "102" map to
                ' Pegassino, "SmartPrinter" maps to SmartPrinter, and any other text, including
                ' empty, falls to Pegas.
                Select Case m_VariableData(1)
                    Case "100", "101", "102"
                        p_PrinterType = eTypTlaciarne.Pegassino
                    Case "SmartPrinter"
                        p_PrinterType = eTypTlaciarne.SmartPrinter
                        'moja definicia
                    Case Else
                        p_PrinterType = eTypTlaciarne.Pegas
                End Select
            End If
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function


    Private Function GetCoverOpen(ByRef p_coverIsOpen As Boolean) As Integer
        Dim m_Byte As Byte
        Dim m_BitPosition As Byte = 2
        p_coverIsOpen = False

        ' For Pegassino printers the cover is reported closed without querying the device.
        If Me.TypTlaciarne = eTypTlaciarne.Pegassino Then
            p_coverIsOpen = False
            Return 0
        End If

        Try
            Dim m_VariableData() As String = Me.GetVariable("F92")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 5 Then
                Return -1
            Else
                ' Field 2 is parsed as hexadecimal and bit 2 (mask 4) is tested, so "04" or "0C"
                ' means open and "03" means closed. A value above FF does not fit in a Byte, so it
                ' throws and the function returns -2.
                m_Byte = Convert.ToInt32(m_VariableData(2), 16)
                ' Test ci prislusny rezervny bit je v stave 0 alebo 1
                p_coverIsOpen = (m_Byte And Math.Pow(2, m_BitPosition)) > 0
            End If
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

    Private Function GetRecNearEnd(ByRef p_recIsNearEnd As Boolean) As Integer
        Dim m_Byte As Byte
        Dim m_BitPosition As Byte = 2
        p_recIsNearEnd = False

        Try
            Dim m_VariableData() As String = Me.GetVariable("F92")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 5 Then
                Return -1
            Else
                ' Same status reply as the cover check, but field 4 and bit 2 (mask 4) are used:
                ' "04" means near end.
                m_Byte = Convert.ToInt32(m_VariableData(4), 16)
                ' Test ci prislusny rezervny bit je v stave 0 alebo 1
                p_recIsNearEnd = (m_Byte And Math.Pow(2, m_BitPosition)) > 0
            End If
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function
    Private Function GetRecEmpty(ByRef p_recIsEmpty As Boolean) As Integer
        Dim m_Byte As Byte
        Dim m_BitPosition As Byte = 5
        p_recIsEmpty = False

        Try
            Dim m_VariableData() As String = Me.GetVariable("F92")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 5 Then
                Return -1
            Else
                ' Field 4 of the same reply with bit 5 (mask 32): "20" or "24" means empty. Each
                ' of these status helpers queries the device again, so two calls may see different
                ' states.
                m_Byte = Convert.ToInt32(m_VariableData(4), 16)
                ' Test ci prislusny rezervny bit je v stave 0 alebo 1
                p_recIsEmpty = (m_Byte And Math.Pow(2, m_BitPosition)) > 0
            End If
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

    Private Function GetPrinterError(ByRef p_IsError As Boolean) As Integer
        Dim m_Byte As Byte
        Dim m_BitPosition As Byte = 3
        p_IsError = False

        Try
            Dim m_VariableData() As String = Me.GetVariable("F92")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 5 Then
                Return -1
            Else
                ' Field 1 of the status reply with bit 3 (mask 8): "08" reports an error and "07"
                ' does not.
                m_Byte = Convert.ToInt32(m_VariableData(1), 16)
                ' Test ci prislusny rezervny bit je v stave 0 alebo 1
                p_IsError = (m_Byte And Math.Pow(2, m_BitPosition)) > 0
            End If
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

    Private Function ResetFiscalPrinter() As Integer

        Return 0
    End Function


    Private Function GetFiscalPrinterState(ByRef p_deviceStateNumber As Integer) As Integer
        p_deviceStateNumber = 0

        Try
            Dim m_VariableData() As String = Me.GetVariable("F11")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 8 Then
                Return -1
            Else
                ' The state is index 5 of the 8-field reply that PrintXZReport also checks. A
                ' non-numeric field throws and gives -2, with the output left at 0.
                p_deviceStateNumber = CType(m_VariableData(5), Integer)
            End If
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

    Private Function GetFiscalState(ByRef p_deviceFiscalState As Integer) As Integer
        p_deviceFiscalState = 0

        Try
            Dim m_VariableData() As String = Me.GetVariable("F11")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 8 Then
                Return -1
            Else
                ' Reads index 6 of the same 8-field reply. The output stays 0 on any failure.
                p_deviceFiscalState = CType(m_VariableData(6), Integer)
            End If
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function

    Private Function GetRemainingFiscalMemory(ByRef p_remainingFiscalMemory As Integer) As Integer
        p_remainingFiscalMemory = 0

        Try
            Dim m_VariableData() As String = Me.GetVariable("F21")
            If m_VariableData Is Nothing Then
                Return -1
            ElseIf m_VariableData.Length <> 12 Then
                Return -1
            Else
                ' Reads index 8 of the 12-field reply that GetDateTime type 1 also uses. A
                ' non-numeric field gives -2.
                p_remainingFiscalMemory = CType(m_VariableData(8), Integer)
            End If
        Catch ex As Exception
            Return -2
        End Try

        Return 0
    End Function
#End Region


#End Region

End Class
