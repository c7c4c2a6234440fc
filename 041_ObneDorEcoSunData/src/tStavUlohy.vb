' Defines the read-only code book of task states for EcoSun. Each state has an ordering value, a
' numeric code shown as Kód, a state text and a Pevne flag, and LogString returns the state text.
' The shared FieldsClass, created on first access, builds criteria operands from name constants,
' so filters and sorts on these properties use one spelling of each name.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.ReadOnlyCodeBook),
NazovTabulky("Stav úlohy", "Stavy úlohy")> _
Public Class tStavUlohy
    Inherits XpoEcoSun
    Implements iPoradie

#Region " Interface and Overrides "

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Indexed, GroupField(cGroupHeaderSystem), DisplayName("Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <Size(2), ShowInGrid(), DisplayName("Kód")> _
    Public Property StavID As Integer

    <ShowInGrid(InGrid.Yes), DisplayName("Stav")> _
    Public Property Stav As String

    <EditCiselnik(False), DisplayName("Pevné")> _
    Public Property Pevne As Boolean = False

    ''' <summary>
    ''' Deletion goes straight to the base; unlike the mail states, Pevne does not stop it here.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
    End Sub

    Public Overrides ReadOnly Property LogString As String
        Get
            Return Stav
        End Get
    End Property


#End Region

#Region "Fields"

    ''' <summary>
    ''' The instance is created on first read and kept for the process, so each later call returns
    ''' the same instance.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property
    Private Shared _Fields As FieldsClass

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()
        End Sub
        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public Const StavIDFieldName As String = "StavID"
        Public Const StavFieldName As String = "Stav"
        Public Const PevneFieldName As String = "Pevne"
        Public Const LogStringFieldName As String = "LogString"

        ''' <summary>
        ''' Each access builds a new operand; GetNestedName prefixes the name when this FieldsClass
        ''' was made for a nested path through the propertyName constructor.
        ''' </summary>
        Public ReadOnly Property StavID() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StavIDFieldName))
            End Get
        End Property

        Public ReadOnly Property Stav() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StavFieldName))
            End Get
        End Property
        Public ReadOnly Property Pevne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(PevneFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class

#End Region
End Class
