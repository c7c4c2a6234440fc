' Defines a persisted department record with a name, the DphHladina decimal, an order number, an
' active flag, a parent tRP reference and an aggregated collection of links to goods groups. The
' constructor builds a tDepartmentValidator, passes it through ValidatorGlobal and binds the
' result to the instance, so each department carries the name rules from that validator. Every
' property setter goes through SetPropertyValue, which lets XPO track the change and raise
' notifications. AfterConstruction runs after the base setup and makes new records active by
' default.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo

<Aplikacia(eAplikaciaTyp.SolitaryGreens)>
<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Dalsie)>
<NazovTabulkyAttribute("Department", "Departmenty")>
Public Class tDepartment
    Inherits XpoEcoSunRocna
    
    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator is created per instance, but the object actually bound is whatever
        ' PridajValidator returns.
        Dim lVal As ValidatorBase = ValidatorGlobal.PridajValidator(New tDepartmentValidator())
        Me.InitValidator(lVal)
    End Sub
    
    Private _Id As Integer
    <DXDisplayName(GetType(tDepartment), "EcoSunDataRes", "ID", "ID")>
    Public Property ID() As Integer
        Get
            Return _Id
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("ID", _Id, value)
        End Set
    End Property

    Private _nazov As String
    <DXDisplayName(GetType(tDepartment), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Private _dphHladina As Decimal
    <DXDisplayName(GetType(tDepartment), "EcoSunDataRes", "DphHladina", "DPH hladina")>
    Public Property DphHladina() As Decimal
        Get
            Return _dphHladina
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(Of Decimal)("DphHladina", _dphHladina, value)
        End Set
    End Property

    Private _poradie As Integer
    Public Property Poradie() As Integer
        Get
            Return _poradie
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue(Of Integer)("Poradie", _poradie, value)
        End Set
    End Property

    Private _aktivny As Boolean
    <DXDisplayName(GetType(tDepartment), "EcoSunDataRes", "Aktivny", "Aktívny")>
    Public Property Aktivny() As Boolean
        Get
            Return _aktivny
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue(Of Boolean)("Aktivny", _aktivny, value)
        End Set
    End Property


    ''' <summary>
    ''' Aggregated ties the lifetime of the tDepartmentSkupina children to this department in XPO.
    ''' The association name must match the one on tDepartmentSkupina.Department.
    ''' </summary>
    <Aggregated, Association("Departmenty-Skupiny", GetType(tDepartmentSkupina))>
    Public ReadOnly Property DepartmentySkupiny() As XPCollectionSun
        Get
            Return DirectCast(GetCollection("DepartmentySkupiny"), XPCollectionSun)
        End Get
    End Property

    Private _rp As tRP
    ''' <summary>
    ''' The tRP side of "RP-Department" exposes Departmenty, which the duplicate-name check in
    ''' tDepartmentValidator walks.
    ''' </summary>
    <Association("RP-Department")>
    Public Property Rp() As tRP
        Get
            Return _rp
        End Get
        Set(ByVal value As tRP)
            SetPropertyValue(Of tRP)("Rp", _rp, value)
        End Set
    End Property


    ''' <summary>
    ''' Log entries identify a department by its name, so an empty name gives an empty log label.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return Nazov
        End Get
    End Property

    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for ones loaded from the
    ''' database. Stored inactive departments therefore keep their false value.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
        Aktivny = True

    End Sub

End Class
