' Defines a persisted tax-rate dictionary row tagged by tax type and year, holding a tax base
' range from ZakladDaneOd to ZakladDaneDo with an amount and a percentage. A nested FieldsClass
' supplies names for building criteria over these columns, reached through a lazily created shared
' instance.
Imports System.ComponentModel
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Xpo.Metadata
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering

<NazovTabulky("Daňová sadzba", "Daňové sadzby")>
<TypTabulky(TypTabulkyAttribute.Ciselnik.eSlovnik)>
<Aplikacia(eAplikaciaTyp.FW_BASE)>
Public Class tPamDanSadzba
    Inherits XpoEcoSun

    <NonPersistent>
    Public Shared EditForm As Type
    <NonPersistent>
    Public Shared GridForm As Type


    ''' <summary>
    ''' The constructor only forwards the session; no validator is attached, so this class adds no
    ''' rule checks before saving.
    ''' </summary>
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)

    End Sub

    Public Property TypDane As EnumTypDane
    <DXDisplayName(GetType(tPamDanSadzba), "EcoSunDataRes", "Rok", "Rok")>
    Public Property Rok As Integer

    ''' <summary>
    ''' Indexed asks XPO to create a database index on the lower bound of the range, which speeds up
    ''' queries that filter or sort by it.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tPamDanSadzba), "EcoSunDataRes", "ZakladDaneOd", "Základ dane od")>
    Public Property ZakladDaneOd As Decimal
    <DXDisplayName(GetType(tPamDanSadzba), "EcoSunDataRes", "ZakladDaneDo", "Základ dane do")>
    Public Property ZakladDaneDo As Decimal
    <DXDisplayName(GetType(tPamDanSadzba), "EcoSunDataRes", "CiastkaDane", "Čiastka dane")>
    Public Property CiastkaDane As Decimal
    <DXDisplayName(GetType(tPamDanSadzba), "EcoSunDataRes", "PercentoDane", "Percento dane")>
    Public Property PercentoDane As Decimal


    ''' <summary>
    ''' Vráti popis objektu: vo všeobecnosti používaný, napr. aj v logoch, pri volaní String.Format("{0}", [objekt]) a pod.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Every row describes itself as an empty string in logs and in String.Format.
            Return String.Empty
        End Get
    End Property


#Region "************* Fields pre lambda fitre *************"

    Private Shared _Fields As FieldsClass
    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' The field set is created on first access and reused afterwards.
            If Object.ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass
            End If
            Return _Fields
        End Get
    End Property

    ''' <summary>
    ''' The class inherits the base field set; TypDane uses a literal name because no constant is
    ''' declared for it.
    ''' </summary>
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        Public Const RokFieldName As String = "Rok"
        Public Const ZakladDaneOdFieldName As String = "ZakladDaneOd"
        Public Const ZakladDaneDoFieldName As String = "ZakladDaneDo"
        Public Const CiastkaDaneFieldName As String = "CiastkaDane"
        Public Const PercentoDaneFieldName As String = "PercentoDane"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property TypDane As OperandProperty
            Get
                Return New OperandProperty(GetNestedName("TypDane"))
            End Get
        End Property
        ''' <summary>
        ''' Unlike TypDane, these getters return a new FieldsClass built on the nested name rather
        ''' than an OperandProperty, so callers continue from a field set instead of receiving a
        ''' ready operand.
        ''' </summary>
        Public ReadOnly Property Rok As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(RokFieldName))
            End Get
        End Property
        Public ReadOnly Property ZakladDaneOd As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZakladDaneOdFieldName))
            End Get
        End Property
        Public ReadOnly Property ZakladDaneDo As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(ZakladDaneDoFieldName))
            End Get
        End Property
        Public ReadOnly Property CiastkaDane As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(CiastkaDaneFieldName))
            End Get
        End Property
        Public ReadOnly Property PercentoDane As FieldsClass
            Get
                Return New FieldsClass(GetNestedName(PercentoDaneFieldName))
            End Get
        End Property


    End Class

#End Region

End Class
