' Prints a simple invoice from the entries in UhradaFaMulti and turns transaction status codes
' into names. The invoice is built in a fixed order: logo on, start, header, blank line, items,
' payment, seller, footer, end, logo off. Each printer call reports failure by returning True, and
' PrintMultiInvoice stops at the first such call and returns False. GetTransactionStatus gives
' ParagonUzatvorit a status name to compare with FP_TS_DONE.
Imports ObneDor.FiscalModul.ElcomComm.Efox.EFox_v2_1

Namespace ElcomComm

    Partial Public Class FM


#Region " Metody fiškálnej tlaciarne |135| "

        'Vráti informáciu, či sa vytlačil doklad.
        Private Function PrintMultiInvoice(ByVal p_Hlavicka As String, ByVal p_Pata As String, ByVal p_Predavac As String) As Boolean
            Dim r_Polozka As UhradaFaMulti.PolozkaUFA

            Dim r_PolozkaNazov As String
            Dim r_PolozkaTyp As Integer
            Dim r_PolozkaCena As Decimal
            Dim r_PolozkaMnozstvo As Decimal = 1
            Dim r_PolozkaSadzbaDanaIndex As Integer = 6
            Dim r_PolozkaSadzbaDanaHodnota As Decimal
            Dim r_PolozkaPoznamka As String

            Dim r_TotalCastka As Decimal
            Dim r_PlatbaTyp As Integer = 1
            Dim r_PlatbaNazov As String = "Hotovosť"
            Dim r_PlatbaCastkaZaokruhlena As Decimal

            TlaceneLogoZapnut()
            ' The invoice is opened under the ID of the current UhradaFaMulti object.
            If BeginSimpleInvoice(Me.UhradaFaMulti.ID) Then Return False

            'Hlavička
            If Not String.IsNullOrEmpty(p_Hlavicka.Trim()) Then
                ' Splits on CR and removes LF, so both CRLF and bare CR line ends work. Each line
                ' is filtered, cut to SirkaTlace characters and skipped if blank. For example,
                ' with a width of 32, a 40-character line prints as its first 32 characters.
                For Each nazovRiadka As String In p_Hlavicka.Split(vbCr)
                    Dim r_Text As String = nazovRiadka.Replace(vbLf, "")                    'Nahradenie ostatných EOL znakov
                    r_Text = Ostatne.IbaPovoleneZnaky(r_Text)
                    If r_Text.Length > SirkaTlace Then r_Text = Left(r_Text, SirkaTlace)
                    If Not String.IsNullOrEmpty(r_Text.Trim()) Then
                        If PrintRecMessage(2, r_Text) Then Return False
                    End If
                Next
            End If

            'Prázdny riadok 
            If PrintRecMessage(4, "") Then Return False

            'Položky
            For Each r_Polozka In Me.UhradaFaMulti.Obsah
                r_PolozkaNazov = Ostatne.IbaPovoleneZnaky(r_Polozka.Text)
                If r_PolozkaNazov.Length > SirkaTlace Then r_PolozkaNazov = Left(r_PolozkaNazov, SirkaTlace)

                r_PolozkaPoznamka = Ostatne.IbaPovoleneZnaky(r_Polozka.Poznamka)
                If r_PolozkaPoznamka.Length > SirkaTlace Then r_PolozkaPoznamka = Left(r_PolozkaPoznamka, SirkaTlace)

                ' A negative price gives item type 3 (storno), and zero or a positive price gives
                ' type 1. The absolute value is sent both as the price and as the tax value.
                ' Quantity is always 1 and the tax index is always 6.
                If r_Polozka.Cena >= 0 Then             'Predaj
                    r_PolozkaTyp = 1
                Else                                    'Storno
                    r_PolozkaTyp = 3
                End If

                r_PolozkaSadzbaDanaHodnota = System.Math.Abs(r_Polozka.Cena)
                r_PolozkaCena = r_PolozkaSadzbaDanaHodnota

                If SaleItem(r_PolozkaTyp, r_PolozkaNazov, r_PolozkaCena, r_PolozkaMnozstvo, r_PolozkaSadzbaDanaIndex, r_PolozkaSadzbaDanaHodnota, "", "", "") Then Return False
                If Not String.IsNullOrEmpty(r_PolozkaPoznamka) Then
                    Dim r_Atribut As Integer = 2
                    If PrintRecMessage(r_Atribut, r_PolozkaPoznamka) Then Return False
                End If
            Next

            'Platba
            r_TotalCastka = Me.UhradaFaMulti.SumaCelkom
            ' A negative total is paid as 0 in cash, payment type 1. For example, items of 10 and
            ' -15 are sent as type 1 for 10 and type 3 for 15; the total is -5 and the paid amount
            ' is 0.
            If r_TotalCastka < 0 Then r_PlatbaCastkaZaokruhlena = 0 Else r_PlatbaCastkaZaokruhlena = r_TotalCastka

            If Payment(r_TotalCastka, r_PlatbaCastkaZaokruhlena, r_PlatbaTyp, r_PlatbaNazov, "", "") Then Return False

            'Predavac
            Dim r_Predavac As String = Ostatne.IbaPovoleneZnaky(p_Predavac)
            If Not String.IsNullOrEmpty(r_Predavac.Trim()) Then
                If PrintRecMessage(2, r_Predavac) Then Return False
            End If

            'Pata
            If Not String.IsNullOrEmpty(p_Pata.Trim()) Then
                For Each nazovRiadka As String In p_Pata.Split(vbCr)
                    Dim r_Text As String = nazovRiadka.Replace(vbLf, "")                    'Nahradenie ostatných EOL znakov
                    r_Text = Ostatne.IbaPovoleneZnaky(r_Text)
                    If r_Text.Length > SirkaTlace Then r_Text = Left(r_Text, SirkaTlace)
                    If Not String.IsNullOrEmpty(r_Text.Trim()) Then
                        If PrintRecMessage(2, r_Text) Then Return False
                    End If
                Next
            End If

            'Uzatvorenie faktúry
            If EndFiscalReceipt(True) Then Return False

            TlaceneLogoVypnut()

            Return True
        End Function

        ''' <summary>
        ''' Get status of transaction
        ''' </summary>
        Private Function GetTransactionStatus(p_Id As String, ByRef p_Navrat As String) As Boolean
            ' Calls GetTransactionStatus with an Integer receiver. A True result means failure:
            ' the method then returns False and p_Navrat becomes an empty string. Otherwise codes
            ' 1–6 map to FP_TS_* names, and any other code maps to FP_TS_UNKNOWN.
            Dim r_PracovnyUdaj As String = ""
            Dim r_Navrat As Integer
            Dim k_Navrat As Boolean = True

            If Me.GetTransactionStatus(p_Id, r_Navrat) Then
                k_Navrat = False
            Else
                Select Case r_Navrat
                    Case 1
                        r_PracovnyUdaj = "FP_TS_UNKNOWN"
                    Case 2
                        r_PracovnyUdaj = "FP_TS_DONE"
                    Case 3
                        r_PracovnyUdaj = "FP_TS_ABORTED"
                    Case 4
                        r_PracovnyUdaj = "FP_TS_VOIDED"
                    Case 5
                        r_PracovnyUdaj = "FP_TS_FAILED"
                    Case 6
                        r_PracovnyUdaj = "FP_TS_STARTED"
                    Case Else
                        r_PracovnyUdaj = "FP_TS_UNKNOWN"
                End Select
            End If
            p_Navrat = r_PracovnyUdaj
            Return k_Navrat
        End Function


#End Region

    End Class

End Namespace
