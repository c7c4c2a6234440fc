' Defines the read-only code book of case states for EcoSun. Each state has an ordering value, a
' completion percentage, a numeric id, a name, a description, a Pevne flag and a type. LogString
' joins the id and the name for log output. A lazily created shared FieldsClass supplies criteria
' operands, and two shared Type fields that are not persisted hold form types common to all
' instances.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.ReadOnlyCodeBook),
NazovTabulky("Stav prípadu", "Stavy prípadu"), AspEditPage("DetailStavProjektu")>
Public Class tStavPripadu
    Inherits XpoEcoSun
    Implements iPoradie

#Region " Interface and Overrides "

    ''' <summary>
    ''' These fields are Shared, so one value serves every instance, and NonPersistent keeps them
    ''' out of the table.
    ''' </summary>
    <NonPersistent()> Public Shared EditForm As Type
    <NonPersistent()> Public Shared GridForm As Type


    Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    <Indexed, GroupField(cGroupHeaderSystem), DisplayName("Poradie riadku")> _
    Public Property iPoradieRiadku As Decimal Implements iPoradie.iPoradieRiadku

    <ShowInGrid(InGrid.Yes), DisplayName("Hotové %")> _
    Public Property HotovePercent As Integer

    <ShowInGrid(), Size(2), DisplayName("Stav ID")> _
    Public Property StavID As Integer

    <ShowInGrid(InGrid.Yes), DisplayName("Stav")> _
    Public Property Stav As String

    <ShowInGrid(InGrid.Yes), DisplayName("Popis")> _
    Public Property Popis As String

    <EditCiselnik(False), DisplayName("Pevné")> _
    Public Property Pevne As Boolean = False

    Public Property Typ() As eTypPripaduStav

    ''' <summary>
    ''' This only defers to the base; Pevne is not checked here, so this class does not block
    ''' deletion of a fixed state.
    ''' </summary>
    Protected Overrides Sub OnDeleting()
        MyBase.OnDeleting()
    End Sub
    <DisplayName("LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' For StavID 3 and Stav "Open" this gives "3, Open"; a Nothing Stav concatenates as
            ' empty, giving "3, ".
            Return StavID.ToString + ", " + Stav
        End Get
    End Property

#End Region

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
        ''' Names here are literal strings and must match the property names; HotovePercent and Typ
        ''' have no operand.
        ''' </summary>
        Public ReadOnly Property StavID() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("StavID"))
            End Get
        End Property

        Public ReadOnly Property Stav() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Stav"))
            End Get
        End Property

        Public ReadOnly Property Popis() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Popis"))
            End Get
        End Property

        Public ReadOnly Property Pevne() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("Pevne"))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class
#End Region

End Class
