' Turns a payment into a QR payment string by filling a Pay document with one payment and one bank
' account, then encoding it. Verification failure is reported through Chyba, and in that case
' Encode returns an empty string.
Imports Nordevio.Library
Imports Nordevio.Library.Document.Pay

Public Class PayNordeVio
    Inherits NordeVio

    Public Sub New(pAppData As AplikaciaData, pStaryQR As Boolean)
        MyBase.New(pAppData, pStaryQR)
    End Sub

    Private Function VratDatum(pDatum As Date?) As Date
        ' Callers must check HasValue first, as Encode does, because .Value throws on an empty
        ' date. Only the date part is kept.
        Return pDatum.Value.Date
    End Function

    Public Overrides Function Encode(pPlatba As Platba) As String
        Dim qrString As String = String.Empty

        'Teraz natlačím všetky parametre do dátovej štruktúry
        Dim objPay As New Pay
        Dim objPayment As New Payment
        Dim objEncoder As New NordevioEncoder

        objPayment.Amount = Convert.ToDouble(pPlatba.Suma)
        objPayment.CurrencyCode = pPlatba.Mena
        objPayment.VariableSymbol = pPlatba.VariabilnySymbol
        objPayment.ConstantSymbol = pPlatba.KonstantnySymbol
        objPayment.SpecificSymbol = pPlatba.SpecifickySymbol
        objPayment.BankAccounts.Add(New BankAccount With {.IBAN = pPlatba.IBAN, .BIC = pPlatba.BIC})

        If pPlatba.DatumSplatnosti.HasValue Then objPayment.PaymentDueDate = VratDatum(pPlatba.DatumSplatnosti)

        objPayment.PaymentNote = pPlatba.Poznamka
        objPayment.PaymentOptions = "paymentorder"

        objPay.Payments.Add(objPayment)
        ' The invoice ID reuses the variable symbol.
        objPay.InvoiceID = pPlatba.VariabilnySymbol

        'Ak sa prevedie verification, 
        'potom bude dátová štruktúra vyplnená správne
        Try
            ' Chyba is reset on success, so it always reflects the latest Encode call.
            objPay.Verify()
            Chyba = String.Empty
        Catch ex As Exception
            Chyba = ex.Message
        End Try

        'Pokiaľ bol QR správne utvorený, 
        'potom vyplním premennú qrString s QR reťazcom
        If String.IsNullOrEmpty(Chyba) Then qrString = objEncoder.EncodeDocument(objPay)

        Return qrString
    End Function

End Class
