' Two serializable settings classes derived from Nastavenia hold identifiers for the VTZ edit
' forms. One pairs a Guid with a String, and the other holds two Guids. Each property only reads
' and writes its backing field, with no validation, so values keep their type defaults until
' assigned.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Data.XPObjectObneDor
Imports ObneDor.Fw.Win
Imports DevExpress.Data.Filtering

Namespace EcoSun.Win.Vtz
<Serializable()> _
Public Class OdkladaciObjektEditPrehliadkaVTZ
    Inherits Nastavenia

    Private _IdVykonal As Guid
    ''' <summary>
    ''' This identifier is a String rather than a Guid like its neighbours, so it can hold any text.
    ''' </summary>
    Private _IdPritomny As String


    Public Property IdVykonal() As Guid
        Get
            Return _IdVykonal
        End Get
        Set(ByVal value As Guid)
            _IdVykonal = value
        End Set
    End Property
    Public Property IdPritomny() As String
        Get
            Return _IdPritomny
        End Get
        Set(ByVal value As String)
            _IdPritomny = value
        End Set
    End Property

End Class

<Serializable()> _
Public Class OdkladaciObjektEditVTZ
    Inherits Nastavenia

    Private _IdOrganizacie As Guid
    Private _IdPrevadzky As Guid
    Public Property IdOrganizacie() As Guid
        Get
            Return _IdOrganizacie
        End Get
        Set(ByVal value As Guid)
            _IdOrganizacie = value
        End Set
    End Property
    Public Property IdPrevadzky() As Guid
        Get
            Return _IdPrevadzky
        End Get
        Set(ByVal value As Guid)
            _IdPrevadzky = value
        End Set
    End Property


End Class


End Namespace
