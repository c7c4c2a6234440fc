' Defines a read-only code book of organization states for EcoSun, stored through XPO via the
' XpoEcoSun base. Each record has an indexed ordering value from iPoradie and a state text that
' also serves as its log text. A shared FieldsClass, created lazily, builds criteria operands for
' Stav and LogString so queries need no hand-typed property names.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.ReadOnlyCodeBook),
NazovTabulky("Stav organizácie", "Stavy organizácie")> _
Public Class tStavKontaktu
    Inherits XpoEcoSun
    Implements iPoradie

    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Indexed,GroupField("Systémové polia"), DisplayName("Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <Size(50), ShowInGrid(InGrid.Yes), DisplayName("Stav")> _
    Public Property Stav As String

    ''' <summary>
    ''' XPO runs AfterConstruction only for newly created objects, not loaded ones, and no defaults
    ''' are set here beyond the base.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
    <DisplayName("LogString")> _
    Public Overrides ReadOnly Property LogString() As String
        Get
            Return Stav
        End Get
    End Property


#Region "Fields"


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

        ''' <summary>
        ''' Each constant must match its property name exactly, because GetNestedName builds the
        ''' criteria path from it.
        ''' </summary>
        Public Const StavFieldName As String = "Stav"
        Public Const LogStringFieldName As String = "LogString"

        Public ReadOnly Property Stav() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StavFieldName))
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
