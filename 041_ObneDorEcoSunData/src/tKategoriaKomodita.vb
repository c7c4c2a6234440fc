' Holds one persistent record with a name text and a row-order number. It is tagged with
' eAplikaciaTyp.EcoSunFM rather than EcoSun. Setters go through SetPropertyValue so the owning
' session tracks changes, and the name is also returned as the log text. The shared Fields
' property lazily builds one FieldsClass, whose operands use literal member names instead of named
' constants.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano), _
 NazovTabulky("Kategória komodity", "Kategórie komodity"), _
 Aplikacia(eAplikaciaTyp.EcoSunFM)> _
Public Class tKategoriaKomodita
    Inherits Data.XpoEcoSun
    Implements iPoradie

    Private _PoradieRiadku As Decimal
    Private _Nazov As String

    ''' <summary>
    ''' Indexed asks XPO for a database index on the order column.
    ''' </summary>
    <DXDisplayName(GetType(tKategoriaKomodita), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku"), _
    GroupField("Systémové polia"), _
    Indexed()> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(ByVal value As Decimal)
            ' The notification is raised under the name PoradieRiadku given here.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    ''' <summary>
    ''' Size(50) sets the persisted length of this text column to 50 characters.
    ''' </summary>
    <ShowInGrid(InGrid.Skryte), _
     DXDisplayName(GetType(tKategoriaKomodita), "EcoSunDataRes", "Nazov", "Názov komodity"), _
     Size(50)> _
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    <DXDisplayName(GetType(tKategoriaKomodita), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Nothing until Nazov is assigned.
            Return Me.Nazov
        End Get
    End Property

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    #Region "Local FieldsClass"
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built on the first read; later reads return the stored instance.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                ' The literal must match the property name Nazov, because no constant ties the two
                ' together.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property
        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class
    #End Region

End Class
