''' <summary>
''' Holds one cycle row of production results, where the recorded Good and NG counts are adjusted by
''' separate correction values. GoodCelkom and NGCelkom add those corrections and feed the defect
''' rate. Efficiency is derived only from loss time and uptime.
''' </summary>
Public Class TorteVanRiadok

    Public Property CyklusOid As Guid
    Public Property PlanOid As Guid
    Public Property PracoviskoOid As Guid
    Public Property Pracovisko As String
    Public Property Stroj As String
    Public Property Produkt As String
    Public Property Nazov As String
    Public Property Datum As Date
    Public Property Smena As eTypZmeny
    Public Property Good As Integer
    Public Property NG As Integer
    Public Property Boxes As Integer
    Public Property GoodKorekcia As Integer
    Public Property NGKorekcia As Integer
    Public Property LossTime As Integer?
    Public Property Uptime As Integer?
    ''' <summary>
    ''' Browsable(False) hides this property from property grids and designer-driven views, while
    ''' code can still read and set it.
    ''' </summary>
    <ComponentModel.Browsable(False)>
    Public Property CasovyZaklad As Integer
    Public ReadOnly Property Efficiency As Decimal?
        Get
            ' Same rule as on box rows: zero or missing uptime, or missing loss time, gives
            ' Nothing.
            If Not Uptime.HasValue OrElse Uptime.Value = 0 OrElse Not LossTime.HasValue Then Return Nothing

            Return 1 - CDec(LossTime) / Uptime.Value
        End Get
    End Property
    Public Property Uzavreta As Boolean
    Public Property Stav As String
    Public ReadOnly Property GoodCelkom As Integer
        Get
            ' Corrections may lower the total; for example, Good 100 with GoodKorekcia -5 gives
            ' 95.
            Return Good + GoodKorekcia
        End Get
    End Property
    Public ReadOnly Property NGCelkom As Integer
        Get
            Return NG + NGKorekcia
        End Get
    End Property
    Public ReadOnly Property DefectRate As Decimal
        Get
            ' Uses the corrected totals, and its type is non-nullable because both counts are
            ' plain integers.
            Return TorteVanVypocet.Chybovost(GoodCelkom, NGCelkom)
        End Get
    End Property

End Class
