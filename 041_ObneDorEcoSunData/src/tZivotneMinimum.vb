' Defines the dated subsistence-minimum table as an XPO persistent class holding a single decimal
' amount, with a shared Fields object for building criteria. The setter goes through
' SetPropertyValue so XPO tracks changes. Its field set derives from XPObjectBase.FieldsClass and
' declares PlatnostOd itself.
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel


<Aplikacia(eAplikaciaTyp.EcoSunData)>
<NazovTabulky("Životné munimum", "Životné minimá")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tZivotneMinimum
    Inherits XpoEcoSunPlatnyOd

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property

    ''' <summary>
    ''' Shared Type slots, one per class; NonPersistent keeps them out of storage.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#Region "Properties"

    Private _ciastka As Decimal
    <DXDisplayName(GetType(tZivotneMinimum), "EcoSunDataRes", "Ciastka", "Čiastka")>
    Public Property Ciastka() As Decimal
        Get
            Return _ciastka
        End Get
        Set(value As Decimal)
            SetPropertyValue("Ciastka", _ciastka, value)
        End Set
    End Property

#End Region

    ''' <summary>
    ''' Created on first access and reused afterwards.
    ''' </summary>
    Public Overloads Shared ReadOnly Property Fields As tZivotneMinimum.FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New tZivotneMinimum.FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As tZivotneMinimum.FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass


        Public Const PlatnostOdFieldName As String = "PlatnostOd"
        Public Const CiastkaFieldName As String = "Ciastka"

        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub
        ''' <summary>
        ''' Each property returns a new FieldsClass carrying the nested name rather than an
        ''' OperandProperty, so the result can be chained further through its own members.
        ''' </summary>
        Public ReadOnly Property PlatnostOd() As tZivotneMinimum.FieldsClass
            Get
                Return New tZivotneMinimum.FieldsClass(GetNestedName(PlatnostOdFieldName))
            End Get
        End Property
        Public ReadOnly Property Ciastka() As tZivotneMinimum.FieldsClass
            Get
                Return New tZivotneMinimum.FieldsClass(GetNestedName(CiastkaFieldName))
            End Get
        End Property
    End Class
End Class
