' In-memory record of one product verification result: product code, batch number and expiry,
' serial number, state and a reason. It derives from XPCustomObject and is marked NonPersistent,
' so XPO creates no table for it and the values live only as long as the object. Every property
' goes through SetPropertyValue, so bound grids get change notifications.
Imports DevExpress.Xpo

<NonPersistent>
Public Class tNmvsProductVerification
    Inherits XPCustomObject

    ''' <summary>
    ''' Takes a plain XPO Session, not the unit-of-work types the other entities in this project
    ''' require.
    ''' </summary>
    Public Sub New(lSession As Session)
        MyBase.New(lSession)
    End Sub

    Private _oid As Guid
    ''' <summary>
    ''' Ordinary Guid property without a Key attribute; nothing in this class assigns it.
    ''' </summary>
    Public Property Oid As Guid
        Get
            Return _oid
        End Get
        Set(value As Guid)
            SetPropertyValue(Of Guid)(NameOf(Oid), _oid, value)
        End Set
    End Property

    Private _productCode As String

    <DXDisplayName(GetType(tNmvsProductVerification), "EcoSunDataRes", "ProductCode", "Kód produktu")>
    Public Property ProductCode As String
        Get
            Return _productCode
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(ProductCode), _productCode, value)
        End Set
    End Property

    Private _batchId As String

    <DXDisplayName(GetType(tNmvsProductVerification), "EcoSunDataRes", "BatchId", "Číslo dávky")>
    Public Property BatchId As String
        Get
            Return _batchId
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(BatchId), _batchId, value)
        End Set
    End Property

    ''' <summary>
    ''' Date is a value type, so an unset expiry reads as Date.MinValue rather than Nothing.
    ''' </summary>
    Private _batchExpiryDate As Date

    <DXDisplayName(GetType(tNmvsProductVerification), "EcoSunDataRes", "BatchExpiryDate", "Expirácia")>
    Public Property BatchExpiryDate As Date
        Get
            Return _batchExpiryDate
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(BatchExpiryDate), _batchExpiryDate, value)
        End Set
    End Property

    Private _serialNumber As String

    <DXDisplayName(GetType(tNmvsProductVerification), "EcoSunDataRes", "SerialNumber", "Sériové číslo")>
    Public Property SerialNumber As String
        Get
            Return _serialNumber
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(SerialNumber), _serialNumber, value)
        End Set
    End Property

    Private _state As String

    ''' <summary>
    ''' State and Reason are free text with no size or value checks here.
    ''' </summary>
    <DXDisplayName(GetType(tNmvsProductVerification), "EcoSunDataRes", "State", "Stav")>
    Public Property State As String
        Get
            Return _state
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(State), _state, value)
        End Set
    End Property

    Private _reason As String

    <DXDisplayName(GetType(tNmvsProductVerification), "EcoSunDataRes", "Reason", "Dôvod")>
    Public Property Reason As String
        Get
            Return _reason
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(Reason), _reason, value)
        End Set
    End Property

End Class
