Imports System.IO
Imports System.Threading.Tasks
Imports Newtonsoft.Json.Linq

' Written from its callers (002 EditODPFV after an order is saved, EditVE / uPanelGridVe when a FA invoice of a Base
' order is sent): the order state set on Base, and the invoice of a Base order made there with its PDF attached.
Partial Public Class BaseLinker

    ''' <summary>Sets the state (its Base id, tStavOD.IdNaBase) of each Base order named in the list (setOrderStatus).</summary>
    Public Sub SpracujOdosielanieStavuObjednavok(lIdObjednavok As List(Of String), lIdStavu As String)
        If String.IsNullOrEmpty(lIdStavu) Then Return
        For Each lId As String In lIdObjednavok
            Volaj("setOrderStatus", New JObject(New JProperty("order_id", CInt(lId)), New JProperty("status_id", CInt(lIdStavu))))
        Next
    End Sub

    ''' <summary>
    ''' Makes the invoice of the invoice's first order on Base (addInvoice, in the series SeriesID) and attaches the PDF
    ''' file under the invoice's number (addOrderInvoiceFile); returns the Base invoice id.
    ''' </summary>
    Public Function SpracujAPosliObjednavkuBASE(lDoklad As tDokladVE, lSubor As String) As Task(Of String)
        Dim lIdObjednavky As Integer = CType(lDoklad, tDokladFS).Objednavky(0).objednavka.BaseLinkerId
        Dim lCislo As String = CType(lDoklad, tDokladFS).CisloFa.ToString
        Return Task.Run(
            Function()
                Dim lOdpoved As JObject = Volaj("addInvoice", New JObject(New JProperty("order_id", lIdObjednavky), New JProperty("series_id", Nastavenia.SeriesID)))
                Dim lIdFaktury As String = CStr(lOdpoved("invoice_id"))
                Volaj("addOrderInvoiceFile", New JObject(New JProperty("invoice_id", CInt(lIdFaktury)),
                    New JProperty("file", "data:" & Convert.ToBase64String(File.ReadAllBytes(lSubor))),
                    New JProperty("external_invoice_number", lCislo)))
                Log($"Faktúra {lCislo} -> BASE {lIdFaktury}")
                Return lIdFaktury
            End Function)
    End Function

End Class
