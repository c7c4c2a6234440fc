' Persistent code list of type designations, each holding a code of up to 50 characters and a name
' of up to 200. Properties write through SetPropertyValue for XPO change tracking. The lazily
' created Fields object offers Kod and Nazov operands for criteria.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunData), NazovTabulky("Typové označenie", "Typové označenia"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tTypoveOznacenie
    Inherits XpoEcoSun

    Private _Kod As String
    Private _Nazov As String
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ComponentModel.DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "Kod", "Kód"), Size(50), ShowInGrid(InGrid.ano)>
    Public Property Kod As String
        Get
            Return _Kod
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Kod", _Kod, value)
        End Set
    End Property

    <ComponentModel.DXDisplayName(GetType(tMeranieVelicina), "EcoSunDataRes", "Nazov", "Názov"), Size(200), ShowInGrid(InGrid.ano)>
    Public Property Nazov As String
        Get
            Return _Nazov
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("Nazov", _Nazov, value)
        End Set
    End Property

    ''' <summary>
    ''' Only an edit form type is declared here; this class has no GridForm field.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As System.Type

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property Kod As DevExpress.Data.Filtering.OperandProperty
            Get
                ' GetNestedName prepends the path of an owning reference, if there is one, to
                ' "Kod".
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Kod"))
            End Get
        End Property

        Public ReadOnly Property Nazov As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Nazov"))
            End Get
        End Property

    End Class

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Created once on first use and reused afterwards.
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            ' String.Concat treats Nothing as empty. Kod "T1" with no Nazov yields "T1 " with a
            ' trailing space, and if both are missing the result is a single space.
            Return String.Concat(Kod, " ", Nazov)
        End Get
    End Property

End Class
