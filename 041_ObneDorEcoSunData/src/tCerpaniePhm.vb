' Persists a tCerpaniePhm record holding a date, a tPalivo reference, two decimals (Mnozstvo and
' CenaPaliva) and a tMotoroveVozidlo reference, through DevExpress XPO. The session constructor
' ties every instance to a UnitOfWorkEcoSun. Most values live in XPO's internal property store
' through GetPropertyValue and SetPropertyValue, while Vozidlo keeps its own backing field.
' LogString joins the date and the price into one line of text. The nested FieldsClass, reached
' through a shared Fields instance created on first use, turns property names into criteria
' operands, including paths into the referenced tPalivo and tMotoroveVozidlo objects.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.iEcosunPrievoz), TypTabulky(TypTabulkyAttribute.Ciselnik.Neriadeny), NazovTabulky("Čerpanie PHM", "Čerpania PHM")>
Public Class tCerpaniePhm
    Inherits XpoEcoSun

#Region "Edit,Grid form Type definitions"
    ''' <summary>
    ''' Shared by all instances and marked NonPersistent, so XPO maps no column for it; it holds
    ''' only a Type value.
    ''' </summary>
    <NonPersistent()>
    Public Shared EditForm As System.Type

    <NonPersistent()>
    Public Shared GridForm As System.Type
#End Region


#Region "Public Members"
    ''' <summary>
    ''' XPO needs a session constructor, and the parameter type limits instances to the EcoSun unit
    ''' of work.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub
#Region "persistent properties"
    <ShowInGrid(InGrid.Defaultne)>
    <System.ComponentModel.DXDisplayName(GetType(tCerpaniePhm), "EcoSunDataRes", "DatumCerpania", "Dátum čerpania")>
    Public Property DatumCerpania As Date
        Get
            ' There is no backing field: XPO keeps the value in its per-object store under the
            ' NameOf key, so the key always matches the mapped member name.
            Return GetPropertyValue(Of Date)(NameOf(DatumCerpania))
        End Get
        Set(value As Date)
            SetPropertyValue(Of Date)(NameOf(DatumCerpania), value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tCerpaniePhm), "EcoSunDataRes", "Palivo", "Palivo")>
    Public Property Palivo As tPalivo
        Get
            Return GetPropertyValue(Of tPalivo)(NameOf(Palivo))
        End Get
        Set(value As tPalivo)
            SetPropertyValue(Of tPalivo)(NameOf(Palivo), value)
        End Set
    End Property

    <ShowInGrid(InGrid.Defaultne),
    System.ComponentModel.DXDisplayName(GetType(tCerpaniePhm), "EcoSunDataRes", "Mnozstvo", "Množstvo")>
    Public Property Mnozstvo As Decimal
        Get
            Return GetPropertyValue(Of Decimal)(NameOf(Mnozstvo))
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(Mnozstvo), value)
        End Set
    End Property

    <ShowInGrid(InGrid.Defaultne),
    System.ComponentModel.DXDisplayName(GetType(tCerpaniePhm), "EcoSunDataRes", "CenaPaliva", "Cena paliva")>
    Public Property CenaPaliva As Decimal
        Get
            Return GetPropertyValue(Of Decimal)(NameOf(CenaPaliva))
        End Get
        Set(value As Decimal)
            SetPropertyValue(Of Decimal)(NameOf(CenaPaliva), value)
        End Set
    End Property

    <System.ComponentModel.DXDisplayName(GetType(tCerpaniePhm), "EcoSunDataRes", "Vozidlo", "Vozidlo")>
    Public Property Vozidlo As tMotoroveVozidlo
        Get
            Return _vozidlo
        End Get
        Set(ByVal value As tMotoroveVozidlo)
            ' This overload writes _vozidlo and raises change notification only when the value
            ' differs; the getter depends on this because it reads the field directly.
            SetPropertyValue(Of tMotoroveVozidlo)(NameOf(Vozidlo), _vozidlo, value)
        End Set
    End Property
    Private _vozidlo As tMotoroveVozidlo

#End Region

#End Region

#Region "Properties"
    <System.ComponentModel.DXDisplayName(GetType(tCerpaniePhm), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Both parts use the current culture's formatting, so the same record can log
            ' different text on machines with different regional settings.
            Return DatumCerpania.ToString & " " & CenaPaliva.ToString()
        End Get
    End Property

#End Region

#Region "Fields"
    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            ' Created on first read and then shared by every caller; the parameterless constructor
            ' gives operands with no path prefix.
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

        Public ReadOnly Property DatumCerpania() As OperandProperty
            Get
                ' GetNestedName adds the path this FieldsClass was built with, so the root
                ' instance yields DatumCerpania and an instance nested under another class's field
                ' yields a dotted path.
                Return New OperandProperty(GetNestedName(NameOf(DatumCerpania)))
            End Get
        End Property

        Public ReadOnly Property Palivo() As tPalivo.FieldsClass
            Get
                ' Returning tPalivo's own FieldsClass seeded with this path lets criteria reach
                ' into the referenced object, e.g. Fields.Palivo.X becomes the path Palivo.X.
                Return New tPalivo.FieldsClass(GetNestedName(NameOf(Palivo)))
            End Get
        End Property

        Public ReadOnly Property Mnozstvo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(Mnozstvo)))
            End Get
        End Property

        Public ReadOnly Property CenaPaliva() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(NameOf(CenaPaliva)))
            End Get
        End Property

        Public ReadOnly Property Vozidlo() As tMotoroveVozidlo.FieldsClass
            Get
                Return New tMotoroveVozidlo.FieldsClass(GetNestedName(NameOf(Vozidlo)))
            End Get
        End Property

        ''' <summary>
        ''' The constant exposes the plain name for code that needs a string instead of an operand.
        ''' </summary>
        Public Const LogStringFieldName As String = NameOf(LogString)
        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property

    End Class
#End Region

End Class
