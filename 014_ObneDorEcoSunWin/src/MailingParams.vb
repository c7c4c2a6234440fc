''' <summary>
''' Bundles a Guid list, an AplikaciaData, two integers and a string; all start uninitialized.
''' </summary>
Public Class MailingParams
    Public FocusedDataObjects As List(Of Guid)
    Public oAplikaciaData As Fw.Data.AplikaciaData
    Public akoSaposiela As Integer
    Public celkPocet As Integer
    Public PriebehPosielania As String
End Class
