Imports DevExpress.Xpo
Imports ObneDor.Fw.Data

' Written from its callers: 014 FormDoplnenieUdajovPol (the item's supplementary data: LOT code, production date code
' and the receipt number, typed or read from the data matrix/EAN) binds the three texts; 014 TerminalEanAndroidDorraTix
' matches an imported row to an item by its batch number and expiry (read from the item's batch rows).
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

    ''' <summary>The item's batch number: the Sarza of its first batch row (tPolFS.Sarze); Nothing without one.</summary>
    <NonPersistent>
    Public ReadOnly Property SarzaCislo As String
        Get
            Dim prvaSarza As tPolFsSarza = DajPrvuSarzu()
            Return If(prvaSarza Is Nothing, Nothing, prvaSarza.Sarza)
        End Get
    End Property

    ''' <summary>The expiry of the item's first batch row; Nothing without a batch row or expiry.</summary>
    <NonPersistent>
    Public ReadOnly Property DatumExp As Date?
        Get
            Dim prvaSarza As tPolFsSarza = DajPrvuSarzu()
            If prvaSarza Is Nothing OrElse prvaSarza.Exspiracia = Date.MinValue Then Return Nothing
            Return prvaSarza.Exspiracia
        End Get
    End Property

    Private Function DajPrvuSarzu() As tPolFsSarza
        Dim polFS As tPolFS = TryCast(Me, tPolFS)
        If polFS Is Nothing OrElse polFS.Sarze Is Nothing OrElse polFS.Sarze.Count = 0 Then Return Nothing
        Return TryCast(polFS.Sarze(0), tPolFsSarza)
    End Function
End Class
