' Stores a percentage rate together with its TypDph and Uroven on top of XpoEcoSunPlatnyOdDo,
' which supplies the PlatnostOd and PlatnostDo validity range. DajPlatnuSadzbu uses that range to
' find the rate that applies on a given date. The read-only properties derive values for printing
' and logging. A lazily created shared FieldsClass supplies typed OperandProperty objects for
' building criteria against these columns.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<DebuggerDisplay("{TypDph} - {Percento}")>
<Aplikacia(eAplikaciaTyp.Uctovnictvo)>
<Aplikacia(eAplikaciaTyp.JednoducheUctovnictvo)>
<TypTabulky(TypTabulkyAttribute.Ciselnik.Ano)>
<ZachovatPriCisteni(eZachovat.Vsetko)>
<NazovTabulky("Sadzba DPH", "Sadzby DPH")>
<KeyPropertyForImport("Percento")>
Public Class tDphSadzba
    Inherits XpoEcoSunPlatnyOdDo

    Private _percento As Decimal
    Private _typDph As eDphTyp
    Private _uroven As eDphUroven

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
        Dim lValidator As ValidatorBase = ValidatorGlobal.PridajValidator(New tDphSadzbaValidator)
        MyBase.InitValidator(lValidator)
    End Sub
    <DXDisplayName(GetType(tDphSadzba), "EcoSunDataRes", "Percento", "%")>
    <Indexed()>
    Public Property Percento As Decimal
        Get
            Return _percento
        End Get
        Set
            SetPropertyValue("Percento", _percento, Value)
        End Set
    End Property
    ''' <summary>
    ''' Converts the stored whole percentage into a fraction, for example Percento 20 gives 0.20,
    ''' which suits a percent format in print.
    ''' </summary>
    Public ReadOnly Property PercentoPreTlac As Decimal
        Get
            Return Percento / 100D
        End Get
    End Property


    <DXDisplayName(GetType(tDphSadzba), "EcoSunDataRes", "TypDph", "Typ")>
    Public Property TypDph As eDphTyp
        Get
            Return _typDph
        End Get
        Set
            SetPropertyValue("TypDph", _typDph, Value)
        End Set
    End Property

    <DXDisplayName(GetType(tDphSadzba), "EcoSunDataRes", "Uroven", "Úroveň")>
    Public Property Uroven As eDphUroven
        Get
            Return _uroven
        End Get
        Set
            SetPropertyValue("Uroven", _uroven, Value)
        End Set
    End Property

    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type
    ''' <summary>
    ''' Builds the property names with NameOf so that renames stay in step, and matches rows of the
    ''' given type whose inclusive PlatnostOd to PlatnostDo range contains lDatum. The same date is
    ''' bound to both placeholders. FindObject yields Nothing when no row matches, and if ranges
    ''' overlap, the criteria impose no order among the matches.
    ''' </summary>
    Public Shared Function DajPlatnuSadzbu(ByVal lTypDph As eDphTyp, ByVal lDatum As Date, ByVal uow As UnitOfWorkEcoSun) As tDphSadzba
        Return uow.FindObject(Of tDphSadzba)(DevExpress.Data.Filtering.CriteriaOperator.Parse($"({NameOf(TypDph)} = ?) And ({NameOf(PlatnostOd)} <= ?) And ({NameOf(PlatnostDo)} >= ?)", lTypDph, lDatum, lDatum))
    End Function
    Public ReadOnly Property SadzbaPlatiOD As String
        Get
            ' Formats with the current culture's short date pattern, so the text varies by locale.
            Return PlatnostOd.ToShortDateString
        End Get
    End Property
    <DXDisplayName(GetType(tDphSadzba), "EcoSunDataRes", "LogString", "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Uses the current culture as well, so 20.5 may log as "20,5".
            Return Percento.ToString
        End Get
    End Property

#Region "Fields"
    Private Shared _Fields As FieldsClass
    ''' <summary>
    ''' Shadows hides the base Fields, so tDphSadzba.Fields exposes this type's operands along with
    ''' those it inherits.
    ''' </summary>
    Public Shared Shadows ReadOnly Property Fields() As FieldsClass
        Get
            ' The instance is created on first access and then reused by every later call.
            If ReferenceEquals(_Fields, Nothing) Then _Fields = New FieldsClass()
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XpoEcoSunPlatnyOdDo.FieldsClass
        Public Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' The propertyName form carries a path prefix that GetNestedName joins with each member
        ''' name, for use when this class is reached through a reference.
        ''' </summary>
        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub


        Public ReadOnly Property Percento() As DevExpress.Data.Filtering.OperandProperty
            Get
                ' Every access returns a new OperandProperty, so callers can combine it freely
                ' into criteria.
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Percento"))
            End Get
        End Property
        Public ReadOnly Property TypDph() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("TypDph"))
            End Get
        End Property
        Public ReadOnly Property Uroven() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("Uroven"))
            End Get
        End Property
        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetNestedName("LogString"))
            End Get
        End Property
    End Class
#End Region
End Class
