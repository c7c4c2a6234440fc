' s16g002t: the multi-tender invoice-payment calls 002's ShopPredajKVydaniu5c makes, dispatched to the fiscal drivers'
' ParagonUhradaFaMulti_Platidla* members as the ParagonPlatidla* twins of FiscalEcoSun.6 do (a driver without the member
' falls out of the Select: 0 / False / nothing, as there).
Imports ObneDor.Fw.Data

Partial Public Class FiscalEcoSun
    ''' <summary>
    ''' Only the FiskalPro and Emulator drivers are asked here. For any other TypDLL no case matches
    ''' and the function ends without a Return, which gives Decimal's default of 0.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaCelkom() As Decimal
        ' Return Nothing in a Decimal function yields 0D, so an unusable fiscal object and a
        ' driver that lacks this member both give 0, and the caller cannot tell them apart.
        If Not OKObjekt Then Return Nothing
        Select Case TypDLL
            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaCelkom()
            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaCelkom()
        End Select
    End Function

    ''' <summary>
    ''' This uses the same two-driver dispatch as the total above, so it gives 0 for every other
    ''' driver and when OKObjekt is False.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaZaokruhlenie() As Decimal
        If Not OKObjekt Then Return Nothing
        Select Case TypDLL
            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaZaokruhlenie()
            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaZaokruhlenie()
        End Select
    End Function

    ''' <summary>
    ''' This has the same FiskalPro and Emulator dispatch as the total, and it gives 0 for the other
    ''' drivers.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaZostava() As Decimal
        If Not OKObjekt Then Return Nothing
        Select Case TypDLL
            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaZostava()
            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaZostava()
        End Select
    End Function

    ''' <summary>
    ''' This is the last of the four Decimal readers that only FiskalPro and Emulator answer.
    ''' KasoTaxIS and EFoxEKasa appear only in the Boolean and Sub members below.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaVydat() As Decimal
        If Not OKObjekt Then Return Nothing
        Select Case TypDLL
            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaVydat()
            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaVydat()
        End Select
    End Function

    ''' <summary>
    ''' Four drivers take the amount. For any other driver the function falls out of the Select
    ''' without a Return and gives Boolean's default, False, the same result as a refused amount.
    ''' </summary>
    Public Function ParagonUhradaFaMultiPlatidlaPridatVydavok(Ciastka As Decimal) As Boolean
        If Not OKObjekt Then Return False
        Select Case TypDLL
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_PlatidlaPridatVydavok(Ciastka)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_PlatidlaPridatVydavok(Ciastka)
            Case eTypDLL.FiskalPro
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaPridatVydavok(Ciastka)
            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaPridatVydavok(Ciastka)
        End Select
    End Function

    Public Function ParagonUhradaFaMultiPlatidlaPridatQrKod(Ciastka As Decimal) As Boolean
        If Not OKObjekt Then Return False
        Select Case TypDLL
            Case eTypDLL.KasoTaxIS
                Return KasoTaxIS.ParagonUhradaFaMulti_PlatidlaPridatQrKod(Ciastka)
            Case eTypDLL.EFoxEKasa
                Return EFoxEKasa.ParagonUhradaFaMulti_PlatidlaPridatQrKod(Ciastka)
            Case eTypDLL.FiskalPro
                ' FiskalPro's member is named ParagonUhradaFaMulti_PlatidlaPridatQR, unlike the
                ' PridatQrKod name of the other three drivers. A rename must keep this case
                ' separate.
                Return FiskalPro.ParagonUhradaFaMulti_PlatidlaPridatQR(Ciastka)
            Case eTypDLL.Emulator
                Return Emulator.ParagonUhradaFaMulti_PlatidlaPridatQrKod(Ciastka)
        End Select
    End Function

    ''' <summary>
    ''' Being a Sub, this reports nothing. A driver outside the four cases, or an unusable fiscal
    ''' object, is skipped with no sign to the caller.
    ''' </summary>
    Public Sub ParagonUhradaFaMultiPlatidlaInicializacia(Celkom As Decimal)
        If Not OKObjekt Then Return
        Select Case TypDLL
            Case eTypDLL.KasoTaxIS
                KasoTaxIS.ParagonUhradaFaMulti_PlatidlaInicializacia(Celkom)
            Case eTypDLL.EFoxEKasa
                EFoxEKasa.ParagonUhradaFaMulti_PlatidlaInicializacia(Celkom)
            Case eTypDLL.FiskalPro
                FiskalPro.ParagonUhradaFaMulti_PlatidlaInicializacia(Celkom)
            Case eTypDLL.Emulator
                Emulator.ParagonUhradaFaMulti_PlatidlaInicializacia(Celkom)
        End Select
    End Sub

    ''' <summary>
    ''' This dispatches to the same four drivers as the initialization and is skipped in the same
    ''' silent way for any other driver.
    ''' </summary>
    Public Sub ParagonUhradaFaMultiPlatidlaReset()
        If Not OKObjekt Then Return
        Select Case TypDLL
            Case eTypDLL.KasoTaxIS
                KasoTaxIS.ParagonUhradaFaMulti_PlatidlaReset()
            Case eTypDLL.EFoxEKasa
                EFoxEKasa.ParagonUhradaFaMulti_PlatidlaReset()
            Case eTypDLL.FiskalPro
                FiskalPro.ParagonUhradaFaMulti_PlatidlaReset()
            Case eTypDLL.Emulator
                Emulator.ParagonUhradaFaMulti_PlatidlaReset()
        End Select
    End Sub

End Class
