' Declares an import record type that inherits VfpDbf and adds four String and thirteen Decimal
' auto-implemented properties, with no logic of its own.
Namespace EcoSun.Dbf.Import

    ''' <summary>
    ''' Nothing here validates or relates the amounts to each other, so any consistency between them
    ''' must come from whatever fills the record.
    ''' </summary>
    Public Class Net_Dranodor_S
        Inherits VfpDbf

#Region " obdnet "
        ''' <summary>
        ''' String properties stay Nothing until assigned, so readers should handle a missing value.
        ''' </summary>
        Public Property obdnet As String
#End Region

#Region " obdroknet "
        Public Property obdroknet As String
#End Region

#Region " sklad "
        Public Property sklad As String
#End Region

#Region " ido "
        Public Property ido As String
#End Region

#Region " pociat "
        ''' <summary>
        ''' Decimal properties default to zero, so an unassigned amount reads as 0 rather than as
        ''' missing.
        ''' </summary>
        Public Property pociat As Decimal
#End Region

#Region " prijemex "
        Public Property prijemex As Decimal
#End Region

#Region " prijemnc "
        Public Property prijemnc As Decimal
#End Region

#Region " obnak "
        Public Property obnak As Decimal
#End Region

#Region " pinteropc "
        Public Property pinteropc As Decimal
#End Region

#Region " pinter "
        Public Property pinter As Decimal
#End Region

#Region " vydsk "
        Public Property vydsk As Decimal
#End Region

#Region " vydpc "
        Public Property vydpc As Decimal
#End Region

#Region " trzba "
        Public Property trzba As Decimal
#End Region

#Region " marza "
        Public Property marza As Decimal
#End Region

#Region " vinter "
        Public Property vinter As Decimal
#End Region

#Region " celkoma "
        Public Property celkoma As Decimal
#End Region

#Region " celkomb "
        Public Property celkomb As Decimal
#End Region

    End Class

End Namespace
