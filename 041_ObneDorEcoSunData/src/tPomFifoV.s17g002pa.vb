' Adds to the FIFO issue row a year-month key derived from Datum and a block of pass-through
' columns that a FIFO print reads. RokMes parses the text RokMesS builds, so the two keys always
' agree. Both are NonPersistent and computed on each read. The remaining members are
' auto-properties that only hold what a filler writes.
Imports System.ComponentModel
Imports DevExpress.Xpo

' s17g002pa: members of the FIFO issue row that TlacakFifoWelbenex (002) reads; none stood here under another name.
Partial Public Class tPomFifoV

    ''' <summary>
    ''' Year and month of Datum as yyyyMM (07.03.2024 gives 202403 and "202403"), as the FIFO print rows key them.
    ''' </summary>
    <NonPersistent, DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "RokMes", "Rok Mesiac dokladu")>
    Public ReadOnly Property RokMes As Integer
        Get
            ' As a yyyyMM number the key sorts in month order (202312 < 202401). tPomFifoP builds
            ' its key the same way, so receipt and issue rows of one month give equal RokMes
            ' values. A Datum of Date.MinValue gives 101.
            Return CInt(RokMesS)
        End Get
    End Property

    ''' <summary>
    ''' Same caption as RokMes; the two differ only in type.
    ''' </summary>
    <NonPersistent, DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "RokMesS", "Rok Mesiac dokladu")>
    Public ReadOnly Property RokMesS As String
        Get
            ' The digits come from the current culture's calendar. With a Gregorian one 07.03.2024
            ' gives "202403", and the month is always two digits wide.
            Return Datum.ToString("yyyyMM")
        End Get
    End Property

    ' Columns of Welbenex's own FIFO tables (Czech names), which TlacakFifoWelbenex (002) prints: kept as they come.
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "HlPodrv", "HlPodrv")>
    Public Property HlPodrv As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "HlSklad", "HlSklad")>
    Public Property HlSklad As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "HlStrana", "HlStrana")>
    Public Property HlStrana As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "IdStred", "IdStred")>
    Public Property IdStred As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "IdZaka", "IdZaka")>
    Public Property IdZaka As String
    ''' <summary>
    ''' Decimal columns here read 0 when unfilled, so a zero does not tell a missing value from a
    ''' real one.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "JCcm", "JCcm")>
    Public Property JCcm As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "JCkc", "JCkc")>
    Public Property JCkc As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "JClasif", "JClasif")>
    Public Property JClasif As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "JSkrat", "JSkrat")>
    Public Property JSkrat As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "JedMn", "JedMn")>
    Public Property JedMn As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "KodDphZbo", "KodDphZbo")>
    Public Property KodDphZbo As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Na_ob", "Na_ob")>
    Public Property Na_ob As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Na_stavZprac", "Na_stavZprac")>
    Public Property Na_stavZprac As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Na_vratka", "Na_vratka")>
    Public Property Na_vratka As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Na_ZboDobropis", "Na_ZboDobropis")>
    Public Property Na_ZboDobropis As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "NazSkup", "NazSkup")>
    Public Property NazSkup As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "ncDobropis", "ncDobropis")>
    Public Property ncDobropis As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Preuct", "Preuct")>
    Public Property Preuct As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "PreuctCK", "PreuctCK")>
    Public Property PreuctCK As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "PreuctMj", "PreuctMj")>
    Public Property PreuctMj As String
    ''' <summary>
    ''' A non-nullable Date: with no value it reads Date.MinValue rather than Nothing.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "PredDatum", "PredDatum")>
    Public Property PredDatum As Date
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "PredJCcm", "PredJCcm")>
    Public Property PredJCcm As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "PredNCcm", "PredNCcm")>
    Public Property PredNCcm As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "PrijDoklad", "PrijDoklad")>
    Public Property PrijDoklad As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "SkupZbo", "SkupZbo")>
    Public Property SkupZbo As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "VupDoklad", "VupDoklad")>
    Public Property VupDoklad As String
    ''' <summary>
    ''' Vydej is a plain Decimal column; nothing in this class derives it or derives anything from
    ''' it.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Vydej", "Vydej")>
    Public Property Vydej As Decimal
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "VyrobDoklad", "VyrobDoklad")>
    Public Property VyrobDoklad As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "WipDoklad", "WipDoklad")>
    Public Property WipDoklad As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Zakazka_Cislo", "Zakazka_Cislo")>
    Public Property Zakazka_Cislo As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Zakazka_Sloupec", "Zakazka_Sloupec")>
    Public Property Zakazka_Sloupec As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Zakazka_Spc", "Zakazka_Spc")>
    Public Property Zakazka_Spc As String
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "CUplis", "CUplis")>
    Public Property CUplis As String
    ''' <summary>
    ''' Names, types and captions match the tPomFifoP columns one for one. The two classes keep
    ''' separate copies, so a change to one is not seen in the other.
    ''' </summary>
    <DXDisplayName(GetType(tPomFifoV), "EcoSunDataRes", "Derived_Spc", "Derived_Spc")>
    Public Property Derived_Spc As String

End Class
