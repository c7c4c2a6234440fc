Imports DevExpress.Xpo

' g012d: members 038's VFP imports use. VfpRok/VfpMesiac: the VFP period of an imported monthly row (empty for rows the
' program made itself, which FixedAssetVfpImport looks for). PoslednyDenMesiac: the last day of the row's month.
Partial Public Class tOdpisMesacnyMajetok
    Private _VfpRok As Integer?
    <GroupField("VFP")>
    Public Property VfpRok As Integer?
        Get
            Return _VfpRok
        End Get
        Set(value As Integer?)
            SetPropertyValue(Of Integer?)("VfpRok", _VfpRok, value)
        End Set
    End Property

    Private _VfpMesiac As Integer?
    <GroupField("VFP")>
    Public Property VfpMesiac As Integer?
        Get
            Return _VfpMesiac
        End Get
        Set(value As Integer?)
            SetPropertyValue(Of Integer?)("VfpMesiac", _VfpMesiac, value)
        End Set
    End Property

    <NonPersistent>
    Public ReadOnly Property PoslednyDenMesiac As Date
        Get
            If Rok < 1 OrElse Mesiac < 1 OrElse Mesiac > 12 Then Return Date.MinValue
            Return New Date(Rok, Mesiac, Date.DaysInMonth(Rok, Mesiac))
        End Get
    End Property
End Class
