Namespace KasoTaxIS
    Partial Public Class FM
        ''' <summary>
        ''' Asks whether the QR payment of the transaction came in, with the amount it should have,
        ''' in the same form as the driver's other QR payment calls (one retry when the secure
        ''' channel could not be set up).
        ''' </summary>
        Public Function OverStavQrPlatby(idTransakcie As String, sumaTransakcie As Decimal) As OverQrKodPlatbyStatusSun
            Dim params As New TaxisDrvAPI.TaxisOverQrKodPlatbyParams(idTransakcie, sumaTransakcie)
            params.TypOverenia = Me.Kverkom.TypOverenia
            params.Timeout = Me.Kverkom.TimeoutMiliSekundy

            Dim rsp As TaxisDrvAPI.TaxisOverQrKodPlatbyStatus = Client.OverStavQrPlatby(params)
            If ZlyhalaQrKodFunkciaPreTlsCertifikat(rsp.OK, rsp.Message) Then rsp = Client.OverStavQrPlatby(params)

            Dim ret As New OverQrKodPlatbyStatusSun
            ret.OK = rsp.OK
            ret.Message = rsp.Message
            ret.ErrorCode = rsp.ErrorCode
            ret.ErrorCodeDesc = Me.Kverkom.DajErrorCodePopis(ret.ErrorCode)
            ret.WarningCode = rsp.WarningCode
            If rsp.Transakcia IsNot Nothing Then
                ret.Transakcia = New StatusTransakciaSun With {
                    .IdTransakcie = rsp.Transakcia.IdTransakcie,
                    .Status = rsp.Transakcia.Status,
                    .Suma = rsp.Transakcia.Suma,
                    .Mena = rsp.Transakcia.Mena,
                    .NazovUctu = rsp.Transakcia.NazovUctu,
                    .CisloUctu = rsp.Transakcia.CisloUctu,
                    .Datum = rsp.Transakcia.Datum}
            End If
            Return ret
        End Function
    End Class
End Namespace
