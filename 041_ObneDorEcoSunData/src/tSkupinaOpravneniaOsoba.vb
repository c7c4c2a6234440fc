' Holds one permission group on a person's certificate, recording whether the person holds it and
' the date it was last confirmed; each row belongs to a tOsvedcenieOsoba through an association.
' tSkolenieOpakovane.AktualizujSkupiny writes Datum from a completed training when MaOpravnenie is
' True and clears it otherwise. FieldsClass and the shared Fields provide typed paths for building
' criteria.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
<Aplikacia(eAplikaciaTyp.EcoSun), NazovTabulky("Skupina oprávnenia", "Skupiny oprávnení"), TypTabulky(TypTabulkyAttribute.Ciselnik.Bezny)>
Public Class tSkupinaOpravneniaOsoba
    Inherits XpoEcoSun
    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Const OsvedcenieOsobaFieldName = "OsvedcenieOsoba", SkupinaOpravneniaFieldName = "SkupinaOpravnenia"
        ''' <summary>
        ''' Criteria must use this name; the display resource key on the property below is a
        ''' different string.
        ''' </summary>
        Public Const MaOpravnenieFieldName = "MaOpravnenie"
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Reference properties return a nested FieldsClass, so paths can continue into the
        ''' referenced type's properties.
        ''' </summary>
        Public ReadOnly Property OsvedcenieOsoba As tOsvedcenieOsoba.FieldsClass
            Get
                Return New tOsvedcenieOsoba.FieldsClass(GetNestedName(OsvedcenieOsobaFieldName))
            End Get
        End Property
        Public ReadOnly Property SkupinaOpravnenia As tCisDefSkoleniaSkupina.FieldsClass
            Get
                Return New tCisDefSkoleniaSkupina.FieldsClass(GetNestedName(SkupinaOpravneniaFieldName))
            End Get
        End Property
        ''' <summary>
        ''' A boolean column needs only a plain operand, with no nested path.
        ''' </summary>
        Public ReadOnly Property MaOpravnenie As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(MaOpravnenieFieldName))
            End Get
        End Property
    End Class

    <Persistent, ShowInGrid(InGrid.True), DXDisplayName(GetType(tSkupinaOpravneniaOsoba), "EcoSunDataRes", NameOf(SkupinaOpravnenia), "Skupina oprávnenia")>
    Public Property SkupinaOpravnenia As tCisDefSkoleniaSkupina
    ''' <summary>
    ''' The resource key MaOsvedcenie only selects the label; the persisted name stays MaOpravnenie.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.True), DXDisplayName(GetType(tSkupinaOpravneniaOsoba), "EcoSunDataRes", "MaOsvedcenie", "Má osvedčenie")>
    Public Property MaOpravnenie As Boolean
    ''' <summary>
    ''' Assigning Nothing to this Date field stores the default Date value, not a database null.
    ''' </summary>
    <Persistent, ShowInGrid(InGrid.True), DXDisplayName(GetType(tSkupinaOpravneniaOsoba), "EcoSunDataRes", NameOf(Datum), "Dátum")>
    Public Property Datum As Date
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    <Association("OsvedcenieOsoba-SkupinaOpravneniaOsoba", GetType(tOsvedcenieOsoba))>
    Public Property OsvedcenieOsoba As tOsvedcenieOsoba
    ''' <summary>
    ''' Created on first access and then reused for every later call.
    ''' </summary>
    Public Shared ReadOnly Property Fields As tSkupinaOpravneniaOsoba.FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' This constructor is used when an object is loaded from a persistent storage.
        ' Do not place any code here or place it only when the IsLoading property is false.
    End Sub
End Class
