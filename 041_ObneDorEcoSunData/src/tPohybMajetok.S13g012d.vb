Imports DevExpress.Xpo

' g012d: the VFP year and month of an imported asset movement, as 038's JU VFP import (FixedAssetVfpImport) reads them
' (month 99 marks a movement outside the months). Kept as the other Vfp* fields are (tOdpisovanyMajetok.VfpDatumZaradenia).
Partial Public Class tPohybMajetok
    Private _VfpRok As Integer
    <GroupField("VFP")>
    Public Property VfpRok As Integer
        Get
            Return _VfpRok
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("VfpRok", _VfpRok, value)
        End Set
    End Property

    Private _VfpMesiac As Integer
    <GroupField("VFP")>
    Public Property VfpMesiac As Integer
        Get
            Return _VfpMesiac
        End Get
        Set(value As Integer)
            SetPropertyValue(Of Integer)("VfpMesiac", _VfpMesiac, value)
        End Set
    End Property
End Class
