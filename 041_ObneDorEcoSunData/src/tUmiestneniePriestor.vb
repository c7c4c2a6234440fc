' Room entry in the location code list: a free-text room designation plus a reference to its
' owning tUmiestnenie. The reference is one end of the XPO association "Umiestnenie-Priestor". The
' Fields object exposes the designation and the log string, and through a nested
' tUmiestnenie.FieldsClass it also exposes the owner's columns for criteria paths.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSunData), NazovTabulky("Priestor", "Priestory"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tUmiestneniePriestor
    Inherits XpoEcoSun

    Private _oznaceniePriestoru As String
    Private _umiestnenieObjekt As tUmiestnenie
    Private Shared _Fields As FieldsClass

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <ComponentModel.DXDisplayName(GetType(tUmiestneniePriestor), "EcoSunDataRes", "OznaceniePriestoru", "Označenie priestoru"), ShowInGrid(InGrid.ano)>
    Public Property OznaceniePriestoru As String
        Get
            Return _oznaceniePriestoru
        End Get
        Set(value As String)
            SetPropertyValue(Of String)("OznaceniePriestoru", _oznaceniePriestoru, value)
        End Set
    End Property

    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property
    ''' <summary>
    ''' XPO links both ends by the association name, so this string has to match the one used on the
    ''' tUmiestnenie side.
    ''' </summary>
    <Association("Umiestnenie-Priestor", GetType(tUmiestnenie))>
    Public Property UmiestnenieObjekt As tUmiestnenie
        Get
            Return _umiestnenieObjekt
        End Get
        Set(value As tUmiestnenie)
            ' Nothing is not blocked here, so a room can be left without an owning location.
            SetPropertyValue(Of tUmiestnenie)("UmiestnenieObjekt", _umiestnenieObjekt, value)
        End Set
    End Property

    <NonPersistent>
    Public Shared EditForm As System.Type
    <NonPersistent>
    Public Shared GridForm As System.Type
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Public Const OznaceniePriestoruFieldName As String = "OznaceniePriestoru"
        Public Const LogStringFieldName As String = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property OznaceniePriestoru As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(OznaceniePriestoruFieldName))
            End Get
        End Property

        ''' <summary>
        ''' Returns the owner's field class with this property's nested name as a prefix, so
        ''' criteria can follow paths from UmiestnenieObjekt into the fields of tUmiestnenie.
        ''' </summary>
        Public ReadOnly Property UmiestnenieObjekt As tUmiestnenie.FieldsClass
            Get
                Return New tUmiestnenie.FieldsClass(GetNestedName("UmiestnenieObjekt"))
            End Get
        End Property

        Public ReadOnly Property LogString As DevExpress.Data.Filtering.OperandProperty
            Get
                ' This operand refers to the LogString property, which in this class always
                ' returns an empty string.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property
End Class
