Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

''' <summary>
''' Oprávnenia organizácie
''' </summary>
<NazovTabulky("Oprávnenie organizácie", "Oprávnenia organizácie"), Aplikacia(eAplikaciaTyp.EcoSun)>
Public Class tOpravneniaOrganizacie
    Inherits XpoEcoSun

    <NonPersistent()>
    Public Shared EditForm As Type
    <NonPersistent()>
    Public Shared GridForm As Type

#Region "Public Properties"
    Private _Cislo As String
    Private _Nazov As String
    Private _Popis As String
    Private _DatumOd As DateTime
    Private _DatumDo As DateTime

    <Size(500), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tOpravneniaOrganizacie), "EcoSunDataRes", "Cislo", "Číslo")>
    Public Property Cislo As String
        Get
            Cislo = _Cislo
        End Get
        Set
            SetPropertyValue(NameOf(Cislo), _Cislo, Value)
        End Set
    End Property

    <Size(500), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tOpravneniaOrganizacie), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov As String
        Get
            Nazov = _Nazov
        End Get
        Set
            SetPropertyValue(NameOf(Nazov), _Nazov, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tOpravneniaOrganizacie), "EcoSunDataRes", "Popis", "Popis")>
    Public Property Popis As String
        Get
            Popis = _Popis
        End Get
        Set
            SetPropertyValue(NameOf(Popis), _Popis, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), Persistent(), DXDisplayName(GetType(tOpravneniaOrganizacie), "EcoSunDataRes", "DatumOd", "Dátum platnosti od")>
    Public Property DatumOd As DateTime
        Get
            DatumOd = _DatumOd
        End Get
        Set
            SetPropertyValue(NameOf(DatumOd), _DatumOd, Value)
        End Set
    End Property

    <ShowInGrid(InGrid.Show), Persistent(), DXDisplayName(GetType(tOpravneniaOrganizacie), "EcoSunDataRes", "DatumDo", "Dátum platnosti do")>
    Public Property DatumDo As DateTime
        Get
            DatumDo = _DatumDo
        End Get
        Set
            SetPropertyValue(NameOf(DatumDo), _DatumDo, Value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


    Private _organizacia As tOrganizacia
    <Association("Organizacia-Opravnenia", GetType(tOrganizacia)),
      DXDisplayName(GetType(tOpravneniaOrganizacie), "EcoSunDataRes", "Organizacia", "Organizácia")>
    Public Property Organizacia As tOrganizacia
        Get
            Organizacia = _organizacia
        End Get
        Set
            SetPropertyValue(NameOf(Organizacia), _organizacia, Value)
        End Set
    End Property

    <Aggregated, Association("Opravnenie-Prilohy", GetType(tPriloha))>
    Public ReadOnly Property Prilohy As XPCollectionSun
        Get
            Return CType(GetCollection(NameOf(Prilohy)), XPCollectionSun)
        End Get
    End Property
#End Region

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Fields"
    Public Shared ReadOnly Property Fields() As tOpravneniaOrganizacie.FieldsClass
        Get
            If (Object.ReferenceEquals(_Fields, Nothing)) Then
                _Fields = New tOpravneniaOrganizacie.FieldsClass()
            End If
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As tOpravneniaOrganizacie.FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const CisloFieldName As String = NameOf(Cislo)
        Public ReadOnly Property Cislo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tOpravneniaOrganizacie.FieldsClass.CisloFieldName))
            End Get
        End Property
        Public Const NazovFieldName As String = NameOf(Nazov)
        Public ReadOnly Property Nazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tOpravneniaOrganizacie.FieldsClass.NazovFieldName))
            End Get
        End Property

        Public Const PopisFieldName As String = NameOf(Popis)
        Public ReadOnly Property Popis() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tOpravneniaOrganizacie.FieldsClass.PopisFieldName))
            End Get
        End Property

        Public Const DatumOdFieldName As String = NameOf(DatumOd)
        Public ReadOnly Property DatumOd() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tOpravneniaOrganizacie.FieldsClass.DatumOdFieldName))
            End Get
        End Property
        Public Const DatumDoFieldName As String = NameOf(DatumDo)
        Public ReadOnly Property DatumDo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tOpravneniaOrganizacie.FieldsClass.DatumDoFieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = NameOf(LogString)
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tOpravneniaOrganizacie.FieldsClass.LogStringFieldName))
            End Get
        End Property

        Public Const OrganizaciaFieldName As String = "Organizacia"
        Public ReadOnly Property Organizacia() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tOpravneniaOrganizacie.FieldsClass.OrganizaciaFieldName))
            End Get
        End Property

        Public Const PrilohyFieldName As String = "Prilohy"
        Public ReadOnly Property Prilohy() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(tOpravneniaOrganizacie.FieldsClass.PrilohyFieldName))
            End Get
        End Property

    End Class

#End Region
End Class
