' Defines the fifth card category, a record with a row-order value, a name and a display colour.
' It implements iPoradie through iPoradieRiadku. Like tKategoriaKarty4, it binds
' tKategoriaKartyValidator in its constructor, so names must be non-blank and unique among
' tKategoriaKarty5 records. The colour is stored through a value converter because a Color cannot
' be mapped to a column directly.
Imports System.ComponentModel
Imports ObneDor.Fw.Base
Imports ObneDor.Fw.Data
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Imports System.Drawing

<TypTabulkyAttribute(TypTabulkyAttribute.Ciselnik.Dalsie)>
<Aplikacia(ObneDor.Fw.Base.eAplikaciaTyp.SolitaryGreens)>
<NazovTabulkyAttribute("Kategória karty 5", "Kategórie karty 5")>
Public Class tKategoriaKarty5
    Inherits XpoEcoSunRocna
    Implements iPoradie

    ''' <summary>
    ''' Holds one form type for the whole class, shared by every instance.
    ''' </summary>
    Public Shared EditForm As System.Type

    Public Sub New(session As UnitOfWorkEcoSun)
        MyBase.New(session)
        ' The validator dispatches on the runtime type, so this instance's name is checked only
        ' against other tKategoriaKarty5 rows.
        Dim lValid As ValidatorBase = ValidatorGlobal.PridajValidator(New tKategoriaKartyValidator())
        Me.InitValidator(lValid)
    End Sub

    Private _PoradieRiadku As Decimal
    ''' <summary>
    ''' Indexed asks XPO to create a database index on the order value.
    ''' </summary>
    <Indexed>
    <DXDisplayName(GetType(tKategoriaKarty5), "EcoSunDataRes", "PoradieRiadku", "Poradie riadku")>
    <VisibleForReport>
    Public Property iPoradieRiadku() As Decimal Implements iPoradie.iPoradieRiadku
        Get
            Return _PoradieRiadku
        End Get
        Set(value As Decimal)
            ' The change is recorded under "PoradieRiadku", the same name tKategoriaKarty4 uses.
            SetPropertyValue(Of Decimal)("PoradieRiadku", _PoradieRiadku, value)
        End Set
    End Property

    Private _nazov As String
    <SizeAttribute(100)>
    <ShowInGridAttribute(InGrid.buClickEditItem)>
    <DXDisplayName(GetType(tKategoriaKarty5), "EcoSunDataRes", "Nazov", "Názov")>
    Public Property Nazov() As String
        Get
            Return _nazov
        End Get
        Set(ByVal value As String)
            SetPropertyValue(Of String)("Nazov", _nazov, value)
        End Set
    End Property

    Private _farba As Color
    ''' <summary>
    ''' ColorValueConverter converts the Color to a storable column value when saving and back when
    ''' loading, so Farba round-trips through the database.
    ''' </summary>
    <ValueConverter(GetType(ColorValueConverter))>
    <DXDisplayName(GetType(tKategoriaKarty5), "EcoSunDataRes", "Farba", "Farba")>
    Public Property Farba() As Color
        Get
            Return _farba
        End Get
        Set(ByVal value As Color)
            SetPropertyValue(Of Color)("Farba", _farba, value)
        End Set
    End Property


    ''' <summary>
    ''' Categories supply no log label; logs get an empty string.
    ''' </summary>
    Public Overrides ReadOnly Property LogString As String
        Get
            Return String.Empty
        End Get
    End Property


End Class
