' Persists a tDruhVozidla code-list entry that holds a code string, DruhVozidlaKod, and a
' descriptive string, DruhVozidlaNazov. Both values are kept in XPO's internal property store and
' are shown in the grid by default. LogString reports the descriptive text. The nested
' FieldsClass, reached through a shared Fields instance created on first use, exposes a criteria
' operand for each property, together with a matching name constant.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.iEcosunPrievoz), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("Druh vozidla", "Druhy vozidiel")>
Public Class tDruhVozidla
    Inherits XpoEcoSun

#Region "Edit,Grid form Type definitions"
    <NonPersistent()>
    Public Shared EditForm As System.Type

    <NonPersistent()>
    Public Shared GridForm As System.Type
#End Region

#Region "Public Members"
    ''' <summary>
    ''' Binds every instance to a UnitOfWorkEcoSun; unlike tMesto, it registers no validator.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Persistent Properties"

    <ShowInGridAttribute(InGrid.Defaultne),
    System.ComponentModel.DXDisplayName(GetType(tDruhVozidla), "EcoSunDataRes", "DruhVozidlaKod", "Druh vozidla")>
    Public Property DruhVozidlaKod As String
        Get
            ' Reads XPO's property store under the NameOf key, so renaming the property renames
            ' the key and the mapped member together.
            Return GetPropertyValue(Of String)(NameOf(DruhVozidlaKod))
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(DruhVozidlaKod), value)
        End Set
    End Property

    <ShowInGridAttribute(InGrid.Defaultne),
    System.ComponentModel.DXDisplayName(GetType(tDruhVozidla), "EcoSunDataRes", "DruhVozidlaNazov", "Popis druhu vozidla")>
    Public Property DruhVozidlaNazov As String
        Get
            Return GetPropertyValue(Of String)(NameOf(DruhVozidlaNazov))
        End Get
        Set(value As String)
            SetPropertyValue(Of String)(NameOf(DruhVozidlaNazov), value)
        End Set
    End Property

#End Region

#Region "Properties"
    <System.ComponentModel.DXDisplayName(GetType(tDruhVozidla), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Passes DruhVozidlaNazov through unchanged, so the log text is Nothing whenever no
            ' description is set.
            Return DruhVozidlaNazov
        End Get
    End Property

#End Region

#Region "Fields"
    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Built once, on first access, and then reused; the parameterless constructor means
            ' the operands carry no path prefix.
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        ''' <summary>
        ''' Compile-time constant equal to the property name, for places that need plain criteria
        ''' text; the operand property below also adds any path prefix.
        ''' </summary>
        Public Const DruhVozidlaKodFieldName As String = NameOf(DruhVozidlaKod)
        Public ReadOnly Property DruhVozidlaKod() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhVozidlaKodFieldName))
            End Get
        End Property

        Public Const DruhVozidlaNazovFieldName As String = NameOf(DruhVozidlaNazov)
        Public ReadOnly Property DruhVozidlaNazov() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(DruhVozidlaNazovFieldName))
            End Get
        End Property

        Public Const LogStringFieldName As String = NameOf(LogString)
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class
#End Region

End Class
