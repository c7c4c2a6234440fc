' Stores one code-list row with a validity date, a pair of decimal bounds (StravaCasOd and
' StravaCasDo) and an amount, persisted by DevExpress XPO inside the UnitOfWorkEcoSun passed to
' the constructor. Every setter goes through SetPropertyValue so XPO tracks the change. LogString
' flattens the four values into one text line. The nested FieldsClass, reached through the shared
' Fields instance, turns property names into criteria operands for queries.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

''' <summary>
''' Registers the class for the Esc application, gives the same text as its singular and plural
''' table captions, and tags it as TypTabulky Ciselnik.
''' </summary>
<Aplikacia(eAplikaciaTyp.Esc), NazovTabulky("Stravné na SK", "Stravné na SK"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tStravaSk
    Inherits XpoEcoSun

#Region "EditForm, GridForm - typy formularov pre editaciu a zobrazenie"

    ''' <summary>
    ''' Shared fields, so a form type assigned here applies to every tStravaSk record; NonPersistent
    ''' marks them as not stored.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type
    <NonPersistent> Public Shared GridForm As Type
#End Region

#Region "API Property"

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", "StravaDatumOd", "Platnosť stravného")>
    Public Property StravaDatumOd As Date
        Get
            Return _stravaDatumOd
        End Get
        Set(ByVal value As Date)
            ' SetPropertyValue writes the backing field and lets XPO mark the object as modified.
            ' Assigning the field directly would skip change tracking, and the new value would not
            ' be saved with the unit of work.
            SetPropertyValue("StravaDatumOd", _stravaDatumOd, value)
        End Set
    End Property
    Private _stravaDatumOd As Date


    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", "StravaCasOd", "Čas OD")>
    Public Property StravaCasOd As Decimal
        Get
            Return _stravaCasOd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("StravaCasOd", _stravaCasOd, value)
        End Set
    End Property
    Private _stravaCasOd As Decimal

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", "StravaCasDo", "Čas DO")>
    Public Property StravaCasDo As Decimal
        Get
            Return _stravaCasDo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("StravaCasDo", _stravaCasDo, value)
        End Set
    End Property
    Private _stravaCasDo As Decimal

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", "StravaVyska", "Čiastka stravného")>
    Public Property StravaVyska As Decimal
        Get
            Return _stravaVyska
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("StravaVyska", _stravaVyska, value)
        End Set
    End Property
    Private _stravaVyska As Decimal


    <DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", "LogString", "LogString")> _
    Public Overrides ReadOnly Property LogString As String
        Get
            ' The values are joined with single spaces in current-culture formats. For example, 5,
            ' 12 and 7.8 in a dot-decimal culture produce the date text followed by "5 12 7.8".
            Return StravaDatumOd.ToString + " " + StravaCasOd.ToString + " " + StravaCasDo.ToString + " " + StravaVyska.ToString

        End Get
    End Property
#End Region

#Region "Konstruktor"
    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

#End Region

#Region "Fields"
    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass
        Sub New()

        End Sub

        Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub



        Public ReadOnly Property StravaDatumOd() As OperandProperty
            Get
                ' GetNestedName adds the prefix given to the constructor. The shared Fields
                ' instance therefore yields "StravaDatumOd", while an instance built with "Parent"
                ' yields "Parent.StravaDatumOd".
                Return New OperandProperty(GetNestedName(StravaDatumOdFieldName))
            End Get
        End Property
        Public Const StravaDatumOdFieldName As String = "StravaDatumOd"

        Public ReadOnly Property StravaCasOd() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StravaCasOdFieldName))
            End Get
        End Property
        Public Const StravaCasOdFieldName As String = "StravaCasOd"

        Public ReadOnly Property StravaCasDo() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StravaCasDoFieldName))
            End Get
        End Property
        Public Const StravaCasDoFieldName As String = "StravaCasDo"

        Public ReadOnly Property StravaVyska() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(StravaVyskaFieldName))
            End Get
        End Property
        Public Const StravaVyskaFieldName As String = "StravaVyska"

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"


    End Class
    ''' <summary>
    ''' Builds the FieldsClass on the first call and returns that same unprefixed instance
    ''' afterwards.
    ''' </summary>
    Public Shared ReadOnly Property Fields() As FieldsClass
        Get
            If ReferenceEquals(_Fields, Nothing) Then
                _Fields = New FieldsClass()
            End If
            Return _Fields
        End Get
    End Property

    Private Shared _Fields As FieldsClass

#End Region


End Class
