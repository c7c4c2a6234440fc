' Small printer utilities: reset, printer state as text, a beep and the fiscal state code. Each
' needs either OK or the pre-print printer test. The state codes 1–8 map to FP_PS_* names, the
' same codes Inicializacia branches on.
Imports ObneDor.FiscalModul.ElcomComm.Efox.EFox_v2_1

Namespace ElcomComm

    Partial Public Class FM

#Region " Metody fiškálnej tlaciarne |8|  "

        Public Function Reset() As Boolean

            ' Reset runs only when TestTlaciarnePredTlacou passes, and it returns True only when
            ' ResetFiscalPrinter returns 0.
            If TestTlaciarnePredTlacou() = False Then
                Return False
            End If

            If (ResetFiscalPrinter() = 0) Then Reset = True Else Return False

        End Function

        Public Function Stav() As String
            Dim StavTlaciarne As Integer

            If Me.OK = False Then
                Return "Chyba - !OK"
            End If


            ' The integer result is used as a condition, so any nonzero value gives the error
            ' text.
            If GetFiscalPrinterState(StavTlaciarne) Then
                Return "Chyba - PrinterState"
            End If

            Select Case StavTlaciarne
                Case 1
                    Return "FP_PS_MONITOR"
                Case 2
                    Return "FP_PS_FISCAL_RECEIPT"
                Case 3
                    Return "FP_PS_FISCAL_RECEIPT_TOTAL"
                Case 4
                    Return "FP_PS_FISCAL_RECEIPT_ENDING"
                Case 5
                    Return "FP_PS_NONFISCAL"
                Case 6
                    Return "FP_PS_REPORT"
                Case 7
                    Return "FP_PS_LOCKED"
                Case 8
                    Return "FP_PS_PROGRESS"
                ' Unknown codes give an empty string, which keeps them apart from the "Chyba"
                ' texts returned for failures.
                Case Else
                    Return String.Empty
            End Select
        End Function

        Public Function Beep() As Boolean
            If Not Me.OK Then
                Beep = False
                Exit Function
            End If

            If ImmediatelySound() = 0 Then
                Beep = True
            Else
                Beep = False
            End If
        End Function

        Public Function StavFM() As Integer
            Dim PracovnyNavrat As Integer

            ' Returns 0 both when the printer is not usable and when the read fails, so callers
            ' cannot tell these apart from a state value of 0.
            If Not Me.OK Then
                Return 0 'Neznámy typ dokladu
            End If

            If GetFiscalState(PracovnyNavrat) Then              'Nepodarilo sa načítať stav FM
                Return 0    'Neznámy typ dokladu
            Else                                                'Úspešne načítaný stav FM
                Return PracovnyNavrat
            End If

        End Function

#End Region

    End Class

End Namespace
