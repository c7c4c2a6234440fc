' Stores one side expense with a date, description, amount, three VAT-related decimals and a
' currency reference, linked to a tPrikazSC through the "prikaz-vydavky" association. Setters
' write through SetPropertyValue so XPO tracks every change. Assigning the owning order outside of
' loading also tells that order to refresh itself. The shared Fields instance offers criteria
' operands, including a nested path into the order's own FieldsClass.
Imports DevExpress.Xpo
Imports ObneDor.Fw.Data
Imports ObneDor.Fw.Base
Imports DevExpress.Data.Filtering
Imports System.ComponentModel

''' <summary>
''' Registered for the Esc application with singular and plural captions, and tagged as a Ciselnik
''' table.
''' </summary>
<Aplikacia(eAplikaciaTyp.Esc), NazovTabulky("Vedľajší výdavok", "Vedľajšie výdavky"), TypTabulky(TypTabulkyAttribute.Ciselnik.Ciselnik)>
Public Class tVedlajsieVydavky
    Inherits XpoEcoSun

#Region "EditForm - typ formulara pre editaciu"

    ''' <summary>
    ''' Only an edit form type is kept, with no GridForm field. It is shared by every instance, and
    ''' NonPersistent marks it as not stored.
    ''' </summary>
    <NonPersistent> Public Shared EditForm As Type

#End Region

#Region "API Property"

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "VydavokDatum", "Dátum")>
    Public Property VydavokDatum As Date
        Get
            Return _vydavokDatum
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("VydavokDatum", _vydavokDatum, value)
        End Set
    End Property
    Private _vydavokDatum As Date

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "VydavokPopis", "Popis výdavku")>
    Public Property VydavokPopis As String
        Get
            Return _vydavokPopis
        End Get
        Set(ByVal value As String)
            SetPropertyValue("VydavokPopis", _vydavokPopis, value)
        End Set
    End Property
    Private _vydavokPopis As String

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "VydavokVyska", "Čiastka výdavku")>
    Public Property VydavokVyska As Decimal
        Get
            Return _vydavokVyska
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VydavokVyska", _vydavokVyska, value)
        End Set
    End Property
    Private _vydavokVyska As Decimal

    ''' <summary>
    ''' VydavokDph, VydavokBezDph and VydavokSadzbaDph are stored independently. Nothing in this
    ''' class derives one from the others, so whoever sets them must keep them consistent.
    ''' </summary>
    <ShowInGrid(InGrid.AllExc),
DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "VydavokDph", "VydavokDph")>
    Public Property VydavokDph As Decimal
        Get
            Return _vydavokDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VydavokDph", _vydavokDph, value)
        End Set
    End Property
    Private _vydavokDph As Decimal

    <ShowInGrid(InGrid.AllExc),
DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "VydavokBezDph", "VydavokBezDph")>
    Public Property VydavokBezDph As Decimal
        Get
            Return _vydavokBezDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VydavokBezDph", _vydavokBezDph, value)
        End Set
    End Property
    Private _vydavokBezDph As Decimal

    <ShowInGrid(InGrid.AllExc),
DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "VydavokSadzbaDph", "VydavokSadzbaDph")>
    Public Property VydavokSadzbaDph As Decimal
        Get
            Return _vydavokSadzbaDph
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("VydavokSadzbaDph", _vydavokSadzbaDph, value)
        End Set
    End Property
    Private _vydavokSadzbaDph As Decimal

    <ShowInGrid(InGrid.Key),
DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "VydavokMena", "Mena")>
    Public Property VydavokMena As tMena
        Get
            Return _vydavokMena
        End Get
        Set(ByVal value As tMena)
            SetPropertyValue("VydavokMena", _vydavokMena, value)
        End Set
    End Property
    Private _vydavokMena As tMena

    ''' <summary>
    ''' The association name pairs this reference with the collection of the same name on tPrikazSC,
    ''' and XPO keeps the two sides linked.
    ''' </summary>
    <Association("prikaz-vydavky")>
    <DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "PrikazVydavky", "PrikazVydavky")>
    Public Property PrikazVydavky As tPrikazSC
        Get
            Return _prikazVydavky
        End Get
        Set(ByVal value As tPrikazSC)
            ' The new reference is stored first, so it is already in place when the order
            ' refreshes.
            SetPropertyValue("PrikazVydavky", _prikazVydavky, value)
            ' IsLoading is true while XPO fills the object from the database, which keeps loading
            ' from triggering refreshes. Assigning Nothing refreshes nothing, and only the newly
            ' assigned order is refreshed.
            If Not IsLoading And value IsNot Nothing Then
                ' Runs on every non-loading assignment, even when the same order is assigned
                ' again.
                value.AktualizujPrikaz()
            End If
        End Set
    End Property
    Private _prikazVydavky As tPrikazSC

    <DXDisplayName(GetType(tVedlajsieVydavky), "EcoSunDataRes", "LogString", "LogString")> _
   Public Overrides ReadOnly Property LogString As String
        Get
            Return VydavokPopis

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

        Public ReadOnly Property VydavokDatum() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VydavokDatumFieldName))
            End Get
        End Property
        Public Const VydavokDatumFieldName As String = "VydavokDatum"


        Public ReadOnly Property VydavokPopis() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VydavokPopisFieldName))
            End Get
        End Property
        Public Const VydavokPopisFieldName As String = "VydavokPopis"

        Public ReadOnly Property VydavokVyska() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VydavokVyskaFieldName))
            End Get
        End Property
        Public Const VydavokVyskaFieldName As String = "VydavokVyska"

        Public ReadOnly Property VydavokDph() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VydavokDphFieldName))
            End Get
        End Property
        Public Const VydavokDphFieldName As String = "VydavokDph"

        Public ReadOnly Property VydavokBezDph() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VydavokBezDphFieldName))
            End Get
        End Property
        Public Const VydavokBezDphFieldName As String = "VydavokBezDph"

        Public ReadOnly Property VydavokSadzbaDph() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(VydavokSadzbaDphFieldName))
            End Get
        End Property
        Public Const VydavokSadzbaDphFieldName As String = "VydavokSadzbaDph"

        Public ReadOnly Property VydavokMena() As XPObjectBase.FieldsClass
            Get
                ' Plain base FieldsClass, so only base members are reachable under "VydavokMena".
                Return New XPObjectBase.FieldsClass(GetNestedName("VydavokMena"))
            End Get
        End Property

        Public ReadOnly Property PrikazVydavky() As tPrikazSC.FieldsClass
            Get
                ' Returns tPrikazSC's FieldsClass with the "PrikazVydavky" prefix, so criteria
                ' such as Fields.PrikazVydavky.<member> filter expenses by properties of their
                ' order.
                Return New tPrikazSC.FieldsClass(GetNestedName("PrikazVydavky"))
            End Get
        End Property

        Public ReadOnly Property LogString() As OperandProperty
            Get
                Return New OperandProperty(GetNestedName(LogStringFieldName))
            End Get
        End Property
        Public Const LogStringFieldName As String = "LogString"


    End Class
    ''' <summary>
    ''' Lazily creates one unprefixed FieldsClass and returns it on every later call.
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
