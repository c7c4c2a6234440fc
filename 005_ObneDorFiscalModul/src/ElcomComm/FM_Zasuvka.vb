' Opens the cash drawer and records cash deposits and withdrawals. A deposit goes through CashIn,
' while a withdrawal prints a non-fiscal slip. Both need OK, an amount above zero and a passing
' TestTlaciarnePredTlacou. Both open drawer 1 first without checking the result.
Namespace ElcomComm

    Partial Public Class FM

#Region " Metody fiškálnej tlaciarne |3| "

        Public Function ZasuvkaOtvorit(ByVal p_CisloZasuvky As Integer) As Boolean
            If Not Me.OK Then
                ZasuvkaOtvorit = False
                Exit Function
            End If

            ' CashDraverOpen reports success with 0.
            If CashDraverOpen(p_CisloZasuvky) = 0 Then
                ZasuvkaOtvorit = True
            Else
                ZasuvkaOtvorit = False
            End If
        End Function

        Public Function ZasuvkaVklad(ByVal p_Suma As System.Double, ByVal p_Poznamka As String) As Boolean
            Dim r_Navrat As Boolean
            If Not Me.OK Then
                ZasuvkaVklad = False
                Exit Function
            End If

            ' Zero or negative amounts are rejected with a message before the printer is touched.
            If p_Suma <= 0 Then
                MBx("Suma nemôže byť menšia alebo rovná nule (ZasuvkaVklad)!", "", "")
                ZasuvkaVklad = False
                Exit Function
            End If

            If Me.TestTlaciarnePredTlacou() = False Then
                ZasuvkaVklad = False
                Exit Function
            End If

            CashDraverOpen(1)

            ' The connection handle is passed as text in the first argument, and a result of 0
            ' counts as success.
            If CashIn(prp_communicationHandle.ToString, p_Suma, p_Poznamka) = 0 Then
                r_Navrat = True
            Else
                r_Navrat = False
            End If

            ZasuvkaVklad = r_Navrat

        End Function

        Public Function ZasuvkaVyber(ByVal p_Suma As System.Double, ByVal p_Poznamka As String) As Boolean
            Dim r_Navrat As Boolean
            Dim TextVybracka As String = ""

            If Not Me.OK Then
                ZasuvkaVyber = False
                Exit Function
            End If

            If p_Suma <= 0 Then
                MBx("Suma nemôže byť menšia alebo rovná nule (ZasuvkaVyber)!", "", "")
                ZasuvkaVyber = False
                Exit Function
            End If

            If Me.TestTlaciarnePredTlacou() = False Then
                ZasuvkaVyber = False
                Exit Function
            End If

            CashDraverOpen(1)

            ' Builds the slip text. The amount has two decimals in the current culture, so 12.5
            ' prints as "Výber: 12.50 EUR", or with a comma under a Slovak culture. Next comes the
            ' note line, then day-month-year and hours:minutes from the PC clock, with lines
            ' separated by CRLF.
            TextVybracka = TextVybracka & String.Format("Výber: {0:0.00} EUR{1}", p_Suma, vbCrLf)
            TextVybracka = TextVybracka & String.Format("{0}{1}", p_Poznamka, vbCrLf)
            TextVybracka = TextVybracka & String.Format("{0:00}-{1:00}-{2:0000}  {3:00}:{4:00}", Now.Day, Now.Month, Now.Year, Now.Hour, Now.Minute)

            ' The Boolean result of PrintNonFiscalReceipt is returned as is.
            r_Navrat = PrintNonFiscalReceipt((TextVybracka), True)

            ZasuvkaVyber = r_Navrat
        End Function

#End Region

    End Class

End Namespace
