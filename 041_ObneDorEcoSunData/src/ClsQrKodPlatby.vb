Imports System.Drawing

''' <summary>
''' Plain data holder with no checks; properties never set keep their type defaults.
''' </summary>
Public Class ClsQrKodPlatby

    Public Property Ok As Boolean
    Public Property Sprava As String

    Public Property ErrorCode As Integer
    Public Property ErrorCodeDesc As String

    Public Property WarningCode As Integer

    Public Property IdTransakcie As String
    ''' <summary>
    ''' Value type, so it holds Date.MinValue, not Nothing, when never assigned.
    ''' </summary>
    Public Property DatumVytvoreniaCislaTransakcie As Date

    ' QR kod vo formáte PAYME
    Public Property PayMeLink As String

    ' Obrázek QR kódu
    Public Property QrKod As Bitmap

    ' Výstup do HTML formátu
    Public Property Html As String

    ' Suma
    Public Property Suma As Decimal

End Class
