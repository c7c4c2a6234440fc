' Drives the customer display through DisplayTextAt and ClearDisplay, and only after Inicializacia
' has set OK. A True or nonzero result from these calls counts as failure.
Imports ObneDor.FiscalModul.ElcomComm.Efox.EFox_v2_1

Namespace ElcomComm

    Partial Public Class FM

#Region " Metody fiškálnej tlaciarne |2| "

        Public Function LCDText(ByVal p_Riadok1 As String, ByVal p_Riadok2 As String) As Boolean
            Dim r_Navrat As Boolean

            If Not Me.OK Then
                LCDText = False
                Exit Function
            End If

            ' If either line is empty or only spaces, the whole display is cleared before writing.
            ' A Nothing argument throws an exception at Trim.
            If p_Riadok1.Trim.Length = 0 Or p_Riadok2.Trim.Length = 0 Then
                ClearDisplay(0)
            End If

            ' Each line is padded with spaces and then cut to LCDPocetZnakov. With a width of 20,
            ' "Ahoj" becomes Ahoj followed by 16 spaces, and a 25-character text becomes its first
            ' 20 characters.
            p_Riadok1 = Left(p_Riadok1.PadRight(LCDPocetZnakov), LCDPocetZnakov)
            p_Riadok2 = Left(p_Riadok2.PadRight(LCDPocetZnakov), LCDPocetZnakov)

            ' Line one is written at row 1, column 1 and line two at row 2, column 1. The method
            ' stops at the first failed write.
            If DisplayTextAt(1, 1, p_Riadok1) Then
                LCDText = False
                Exit Function
            End If

            r_Navrat = True
            If DisplayTextAt(2, 1, p_Riadok2) Then
                LCDText = False
                Exit Function
            End If

            r_Navrat = True
            Return r_Navrat
        End Function

        Public Function LCDDatumCas() As Boolean
            If Not Me.OK Then
                LCDDatumCas = False
                Exit Function
            End If

            If DisplayTextAt(0, 0, "") Then
                LCDDatumCas = False
            Else
                LCDDatumCas = True
            End If
        End Function

        Public Function LCDTextVymazat() As Boolean
            If Not Me.OK Then
                LCDTextVymazat = False
                Exit Function
            End If

            ' ClearDisplay reports success with 0.
            If ClearDisplay(0) = 0 Then
                LCDTextVymazat = True
            Else
                LCDTextVymazat = False
            End If
        End Function


#End Region

    End Class

End Namespace
