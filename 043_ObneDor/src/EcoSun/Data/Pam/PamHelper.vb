' Payroll helpers that work out how many decimal places each part of a deviation-type name uses,
' and that round a value to the nearest half.
Namespace EcoSun.Data.Pam
Public Class PamHelper

    Public Structure TypOdchylkyFormat
        Dim Caption As String()
        Dim DecimalPosition As Integer()


    End Structure

    Public Shared Function GetFormatForTypOdchylky(ByVal in_odchylka As String) As TypOdchylkyFormat
        Dim lResult As New TypOdchylkyFormat

        ' Underscores act like spaces, so "Počet_Sadzba" gives ["Počet","Sadzba"] and then
        ' decimals [2,4,-1,-1,-1]. A Nothing input throws.
        lResult.Caption = in_odchylka.Replace("_", " ").Split(" "c)
        Dim lPocetStlpcov As Integer = lResult.Caption.Length
        ' The result has five slots, so words after the fifth get no decimal setting, and unused
        ' slots stay -1.
        If lPocetStlpcov > 5 Then lPocetStlpcov = 5

        lResult.DecimalPosition = New Integer() {-1, -1, -1, -1, -1}

        For lPocitadlo As Integer = 0 To lPocetStlpcov - 1
            ' Words not listed below keep the default of 4.
            lResult.DecimalPosition(lPocitadlo) = 4
            Select Case lResult.Caption(lPocitadlo).ToLower
                Case "čas", "percento"
                    lResult.DecimalPosition(lPocitadlo) = 2
                Case "dátum"
                    lResult.DecimalPosition(lPocitadlo) = 0
                Case "počet"
                    lResult.DecimalPosition(lPocitadlo) = 2
                Case "sadzba"
                    lResult.DecimalPosition(lPocitadlo) = 4
            End Select
        Next

        Return lResult
    End Function
    Public Shared Function ZaokruhlitNaPolovicu(lCislo As Decimal) As Decimal

        ' Int rounds toward negative infinity, so the fraction is in [0,1) even for negatives. For
        ' example, 2.3 gives 2.5, 2.8 gives 3, 2.25 gives 2, and -1.2 gives -1.
        Dim Desatinna As Decimal = lCislo - Int(lCislo)
        Dim CelaCast As Decimal = Int(lCislo)
        If Desatinna > 0.25 And Desatinna <= 0.75 Then
            CelaCast = CelaCast + 0.5D
        ElseIf Desatinna > 0.75 Then
            CelaCast = CelaCast + 1
        End If

        Return CelaCast
    End Function
End Class
End Namespace
