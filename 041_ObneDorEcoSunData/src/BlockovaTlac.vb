' Base class for small receipt-style printouts. Tlac stores the four text fields in the protected
' enb structure, and TlacCore then builds a PrintDocument aimed at the chosen printer and calls
' Print. Print raises PrintPage into the overridable TlacHandler, where subclasses draw the page.
' The printer name comes from NainstalovaneTlaciarne, which lists the installed printers once and
' picks the first as the default.
Imports System.Drawing.Printing
Public Class BlockovaTlac
#Region "Sub-objects"
    Protected Structure sObsahTlace
        Public Nazov As String
        Public Cislo As String
        Public Text As String
        Public QrCode As String
    End Structure
#End Region
#Region "Konštruktory"
    Public Sub New()

    End Sub
#End Region

    Protected enb As sObsahTlace

    Private _Tlaciaren As String

    Public ReadOnly Property Tlaciaren As String
        Get
            Return _Tlaciaren
        End Get
    End Property

    Private _NainstalovaneTlaciarne As List(Of String)

    Public ReadOnly Property NainstalovaneTlaciarne As List(Of String)
        Get
            If _NainstalovaneTlaciarne IsNot Nothing Then Return _NainstalovaneTlaciarne
            _NainstalovaneTlaciarne = New List(Of String)
            For Each iPrinter As String In Printing.PrinterSettings.InstalledPrinters
                _NainstalovaneTlaciarne.Add(iPrinter)
            Next
            ' This runs only on the first read, so the first installed printer becomes the default
            ' once, and rereading the cached list never overwrites a printer chosen later with
            ' NastavTlaciaren.
            If _NainstalovaneTlaciarne.Count > 0 Then _Tlaciaren = _NainstalovaneTlaciarne.Item(0)
            Return _NainstalovaneTlaciarne
        End Get
    End Property

    Public Function NastavTlaciaren(pNazovTlaciarne As String) As Boolean
        ' Reading the list here also fills it on first use, so an unknown name returns False and
        ' leaves the current printer in place.
        If Not NainstalovaneTlaciarne.Contains(pNazovTlaciarne) Then Return False
        _Tlaciaren = pNazovTlaciarne
        Return True
    End Function

    Protected Overridable Sub TlacHandler(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

    End Sub

    Protected Sub TlacCore()
        Using lPrintDocument As New Printing.PrintDocument
            lPrintDocument.PrinterSettings.PrinterName = Tlaciaren
            lPrintDocument.DocumentName = "EcoSun - bločková tlač"
            AddHandler lPrintDocument.PrintPage, AddressOf TlacHandler
            lPrintDocument.Print()
            RemoveHandler lPrintDocument.PrintPage, AddressOf TlacHandler
        End Using
    End Sub

    Public Overridable Sub Tlac(pNazov As String, pCislo As String, pText As String, pQrCode As String)
        enb.Nazov = pNazov
        enb.Cislo = pCislo
        enb.Text = pText
        enb.QrCode = pQrCode
        TlacCore()
    End Sub

End Class
