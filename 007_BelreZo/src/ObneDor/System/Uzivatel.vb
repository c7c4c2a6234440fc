' Holds two settings records persisted through XPObjectObneDor. VseobecneNastaveniaUser holds
' per-user switches, intervals and the last chosen organization, and VseobecneNastaveniaGlobal
' holds application-wide values. The user class uses only public fields. The global class routes
' five of its values through properties that call SetPropertyValue, so assigning them raises
' change notification and marks the object modified, while its three public fields are assigned
' directly.
Imports DevExpress.Xpo


Namespace BelreZo.ObneDor.System
Public Class VseobecneNastaveniaUser
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    Public ImportHistorieMailovPovoleny As Boolean
    Public ImportHistorieMailovInterval As DateTime
    ''' <summary>
    ''' Only this flag has an initializer, so a newly created record starts with it True while every
    ''' other Boolean starts False.
    ''' </summary>
    Public EditLayoutSaveRestore As Boolean = True
    Public MdiNavBarStyle As Integer
    Public FormularNoveUlohyPovoleny As Boolean
    Public FormularNoveUlohyInterval As DateTime
    Public FormularUlohyPoPovoleny As Boolean
    Public FormularUlohyPoInterval As DateTime
    Public ImportDododPovoleny As Boolean
    Public ImportDododInterval As DateTime
    Public OutlookAccess As Integer
    ''' <summary>
    ''' A plain Guid rather than an association, so no referential link is enforced; a new record
    ''' holds an empty Guid until this is set.
    ''' </summary>
    Public PoslednaOrganizacia As Guid

    Public Sub New()
        MyBase.New()
    End Sub


    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

End Class

Public Class VseobecneNastaveniaGlobal
    Inherits XPObjectObneDor

    <Key(AutoGenerate:=True)> Public Oid As Guid
    Public EcoSunDataCesta As String
    Public LastImportDate As DateTime
    Public AktualizovatDodod As Boolean
    Private _upozornovatDni As Integer
    Private _verziaDat As Integer
    Private _licencia As enumLicencia
    Private _pocetUzivatelov As Integer
    Private _activationCode As String

    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    Public Property UpozornovatDni As Integer
        Get
            Return _upozornovatDni
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue compares the new value with the backing field, writes it and
            ' notifies the session that the object changed. Assigning _upozornovatDni directly
            ' would skip that notification.
            SetPropertyValue("UpozornovatDni", _upozornovatDni, value)
        End Set
    End Property

    Public Property VerziaDat As Integer
        Get
            Return _verziaDat
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("VerziaDat", _verziaDat, value)
        End Set
    End Property

    Public Property Licencia As enumLicencia
        Get
            Return _licencia
        End Get
        Set(ByVal value As enumLicencia)
            SetPropertyValue(Of enumLicencia)("Licencia", _licencia, value)
        End Set
    End Property

    Public Property PocetUzivatelov As Integer
        Get
            Return _pocetUzivatelov
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("PocetUzivatelov", _pocetUzivatelov, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(120) sets the persisted column length for this string to 120 characters.
    ''' </summary>
    <Size(120)> Public Property ActivationCode As String
        Get
            Return _activationCode
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("ActivationCode", _activationCode, value)
        End Set
    End Property
End Class


End Namespace
