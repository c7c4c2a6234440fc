Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

' Written from its caller (014 FormDoplnenieUdajovPol, the item's supplementary data: LOT code, production date code
' and the receipt number, typed or read from the data matrix/EAN): the three texts the form binds.
Partial Public MustInherit Class tPol

    Private _LOT As String
    ''' <summary>LOT (batch) code of the item.</summary>
    <Size(50), DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(LOT), "LOT")>
    Public Property LOT As String
        Get
            Return _LOT
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(LOT), _LOT, value)
        End Set
    End Property

    Private _DatCode As String
    ''' <summary>Production date code of the item, as printed on the goods.</summary>
    <Size(50), DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(DatCode), "Dátum výroby")>
    Public Property DatCode As String
        Get
            Return _DatCode
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(DatCode), _DatCode, value)
        End Set
    End Property

    Private _CisloPrijemky As String
    ''' <summary>Number of the receipt the goods came in with.</summary>
    <Size(50), DXDisplayName(GetType(tPol), "EcoSunDataRes", NameOf(CisloPrijemky), "Číslo príjemky")>
    Public Property CisloPrijemky As String
        Get
            Return _CisloPrijemky
        End Get
        Set(ByVal value As String)
            SetPropertyValue(NameOf(CisloPrijemky), _CisloPrijemky, value)
        End Set
    End Property
End Class
