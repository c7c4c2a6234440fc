' Declares further columns of the FIFO print row as auto-implemented properties, grouped under the
' sources the existing comments name. Each setter only stores what is assigned: none calls
' SetPropertyValue and none has a named backing field, unlike the properties in the other classes
' here. Each carries DXDisplayName with the resource set EcoSunDataRes and its own name as both
' key and default caption, so a column without a resource entry shows its bare name. No member
' reads another, so the row can be filled in any order.
Imports System.ComponentModel
Imports DevExpress.Xpo

' s17g002pa: columns of the FIFO print row that TlacakFifoWelbenex (002) fills; none stood here under another name.
Partial Public Class tTlacakFifoWelbenex

    ' Quantities by kind of movement of the price comparison (TlacakFifoPorovnaniePC).
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Kus_Ang", "Kus_Ang")>
    Public Property Kus_Ang As Decimal
    ''' <summary>
    ''' Kus_Pred and the other quantity columns in this group are Decimal and start at 0, so a
    ''' column the filler never assigns prints as zero, not as an empty cell.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Kus_Pred", "Kus_Pred")>
    Public Property Kus_Pred As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "ZaradPP", "ZaradPP")>
    Public Property ZaradPP As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "VyraPP", "VyraPP")>
    Public Property VyraPP As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "ZaradInv", "ZaradInv")>
    Public Property ZaradInv As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "VyraInv", "VyraInv")>
    Public Property VyraInv As Decimal
    ''' <summary>
    ''' The resource key matches the property name, so a caption added under that key in
    ''' EcoSunDataRes changes the column's label without a change to this file.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "VyraPreb", "VyraPreb")>
    Public Property VyraPreb As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "ZaradMani", "ZaradMani")>
    Public Property ZaradMani As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "VyraMani", "VyraMani")>
    Public Property VyraMani As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Pri_PN", "Pri_PN")>
    Public Property Pri_PN As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Pri_PV", "Pri_PV")>
    Public Property Pri_PV As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Vypre_VP", "Vypre_VP")>
    Public Property Vypre_VP As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Vypre_Kusy_Por", "Vypre_Kusy_Por")>
    Public Property Vypre_Kusy_Por As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Vypre_Kusy_VPother", "Vypre_Kusy_VPother")>
    Public Property Vypre_Kusy_VPother As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Bonus_in", "Bonus_in")>
    Public Property Bonus_in As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Bonus_out", "Bonus_out")>
    Public Property Bonus_out As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Bonus_nespotreba", "Bonus_nespotreba")>
    Public Property Bonus_nespotreba As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "TZ_vo", "TZ_vo")>
    Public Property TZ_vo As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "KusyNokamstav", "KusyNokamstav")>
    Public Property KusyNokamstav As Decimal

    ' The FIFO result row (TlacakFifoF): movement, kind, partner, prices and weight.
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "IDPohybu", "IDPohybu")>
    Public Property IDPohybu As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Druh", "Druh")>
    Public Property Druh As String
    ''' <summary>
    ''' IDKlienta is a String rather than a number, so an identifier keeps any leading zeros and
    ''' letters exactly as they were assigned.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "IDKlienta", "IDKlienta")>
    Public Property IDKlienta As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Klient", "Klient")>
    Public Property Klient As String
    ''' <summary>
    ''' The property name contains the non-ASCII letter č, which VB accepts in identifiers. The same
    ''' spelling must be used wherever a report or binding names this column as a string.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "IčoDic", "IčoDic")>
    Public Property IčoDic As String
    ''' <summary>
    ''' NCenaInt, CenaJednPo and CenaJedn are Decimal, so prices keep exact decimal fractions
    ''' without binary rounding, and each starts at 0.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "NCenaInt", "NCenaInt")>
    Public Property NCenaInt As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaJednPo", "CenaJednPo")>
    Public Property CenaJednPo As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CenaJedn", "CenaJedn")>
    Public Property CenaJedn As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Hmotnost", "Hmotnost")>
    Public Property Hmotnost As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "HmotnInt", "HmotnInt")>
    Public Property HmotnInt As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CPF", "CPF")>
    Public Property CPF As String
    ''' <summary>
    ''' PFifoF is a reference to a tPomFifoF and stays Nothing until assigned, so a report field
    ''' that reads through it must allow for a row without that link.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "PFifoF", "PFifoF")>
    Public Property PFifoF As tPomFifoF

    ' Columns of Welbenex's own FIFO tables (Czech names), which TlacakFifoWelbenex (002) prints: kept as they come.
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "HlPodrv", "HlPodrv")>
    Public Property HlPodrv As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "HlSklad", "HlSklad")>
    Public Property HlSklad As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "HlStrana", "HlStrana")>
    Public Property HlStrana As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "IdStred", "IdStred")>
    Public Property IdStred As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "IdZaka", "IdZaka")>
    Public Property IdZaka As String
    ''' <summary>
    ''' JCcm and JCkc are Decimal, while JClasif, JSkrat and JedMn are String, so a filler taking
    ''' untyped values from the source table has to convert each one to its column's type.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "JCcm", "JCcm")>
    Public Property JCcm As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "JCkc", "JCkc")>
    Public Property JCkc As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "JClasif", "JClasif")>
    Public Property JClasif As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "JSkrat", "JSkrat")>
    Public Property JSkrat As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "JedMn", "JedMn")>
    Public Property JedMn As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "KodDphZbo", "KodDphZbo")>
    Public Property KodDphZbo As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Na_ob", "Na_ob")>
    Public Property Na_ob As Decimal
    ''' <summary>
    ''' Na_stavZprac is the only String among the Na_ columns; Na_ob, Na_vratka and Na_ZboDobropis
    ''' are Decimal.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Na_stavZprac", "Na_stavZprac")>
    Public Property Na_stavZprac As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Na_vratka", "Na_vratka")>
    Public Property Na_vratka As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Na_ZboDobropis", "Na_ZboDobropis")>
    Public Property Na_ZboDobropis As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "NazSkup", "NazSkup")>
    Public Property NazSkup As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "ncDobropis", "ncDobropis")>
    Public Property ncDobropis As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Preuct", "Preuct")>
    Public Property Preuct As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "PreuctCK", "PreuctCK")>
    Public Property PreuctCK As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "PreuctMj", "PreuctMj")>
    Public Property PreuctMj As String
    ''' <summary>
    ''' PredDatum is the only Date column. A Date cannot be Nothing and starts as Date.MinValue, so
    ''' a report must treat that value as no date.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "PredDatum", "PredDatum")>
    Public Property PredDatum As Date
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "PredJCcm", "PredJCcm")>
    Public Property PredJCcm As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "PredNCcm", "PredNCcm")>
    Public Property PredNCcm As Decimal
    ''' <summary>
    ''' PrijDoklad, VupDoklad, VyrobDoklad and WipDoklad are Strings that start as Nothing rather
    ''' than an empty string, which matters to any code that calls members on them.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "PrijDoklad", "PrijDoklad")>
    Public Property PrijDoklad As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "SkupZbo", "SkupZbo")>
    Public Property SkupZbo As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "VupDoklad", "VupDoklad")>
    Public Property VupDoklad As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Vydej", "Vydej")>
    Public Property Vydej As Decimal
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "VyrobDoklad", "VyrobDoklad")>
    Public Property VyrobDoklad As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "WipDoklad", "WipDoklad")>
    Public Property WipDoklad As String
    ''' <summary>
    ''' The three Zakazka_ columns and Derived_Spc are plain Strings holding whatever the filler
    ''' assigns; no reference here links them to a job record.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Zakazka_Cislo", "Zakazka_Cislo")>
    Public Property Zakazka_Cislo As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Zakazka_Sloupec", "Zakazka_Sloupec")>
    Public Property Zakazka_Sloupec As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Zakazka_Spc", "Zakazka_Spc")>
    Public Property Zakazka_Spc As String
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "CUplis", "CUplis")>
    Public Property CUplis As String
    ''' <summary>
    ''' Derived_Spc is the last column. A column added after it needs its own DXDisplayName with a
    ''' matching key to get a caption from EcoSunDataRes.
    ''' </summary>
    <DXDisplayName(GetType(tTlacakFifoWelbenex), "EcoSunDataRes", "Derived_Spc", "Derived_Spc")>
    Public Property Derived_Spc As String

End Class
