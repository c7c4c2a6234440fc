' Wraps single queries and settings of the device as private Int32-returning helpers around
' SendCommand. Each helper builds a command name and an argument string joined with ASCII_9, sends
' it, and on a zero result splits the reply at ASCII_9 to read one field. Return values follow one
' convention: a nonzero SendCommand result is passed back unchanged, 0 means success, and -1 means
' a reply field held an unexpected value. Results come back through ByRef parameters, except
' GetPaymentsRegistration and GetProductModelDescription, which write class fields. The numeric
' property codes used by the getProperty calls match the name table in SetProperty.
Imports System.IO.Ports

' Helpers of the ElcomComm driver (this file was filed under TelbetecComm).
Namespace ElcomComm

    Partial Public Class FM

#Region "                 Deklarace promenych"

#Region "             Vlastní veřejné promenne"

        ''' <summary>
        ''' prp_paymentsRegistration is written only by GetPaymentsRegistration, and
        ''' prp_deviceProductModelDescription only by GetProductModelDescription. Both keep their
        ''' last value when a query fails.
        ''' </summary>
        'registrace plateb: prp_paymentsRegistration and prp_deviceProductModelDescription are
        'declared with the other fields in ElcomComm/FM.vb.
#End Region
#End Region

#Region "                 Deklarace funkci a procedur"

#Region "             Vlastní veřejné funkce a procedury"

        ''    ---------------------------------------------------------------------------
        ''    Funkce              : SetProperty
        ''    Popis               : Nastavuje hodnotu property na pokladne
        ''    Vstup               : property, hodnota

        Private Function SetProperty(ByVal p_property As String, ByVal p_value As String) As Int32
            Dim l_dataStr As String = String.Empty
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            ' Turns a property name into the numeric code the device expects, e.g. "NumVatRates"
            ' becomes "20", so SetProperty("NumVatRates", x) sends "20", ASCII_9 and x. Not every
            ' number in the range appears in the table.
            Select Case p_property
                Case "PrinterState" : l_dataStr = "1"
                Case "FiscalState" : l_dataStr = "2"
                Case "DayOpened" : l_dataStr = "3"
                Case "TrainingModeActive" : l_dataStr = "4"
                Case "FiscalReceiptType" : l_dataStr = "5"
                Case "VatIncluded" : l_dataStr = "6"
                Case "ManufacturerName" : l_dataStr = "7"
                Case "ProtocolVersion" : l_dataStr = "8"
                Case "FirmwareVersion" : l_dataStr = "9"
                Case "ProductModelDescription" : l_dataStr = "10"
                Case "SerialNumber" : l_dataStr = "11"
                Case "CoverOpen" : l_dataStr = "12"
                Case "RecEmpty" : l_dataStr = "13"
                Case "RecNearEnd" : l_dataStr = "14"
                Case "FontALineLength" : l_dataStr = "15"
                Case "FontBLineLength" : l_dataStr = "16"
                Case "ErrorString" : l_dataStr = "17"
                Case "NumHeaderLines" : l_dataStr = "18"
                Case "NumTrailerLines" : l_dataStr = "19"
                Case "NumVatRates" : l_dataStr = "20"
                Case "ChangeDue" : l_dataStr = "21"
                Case "FormatProfile" : l_dataStr = "22"
                Case "CurrSymbol" : l_dataStr = "23"
                Case "CurrSymbolPosition" : l_dataStr = "24"
                Case "RemainingFiscalMemory" : l_dataStr = "26"
                Case "ErrorExtension" : l_dataStr = "27"
                Case "HeaderBitmap" : l_dataStr = "28"
                Case "TrailerBitmap" : l_dataStr = "29"
                Case "BitmapMemoryFreeSpace" : l_dataStr = "30"
                Case "BitmapMemorySize" : l_dataStr = "31"
                Case "BitmapWidth" : l_dataStr = "32"
                Case "PrinterVariant" : l_dataStr = "33"
                Case "VatSummaryPrinting" : l_dataStr = "34"
                Case "PaymentsRegistration" : l_dataStr = "35"
                Case "NumPayments" : l_dataStr = "36"
                Case "ChangeType" : l_dataStr = "37"
                Case "TransactionIDPrinting" : l_dataStr = "38"
                Case "ZReportObligation" : l_dataStr = "39"
                Case "BJCleared" : l_dataStr = "41"
                Case "BJRead" : l_dataStr = "42"
                Case "TJCleared" : l_dataStr = "43"
                Case "TJRead" : l_dataStr = "44"
                Case "BJFreeSpace" : l_dataStr = "46"
                Case "BJSize" : l_dataStr = "47"
                Case "TJFreeSpace" : l_dataStr = "48"
                Case "TJSize" : l_dataStr = "49"
                Case "MediumCoverOpened" : l_dataStr = "50"
                Case "DisplayColumns" : l_dataStr = "61"
                Case "DisplayRows" : l_dataStr = "62"
                Case "AutomaticDrawerOpening" : l_dataStr = "71"
                Case "DrawerOpened" : l_dataStr = "72"
                ' An unlisted or misspelled name is not rejected here; it is sent with code "0",
                ' and any complaint has to come from the device's SendCommand result.
                Case Else : l_dataStr = "0"
            End Select



            'Posilani prikazu na pokladnu
            l_funcRes = SendCommand("setProperty", l_dataStr & ASCII_9 & p_value, l_receivedData)
            ' The device reply in l_receivedData is not inspected; the result is only the
            ' SendCommand status, with 0 meaning accepted.
            If l_funcRes <> 0 Then
                SetProperty = l_funcRes
            Else
                SetProperty = 0
            End If

        End Function

        ''' <summary>
        ''' Reads property 15 ("FontALineLength" in the SetProperty table) and returns field 1 of
        ''' the reply as the printable line width for font A.
        ''' </summary>
        Private Function GetFontALineLength(ByRef p_sirkaTlace As Int32) As Int32

            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32


            'Zjisteni sirky radku pro font A
            l_funcRes = SendCommand("getProperty", "15", l_receivedData)
            If l_funcRes <> 0 Then
                GetFontALineLength = l_funcRes
            Else
                ' Field 0 of the reply is skipped and field 1 holds the value. A reply without a
                ' second field throws IndexOutOfRangeException, and a non-numeric one throws
                ' FormatException; neither is caught here.
                p_sirkaTlace = Int32.Parse(l_receivedData.Split(ASCII_9)(1))
                GetFontALineLength = 0
            End If

        End Function

        ''' <summary>
        ''' Same pattern as GetFontALineLength, using property 16, the font B width.
        ''' </summary>
        Private Function GetFontBLineLength(ByRef p_sirkaTlace As Int32) As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni sirky radku pro font B
            l_funcRes = SendCommand("getProperty", "16", l_receivedData)
            If l_funcRes <> 0 Then
                GetFontBLineLength = l_funcRes
            Else
                p_sirkaTlace = Int32.Parse(l_receivedData.Split(ASCII_9)(1))
                GetFontBLineLength = 0
            End If
        End Function


        ''' <summary>
        ''' Reads property 35 and stores the result in prp_paymentsRegistration rather than in a
        ''' parameter.
        ''' </summary>
        Private Function GetPaymentsRegistration() As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_paymentsRegistration As String
            Dim l_funcRes As Int32

            'Zjisteni registrace plateb
            l_funcRes = SendCommand("getProperty", "35", l_receivedData)
            If l_funcRes <> 0 Then
                GetPaymentsRegistration = l_funcRes
            Else
                l_paymentsRegistration = (l_receivedData.Split(ASCII_9)(1))
                ' Only the exact strings "0" and "1" are accepted; anything else, even " 1" or
                ' "true", returns -1 without touching prp_paymentsRegistration.
                Select Case l_paymentsRegistration
                    Case "0" : prp_paymentsRegistration = False
                    Case "1" : prp_paymentsRegistration = True
                    Case Else : GetPaymentsRegistration = -1 : Exit Function
                End Select

                GetPaymentsRegistration = 0
            End If
        End Function

        ''    Funkce              : GetVatEntry
        ''    Popis               : Ziska z pokladny pro dany clen dane
        ''                          p_vatFlag - jestli ma clen dane povoleno pouzivani,
        ''                          p_vatRate - sazbu dane.

        Private Function GetVatEntry(ByVal p_vatId As Byte,
                                     ByRef p_vatFlag As Byte,
                                     ByRef p_vatRate As Decimal) As Int32
            ' Queries one VAT slot by its id with getVatEntry. Reply field 1 is the enabled flag
            ' and field 2 the rate.
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            ' Both outputs are reset first, so a failed SendCommand leaves them at 0 rather than
            ' at the caller's old values.
            p_vatFlag = 0
            p_vatRate = 0

            'Zjisteni clenu dane

            l_funcRes = SendCommand("getVatEntry", p_vatId.ToString, l_receivedData)
            If l_funcRes <> 0 Then
                GetVatEntry = l_funcRes
            Else
                Try
                    ' A flag that is not a number in the range 0–255, or a missing field, makes
                    ' the whole call return -1. p_vatRate is still 0 at that point.
                    p_vatFlag = Convert.ToByte(l_receivedData.Split(ASCII_9)(1))
                Catch ex As Exception
                    Return -1
                End Try

                Try
                    ' The last five characters of field 2 are cut off before integer conversion,
                    ' so the rate only keeps whole units: a field "2100000" (7 characters) becomes
                    ' "21" and yields 21. Fields shorter than five characters, missing fields or
                    ' non-numeric text set the rate to 0 but still return success.
                    p_vatRate = Convert.ToInt32(l_receivedData.Split(ASCII_9)(2).Substring(0, l_receivedData.Split(ASCII_9)(2).Length - 5))
                Catch ex As Exception
                    p_vatRate = 0
                End Try

                GetVatEntry = 0
            End If

        End Function


        ''    Popis               : Vrati pocet zadanych DPH v pokladne.

        Private Function GetVatRatesNum(ByRef p_vatRatesNum As Byte) As Int32
            ' Reads property 20, the number of VAT rates. Byte.Parse throws OverflowException if
            ' the device reports more than 255, and the exception is not caught here.
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni poctu sazeb DPH
            l_funcRes = SendCommand("getProperty", "20", l_receivedData)
            If l_funcRes <> 0 Then
                GetVatRatesNum = l_funcRes
            Else
                p_vatRatesNum = Byte.Parse(l_receivedData.Split(ASCII_9)(1))
                GetVatRatesNum = 0
            End If
        End Function

        ''    Funkce              : SetVatTable
        ''    Popis               : Uloží tabulku DPH do pokladny.

        Private Function SetVatTable(ByVal p_vatTable As String) As Int32
            ' p_vatTable is passed through as the raw argument string, so the caller must already
            ' have built it in the device's ASCII_9-separated layout.
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Ulozeni tabulky DPH

            l_funcRes = SendCommand("setVatTable", p_vatTable, l_receivedData)
            ' As in SetProperty, only the status is returned; the reply text is ignored.
            If l_funcRes <> 0 Then
                SetVatTable = l_funcRes
            Else
                SetVatTable = 0
            End If
        End Function


        ''    Popis               : Ziska ze zarizeni jeho seriove cislo

        Private Function GetSerialNumber(ByRef p_deviceSerialNumber As String) As Int32

            ' Reads property 11 and hands back field 1 as text, unparsed, so any leading zeros or
            ' letters are kept.
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni serioveho cisla
            l_funcRes = SendCommand("getProperty", "11", l_receivedData)
            If l_funcRes <> 0 Then
                GetSerialNumber = l_funcRes
            Else
                ' p_deviceSerialNumber is assigned only on success; after a failure it still holds
                ' whatever the caller passed in.
                p_deviceSerialNumber = l_receivedData.Split(ASCII_9)(1)
                GetSerialNumber = 0
            End If

        End Function

        ''' <summary>
        ''' Stores field 1 of property 10 in prp_deviceProductModelDescription; on failure the field
        ''' keeps its previous value.
        ''' </summary>
        Private Function GetProductModelDescription() As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni popisu modelu
            l_funcRes = SendCommand("getProperty", "10", l_receivedData)
            If l_funcRes <> 0 Then
                GetProductModelDescription = l_funcRes
            Else
                prp_deviceProductModelDescription = l_receivedData.Split(ASCII_9)(1)
                GetProductModelDescription = 0
            End If

        End Function


        ''' <summary>
        ''' Uses getData, not getProperty, with arguments "31" and "0".
        ''' </summary>
        Private Function GetFirmware(ByRef p_deviceFirmware As String) As Int32

            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni firmware
            l_funcRes = SendCommand("getData", "31" & ASCII_9 & "0", l_receivedData)
            If l_funcRes <> 0 Then
                GetFirmware = l_funcRes
            Else
                ' Unlike the getProperty helpers, the value is read from field 0 of the reply,
                ' because getData replies here do not carry a leading field before it.
                p_deviceFirmware = l_receivedData.Split(ASCII_9)(0)
                GetFirmware = 0
            End If

        End Function

        ''' <summary>
        ''' Same getData pattern as GetFirmware, with first argument "32"; the result in p_dkp is
        ''' field 0 of the reply.
        ''' </summary>
        Private Function GetPrinterId(ByRef p_dkp As String) As Int32

            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni identifikace zarizeni
            l_funcRes = SendCommand("getData", "32" & ASCII_9 & "0", l_receivedData)
            If l_funcRes <> 0 Then
                GetPrinterId = l_funcRes
            Else
                p_dkp = l_receivedData.Split(ASCII_9)(0)
                GetPrinterId = 0
            End If

        End Function

        ''' <summary>
        ''' Reads property 8 and returns field 1 unparsed as the protocol version string.
        ''' </summary>
        Private Function GetProtocolVersion(ByRef p_deviceProtocolVersion As String) As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni verze protokolu
            l_funcRes = SendCommand("getProperty", "8", l_receivedData)
            If l_funcRes <> 0 Then
                GetProtocolVersion = l_funcRes
            Else
                p_deviceProtocolVersion = l_receivedData.Split(ASCII_9)(1)
                GetProtocolVersion = 0
            End If
        End Function

        ''' <summary>
        ''' Sends GetFMTableHeader with just the table id and returns field 1 of the reply as the
        ''' header text.
        ''' </summary>
        Private Function GetFMTableHeader(ByVal p_fmTableId As Int32,
                                          ByRef p_fmTableHeader As String) As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni hlavicky tabulky fiskalni pameti
            l_funcRes = SendCommand("GetFMTableHeader", p_fmTableId.ToString, l_receivedData)
            If l_funcRes <> 0 Then
                GetFMTableHeader = l_funcRes
            Else
                p_fmTableHeader = l_receivedData.Split(ASCII_9)(1)
                GetFMTableHeader = 0
            End If
        End Function


        ''' <summary>
        ''' The request carries the table id and the record id separated by ASCII_9. p_fmRecordId is
        ''' read but not written in this method, even though it is ByRef.
        ''' </summary>
        Private Function GetFMTableRecord(ByVal p_fmTableId As Int32,
                                          ByRef p_fmRecordId As Int32,
                                          ByRef p_fmRecord As String) As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            'Zjisteni zaznamu tabulky fiskalni pameti
            l_funcRes = SendCommand("GetFMTableRecord", p_fmTableId.ToString & ASCII_9 & p_fmRecordId.ToString, l_receivedData)
            If l_funcRes <> 0 Then
                GetFMTableRecord = l_funcRes
            Else
                ' Only field 1 comes back; any further ASCII_9-separated fields in the record
                ' reply are dropped.
                p_fmRecord = l_receivedData.Split(ASCII_9)(1)
                GetFMTableRecord = 0
            End If
        End Function

        ''' <summary>
        ''' Reports whether a journal backup card is present from the status of getJournalBackupInfo
        ''' with arguments "1", "1", "1"; the reply content itself is not read.
        ''' </summary>
        Private Function GetJournalBackupCard(ByRef p_cardExist As Boolean) As Int32

            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            ' Starting at False means only status 502 leaves p_cardExist False.
            p_cardExist = False

            'zjisteni existence karty pro zalohu zurnalu
            l_funcRes = SendCommand("getJournalBackupInfo", "1" & ASCII_9 & "1" &
                                ASCII_9 & "1", l_receivedData)
            If l_funcRes <> 0 Then
                ' Status 502 is the one code treated as "no card". Any other nonzero status is
                ' still returned as an error, but the card is reported as present.
                If l_funcRes = 502 Then
                    'karta neexistuje
                    GetJournalBackupCard = l_funcRes
                Else
                    p_cardExist = True
                    GetJournalBackupCard = l_funcRes
                End If
            Else
                p_cardExist = True
                GetJournalBackupCard = 0

            End If

        End Function


        ''' <summary>
        ''' Reads property 12 as a strict 0/1 flag: "1" means open, "0" closed, anything else
        ''' returns -1 with the output left at False.
        ''' </summary>
        Private Function GetCoverOpen(ByRef p_coverIsOpen As Boolean) As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32
            Dim l_coverIsOpen As String

            p_coverIsOpen = False

            l_funcRes = SendCommand("getProperty", "12", l_receivedData)
            If l_funcRes <> 0 Then
                GetCoverOpen = l_funcRes
            Else
                l_coverIsOpen = l_receivedData.Split(ASCII_9)(1)
                Select Case l_coverIsOpen
                    Case "0" : p_coverIsOpen = False
                    Case "1" : p_coverIsOpen = True
                    Case Else : GetCoverOpen = -1 : Exit Function
                End Select
                GetCoverOpen = 0
            End If
        End Function

        ''' <summary>
        ''' Same strict 0/1 parsing as GetCoverOpen, for property 13 (the paper-empty flag).
        ''' </summary>
        Private Function GetRecEmpty(ByRef p_recIsEmpty As Boolean) As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32
            Dim l_receiptIsEmpty As String

            p_recIsEmpty = False

            l_funcRes = SendCommand("getProperty", "13", l_receivedData)
            If l_funcRes <> 0 Then
                GetRecEmpty = l_funcRes
            Else
                l_receiptIsEmpty = l_receivedData.Split(ASCII_9)(1)
                Select Case l_receiptIsEmpty
                    Case "0" : p_recIsEmpty = False
                    Case "1" : p_recIsEmpty = True
                    Case Else : GetRecEmpty = -1 : Exit Function
                End Select
                GetRecEmpty = 0
            End If
        End Function

        ''' <summary>
        ''' Same strict 0/1 parsing, for property 14 (the paper-near-end flag).
        ''' </summary>
        Private Function GetRecNearEnd(ByRef p_recIsNearEnd As Boolean) As Int32
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32
            Dim l_receiptIsNearEnd As String

            p_recIsNearEnd = False

            l_funcRes = SendCommand("getProperty", "14", l_receivedData)
            If l_funcRes <> 0 Then
                GetRecNearEnd = l_funcRes
            Else
                l_receiptIsNearEnd = l_receivedData.Split(ASCII_9)(1)
                Select Case l_receiptIsNearEnd
                    Case "0" : p_recIsNearEnd = False
                    Case "1" : p_recIsNearEnd = True
                    Case Else : GetRecNearEnd = -1 : Exit Function
                End Select
                GetRecNearEnd = 0
            End If
        End Function

        ''    Popis               : Vrací informaci o tom, zda je den na pokladně otevřen

        Private Function GetDayOpened(ByRef p_dayOpened As Boolean) As Int32

            ' Reads property 3 ("DayOpened" in the SetProperty table). Because the output is reset
            ' to False first, callers that ignore a nonzero result see the day as closed.
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32
            Dim l_dayOpened As String


            ' Inicializace parametru funkce

            p_dayOpened = False

            l_funcRes = SendCommand("getProperty", "3", l_receivedData)
            If l_funcRes <> 0 Then
                GetDayOpened = l_funcRes
                Exit Function
            End If

            ' Zpracovani dat

            l_dayOpened = (l_receivedData.Split(ASCII_9)(1))
            ' The reply must be exactly "0" or "1"; any other text leaves p_dayOpened False and
            ' sets the result to -1.
            If l_dayOpened = "0" Then
                p_dayOpened = False
                GetDayOpened = 0
            ElseIf l_dayOpened = "1" Then
                p_dayOpened = True
                GetDayOpened = 0
            Else
                GetDayOpened = -1
            End If
            ' Return of the function name hands back whichever of 0 or -1 was assigned above.
            Return GetDayOpened


        End Function

        ''    Popis               : Zjisti, zda je pri otevrenem dni vyzadovana denni uzaverka


        Private Function GetDailyBalanceRequired(ByRef p_dailyBalanceIsRequired As Boolean) As Int32

            ' Decides whether a daily closing is needed. It first checks property 3; only when the
            ' day is open does it fetch two dates with getDate and compare them, so a closed day
            ' costs one command and an open day three.
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32
            Dim l_dayOpened As String
            Dim date1 As Date

            ' Inicializace parametru funkce

            p_dailyBalanceIsRequired = False

            l_funcRes = SendCommand("getProperty", "3", l_receivedData)
            If l_funcRes <> 0 Then
                GetDailyBalanceRequired = l_funcRes
                Exit Function
            End If

            ' Zpracovani dat


            l_dayOpened = (l_receivedData.Split(ASCII_9)(1))
            ' A closed day never requires a closing, so it returns 0 with the flag False and skips
            ' the date queries.
            If l_dayOpened = "0" Then
                p_dailyBalanceIsRequired = False
                GetDailyBalanceRequired = 0
            ElseIf l_dayOpened = "1" Then
                ' The first getDate result, argument "6", becomes the reference date date1. A
                ' failure here is returned at once and the flag stays False.
                l_funcRes = SendCommand("getDate", "6", l_receivedData)
                If l_funcRes <> 0 Then
                    GetDailyBalanceRequired = l_funcRes
                    Return l_funcRes
                End If
                ' l_dayOpened is reused as a buffer for the date text. It must be at least eight
                ' characters laid out as two-digit day, two-digit month and four-digit year.
                l_dayOpened = (l_receivedData.Split(ASCII_9)(1))

                ' The digits are rebuilt as dd.MM.yyyy and parsed with the invariant culture, so
                ' the result does not depend on machine settings. Text that is too short or not a
                ' valid date throws, and the exception is not caught here.
                date1 = Date.ParseExact(l_dayOpened.Substring(0, 2) & "." & l_dayOpened.Substring(2, 2) & "." & l_dayOpened.Substring(4, 4),
                                         "dd.MM.yyyy",
                                          System.Globalization.CultureInfo.InvariantCulture)

                ' The second date, argument "4", is fetched into the same l_receivedData buffer,
                ' replacing the first reply, which is no longer needed.
                l_funcRes = SendCommand("getDate", "4", l_receivedData)

                If l_funcRes <> 0 Then
                    GetDailyBalanceRequired = l_funcRes
                    Return l_funcRes
                End If
                l_dayOpened = (l_receivedData.Split(ASCII_9)(1))
                ' The comparison is strict: a closing is required only when the second date is a
                ' later day than date1. Equal dates fall through to "not required".
                If Date.ParseExact(l_dayOpened.Substring(0, 2) & "." & l_dayOpened.Substring(2, 2) & "." & l_dayOpened.Substring(4, 4),
                                       "dd.MM.yyyy",
                                        System.Globalization.CultureInfo.InvariantCulture) > date1 Then
                    p_dailyBalanceIsRequired = True
                    GetDailyBalanceRequired = 0
                    Return 0
                End If

                ' Reached when the second date is the same day as date1 or earlier.
                p_dailyBalanceIsRequired = False
                GetDailyBalanceRequired = 0
            Else
                ' Property 3 returned something other than "0" or "1"; no dates are queried and
                ' the flag stays False.
                GetDailyBalanceRequired = -1
            End If
            Return GetDailyBalanceRequired


        End Function


        '    Popis               : Provede reset fiskalni pokladny a nastavi tucny tisk.
        Private Function ResetFiscalPrinter() As Int32

            ' Sends resetPrinter with an empty argument, then sets the bold attribute through
            ' SetTotalBold. The order matters because the reset comes first and the font attribute
            ' is set after it.
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            ' Zpracovani dat

            'resetPrinter - inicializace zařízení
            l_funcRes = SendCommand("resetPrinter", "", l_receivedData)
            ' If the reset fails, its status is returned and SetTotalBold is not called.
            If l_funcRes <> 0 Then
                ResetFiscalPrinter = l_funcRes
                Exit Function
            Else
                l_funcRes = SetTotalBold()
            End If

            ResetFiscalPrinter = 0

        End Function

        ''    Popis               : Nastavi atribut tucneho tisku

        Private Function SetTotalBold() As Int32

            ' Sends setFontAttribute with the fixed arguments "16", "0" and "8"; only the command
            ' status is returned.
            Dim l_receivedData As String = String.Empty
            Dim l_funcRes As Int32

            ' Zpracovani dat

            l_funcRes = SendCommand("setFontAttribute", "16" & ASCII_9 & "0" & ASCII_9 & "8", l_receivedData)
            If l_funcRes <> 0 Then
                SetTotalBold = l_funcRes
                Exit Function
            Else
                SetTotalBold = 0
            End If

        End Function


        '    Popis               : Zjisti stav pokladny
        Private Function GetFiscalPrinterState(ByRef p_deviceStateNumber As Int32) As Int32

            ' Reads property 1 ("PrinterState" in the SetProperty table) and returns field 1
            ' parsed as an integer state number.
            Dim l_funcRes As Int32
            Dim l_receivedData As String = String.Empty

            ' Inicializace parametru funkce

            p_deviceStateNumber = 0

            'Zjistovani cisla stavu

            l_funcRes = SendCommand("getProperty", "1", l_receivedData)
            ' On failure p_deviceStateNumber stays at the 0 it was reset to, so callers must check
            ' the result before using the state number.
            If l_funcRes <> 0 Then
                GetFiscalPrinterState = l_funcRes
                Exit Function
            End If


            ' Zpracovani dat

            p_deviceStateNumber = Int32.Parse(l_receivedData.Split(ASCII_9)(1))
            GetFiscalPrinterState = 0

        End Function

        ''' <summary>
        ''' Same pattern as GetFiscalPrinterState, using property 2 ("FiscalState"). The output is 0
        ''' after a failed send, and non-numeric reply text throws from Int32.Parse.
        ''' </summary>
        Private Function GetFiscalState(ByRef p_deviceFiscalState As Int32) As Int32


            Dim l_funcRes As Int32
            Dim l_receivedData As String = String.Empty

            ' Inicializace parametru funkce

            p_deviceFiscalState = 0

            'Zjistovani cisla stavu

            l_funcRes = SendCommand("getProperty", "2", l_receivedData)
            If l_funcRes <> 0 Then
                GetFiscalState = l_funcRes
                Exit Function
            End If


            ' Zpracovani dat

            p_deviceFiscalState = Int32.Parse(l_receivedData.Split(ASCII_9)(1))
            GetFiscalState = 0

        End Function

        ''    Popis               : Vrati pocet volnych bajtu ve fiskalni pameti.

        Private Function GetRemainingFiscalMemory(ByRef p_remainingFiscalMemory As Int32) As Int32

            ' Reads property 26 and parses field 1 as an Int32, so a reported value above
            ' Int32.MaxValue would throw OverflowException.
            Dim l_funcRes As Int32
            Dim l_receivedData As String = String.Empty

            ' Inicializace parametru funkce

            p_remainingFiscalMemory = 0

            'Zjistovani volne fiskalni pameti

            l_funcRes = SendCommand("getProperty", "26", l_receivedData)
            If l_funcRes <> 0 Then
                GetRemainingFiscalMemory = l_funcRes
                Exit Function
            End If


            ' Zpracovani dat

            p_remainingFiscalMemory = Int32.Parse(l_receivedData.Split(ASCII_9)(1))
            ' Success is reported only after the parse has completed; if the parse throws, no
            ' result code is returned.
            GetRemainingFiscalMemory = 0

        End Function

#End Region

#End Region

    End Class

End Namespace
