' Defines a persistent XPO code-list record for EcoSun with a nine-character code, a name, an
' unlimited-length full name and a five-character SK NACE code. It also exposes a shared, lazily
' created FieldsClass whose members return OperandProperty objects. With these, criteria and sort
' expressions can refer to OkecKod, OkecNazov and LogString through typed accessors instead of
' string literals.
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports System.ComponentModel
<Aplikacia(eAplikaciaTyp.EcoSun), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik), NazovTabulky("OKEČ", "OKEČ")>
Public Class tOkec : Inherits Data.XpoEcoSun

    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(CType(session, UnitOfWorkEcoSun))
    End Sub

    Private _okecKod As String

    <Size(9), ShowInGrid(InGrid.Show), DXDisplayName(GetType(tOkec), "EcoSunDataRes", "OkecKod", "Kód OKEČ")>
    Public Property OkecKod As String
        Get
            Return _okecKod
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(OkecKod), _okecKod, value)
        End Set
    End Property

    Private _okecNazov As String
    <ShowInGrid(InGrid.Show), DXDisplayName(GetType(tOkec), "EcoSunDataRes", "OkecNazov", "OKEČ názov")>
    Public Property OkecNazov As String
        Get
            Return _okecNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(OkecNazov), _okecNazov, value)
        End Set
    End Property
    Private _okecPlnyNazov As String
    ''' <summary>
    ''' Uses XPO's DisplayName with a fixed caption, not the resource-backed DXDisplayName that the
    ''' other properties use.
    ''' </summary>
    <Size(SizeAttribute.Unlimited), DevExpress.Xpo.DisplayName("Okeč plný názov")>
    Public Property OkecPlnyNazov As String
        Get
            Return _okecPlnyNazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(OkecPlnyNazov), _okecPlnyNazov, value)
        End Set
    End Property
    Private _skNace As String
    ''' <summary>
    ''' Size(5) caps the SK NACE column at five characters.
    ''' </summary>
    <Size(5), DXDisplayName(GetType(tOkec), "EcoSunDataRes", "SkNace", "SK NACE")>
    Public Property SkNace As String
        Get
            Return _skNace
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)(NameOf(SkNace), _skNace, value)
        End Set
    End Property

    <DXDisplayName(GetType(tOkec), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return OkecNazov
        End Get
    End Property

    ''' <summary>
    ''' Backing store for the shared Fields instance; it stays Nothing until Fields is first read.
    ''' </summary>
    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' The instance is created on first access and then reused, so every later read returns
            ' the same FieldsClass.
            If _Fields Is Nothing Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' Builds property paths for criteria. An instance made with a property name, for example New
    ''' FieldsClass("Okec"), yields "Okec.OkecKod" from OkecKod, while the parameterless one used by
    ''' Fields yields plain "OkecKod".
    ''' </summary>
    Public Class FieldsClass : Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' NameOf keeps the constant equal to the property name, so renaming the property updates
        ''' it at compile time.
        ''' </summary>
        Public Const OkecKodFieldName As String = NameOf(tOkec.OkecKod)

        Public Const OkecNazovFieldName As String = NameOf(tOkec.OkecNazov)


        Public Const LogStringFieldName As String = NameOf(tOkec.LogString)

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property OkecKod As OperandProperty
            Get
                ' Each read builds a new OperandProperty; these are not cached.
                Return New OperandProperty(GetNestedName(OkecKodFieldName))
            End Get
        End Property


        Public ReadOnly Property OkecNazov As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(OkecNazovFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class

End Class
