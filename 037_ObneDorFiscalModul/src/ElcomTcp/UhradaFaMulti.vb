' Collects the line items of a multi-invoice payment and turns them into a printer XML document
' built from resource templates. PolozkaPridat appends an item and recomputes the total, which is
' also pushed into the FM passed to the constructor. UhradaFaUzatvorit then composes, in order:
' header lines, a separator, each item (with a refund template for negative amounts and an
' optional note), the cash total, the seller, footer lines and the closing element. The result is
' stored in XML. The constructor must run first because it creates the item list.
Option Explicit On

Imports System.Collections.Generic

Namespace ElcomTcp
Class UhradaFaMulti
    ''' <summary>
    ''' Cena is the price rounded to two decimals and JednotkovaCena is the unrounded input. Only
    ''' Cena is summed and printed.
    ''' </summary>
    Private Structure PolozkaUFA
        Dim Text As String
        Dim Cena As Double
        Dim JednotkovaCena As Double
        Dim Poznamka As String
    End Structure
    Private _ID As String = ""
    Private _Obsah As List(Of PolozkaUFA) = Nothing
    Private _fisc As FM
    Private _XML As String = ""
    Private _SumaCelkom As Double = 0

    Public ReadOnly Property ID() As String
        Get
            Return _ID
        End Get
    End Property

    Private ReadOnly Property Obsah() As List(Of PolozkaUFA)
        Get
            Return _Obsah
        End Get
    End Property

    Private ReadOnly Property Fisc() As FM
        Get
            Return _fisc
        End Get
    End Property

    Public ReadOnly Property XML() As String
        Get
            Return _XML
        End Get
    End Property

    Public ReadOnly Property SumaCelkom() As Double
        Get
            Return _SumaCelkom
        End Get
    End Property

    Public ReadOnly Property PolozkyPocet As Integer
        Get
            Return Obsah.Count
        End Get
    End Property

    ''' <summary>
    ''' Sums the rounded prices, not the raw ones. For example, adding 2.499 and 1.25 stores 2.5 and
    ''' 1.25, giving a total of 3.75.
    ''' </summary>
    Private Sub SumaPocitaj()
        _SumaCelkom = 0
        For Each Polozka As PolozkaUFA In Obsah
            _SumaCelkom += Polozka.Cena
        Next
        ' The FM receives the running total after every added item, not only when the document is
        ' closed.
        Fisc._ParagonPosledny_SumaCelkom = SumaCelkom
    End Sub

    Public Sub New(ByVal ID As String, ByVal Fiscal As FM)
        _ID = ID
        _fisc = Fiscal
        _Obsah = New List(Of PolozkaUFA)
    End Sub

    Public Sub PolozkaPridat(ByVal Text As String, ByVal Cena As Double, ByVal Poznamka As String)
        Dim NovaPolozka As New PolozkaUFA
        NovaPolozka.Text = Text
        NovaPolozka.JednotkovaCena = Cena
        NovaPolozka.Cena = Round(Cena, 2)
        NovaPolozka.Poznamka = Poznamka
        Obsah.Add(NovaPolozka)
        SumaPocitaj()
    End Sub

    Public Function UhradaFaUzatvorit(ByVal Hlavicka As String, ByVal Pata As String, ByVal Predavac As String) As String
        ' _XML is restarted from the begin template on every call, so closing twice rebuilds the
        ' document from the current items instead of appending to it.
        _XML = String.Format(My.Resources.FiscalReceipts_PrintMultiInvoiceBegin, ID)
        Dim Text As String
        Dim Cena As String
        Dim Radka As String
        Dim Poznamka As String

        ' Lines are split on CR and any LF is then removed, so CRLF and bare-CR text both split
        ' correctly, while text separated only by LF stays one line. Each line is filtered, cut to
        ' SirkaTlace characters and dropped if blank.
        If Not String.IsNullOrEmpty(Hlavicka.Trim) Then
            For Each Radka In Hlavicka.Split(vbCr)
                Radka = Radka.Replace(vbLf, "")
                Radka = IbaPovoleneZnaky(Radka)
                If Radka.Length > Fisc.SirkaTlace Then Radka = Left(Radka, Fisc.SirkaTlace)
                If Not String.IsNullOrEmpty(Radka.Trim) Then _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecMessage, Radka)
            Next
        End If

        _XML &= My.Resources.FiscalReceipts_PrintRecMessageCiara

        For Each Polozka As PolozkaUFA In Obsah
            Text = IbaPovoleneZnaky(Polozka.Text)
            If Text.Length > Fisc.SirkaTlace Then Text = Left(Text, Fisc.SirkaTlace)
            ' The printed amount is always the absolute value, and the sign chooses the template.
            ' An item with Cena -12.5 is printed with magnitude 12.5 through the refund template.
            Cena = Num2Str(Math.Abs(Polozka.Cena), 2, 2)
            Poznamka = IbaPovoleneZnaky(Polozka.Poznamka)
            If Poznamka.Length > Fisc.SirkaTlace Then Poznamka = Left(Poznamka, Fisc.SirkaTlace)
            If Polozka.Cena >= 0 Then
                _XML &= String.Format(My.Resources.FiscalReceipts_PrintMultiInvoicePrintRecItem, Text, Cena)
            Else
                _XML &= String.Format(My.Resources.FiscalReceipts_PrintMultiInvoicePrintRecItemRefund, Text, Cena)
            End If
            ' A note is emitted only if something remains after character filtering.
            If Not String.IsNullOrEmpty(Poznamka) Then _XML &= String.Format(My.Resources.FiscalReceipts_PrintMultiInvoicePrintRecItemMessage, Poznamka)
        Next

        ' The total is the signed sum, so refunds reduce it. The payment label is always the fixed
        ' cash text.
        _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecTotal, Num2Str(SumaCelkom, 2, 2), "Hotovosť")

        ' Unlike header, item and footer lines, the seller line is filtered but not cut to
        ' SirkaTlace.
        Radka = IbaPovoleneZnaky(Predavac)
        If Not String.IsNullOrEmpty(Radka.Trim) Then
            _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecMessage, Radka)
        End If

        If Not String.IsNullOrEmpty(Pata.Trim) Then
            For Each Radka1 As String In Pata.Split(vbCr)
                Radka1 = Radka1.Replace(vbLf, "")
                Radka1 = IbaPovoleneZnaky(Radka1)
                If Radka1.Length > Fisc.SirkaTlace Then Radka1 = Left(Radka1, Fisc.SirkaTlace)
                If Not String.IsNullOrEmpty(Radka1.Trim) Then _XML &= String.Format(My.Resources.FiscalReceipts_PrintRecMessage, Radka1)
            Next
        End If

        _XML &= String.Format(My.Resources.FiscalReceipts_PrintMultiInvoiceEnd, Num2Str(SumaCelkom, 2, 2))

        Return XML
    End Function
End Class
End Namespace
