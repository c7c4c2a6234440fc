''' <summary>
''' Holds one box-level production row for a workplace, machine, product, plan, shift and date, with
''' nullable counts and times. The read-only properties derive defect rate and efficiency from those
''' values and return Nothing whenever an input they need is missing.
''' </summary>
Public Class BjKrabiceRiadok

    Public Sub New()
        ' Each new instance gets a fresh Guid as its identifier; the public setter can still
        ' replace it afterwards.
        Me.Oid = Guid.NewGuid
    End Sub

    Public Property Oid As Guid
    Public Property Typ As BjKrabiceTypRiadku
    Public Property Datum As Date
    Public Property PracoviskoOid As Guid
    Public Property StrojOid As Guid
    Public Property ProduktOid As Guid
    Public Property PlanOid As Guid
    Public Property Smena As eTypZmeny
    Public Property Mch As String
    Public Property Shift As String
    Public Property Model As String
    Public Property Code As String
    Public Property PcsBox As Integer?
    Public Property Good As Integer?
    Public Property GoodPcs As Integer?
    Public Property NG As Integer?
    Public Property Uptime As Integer?
    Public Property LossTime As Integer?
    Public Property MaRozpis As Boolean
    Public ReadOnly Property DefectRate As Decimal?
        Get
            ' The rate is computed only when both GoodPcs and NG are known, and the formula itself
            ' lives in TorteVanVypocet.Chybovost.
            If Not Me.GoodPcs.HasValue OrElse Not Me.NG.HasValue Then
                Return Nothing
            End If
            Return TorteVanVypocet.Chybovost(Me.GoodPcs.Value, Me.NG.Value)
        End Get
    End Property
    Public ReadOnly Property Efficiency As Decimal?
        Get
            ' Zero uptime is rejected before the division below, so it yields Nothing instead of a
            ' division error.
            If Not Uptime.HasValue OrElse Uptime.Value = 0 OrElse Not LossTime.HasValue Then Return Nothing

            ' CDec makes this a Decimal division; for example, Uptime 480 and LossTime 48 give 1 -
            ' 48/480 = 0.9.
            Return 1 - CDec(LossTime) / Uptime.Value
        End Get
    End Property
    ''' <summary>
    ''' Reports Good, not GoodPcs, as the good quantity.
    ''' </summary>
    Public ReadOnly Property GoodQuantity As Integer?
        Get
            Return Good
        End Get
    End Property
    Public ReadOnly Property NGQuantity As Integer?
        Get
            Return NG
        End Get
    End Property

End Class
