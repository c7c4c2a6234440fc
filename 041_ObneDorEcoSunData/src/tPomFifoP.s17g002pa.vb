' Adds to the FIFO receipt row the values a FIFO print reads: a material number, per-kind received
' quantities, three derived read-only values and a block of pass-through columns. Kusy_Ost
' subtracts Kusy_f from Kusy_p. RokMes parses the text that RokMesS builds from Datum, so the two
' month keys always agree. Only these three NonPersistent members compute anything, and they do it
' on each read. The rest are auto-properties that hold whatever a filler writes.
Imports System.ComponentModel
Imports DevExpress.Xpo

' s17g002pa: members of the FIFO receipt row that TlacakFifoWelbenex (002) reads; none stood here under another name.
Partial Public Class tPomFifoP

    ' Material number of the component (dielec) the receipt was made for; TlacakFifoWelbenex.PrepocetFifoPE fills it.
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Cmat_dielec", "Cmat dielec")>
    Public Property Cmat_dielec As String

    ' Receipted quantity by kind of movement, which the price comparison of TlacakFifoWelbenex sums per card.
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_Ang", "Kusy_Ang")>
    Public Property Kusy_Ang As Decimal
    ''' <summary>
    ''' The Kusy_ quantities are plain Decimal auto-properties. One left unfilled reads 0, so its
    ''' kind adds nothing to a sum. Setting one raises no change notification, as a SetPropertyValue
    ''' property would.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_Pred", "Kusy_Pred")>
    Public Property Kusy_Pred As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_PrijemPrevod", "Kusy_PrijemPrevod")>
    Public Property Kusy_PrijemPrevod As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_VyPrevod", "Kusy_VyPrevod")>
    Public Property Kusy_VyPrevod As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_PrijemInv", "Kusy_PrijemInv")>
    Public Property Kusy_PrijemInv As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_VyInv", "Kusy_VyInv")>
    Public Property Kusy_VyInv As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_Preb", "Kusy_Preb")>
    Public Property Kusy_Preb As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_PrijemMan", "Kusy_PrijemMan")>
    Public Property Kusy_PrijemMan As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_VyMan", "Kusy_VyMan")>
    Public Property Kusy_VyMan As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_PrijemPN", "Kusy_PrijemPN")>
    Public Property Kusy_PrijemPN As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_PrijemPV", "Kusy_PrijemPV")>
    Public Property Kusy_PrijemPV As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_VyPredaj", "Kusy_VyPredaj")>
    Public Property Kusy_VyPredaj As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_BonusPrijem", "Kusy_BonusPrijem")>
    Public Property Kusy_BonusPrijem As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_BonusVydaj", "Kusy_BonusVydaj")>
    Public Property Kusy_BonusVydaj As Decimal

    ''' <summary>
    ''' Quantity still left on the receipt: received less what the issues took (Kusy_p - Kusy_f).
    ''' </summary>
    <NonPersistent, DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Kusy_Ost", "Zostatok")>
    Public ReadOnly Property Kusy_Ost As Decimal
        Get
            ' Not stored. It goes negative when more was issued than received: Kusy_p 10 and
            ' Kusy_f 12 give -2, and a fully used receipt gives 0.
            Return Kusy_p - Kusy_f
        End Get
    End Property

    ''' <summary>
    ''' Year and month of Datum as yyyyMM (07.03.2024 gives 202403 and "202403"), as the FIFO print rows key them.
    ''' </summary>
    <NonPersistent, DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "RokMes", "Rok Mesiac dokladu")>
    Public ReadOnly Property RokMes As Integer
        Get
            ' Parses the digit text of RokMesS, so the two always match. As yyyyMM numbers, keys
            ' sort in month order (202312 < 202401), so the integer suits ordering and range
            ' checks. A Datum of Date.MinValue gives "000101", which parses to 101.
            Return CInt(RokMesS)
        End Get
    End Property

    ''' <summary>
    ''' Shares its caption with RokMes, so in a grid that shows both columns only the property name
    ''' tells them apart.
    ''' </summary>
    <NonPersistent, DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "RokMesS", "Rok Mesiac dokladu")>
    Public ReadOnly Property RokMesS As String
        Get
            ' The format uses the current culture's calendar. Under a Gregorian calendar
            ' 07.03.2024 gives "202403", and the month part is always two digits wide.
            Return Datum.ToString("yyyyMM")
        End Get
    End Property

    ' Columns of Welbenex's own FIFO tables (Czech names), which TlacakFifoWelbenex (002) prints: kept as they come.
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "HlPodrv", "HlPodrv")>
    Public Property HlPodrv As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "HlSklad", "HlSklad")>
    Public Property HlSklad As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "HlStrana", "HlStrana")>
    Public Property HlStrana As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "IdStred", "IdStred")>
    Public Property IdStred As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "IdZaka", "IdZaka")>
    Public Property IdZaka As String
    ''' <summary>
    ''' JCcm and JCkc, like the other Decimal columns below, read 0 when the source gave no value. A
    ''' 0 here does not tell a missing value from a real zero.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "JCcm", "JCcm")>
    Public Property JCcm As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "JCkc", "JCkc")>
    Public Property JCkc As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "JClasif", "JClasif")>
    Public Property JClasif As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "JSkrat", "JSkrat")>
    Public Property JSkrat As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "JedMn", "JedMn")>
    Public Property JedMn As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "KodDphZbo", "KodDphZbo")>
    Public Property KodDphZbo As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Na_ob", "Na_ob")>
    Public Property Na_ob As Decimal
    ''' <summary>
    ''' Text, unlike the Decimal Na_ columns around it, so it holds its value as given and reads
    ''' Nothing when unfilled.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Na_stavZprac", "Na_stavZprac")>
    Public Property Na_stavZprac As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Na_vratka", "Na_vratka")>
    Public Property Na_vratka As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Na_ZboDobropis", "Na_ZboDobropis")>
    Public Property Na_ZboDobropis As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "NazSkup", "NazSkup")>
    Public Property NazSkup As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "ncDobropis", "ncDobropis")>
    Public Property ncDobropis As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Preuct", "Preuct")>
    Public Property Preuct As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "PreuctCK", "PreuctCK")>
    Public Property PreuctCK As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "PreuctMj", "PreuctMj")>
    Public Property PreuctMj As String
    ''' <summary>
    ''' PredDatum is a non-nullable Date: without a value it reads Date.MinValue, never Nothing. A
    ''' check for a missing date has to test for that value.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "PredDatum", "PredDatum")>
    Public Property PredDatum As Date
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "PredJCcm", "PredJCcm")>
    Public Property PredJCcm As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "PredNCcm", "PredNCcm")>
    Public Property PredNCcm As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "PrijDoklad", "PrijDoklad")>
    Public Property PrijDoklad As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "SkupZbo", "SkupZbo")>
    Public Property SkupZbo As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "VupDoklad", "VupDoklad")>
    Public Property VupDoklad As String
    ''' <summary>
    ''' Vydej is a Decimal column of its own and takes no part in the Kusy_ quantities or in
    ''' Kusy_Ost above.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Vydej", "Vydej")>
    Public Property Vydej As Decimal
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "VyrobDoklad", "VyrobDoklad")>
    Public Property VyrobDoklad As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "WipDoklad", "WipDoklad")>
    Public Property WipDoklad As String
    ''' <summary>
    ''' The Zakazka_ texts, like every String column here, read Nothing until a filler sets them.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Zakazka_Cislo", "Zakazka_Cislo")>
    Public Property Zakazka_Cislo As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Zakazka_Sloupec", "Zakazka_Sloupec")>
    Public Property Zakazka_Sloupec As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Zakazka_Spc", "Zakazka_Spc")>
    Public Property Zakazka_Spc As String
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "CUplis", "CUplis")>
    Public Property CUplis As String
    ''' <summary>
    ''' The column set from HlPodrv down to here also stands in tPomFifoV, with the same names,
    ''' types and captions. A column added to one class does not reach the other.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoP), "EcoSunDataRes", "Derived_Spc", "Derived_Spc")>
    Public Property Derived_Spc As String

End Class
