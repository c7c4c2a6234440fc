' Holds a domestic meal-allowance rate row. It stores the date from which the rate applies, a
' from-and-to time band kept as decimals, and the amount. Every setter goes through
' SetPropertyValue, so changes are tracked by the owning UnitOfWorkEcoSun. LogString renders all
' four values as text, and the shared Fields object supplies one criteria operand per property,
' named by the FieldsClass constants.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data

<Aplikacia(eAplikaciaTyp.EcoSun),
 NazovTabulky("Stravné na SK", "Stravné na SK"),
 TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tStravaSk
    Inherits XpoEcoSun

    ''' <summary>
    ''' Shared and not persisted; nothing in this file sets these form types.
    ''' </summary>
    <NonPersistent>
    Public Shared EditForm As Type

    <NonPersistent>
    Public Shared GridForm As Type

    Public Sub New(ByVal session As UnitOfWorkEcoSun)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Date is a value type, so a new row holds Date.MinValue until assigned, not Nothing.
    ''' </summary>
    Private _stravaDatumOd As Date

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", NameOf(StravaDatumOd), "Platnosť stravného")>
    Public Property StravaDatumOd As Date
        Get
            Return _stravaDatumOd
        End Get
        Set(ByVal value As Date)
            SetPropertyValue(NameOf(StravaDatumOd), _stravaDatumOd, value)
        End Set
    End Property

    ''' <summary>
    ''' The band bounds are plain decimals. Nothing in this class checks that StravaCasOd is less
    ''' than StravaCasDo or limits either value to a range.
    ''' </summary>
    Private _stravaCasOd As Decimal

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", NameOf(StravaCasOd), "Čas OD")>
    Public Property StravaCasOd As Decimal
        Get
            Return _stravaCasOd
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(StravaCasOd), _stravaCasOd, value)
        End Set
    End Property

    Private _stravaCasDo As Decimal

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", NameOf(StravaCasDo), "Čas DO")>
    Public Property StravaCasDo As Decimal
        Get
            Return _stravaCasDo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue(NameOf(StravaCasDo), _stravaCasDo, value)
        End Set
    End Property

    Private _stravaVyska As Decimal

    <ShowInGrid(InGrid.Default),
     DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", NameOf(StravaVyska), "Čiastka stravného")>
    Public Property StravaVyska As Decimal
        Get
            Return _stravaVyska
        End Get
        Set(ByVal value As Decimal)
            ' Stored exactly as given. No sign or range check happens here, so zero or negative
            ' amounts are accepted.
            SetPropertyValue(NameOf(StravaVyska), _stravaVyska, value)
        End Set
    End Property


    <DXDisplayName(GetType(tStravaSk), "EcoSunDataRes", NameOf(LogString), "LogString")>
    Public Overrides ReadOnly Property LogString As String
        Get
            ' Each part uses ToString with the current culture, so the date format and decimal
            ' separator follow the user's locale. For example, StravaCasOd 5, StravaCasDo 11.5 and
            ' StravaVyska 6.4 give "5 11.5 6.4" after the date under an English culture, or with
            ' decimal commas under Slovak settings.
            Return StravaDatumOd.ToString & " " & StravaCasOd.ToString & " " & StravaCasDo.ToString & " " & StravaVyska.ToString
        End Get
    End Property


    Private Shared _Fields As FieldsClass

    Public Shared ReadOnly Property Fields As FieldsClass
        Get
            ' Built once on first access and reused afterwards.
            If _Fields Is Nothing Then _Fields = New FieldsClass
            Return _Fields
        End Get
    End Property

    Public Class FieldsClass
        Inherits XPObjectBase.FieldsClass

        ''' <summary>
        ''' These constants feed GetnestedName in the getters below, so each must stay equal to its
        ''' property name.
        ''' </summary>
        Public Const StravaDatumOdFieldName = "StravaDatumOd"

        Public Const StravaCasOdFieldName = "StravaCasOd"

        Public Const StravaCasDoFieldName = "StravaCasDo"

        Public Const StravaVyskaFieldName = "StravaVyska"

        Public Const LogStringFieldName = "LogString"

        Public Sub New()
        End Sub

        Public Sub New(ByVal propertyName As String)
            MyBase.New(propertyName)
        End Sub

        Public ReadOnly Property StravaDatumOd() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(StravaDatumOdFieldName))
            End Get
        End Property

        Public ReadOnly Property StravaCasOd() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(StravaCasOdFieldName))
            End Get
        End Property

        Public ReadOnly Property StravaCasDo() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(StravaCasDoFieldName))
            End Get
        End Property

        Public ReadOnly Property StravaVyska() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(StravaVyskaFieldName))
            End Get
        End Property

        Public ReadOnly Property LogString() As DevExpress.Data.Filtering.OperandProperty
            Get
                Return New DevExpress.Data.Filtering.OperandProperty(GetnestedName(LogStringFieldName))
            End Get
        End Property
    End Class
End Class
