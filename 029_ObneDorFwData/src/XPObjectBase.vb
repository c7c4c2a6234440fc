' Base class for XPO persistent objects, keyed by a Guid Oid that XPO generates. Each object must
' be built with a UnitOfWorkSun whose AplikaciaData is set, and that value is copied into the
' object. Fields supplies typed operands for building criteria over these objects.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo

<NonPersistent>
Public MustInherit Class XPObjectBase
    Inherits XPCustomObject
    <NonPersistent>
    Protected oAplikaciaDataNastavene As Boolean

    Private _oAplikaciaData As AplikaciaData
    <MemberDesignTimeVisibility(False)>
    <NonPersistent()>
    Public Property oAplikaciaData As AplikaciaData
        Get

            If _oAplikaciaData Is Nothing AndAlso oAplikaciaDataNastavene = False Then
            End If
            Return _oAplikaciaData
        End Get
        Set(value As AplikaciaData)
            _oAplikaciaData = value
        End Set
    End Property
    Public Sub New(session As UnitOfWorkSun)
        MyBase.New(session)
        ' The check runs before anything is assigned, so an object can't be built without
        ' application data; it throws a plain Exception.
        If session.AplikaciaData Is Nothing Then Throw New Exception("Chýba prostredie: session.AplikaciaData=nothing")
        Me.oAplikaciaData = session.AplikaciaData
        oAplikaciaDataNastavene = True
    End Sub
    Public Const STR_SystemovePolia As String = "Systémové polia"
    Private _Oid As Guid
    <MemberDesignTimeVisibility(True)>
    <Persistent, Key(AutoGenerate:=True), DXDisplayName(GetType(XPObjectBase), "FwDataRes", "Oid", "Oid")>
    <Indexed>
    <GroupField(STR_SystemovePolia)>
    Public Property Oid As Guid
        Get
            Return _Oid
        End Get
        Set(value As Guid)
            ' Going through SetPropertyValue rather than writing _Oid directly lets XPO notice the
            ' change and mark the object as modified.
            SetPropertyValue("Oid", _Oid, value)

        End Set
    End Property
    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' The instance is built on first access and then shared. Because the field is Shared
            ' here, every caller of XPObjectBase.Fields gets this one object.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits PersistentBase.FieldsClass

        Public Sub New()
        End Sub

        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Oid As OperandProperty
            Get
                ' GetNestedName adds the prefix given to the second constructor, so a FieldsClass
                ' built with "Owner" yields "Owner.Oid". The parameterless one yields plain "Oid".
                Return New OperandProperty(GetNestedName("Oid"))
            End Get
        End Property
    End Class
End Class
